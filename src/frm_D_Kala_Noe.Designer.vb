<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_D_Kala_Noe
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
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Z_SL_Vahed = New AltaVia.Z_Select()
        Me.lbl_Min = New System.Windows.Forms.Label()
        Me.txtMin = New ESH.Tools.Textbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Z_Price1 = New ESH.Tools.Z_Price()
        Me.lbl_Max = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtName = New ESH.Tools.Textbox()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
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
        Me.CmdSave.Location = New System.Drawing.Point(649, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاع" &
        "اتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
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
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 335)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(756, 68)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Z_SL_Vahed)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 104)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(756, 73)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Z_SL_Vahed
        '
        Me.Z_SL_Vahed.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Vahed.Caption = "واحد اندازه گیری:"
        Me.Z_SL_Vahed.Caption_Visible = True
        Me.Z_SL_Vahed.Code = 0
        Me.Z_SL_Vahed.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Vahed.ID = 192
        Me.Z_SL_Vahed.IS_NextFocus = True
        Me.Z_SL_Vahed.Location = New System.Drawing.Point(6, 31)
        Me.Z_SL_Vahed.Name = "Z_SL_Vahed"
        Me.Z_SL_Vahed.Noe_Form = AltaVia.Z_Select.Noe_SMA.D_Vahed
        Me.Z_SL_Vahed.Size = New System.Drawing.Size(743, 36)
        Me.Z_SL_Vahed.SQL_Filter = Nothing
        Me.Z_SL_Vahed.TabIndex = 0
        '
        'lbl_Min
        '
        Me.lbl_Min.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Min.AutoSize = True
        Me.lbl_Min.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Min.Location = New System.Drawing.Point(625, 39)
        Me.lbl_Min.Name = "lbl_Min"
        Me.lbl_Min.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Min.Size = New System.Drawing.Size(122, 29)
        Me.lbl_Min.TabIndex = 0
        Me.lbl_Min.Text = "تعداد پیش فرض:"
        '
        'txtMin
        '
        Me.txtMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMin.IS_NextFocus = True
        Me.txtMin.IS_Number = ESH.Tools.Textbox.Noe_Text.Number_Tabe
        Me.txtMin.IS_Validate = True
        Me.txtMin.Location = New System.Drawing.Point(460, 35)
        Me.txtMin.MaxLength = 5
        Me.txtMin.Name = "txtMin"
        Me.txtMin.Size = New System.Drawing.Size(159, 36)
        Me.txtMin.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(693, 288)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(76, 29)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "توضیحات:"
        '
        'txtMatn
        '
        Me.txtMatn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(10, 285)
        Me.txtMatn.MaxLength = 50
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(677, 36)
        Me.txtMatn.TabIndex = 4
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Z_Price1)
        Me.GroupBox4.Controls.Add(Me.lbl_Max)
        Me.GroupBox4.Controls.Add(Me.txtMin)
        Me.GroupBox4.Controls.Add(Me.lbl_Min)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 183)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(756, 85)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        '
        'Z_Price1
        '
        Me.Z_Price1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price1.IS_Focus_Format = True
        Me.Z_Price1.IS_NextFocus = True
        Me.Z_Price1.Location = New System.Drawing.Point(12, 36)
        Me.Z_Price1.Name = "Z_Price1"
        Me.Z_Price1.Size = New System.Drawing.Size(202, 35)
        Me.Z_Price1.TabIndex = 3
        Me.Z_Price1.text = "0"
        Me.Z_Price1.z_Price = 0.0R
        Me.Z_Price1.z_RedOnly = False
        '
        'lbl_Max
        '
        Me.lbl_Max.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Max.AutoSize = True
        Me.lbl_Max.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Max.Location = New System.Drawing.Point(220, 39)
        Me.lbl_Max.Name = "lbl_Max"
        Me.lbl_Max.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Max.Size = New System.Drawing.Size(113, 29)
        Me.lbl_Max.TabIndex = 2
        Me.lbl_Max.Text = "مبلغ پیش فرض:"
        Me.lbl_Max.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtName)
        Me.GroupBox3.Controls.Add(Me.txtCode)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 22)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(756, 76)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(470, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 29)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "عنوان اقلام:"
        '
        'txtName
        '
        Me.txtName.IS_NextFocus = True
        Me.txtName.IS_Number = ESH.Tools.Textbox.Noe_Text.ALL
        Me.txtName.IS_Validate = True
        Me.txtName.Location = New System.Drawing.Point(12, 30)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(452, 36)
        Me.txtName.TabIndex = 3
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Number_Tabe
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(580, 30)
        Me.txtCode.MaxLength = 5
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(126, 36)
        Me.txtCode.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(712, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label6.Size = New System.Drawing.Size(35, 29)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "کد:"
        '
        'frm_D_Kala_Noe
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(778, 414)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_D_Kala_Noe"
        Me.Text = "تعریف اقلام مصرفی"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Min As System.Windows.Forms.Label
    Friend WithEvents txtMin As ESH.Tools.Textbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Max As System.Windows.Forms.Label
    Friend WithEvents Z_SL_Vahed As AltaVia.Z_Select
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtName As ESH.Tools.Textbox
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Z_Price1 As ESH.Tools.Z_Price
End Class
