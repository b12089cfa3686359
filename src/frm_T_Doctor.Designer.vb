<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_T_Doctor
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
        Me.components = New System.ComponentModel.Container
        Me.CmdExit = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button
        Me.txtName = New ESH.Tools.Textbox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCode = New ESH.Tools.Textbox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtNezam = New ESH.Tools.Textbox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Z_Sl_Onvan = New Z_Select
        Me.Z_Sl_Takhasos = New Z_Select
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtEmail = New ESH.Tools.Textbox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtMobile = New ESH.Tools.Textbox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtFame = New ESH.Tools.Textbox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtMatn = New ESH.Tools.Textbox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtTel2 = New ESH.Tools.Textbox
        Me.txtBimarestan = New ESH.Tools.Textbox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtTel = New ESH.Tools.Textbox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtAdd = New ESH.Tools.Textbox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.cmd_BackColor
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(501, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "نام:"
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
        Me.CmdSave.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(609, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند" & _
                "")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'txtName
        '
        Me.txtName.IS_NextFocus = True
        Me.txtName.IS_Number = ESH.Tools.Textbox.Noe_Text.Txt
        Me.txtName.IS_Validate = False
        Me.txtName.Location = New System.Drawing.Point(366, 35)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(134, 36)
        Me.txtName.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(628, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(79, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد پزشک:"
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(546, 35)
        Me.txtCode.MaxLength = 5
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(74, 36)
        Me.txtCode.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 400)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(716, 68)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(623, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(91, 29)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "نظام پزشکی:"
        '
        'txtNezam
        '
        Me.txtNezam.IS_NextFocus = True
        Me.txtNezam.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtNezam.IS_Validate = False
        Me.txtNezam.Location = New System.Drawing.Point(546, 90)
        Me.txtNezam.MaxLength = 7
        Me.txtNezam.Name = "txtNezam"
        Me.txtNezam.Size = New System.Drawing.Size(74, 36)
        Me.txtNezam.TabIndex = 7
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Z_Sl_Onvan)
        Me.GroupBox2.Controls.Add(Me.Z_Sl_Takhasos)
        Me.GroupBox2.Controls.Add(Me.txtNezam)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtEmail)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtMobile)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtFame)
        Me.GroupBox2.Controls.Add(Me.txtCode)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtName)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(716, 192)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Z_Sl_Onvan
        '
        Me.Z_Sl_Onvan.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sl_Onvan.Caption = "عنوان:"
        Me.Z_Sl_Onvan.Caption_Visible = True
        Me.Z_Sl_Onvan.Code = 0
        Me.Z_Sl_Onvan.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Sl_Onvan.ID = CType(101, Long)
        Me.Z_Sl_Onvan.IS_NextFocus = True
        Me.Z_Sl_Onvan.Location = New System.Drawing.Point(315, 90)
        Me.Z_Sl_Onvan.Name = "Z_Sl_Onvan"
        Me.Z_Sl_Onvan.Noe_Form = Z_Select.Noe_SMA.D_Onvan_PezesK
        Me.Z_Sl_Onvan.Size = New System.Drawing.Size(230, 36)
        Me.Z_Sl_Onvan.SQL_Filter = Nothing
        Me.Z_Sl_Onvan.TabIndex = 8
        '
        'Z_Sl_Takhasos
        '
        Me.Z_Sl_Takhasos.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sl_Takhasos.Caption = "تخصص:"
        Me.Z_Sl_Takhasos.Caption_Visible = True
        Me.Z_Sl_Takhasos.Code = 0
        Me.Z_Sl_Takhasos.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Sl_Takhasos.ID = CType(100, Long)
        Me.Z_Sl_Takhasos.IS_NextFocus = True
        Me.Z_Sl_Takhasos.Location = New System.Drawing.Point(12, 90)
        Me.Z_Sl_Takhasos.Name = "Z_Sl_Takhasos"
        Me.Z_Sl_Takhasos.Noe_Form = Z_Select.Noe_SMA.D_Takhasos
        Me.Z_Sl_Takhasos.Size = New System.Drawing.Size(300, 36)
        Me.Z_Sl_Takhasos.SQL_Filter = Nothing
        Me.Z_Sl_Takhasos.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(327, 147)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 29)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "آدرس ایمیل:"
        '
        'txtEmail
        '
        Me.txtEmail.IS_NextFocus = True
        Me.txtEmail.IS_Number = ESH.Tools.Textbox.Noe_Text.Txt
        Me.txtEmail.IS_Validate = False
        Me.txtEmail.Location = New System.Drawing.Point(12, 143)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(309, 36)
        Me.txtEmail.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(650, 147)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 29)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "همراه:"
        '
        'txtMobile
        '
        Me.txtMobile.IS_NextFocus = True
        Me.txtMobile.IS_Number = ESH.Tools.Textbox.Noe_Text.Txt
        Me.txtMobile.IS_Validate = False
        Me.txtMobile.Location = New System.Drawing.Point(426, 143)
        Me.txtMobile.MaxLength = 11
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(194, 36)
        Me.txtMobile.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(236, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 29)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "نام و نام خانوادگی:"
        '
        'txtFame
        '
        Me.txtFame.IS_NextFocus = True
        Me.txtFame.IS_Number = ESH.Tools.Textbox.Noe_Text.Txt
        Me.txtFame.IS_Validate = True
        Me.txtFame.Location = New System.Drawing.Point(12, 35)
        Me.txtFame.MaxLength = 50
        Me.txtFame.Name = "txtFame"
        Me.txtFame.Size = New System.Drawing.Size(223, 36)
        Me.txtFame.TabIndex = 5
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtMatn)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.txtTel2)
        Me.GroupBox3.Controls.Add(Me.txtBimarestan)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtTel)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtAdd)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 219)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(716, 181)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Txt
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(12, 129)
        Me.txtMatn.MaxLength = 150
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(608, 36)
        Me.txtMatn.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(623, 133)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(76, 29)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "توضیحات:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(157, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 29)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "تلفن:"
        '
        'txtTel2
        '
        Me.txtTel2.IS_NextFocus = True
        Me.txtTel2.IS_Number = ESH.Tools.Textbox.Noe_Text.Txt
        Me.txtTel2.IS_Validate = False
        Me.txtTel2.Location = New System.Drawing.Point(12, 81)
        Me.txtTel2.MaxLength = 11
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Size = New System.Drawing.Size(139, 36)
        Me.txtTel2.TabIndex = 7
        '
        'txtBimarestan
        '
        Me.txtBimarestan.IS_NextFocus = True
        Me.txtBimarestan.IS_Number = ESH.Tools.Textbox.Noe_Text.Txt
        Me.txtBimarestan.IS_Validate = False
        Me.txtBimarestan.Location = New System.Drawing.Point(208, 81)
        Me.txtBimarestan.MaxLength = 100
        Me.txtBimarestan.Name = "txtBimarestan"
        Me.txtBimarestan.Size = New System.Drawing.Size(412, 36)
        Me.txtBimarestan.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(620, 84)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 29)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "بیمارستان:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(157, 39)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 29)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "تلفن:"
        '
        'txtTel
        '
        Me.txtTel.IS_NextFocus = True
        Me.txtTel.IS_Number = ESH.Tools.Textbox.Noe_Text.Txt
        Me.txtTel.IS_Validate = False
        Me.txtTel.Location = New System.Drawing.Point(12, 35)
        Me.txtTel.MaxLength = 11
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(139, 36)
        Me.txtTel.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(620, 39)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 29)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "آدرس مطب:"
        '
        'txtAdd
        '
        Me.txtAdd.IS_NextFocus = True
        Me.txtAdd.IS_Number = ESH.Tools.Textbox.Noe_Text.Txt
        Me.txtAdd.IS_Validate = False
        Me.txtAdd.Location = New System.Drawing.Point(208, 35)
        Me.txtAdd.MaxLength = 100
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(412, 36)
        Me.txtAdd.TabIndex = 1
        '
        'frm_T_Doctor
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(742, 480)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_T_Doctor"
        Me.Text = "تعریف پزشکان"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtName As ESH.Tools.Textbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNezam As ESH.Tools.Textbox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFame As ESH.Tools.Textbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As ESH.Tools.Textbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As ESH.Tools.Textbox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTel As ESH.Tools.Textbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAdd As ESH.Tools.Textbox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTel2 As ESH.Tools.Textbox
    Friend WithEvents txtBimarestan As ESH.Tools.Textbox
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Z_Sl_Takhasos As Z_Select
    Friend WithEvents Z_Sl_Onvan As Z_Select
End Class
