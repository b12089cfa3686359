<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_T_Jasad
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
        Me.txtFame = New ESH.Tools.Textbox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Z_C_Jens = New ESH.Tools.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Z_D_Mojavez = New AltaVia.Z_Date()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtMojavez = New ESH.Tools.Textbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Z_D_Tavalod = New AltaVia.Z_Date()
        Me.Z_D_M = New AltaVia.Z_Date()
        Me.Z_Sl_ElatFot = New AltaVia.Z_Select()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtName = New ESH.Tools.Textbox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMobile = New ESH.Tools.Textbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTel = New ESH.Tools.Textbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtAdd = New ESH.Tools.Textbox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.Z_Pic1 = New ESH.Tools.Z_Pic()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Z_C_Erhash = New ESH.Tools.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Z_C_Blod = New ESH.Tools.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtFather = New ESH.Tools.Textbox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTavalod = New ESH.Tools.Textbox()
        Me.Z_SL_Tahol = New AltaVia.Z_Select()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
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
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز" & _
        " با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي" & _
        " ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(652, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(55, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "شماره:"
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.[Integer]
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(572, 35)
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
        Me.GroupBox1.Location = New System.Drawing.Point(13, 537)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(716, 68)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(444, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(93, 29)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "نام خانوادگی:"
        '
        'txtFame
        '
        Me.txtFame.IS_NextFocus = True
        Me.txtFame.IS_Number = ESH.Tools.Textbox.Noe_Text.TextBox
        Me.txtFame.IS_Validate = True
        Me.txtFame.Location = New System.Drawing.Point(282, 90)
        Me.txtFame.MaxLength = 50
        Me.txtFame.Name = "txtFame"
        Me.txtFame.Size = New System.Drawing.Size(156, 36)
        Me.txtFame.TabIndex = 7
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Z_SL_Tahol)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtTavalod)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.txtFather)
        Me.GroupBox2.Controls.Add(Me.Z_C_Jens)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Z_D_Mojavez)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtMojavez)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Z_D_Tavalod)
        Me.GroupBox2.Controls.Add(Me.Z_D_M)
        Me.GroupBox2.Controls.Add(Me.Z_Sl_ElatFot)
        Me.GroupBox2.Controls.Add(Me.txtFame)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtName)
        Me.GroupBox2.Controls.Add(Me.txtCode)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(716, 247)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Z_C_Jens
        '
        Me.Z_C_Jens.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Jens.FormattingEnabled = True
        Me.Z_C_Jens.IS_NextFocus = True
        Me.Z_C_Jens.Items.AddRange(New Object() {"مرد", "زن"})
        Me.Z_C_Jens.Location = New System.Drawing.Point(545, 144)
        Me.Z_C_Jens.Name = "Z_C_Jens"
        Me.Z_C_Jens.Size = New System.Drawing.Size(101, 37)
        Me.Z_C_Jens.TabIndex = 11
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(648, 148)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label34.Size = New System.Drawing.Size(65, 29)
        Me.Label34.TabIndex = 10
        Me.Label34.Text = "جنسیت:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(183, 148)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label6.Size = New System.Drawing.Size(123, 29)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "تاریخ صدور مجوز:"
        '
        'Z_D_Mojavez
        '
        Me.Z_D_Mojavez.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Mojavez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Mojavez.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_Mojavez.IS_NextFocus = True
        Me.Z_D_Mojavez.Location = New System.Drawing.Point(7, 144)
        Me.Z_D_Mojavez.Name = "Z_D_Mojavez"
        Me.Z_D_Mojavez.Size = New System.Drawing.Size(170, 36)
        Me.Z_D_Mojavez.TabIndex = 15
        Me.Z_D_Mojavez.z_IS_No_Sale = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(492, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label10.Size = New System.Drawing.Size(77, 29)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "تاریخ ثبت:"
        '
        'txtMojavez
        '
        Me.txtMojavez.IS_NextFocus = True
        Me.txtMojavez.IS_Number = ESH.Tools.Textbox.Noe_Text.TextBox
        Me.txtMojavez.IS_Validate = False
        Me.txtMojavez.Location = New System.Drawing.Point(309, 144)
        Me.txtMojavez.MaxLength = 15
        Me.txtMojavez.Name = "txtMojavez"
        Me.txtMojavez.Size = New System.Drawing.Size(109, 36)
        Me.txtMojavez.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(183, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(77, 29)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "تاریخ تولد:"
        '
        'Z_D_Tavalod
        '
        Me.Z_D_Tavalod.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Tavalod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Tavalod.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_Tavalod.IS_NextFocus = True
        Me.Z_D_Tavalod.Location = New System.Drawing.Point(7, 90)
        Me.Z_D_Tavalod.Name = "Z_D_Tavalod"
        Me.Z_D_Tavalod.Size = New System.Drawing.Size(170, 36)
        Me.Z_D_Tavalod.TabIndex = 9
        Me.Z_D_Tavalod.z_IS_No_Sale = True
        '
        'Z_D_M
        '
        Me.Z_D_M.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_M.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_M.IS_NextFocus = True
        Me.Z_D_M.Location = New System.Drawing.Point(325, 35)
        Me.Z_D_M.Name = "Z_D_M"
        Me.Z_D_M.Size = New System.Drawing.Size(161, 36)
        Me.Z_D_M.TabIndex = 3
        Me.Z_D_M.z_IS_No_Sale = True
        '
        'Z_Sl_ElatFot
        '
        Me.Z_Sl_ElatFot.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sl_ElatFot.Caption = "علت فوت:"
        Me.Z_Sl_ElatFot.Caption_Visible = True
        Me.Z_Sl_ElatFot.Code = CType(0, Long)
        Me.Z_Sl_ElatFot.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Sl_ElatFot.ID = CType(161, Long)
        Me.Z_Sl_ElatFot.IS_NextFocus = True
        Me.Z_Sl_ElatFot.Location = New System.Drawing.Point(7, 35)
        Me.Z_Sl_ElatFot.Name = "Z_Sl_ElatFot"
        Me.Z_Sl_ElatFot.Noe_Form = AltaVia.Z_Select.Noe_SMA.C_ElatFoteJ
        Me.Z_Sl_ElatFot.Size = New System.Drawing.Size(312, 36)
        Me.Z_Sl_ElatFot.SQL_Filter = Nothing
        Me.Z_Sl_ElatFot.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(652, 94)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 29)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "نام:"
        '
        'txtName
        '
        Me.txtName.IS_NextFocus = True
        Me.txtName.IS_Number = ESH.Tools.Textbox.Noe_Text.TextBox
        Me.txtName.IS_Validate = False
        Me.txtName.Location = New System.Drawing.Point(545, 90)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(101, 36)
        Me.txtName.TabIndex = 5
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(413, 148)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(126, 29)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "شماره مجوز پیوند:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtMobile)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtTel)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtAdd)
        Me.GroupBox3.Location = New System.Drawing.Point(195, 333)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(534, 129)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "مشخصات سرپرست"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(136, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 29)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "همراه:"
        '
        'txtMobile
        '
        Me.txtMobile.IS_NextFocus = True
        Me.txtMobile.IS_Number = ESH.Tools.Textbox.Noe_Text.[Integer]
        Me.txtMobile.IS_Validate = False
        Me.txtMobile.Location = New System.Drawing.Point(6, 82)
        Me.txtMobile.MaxLength = 11
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(124, 36)
        Me.txtMobile.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(470, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 29)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "تلفن:"
        '
        'txtTel
        '
        Me.txtTel.IS_NextFocus = True
        Me.txtTel.IS_Number = ESH.Tools.Textbox.Noe_Text.TextBox
        Me.txtTel.IS_Validate = False
        Me.txtTel.Location = New System.Drawing.Point(331, 83)
        Me.txtTel.MaxLength = 11
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(139, 36)
        Me.txtTel.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(470, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 29)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "آدرس:"
        '
        'txtAdd
        '
        Me.txtAdd.IS_NextFocus = True
        Me.txtAdd.IS_Number = ESH.Tools.Textbox.Noe_Text.TextBox
        Me.txtAdd.IS_Validate = False
        Me.txtAdd.Location = New System.Drawing.Point(6, 35)
        Me.txtAdd.MaxLength = 100
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(464, 36)
        Me.txtAdd.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(665, 468)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 29)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "توضیحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.TextBox
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(12, 468)
        Me.txtMatn.MaxLength = 250
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(653, 73)
        Me.txtMatn.TabIndex = 4
        '
        'Z_Pic1
        '
        Me.Z_Pic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Pic1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Z_Pic1.Image = Nothing
        Me.Z_Pic1.Location = New System.Drawing.Point(13, 272)
        Me.Z_Pic1.Margin = New System.Windows.Forms.Padding(24, 36, 24, 36)
        Me.Z_Pic1.Name = "Z_Pic1"
        Me.Z_Pic1.Scan_Visible = True
        Me.Z_Pic1.Size = New System.Drawing.Size(177, 190)
        Me.Z_Pic1.TabIndex = 22
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(261, 26)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label33.Size = New System.Drawing.Size(59, 29)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "ارهاش:"
        '
        'Z_C_Erhash
        '
        Me.Z_C_Erhash.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Erhash.FormattingEnabled = True
        Me.Z_C_Erhash.IS_NextFocus = True
        Me.Z_C_Erhash.Items.AddRange(New Object() {"+", "-", "*"})
        Me.Z_C_Erhash.Location = New System.Drawing.Point(135, 22)
        Me.Z_C_Erhash.Name = "Z_C_Erhash"
        Me.Z_C_Erhash.Size = New System.Drawing.Size(120, 37)
        Me.Z_C_Erhash.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(443, 26)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label15.Size = New System.Drawing.Size(83, 29)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "گروه خونی:"
        '
        'Z_C_Blod
        '
        Me.Z_C_Blod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Blod.FormattingEnabled = True
        Me.Z_C_Blod.IS_NextFocus = True
        Me.Z_C_Blod.Items.AddRange(New Object() {"A", "B", "AB", "O", "X"})
        Me.Z_C_Blod.Location = New System.Drawing.Point(334, 22)
        Me.Z_C_Blod.Name = "Z_C_Blod"
        Me.Z_C_Blod.Size = New System.Drawing.Size(106, 37)
        Me.Z_C_Blod.TabIndex = 1
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.Z_C_Blod)
        Me.GroupBox4.Controls.Add(Me.Z_C_Erhash)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Location = New System.Drawing.Point(196, 258)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(534, 69)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(648, 199)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 29)
        Me.Label22.TabIndex = 16
        Me.Label22.Text = "نام پدر:"
        '
        'txtFather
        '
        Me.txtFather.IS_NextFocus = True
        Me.txtFather.IS_Number = ESH.Tools.Textbox.Noe_Text.TextBox
        Me.txtFather.IS_Validate = False
        Me.txtFather.Location = New System.Drawing.Point(508, 195)
        Me.txtFather.MaxLength = 50
        Me.txtFather.Name = "txtFather"
        Me.txtFather.Size = New System.Drawing.Size(138, 36)
        Me.txtFather.TabIndex = 17
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(424, 199)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 29)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "محل تولد:"
        '
        'txtTavalod
        '
        Me.txtTavalod.IS_NextFocus = False
        Me.txtTavalod.IS_Number = ESH.Tools.Textbox.Noe_Text.TextBox
        Me.txtTavalod.IS_Validate = False
        Me.txtTavalod.Location = New System.Drawing.Point(302, 195)
        Me.txtTavalod.MaxLength = 50
        Me.txtTavalod.Name = "txtTavalod"
        Me.txtTavalod.Size = New System.Drawing.Size(116, 36)
        Me.txtTavalod.TabIndex = 19
        '
        'Z_SL_Tahol
        '
        Me.Z_SL_Tahol.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Tahol.Caption = "تاهل:"
        Me.Z_SL_Tahol.Caption_Visible = True
        Me.Z_SL_Tahol.Code = CType(0, Long)
        Me.Z_SL_Tahol.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Tahol.ID = CType(106, Long)
        Me.Z_SL_Tahol.IS_NextFocus = True
        Me.Z_SL_Tahol.Location = New System.Drawing.Point(7, 195)
        Me.Z_SL_Tahol.Name = "Z_SL_Tahol"
        Me.Z_SL_Tahol.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Tahol
        Me.Z_SL_Tahol.Size = New System.Drawing.Size(289, 36)
        Me.Z_SL_Tahol.SQL_Filter = Nothing
        Me.Z_SL_Tahol.TabIndex = 20
        '
        'frm_T_Jasad
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(742, 617)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Z_Pic1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_T_Jasad"
        Me.Text = "ثبت بیماران مرگ مغزی"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFame As ESH.Tools.Textbox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtName As ESH.Tools.Textbox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTel As ESH.Tools.Textbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAdd As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As ESH.Tools.Textbox
    Friend WithEvents Z_Sl_ElatFot As AltaVia.Z_Select
    Friend WithEvents Z_D_M As AltaVia.Z_Date
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtMojavez As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Z_D_Tavalod As AltaVia.Z_Date
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Z_Pic1 As ESH.Tools.Z_Pic
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Z_D_Mojavez As AltaVia.Z_Date
    Friend WithEvents Z_C_Jens As ESH.Tools.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Z_C_Erhash As ESH.Tools.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Z_C_Blod As ESH.Tools.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtFather As ESH.Tools.Textbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTavalod As ESH.Tools.Textbox
    Friend WithEvents Z_SL_Tahol As AltaVia.Z_Select

End Class
