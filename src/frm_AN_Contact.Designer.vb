<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_AN_Contact
    Inherits ESH.Tools.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtRais = New ESH.Tools.Textbox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSite = New ESH.Tools.Textbox()
        Me.Z_Sl_Takhasos = New AltaVia.Z_Select()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtEmail = New ESH.Tools.Textbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFame = New ESH.Tools.Textbox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtFax = New ESH.Tools.Textbox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTel2 = New ESH.Tools.Textbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTel = New ESH.Tools.Textbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtAdd = New ESH.Tools.Textbox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = Global.AltaVia.My.MySettings.Default.cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 1
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = Global.AltaVia.My.MySettings.Default.cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(609, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاع" & _
        "اتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(675, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(35, 29)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "کد:"
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Adad
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(599, 35)
        Me.txtCode.MaxLength = 5
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(74, 36)
        Me.txtCode.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 354)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(716, 68)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(649, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(61, 29)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "ریاست:"
        '
        'txtRais
        '
        Me.txtRais.IS_NextFocus = True
        Me.txtRais.IS_Number = ESH.Tools.Textbox.Noe_Text.Matn
        Me.txtRais.IS_Validate = False
        Me.txtRais.Location = New System.Drawing.Point(350, 90)
        Me.txtRais.MaxLength = 50
        Me.txtRais.Name = "txtRais"
        Me.txtRais.Size = New System.Drawing.Size(267, 36)
        Me.txtRais.TabIndex = 6
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtSite)
        Me.GroupBox2.Controls.Add(Me.Z_Sl_Takhasos)
        Me.GroupBox2.Controls.Add(Me.txtRais)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtEmail)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtFame)
        Me.GroupBox2.Controls.Add(Me.txtCode)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(716, 192)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(250, 151)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 29)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "آدرس سایت:"
        '
        'txtSite
        '
        Me.txtSite.IS_NextFocus = True
        Me.txtSite.IS_Number = ESH.Tools.Textbox.Noe_Text.Matn
        Me.txtSite.IS_Validate = False
        Me.txtSite.Location = New System.Drawing.Point(12, 147)
        Me.txtSite.MaxLength = 50
        Me.txtSite.Name = "txtSite"
        Me.txtSite.Size = New System.Drawing.Size(238, 36)
        Me.txtSite.TabIndex = 10
        '
        'Z_Sl_Takhasos
        '
        Me.Z_Sl_Takhasos.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sl_Takhasos.Caption = "نوع مخاطب:"
        Me.Z_Sl_Takhasos.Caption_Visible = True
        Me.Z_Sl_Takhasos.Code = CType(0, Long)
        Me.Z_Sl_Takhasos.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Sl_Takhasos.ID = CType(135, Long)
        Me.Z_Sl_Takhasos.IS_NextFocus = True
        Me.Z_Sl_Takhasos.Location = New System.Drawing.Point(12, 90)
        Me.Z_Sl_Takhasos.Name = "Z_Sl_Takhasos"
        Me.Z_Sl_Takhasos.Noe_Form = AltaVia.Z_Select.Noe_SMA.A_Noe_Contact
        Me.Z_Sl_Takhasos.Size = New System.Drawing.Size(323, 36)
        Me.Z_Sl_Takhasos.SQL_Filter = Nothing
        Me.Z_Sl_Takhasos.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(617, 151)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 29)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "آدرس ایمیل:"
        '
        'txtEmail
        '
        Me.txtEmail.IS_NextFocus = True
        Me.txtEmail.IS_Number = ESH.Tools.Textbox.Noe_Text.Matn
        Me.txtEmail.IS_Validate = False
        Me.txtEmail.Location = New System.Drawing.Point(350, 147)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(267, 36)
        Me.txtEmail.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(491, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 29)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "نام سازمان:"
        '
        'txtFame
        '
        Me.txtFame.IS_NextFocus = True
        Me.txtFame.IS_Number = ESH.Tools.Textbox.Noe_Text.Matn
        Me.txtFame.IS_Validate = True
        Me.txtFame.Location = New System.Drawing.Point(12, 35)
        Me.txtFame.MaxLength = 50
        Me.txtFame.Name = "txtFame"
        Me.txtFame.Size = New System.Drawing.Size(473, 36)
        Me.txtFame.TabIndex = 4
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtFax)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.txtTel2)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtTel)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtAdd)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 219)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(716, 129)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(157, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 29)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "فکس:"
        '
        'txtFax
        '
        Me.txtFax.IS_NextFocus = True
        Me.txtFax.IS_Number = ESH.Tools.Textbox.Noe_Text.Adad
        Me.txtFax.IS_Validate = False
        Me.txtFax.Location = New System.Drawing.Point(12, 82)
        Me.txtFax.MaxLength = 11
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(139, 36)
        Me.txtFax.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(404, 86)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 29)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "تلفن2:"
        '
        'txtTel2
        '
        Me.txtTel2.IS_NextFocus = True
        Me.txtTel2.IS_Number = ESH.Tools.Textbox.Noe_Text.Matn
        Me.txtTel2.IS_Validate = False
        Me.txtTel2.Location = New System.Drawing.Point(259, 82)
        Me.txtTel2.MaxLength = 11
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Size = New System.Drawing.Size(139, 36)
        Me.txtTel2.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(652, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 29)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "تلفن:"
        '
        'txtTel
        '
        Me.txtTel.IS_NextFocus = True
        Me.txtTel.IS_Number = ESH.Tools.Textbox.Noe_Text.Matn
        Me.txtTel.IS_Validate = False
        Me.txtTel.Location = New System.Drawing.Point(507, 82)
        Me.txtTel.MaxLength = 11
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(139, 36)
        Me.txtTel.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(652, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 29)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "آدرس:"
        '
        'txtAdd
        '
        Me.txtAdd.IS_NextFocus = True
        Me.txtAdd.IS_Number = ESH.Tools.Textbox.Noe_Text.Matn
        Me.txtAdd.IS_Validate = False
        Me.txtAdd.Location = New System.Drawing.Point(12, 35)
        Me.txtAdd.MaxLength = 100
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(634, 36)
        Me.txtAdd.TabIndex = 1
        '
        'frm_AN_Contact
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(742, 434)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_AN_Contact"
        Me.Text = "تعریف مخاطبین"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRais As ESH.Tools.Textbox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFame As ESH.Tools.Textbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As ESH.Tools.Textbox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTel As ESH.Tools.Textbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAdd As ESH.Tools.Textbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTel2 As ESH.Tools.Textbox
    Friend WithEvents Z_Sl_Takhasos As Z_Select
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSite As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFax As ESH.Tools.Textbox
End Class
