Partial Class frm_T_Ehda
    Inherits ESH.Tools.Form

#Region " Windows Form Designer generated code "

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
        Me.CHB_Bimar = New ESH.Tools.Checkbox
        Me.Z_Bimar = New Z_SH
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TP_1 = New System.Windows.Forms.TabPage
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtADD = New ESH.Tools.Textbox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtMatn = New ESH.Tools.Textbox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtTel_Em = New ESH.Tools.Textbox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtShenasname = New ESH.Tools.Textbox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtMobile = New ESH.Tools.Textbox
        Me.txtTavalod = New ESH.Tools.Textbox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtFather = New ESH.Tools.Textbox
        Me.txtTelJop = New ESH.Tools.Textbox
        Me.txtTelHome = New ESH.Tools.Textbox
        Me.Z_Pic1 = New ESH.Tools.Z_Pic
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Z_D_Tavalod = New Z_Date
        Me.txtCode_Meli = New ESH.Tools.Textbox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TP_Madad = New System.Windows.Forms.TabPage
        Me.Z_Doctor = New Z_SH
        Me.Z_SL_Elat = New Z_Select
        Me.Z_SL_Bank = New Z_Select
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtHesab = New ESH.Tools.Textbox
        Me.Z_SL_Nesbat = New Z_Select
        Me.Z_SL_Rezayat = New Z_Select
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtMatn_Madad = New ESH.Tools.Textbox
        Me.Z_SL_Poshesh = New Z_Select
        Me.Z_SL_Bime_Takmili = New Z_Select
        Me.Z_SL_Bime = New Z_Select
        Me.Z_SL_Jop = New Z_Select
        Me.Z_SL_Tahol = New Z_Select
        Me.Z_SL_Tahsilat = New Z_Select
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtBime = New ESH.Tools.Textbox
        Me.TP_Pezeshk = New System.Windows.Forms.TabPage
        Me.GRP_5 = New System.Windows.Forms.GroupBox
        Me.txtMatn_P = New ESH.Tools.Textbox
        Me.GRP_2 = New System.Windows.Forms.GroupBox
        Me.lblDM = New System.Windows.Forms.Label
        Me.txtDM = New ESH.Tools.Textbox
        Me.CHB_DM_NIDDM = New ESH.Tools.Checkbox
        Me.CHB_DM_IDDM = New ESH.Tools.Checkbox
        Me.CHB_DM = New ESH.Tools.Checkbox
        Me.lblHTN = New System.Windows.Forms.Label
        Me.lblSigar = New System.Windows.Forms.Label
        Me.txtSigar = New ESH.Tools.Textbox
        Me.CHB_Sigar = New ESH.Tools.Checkbox
        Me.lblEtiad = New System.Windows.Forms.Label
        Me.CHB_Other = New ESH.Tools.Checkbox
        Me.txtOther = New ESH.Tools.Textbox
        Me.Z_SL_Etiad = New Z_Select
        Me.CHB_HTN = New ESH.Tools.Checkbox
        Me.txtHTN = New ESH.Tools.Textbox
        Me.CHB_Etiad = New ESH.Tools.Checkbox
        Me.txtEtiad = New ESH.Tools.Textbox
        Me.GRP_3 = New System.Windows.Forms.GroupBox
        Me.txtDaro = New ESH.Tools.Textbox
        Me.CHB_Daro = New ESH.Tools.Checkbox
        Me.Z_D_Zayeman = New Z_Date
        Me.CHB_Zayeman = New ESH.Tools.Checkbox
        Me.CHB_UTI = New ESH.Tools.Checkbox
        Me.txtUTI = New ESH.Tools.Textbox
        Me.CHB_Sang = New ESH.Tools.Checkbox
        Me.txtSang = New ESH.Tools.Textbox
        Me.CHB_Jarahi = New ESH.Tools.Checkbox
        Me.txtJarahi = New ESH.Tools.Textbox
        Me.CHB_Bastari = New ESH.Tools.Checkbox
        Me.txtBastari = New ESH.Tools.Textbox
        Me.CHB_Ghabl = New ESH.Tools.Checkbox
        Me.txtGhabl = New ESH.Tools.Textbox
        Me.GRP_4 = New System.Windows.Forms.GroupBox
        Me.CHB_KH_Other = New ESH.Tools.Checkbox
        Me.txt_KH_Other = New ESH.Tools.Textbox
        Me.CHB_KH_Ers = New ESH.Tools.Checkbox
        Me.txt_KH_Ers = New ESH.Tools.Textbox
        Me.CHB_KH_Kid = New ESH.Tools.Checkbox
        Me.txt_KH_Kid = New ESH.Tools.Textbox
        Me.GRP_1 = New System.Windows.Forms.GroupBox
        Me.Z_C_Natije = New ESH.Tools.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtGhad = New ESH.Tools.Textbox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtVazn = New ESH.Tools.Textbox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Z_C_Erhash = New ESH.Tools.ComboBox
        Me.Z_C_Blod = New ESH.Tools.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Z_D_Ehda = New Z_Date
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TMI_New = New System.Windows.Forms.ToolStripMenuItem
        Me.TMI_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.TMI_Delet = New System.Windows.Forms.ToolStripMenuItem
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtFame = New ESH.Tools.Textbox
        Me.Z_SL_Meliat = New Z_Select
        Me.Z_SL_City = New Z_Select
        Me.Z_C_Jens = New ESH.Tools.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TP_1.SuspendLayout()
        Me.TP_Madad.SuspendLayout()
        Me.TP_Pezeshk.SuspendLayout()
        Me.GRP_5.SuspendLayout()
        Me.GRP_2.SuspendLayout()
        Me.GRP_3.SuspendLayout()
        Me.GRP_4.SuspendLayout()
        Me.GRP_1.SuspendLayout()
        Me.CMS.SuspendLayout()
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
        Me.Label2.Location = New System.Drawing.Point(667, 27)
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
        Me.CmdSave.Location = New System.Drawing.Point(763, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد ن" & _
                "ياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخير" & _
                "ه مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'txtName
        '
        Me.txtName.IS_NextFocus = True
        Me.txtName.IS_No_Clear = False
        Me.txtName.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtName.IS_Validate = True
        Me.txtName.Location = New System.Drawing.Point(538, 23)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(123, 36)
        Me.txtName.TabIndex = 3
        Me.txtName.Value = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(802, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(83, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد پرونده:"
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.Color.White
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(707, 23)
        Me.txtCode.MaxLength = 7
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(95, 36)
        Me.txtCode.TabIndex = 1
        Me.txtCode.Value = CType(0, Long)
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CHB_Bimar)
        Me.GroupBox1.Controls.Add(Me.Z_Bimar)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 450)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(870, 68)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        '
        'CHB_Bimar
        '
        Me.CHB_Bimar.AutoSize = True
        Me.CHB_Bimar.IS_NextFocus = True
        Me.CHB_Bimar.Location = New System.Drawing.Point(569, 25)
        Me.CHB_Bimar.Name = "CHB_Bimar"
        Me.CHB_Bimar.Size = New System.Drawing.Size(111, 33)
        Me.CHB_Bimar.TabIndex = 22
        Me.CHB_Bimar.Text = "کاندید بیمار:"
        Me.CHB_Bimar.UseVisualStyleBackColor = True
        '
        'Z_Bimar
        '
        Me.Z_Bimar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bimar.Caption = ""
        Me.Z_Bimar.Enabled = False
        Me.Z_Bimar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bimar.ID = "0"
        Me.Z_Bimar.IS_NextFocus = True
        Me.Z_Bimar.Location = New System.Drawing.Point(207, 23)
        Me.Z_Bimar.Name = "Z_Bimar"
        Me.Z_Bimar.Name_Code = "Code_M"
        Me.Z_Bimar.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Bimar.Name_Table = "T_Bimaran"
        Me.Z_Bimar.Noe_Form = Z_SH.Noe_SMA.T_Bimar
        Me.Z_Bimar.NoeCode = 0
        Me.Z_Bimar.Size = New System.Drawing.Size(362, 36)
        Me.Z_Bimar.SQL = Nothing
        Me.Z_Bimar.TabIndex = 2
        Me.Z_Bimar.Value = CType(0, Long)
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TP_1)
        Me.TabControl1.Controls.Add(Me.TP_Madad)
        Me.TabControl1.Controls.Add(Me.TP_Pezeshk)
        Me.TabControl1.Location = New System.Drawing.Point(10, 119)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(870, 336)
        Me.TabControl1.TabIndex = 11
        '
        'TP_1
        '
        Me.TP_1.BackColor = System.Drawing.Color.Gainsboro
        Me.TP_1.Controls.Add(Me.Label12)
        Me.TP_1.Controls.Add(Me.txtADD)
        Me.TP_1.Controls.Add(Me.Label4)
        Me.TP_1.Controls.Add(Me.txtMatn)
        Me.TP_1.Controls.Add(Me.Label11)
        Me.TP_1.Controls.Add(Me.txtTel_Em)
        Me.TP_1.Controls.Add(Me.Label10)
        Me.TP_1.Controls.Add(Me.Label23)
        Me.TP_1.Controls.Add(Me.txtShenasname)
        Me.TP_1.Controls.Add(Me.Label24)
        Me.TP_1.Controls.Add(Me.txtMobile)
        Me.TP_1.Controls.Add(Me.txtTavalod)
        Me.TP_1.Controls.Add(Me.Label22)
        Me.TP_1.Controls.Add(Me.txtFather)
        Me.TP_1.Controls.Add(Me.txtTelJop)
        Me.TP_1.Controls.Add(Me.txtTelHome)
        Me.TP_1.Controls.Add(Me.Z_Pic1)
        Me.TP_1.Controls.Add(Me.Label3)
        Me.TP_1.Controls.Add(Me.Label5)
        Me.TP_1.Controls.Add(Me.Z_D_Tavalod)
        Me.TP_1.Controls.Add(Me.txtCode_Meli)
        Me.TP_1.Controls.Add(Me.Label8)
        Me.TP_1.Controls.Add(Me.Label9)
        Me.TP_1.Location = New System.Drawing.Point(4, 38)
        Me.TP_1.Name = "TP_1"
        Me.TP_1.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_1.Size = New System.Drawing.Size(862, 294)
        Me.TP_1.TabIndex = 0
        Me.TP_1.Text = "مشخصات عمومی"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(788, 175)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 29)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "آدرس:"
        '
        'txtADD
        '
        Me.txtADD.IS_NextFocus = True
        Me.txtADD.IS_No_Clear = False
        Me.txtADD.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtADD.IS_Validate = False
        Me.txtADD.Location = New System.Drawing.Point(200, 171)
        Me.txtADD.MaxLength = 100
        Me.txtADD.Name = "txtADD"
        Me.txtADD.Size = New System.Drawing.Size(582, 36)
        Me.txtADD.TabIndex = 19
        Me.txtADD.Value = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(783, 220)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 29)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "توضیحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = False
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(203, 217)
        Me.txtMatn.MaxLength = 500
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(579, 64)
        Me.txtMatn.TabIndex = 21
        Me.txtMatn.Value = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(469, 126)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(145, 29)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "تلفن تماس اضطراری:"
        '
        'txtTel_Em
        '
        Me.txtTel_Em.IS_NextFocus = True
        Me.txtTel_Em.IS_No_Clear = False
        Me.txtTel_Em.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtTel_Em.IS_Validate = False
        Me.txtTel_Em.Location = New System.Drawing.Point(324, 122)
        Me.txtTel_Em.MaxLength = 15
        Me.txtTel_Em.Name = "txtTel_Em"
        Me.txtTel_Em.Size = New System.Drawing.Size(138, 36)
        Me.txtTel_Em.TabIndex = 17
        Me.txtTel_Em.Value = CType(0, Long)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(788, 126)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 29)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "همراه:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(282, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(117, 29)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "شماره شناسنامه:"
        '
        'txtShenasname
        '
        Me.txtShenasname.IS_NextFocus = True
        Me.txtShenasname.IS_No_Clear = False
        Me.txtShenasname.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtShenasname.IS_Validate = False
        Me.txtShenasname.Location = New System.Drawing.Point(200, 18)
        Me.txtShenasname.MaxLength = 50
        Me.txtShenasname.Name = "txtShenasname"
        Me.txtShenasname.Size = New System.Drawing.Size(76, 36)
        Me.txtShenasname.TabIndex = 5
        Me.txtShenasname.Value = ""
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(128, 25)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(75, 29)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "محل تولد:"
        '
        'txtMobile
        '
        Me.txtMobile.IS_NextFocus = True
        Me.txtMobile.IS_No_Clear = False
        Me.txtMobile.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtMobile.IS_Validate = False
        Me.txtMobile.Location = New System.Drawing.Point(620, 122)
        Me.txtMobile.MaxLength = 15
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(162, 36)
        Me.txtMobile.TabIndex = 15
        Me.txtMobile.Value = CType(0, Long)
        '
        'txtTavalod
        '
        Me.txtTavalod.IS_NextFocus = False
        Me.txtTavalod.IS_No_Clear = False
        Me.txtTavalod.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtTavalod.IS_Validate = False
        Me.txtTavalod.Location = New System.Drawing.Point(6, 21)
        Me.txtTavalod.MaxLength = 50
        Me.txtTavalod.Name = "txtTavalod"
        Me.txtTavalod.Size = New System.Drawing.Size(116, 36)
        Me.txtTavalod.TabIndex = 7
        Me.txtTavalod.Value = ""
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(543, 25)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 29)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "نام پدر:"
        '
        'txtFather
        '
        Me.txtFather.IS_NextFocus = True
        Me.txtFather.IS_No_Clear = False
        Me.txtFather.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtFather.IS_Validate = False
        Me.txtFather.Location = New System.Drawing.Point(403, 21)
        Me.txtFather.MaxLength = 50
        Me.txtFather.Name = "txtFather"
        Me.txtFather.Size = New System.Drawing.Size(138, 36)
        Me.txtFather.TabIndex = 3
        Me.txtFather.Value = ""
        '
        'txtTelJop
        '
        Me.txtTelJop.IS_NextFocus = True
        Me.txtTelJop.IS_No_Clear = False
        Me.txtTelJop.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtTelJop.IS_Validate = False
        Me.txtTelJop.Location = New System.Drawing.Point(203, 71)
        Me.txtTelJop.MaxLength = 15
        Me.txtTelJop.Name = "txtTelJop"
        Me.txtTelJop.Size = New System.Drawing.Size(127, 36)
        Me.txtTelJop.TabIndex = 13
        Me.txtTelJop.Value = CType(0, Long)
        '
        'txtTelHome
        '
        Me.txtTelHome.IS_NextFocus = True
        Me.txtTelHome.IS_No_Clear = False
        Me.txtTelHome.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtTelHome.IS_Validate = False
        Me.txtTelHome.Location = New System.Drawing.Point(429, 71)
        Me.txtTelHome.MaxLength = 15
        Me.txtTelHome.Name = "txtTelHome"
        Me.txtTelHome.Size = New System.Drawing.Size(112, 36)
        Me.txtTelHome.TabIndex = 11
        Me.txtTelHome.Value = CType(0, Long)
        '
        'Z_Pic1
        '
        Me.Z_Pic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Pic1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Z_Pic1.Image = Nothing
        Me.Z_Pic1.Location = New System.Drawing.Point(6, 71)
        Me.Z_Pic1.Margin = New System.Windows.Forms.Padding(24, 36, 24, 36)
        Me.Z_Pic1.Name = "Z_Pic1"
        Me.Z_Pic1.Scan_Visible = True
        Me.Z_Pic1.Size = New System.Drawing.Size(190, 210)
        Me.Z_Pic1.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(782, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(77, 29)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "تاریخ تولد:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(788, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 29)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "کد ملی:"
        '
        'Z_D_Tavalod
        '
        Me.Z_D_Tavalod.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Tavalod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Tavalod.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_Tavalod.IS_NextFocus = True
        Me.Z_D_Tavalod.Location = New System.Drawing.Point(620, 71)
        Me.Z_D_Tavalod.Name = "Z_D_Tavalod"
        Me.Z_D_Tavalod.Size = New System.Drawing.Size(162, 36)
        Me.Z_D_Tavalod.TabIndex = 9
        Me.Z_D_Tavalod.Value = "1387/01/01"
        Me.Z_D_Tavalod.Z_IS_No_Roz = False
        Me.Z_D_Tavalod.z_IS_No_Sale = True
        '
        'txtCode_Meli
        '
        Me.txtCode_Meli.BackColor = System.Drawing.Color.White
        Me.txtCode_Meli.IS_NextFocus = True
        Me.txtCode_Meli.IS_No_Clear = False
        Me.txtCode_Meli.IS_Number = ESH.Tools.Textbox.Noe_Text.Code_Melli
        Me.txtCode_Meli.IS_Validate = False
        Me.txtCode_Meli.Location = New System.Drawing.Point(620, 21)
        Me.txtCode_Meli.MaxLength = 15
        Me.txtCode_Meli.Name = "txtCode_Meli"
        Me.txtCode_Meli.Size = New System.Drawing.Size(162, 36)
        Me.txtCode_Meli.TabIndex = 1
        Me.txtCode_Meli.Value = CType(0, Long)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(541, 75)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 29)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "تلفن منزل:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(331, 75)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 29)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "تلفن محل کار:"
        '
        'TP_Madad
        '
        Me.TP_Madad.BackColor = System.Drawing.Color.LightGray
        Me.TP_Madad.Controls.Add(Me.Z_Doctor)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Elat)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Bank)
        Me.TP_Madad.Controls.Add(Me.Label25)
        Me.TP_Madad.Controls.Add(Me.txtHesab)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Nesbat)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Rezayat)
        Me.TP_Madad.Controls.Add(Me.Label20)
        Me.TP_Madad.Controls.Add(Me.txtMatn_Madad)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Poshesh)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Bime_Takmili)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Bime)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Jop)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Tahol)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Tahsilat)
        Me.TP_Madad.Controls.Add(Me.Label19)            ' شماره بیمه
        Me.TP_Madad.Controls.Add(Me.txtBime)
        Me.TP_Madad.Location = New System.Drawing.Point(4, 38)
        Me.TP_Madad.Name = "TP_Madad"
        Me.TP_Madad.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Madad.Size = New System.Drawing.Size(862, 294)
        Me.TP_Madad.TabIndex = 3
        Me.TP_Madad.Text = "وضعیت مددکاری"
        '
        'Z_Doctor
        '
        Me.Z_Doctor.BackColor = System.Drawing.Color.Transparent
        Me.Z_Doctor.Caption = "پزشک معاینه کننده:"
        Me.Z_Doctor.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Doctor.ID = "0"
        Me.Z_Doctor.IS_NextFocus = True
        Me.Z_Doctor.Location = New System.Drawing.Point(10, 201)
        Me.Z_Doctor.Name = "Z_Doctor"
        Me.Z_Doctor.Name_Code = "Code_Dr"
        Me.Z_Doctor.Name_Name = "Name_Dr + ' ' + Fame_Dr"
        Me.Z_Doctor.Name_Table = "T_Doctor"
        Me.Z_Doctor.Noe_Form = Z_SH.Noe_SMA.T_Doctor
        Me.Z_Doctor.NoeCode = 0
        Me.Z_Doctor.Size = New System.Drawing.Size(421, 36)
        Me.Z_Doctor.SQL = Nothing
        Me.Z_Doctor.TabIndex = 13
        Me.Z_Doctor.Value = CType(0, Long)
        '
        'Z_SL_Elat
        '
        Me.Z_SL_Elat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Elat.Caption = "علت اهداء کلیه:"
        Me.Z_SL_Elat.Caption_Visible = True
        Me.Z_SL_Elat.Code = CType(0, Long)
        Me.Z_SL_Elat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Elat.ID = CType(119, Long)
        Me.Z_SL_Elat.IS_Check = False
        Me.Z_SL_Elat.IS_NextFocus = True
        Me.Z_SL_Elat.Location = New System.Drawing.Point(437, 201)
        Me.Z_SL_Elat.Name = "Z_SL_Elat"
        Me.Z_SL_Elat.Noe_Form = Z_Select.Noe_SMA.M_Elat_Ehda
        Me.Z_SL_Elat.Size = New System.Drawing.Size(422, 36)
        Me.Z_SL_Elat.SQL_Filter = Nothing
        Me.Z_SL_Elat.TabIndex = 12
        Me.Z_SL_Elat.Value = CType(119, Long)
        '
        'Z_SL_Bank
        '
        Me.Z_SL_Bank.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Bank.Caption = "بانک:"
        Me.Z_SL_Bank.Caption_Visible = True
        Me.Z_SL_Bank.Code = CType(0, Long)
        Me.Z_SL_Bank.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Bank.ID = CType(116, Long)
        Me.Z_SL_Bank.IS_Check = False
        Me.Z_SL_Bank.IS_NextFocus = True
        Me.Z_SL_Bank.Location = New System.Drawing.Point(10, 158)
        Me.Z_SL_Bank.Name = "Z_SL_Bank"
        Me.Z_SL_Bank.Noe_Form = Z_Select.Noe_SMA.M_Bank
        Me.Z_SL_Bank.Size = New System.Drawing.Size(420, 36)
        Me.Z_SL_Bank.SQL_Filter = Nothing
        Me.Z_SL_Bank.TabIndex = 11
        Me.Z_SL_Bank.Value = CType(116, Long)
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(758, 162)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(100, 29)
        Me.Label25.TabIndex = 9
        Me.Label25.Text = "شماره حساب:"
        '
        'txtHesab
        '
        Me.txtHesab.BackColor = System.Drawing.Color.White
        Me.txtHesab.IS_NextFocus = True
        Me.txtHesab.IS_No_Clear = False
        Me.txtHesab.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtHesab.IS_Validate = False
        Me.txtHesab.Location = New System.Drawing.Point(437, 158)
        Me.txtHesab.MaxLength = 15
        Me.txtHesab.Name = "txtHesab"
        Me.txtHesab.Size = New System.Drawing.Size(317, 36)
        Me.txtHesab.TabIndex = 10
        Me.txtHesab.Value = ""
        '
        'Z_SL_Nesbat
        '
        Me.Z_SL_Nesbat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Nesbat.Caption = "نسبت:"
        Me.Z_SL_Nesbat.Caption_Visible = True
        Me.Z_SL_Nesbat.Code = CType(0, Long)
        Me.Z_SL_Nesbat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Nesbat.ID = CType(113, Long)
        Me.Z_SL_Nesbat.IS_Check = False
        Me.Z_SL_Nesbat.IS_NextFocus = True
        Me.Z_SL_Nesbat.Location = New System.Drawing.Point(294, 67)
        Me.Z_SL_Nesbat.Name = "Z_SL_Nesbat"
        Me.Z_SL_Nesbat.Noe_Form = Z_Select.Noe_SMA.M_Nesbat
        Me.Z_SL_Nesbat.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Nesbat.SQL_Filter = Nothing
        Me.Z_SL_Nesbat.TabIndex = 4
        Me.Z_SL_Nesbat.Value = CType(113, Long)
        '
        'Z_SL_Rezayat
        '
        Me.Z_SL_Rezayat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Rezayat.Caption = "رضایت دهنده:"
        Me.Z_SL_Rezayat.Caption_Visible = True
        Me.Z_SL_Rezayat.Code = CType(0, Long)
        Me.Z_SL_Rezayat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Rezayat.ID = CType(118, Long)
        Me.Z_SL_Rezayat.IS_Check = False
        Me.Z_SL_Rezayat.IS_NextFocus = True
        Me.Z_SL_Rezayat.Location = New System.Drawing.Point(10, 67)
        Me.Z_SL_Rezayat.Name = "Z_SL_Rezayat"
        Me.Z_SL_Rezayat.Noe_Form = Z_Select.Noe_SMA.M_Rezayat
        Me.Z_SL_Rezayat.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Rezayat.SQL_Filter = Nothing
        Me.Z_SL_Rezayat.TabIndex = 5
        Me.Z_SL_Rezayat.Value = CType(118, Long)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(783, 248)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(76, 29)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "توضیحات:"
        '
        'txtMatn_Madad
        '
        Me.txtMatn_Madad.IS_NextFocus = False
        Me.txtMatn_Madad.IS_No_Clear = False
        Me.txtMatn_Madad.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn_Madad.IS_Validate = False
        Me.txtMatn_Madad.Location = New System.Drawing.Point(10, 245)
        Me.txtMatn_Madad.MaxLength = 500
        Me.txtMatn_Madad.Name = "txtMatn_Madad"
        Me.txtMatn_Madad.Size = New System.Drawing.Size(767, 36)
        Me.txtMatn_Madad.TabIndex = 14
        Me.txtMatn_Madad.Value = ""
        '
        'Z_SL_Poshesh
        '
        Me.Z_SL_Poshesh.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Poshesh.Caption = "تحت پوشش:"
        Me.Z_SL_Poshesh.Caption_Visible = True
        Me.Z_SL_Poshesh.Code = CType(0, Long)
        Me.Z_SL_Poshesh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Poshesh.ID = CType(111, Long)
        Me.Z_SL_Poshesh.IS_Check = False
        Me.Z_SL_Poshesh.IS_NextFocus = True
        Me.Z_SL_Poshesh.Location = New System.Drawing.Point(580, 21)
        Me.Z_SL_Poshesh.Name = "Z_SL_Poshesh"
        Me.Z_SL_Poshesh.Noe_Form = Z_Select.Noe_SMA.M_Taht_Poshesh
        Me.Z_SL_Poshesh.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Poshesh.SQL_Filter = Nothing
        Me.Z_SL_Poshesh.TabIndex = 0
        Me.Z_SL_Poshesh.Value = CType(111, Long)
        '
        'Z_SL_Bime_Takmili
        '
        Me.Z_SL_Bime_Takmili.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Bime_Takmili.Caption = "بیمه تکمیلی:"
        Me.Z_SL_Bime_Takmili.Caption_Visible = True
        Me.Z_SL_Bime_Takmili.Code = CType(0, Long)
        Me.Z_SL_Bime_Takmili.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Bime_Takmili.ID = CType(110, Long)
        Me.Z_SL_Bime_Takmili.IS_Check = False
        Me.Z_SL_Bime_Takmili.IS_NextFocus = True
        Me.Z_SL_Bime_Takmili.Location = New System.Drawing.Point(10, 113)
        Me.Z_SL_Bime_Takmili.Name = "Z_SL_Bime_Takmili"
        Me.Z_SL_Bime_Takmili.Noe_Form = Z_Select.Noe_SMA.M_Bime_Takmili
        Me.Z_SL_Bime_Takmili.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Bime_Takmili.SQL_Filter = Nothing
        Me.Z_SL_Bime_Takmili.TabIndex = 8
        Me.Z_SL_Bime_Takmili.Value = CType(110, Long)
        '
        'Z_SL_Bime
        '
        Me.Z_SL_Bime.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Bime.Caption = "بیمه:"
        Me.Z_SL_Bime.Caption_Visible = True
        Me.Z_SL_Bime.Code = CType(0, Long)
        Me.Z_SL_Bime.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Bime.ID = CType(109, Long)
        Me.Z_SL_Bime.IS_Check = False
        Me.Z_SL_Bime.IS_NextFocus = True
        Me.Z_SL_Bime.Location = New System.Drawing.Point(580, 113)
        Me.Z_SL_Bime.Name = "Z_SL_Bime"
        Me.Z_SL_Bime.Noe_Form = Z_Select.Noe_SMA.M_Bime
        Me.Z_SL_Bime.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Bime.SQL_Filter = Nothing
        Me.Z_SL_Bime.TabIndex = 6
        Me.Z_SL_Bime.Value = CType(109, Long)
        '
        'Z_SL_Jop
        '
        Me.Z_SL_Jop.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Jop.Caption = "شغل:"
        Me.Z_SL_Jop.Caption_Visible = True
        Me.Z_SL_Jop.Code = CType(0, Long)
        Me.Z_SL_Jop.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Jop.ID = CType(107, Long)
        Me.Z_SL_Jop.IS_Check = False
        Me.Z_SL_Jop.IS_NextFocus = True
        Me.Z_SL_Jop.Location = New System.Drawing.Point(294, 21)
        Me.Z_SL_Jop.Name = "Z_SL_Jop"
        Me.Z_SL_Jop.Noe_Form = Z_Select.Noe_SMA.M_Jop
        Me.Z_SL_Jop.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Jop.SQL_Filter = Nothing
        Me.Z_SL_Jop.TabIndex = 1
        Me.Z_SL_Jop.Value = CType(107, Long)
        '
        'Z_SL_Tahol
        '
        Me.Z_SL_Tahol.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Tahol.Caption = "تاهل:"
        Me.Z_SL_Tahol.Caption_Visible = True
        Me.Z_SL_Tahol.Code = CType(0, Long)
        Me.Z_SL_Tahol.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Tahol.ID = CType(106, Long)
        Me.Z_SL_Tahol.IS_Check = False
        Me.Z_SL_Tahol.IS_NextFocus = True
        Me.Z_SL_Tahol.Location = New System.Drawing.Point(579, 67)
        Me.Z_SL_Tahol.Name = "Z_SL_Tahol"
        Me.Z_SL_Tahol.Noe_Form = Z_Select.Noe_SMA.M_Tahol
        Me.Z_SL_Tahol.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Tahol.SQL_Filter = Nothing
        Me.Z_SL_Tahol.TabIndex = 3
        Me.Z_SL_Tahol.Value = CType(106, Long)
        '
        'Z_SL_Tahsilat
        '
        Me.Z_SL_Tahsilat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Tahsilat.Caption = "تحصیلات:"
        Me.Z_SL_Tahsilat.Caption_Visible = True
        Me.Z_SL_Tahsilat.Code = CType(0, Long)
        Me.Z_SL_Tahsilat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Tahsilat.ID = CType(105, Long)
        Me.Z_SL_Tahsilat.IS_Check = False
        Me.Z_SL_Tahsilat.IS_NextFocus = True
        Me.Z_SL_Tahsilat.Location = New System.Drawing.Point(10, 21)
        Me.Z_SL_Tahsilat.Name = "Z_SL_Tahsilat"
        Me.Z_SL_Tahsilat.Noe_Form = Z_Select.Noe_SMA.M_Tahsilat
        Me.Z_SL_Tahsilat.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Tahsilat.SQL_Filter = Nothing
        Me.Z_SL_Tahsilat.TabIndex = 2
        Me.Z_SL_Tahsilat.Value = CType(105, Long)
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(483, 117)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 29)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "شماره بیمه:"
        '
        'txtBime
        '
        Me.txtBime.BackColor = System.Drawing.Color.White
        Me.txtBime.IS_NextFocus = True
        Me.txtBime.IS_No_Clear = False
        Me.txtBime.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtBime.IS_Validate = False
        Me.txtBime.Location = New System.Drawing.Point(294, 113)
        Me.txtBime.MaxLength = 20
        Me.txtBime.Name = "txtBime"
        Me.txtBime.Size = New System.Drawing.Size(183, 36)
        Me.txtBime.TabIndex = 7
        Me.txtBime.Value = ""
        '
        'TP_Pezeshk
        '
        Me.TP_Pezeshk.AutoScroll = True
        Me.TP_Pezeshk.AutoScrollMargin = New System.Drawing.Size(0, 20)
        Me.TP_Pezeshk.BackColor = System.Drawing.Color.Silver
        Me.TP_Pezeshk.Controls.Add(Me.GRP_5)
        Me.TP_Pezeshk.Controls.Add(Me.GRP_2)
        Me.TP_Pezeshk.Controls.Add(Me.GRP_3)
        Me.TP_Pezeshk.Controls.Add(Me.GRP_4)
        Me.TP_Pezeshk.Controls.Add(Me.GRP_1)
        Me.TP_Pezeshk.Location = New System.Drawing.Point(4, 38)
        Me.TP_Pezeshk.Name = "TP_Pezeshk"
        Me.TP_Pezeshk.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Pezeshk.Size = New System.Drawing.Size(862, 294)
        Me.TP_Pezeshk.TabIndex = 4
        Me.TP_Pezeshk.Text = "وضعیت پزشکی"
        '
        'GRP_5
        '
        Me.GRP_5.Controls.Add(Me.txtMatn_P)
        Me.GRP_5.Location = New System.Drawing.Point(6, 755)
        Me.GRP_5.Name = "GRP_5"
        Me.GRP_5.Size = New System.Drawing.Size(833, 123)
        Me.GRP_5.TabIndex = 0
        Me.GRP_5.TabStop = False
        Me.GRP_5.Text = "توضیحات/معاینه فیزیکی"
        '
        'txtMatn_P
        '
        Me.txtMatn_P.IS_NextFocus = False
        Me.txtMatn_P.IS_No_Clear = False
        Me.txtMatn_P.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn_P.IS_Validate = False
        Me.txtMatn_P.Location = New System.Drawing.Point(6, 29)
        Me.txtMatn_P.MaxLength = 500
        Me.txtMatn_P.Multiline = True
        Me.txtMatn_P.Name = "txtMatn_P"
        Me.txtMatn_P.Size = New System.Drawing.Size(818, 88)
        Me.txtMatn_P.TabIndex = 39
        Me.txtMatn_P.Value = ""
        '
        'GRP_2
        '
        Me.GRP_2.Controls.Add(Me.lblDM)
        Me.GRP_2.Controls.Add(Me.txtDM)
        Me.GRP_2.Controls.Add(Me.CHB_DM_NIDDM)
        Me.GRP_2.Controls.Add(Me.CHB_DM_IDDM)
        Me.GRP_2.Controls.Add(Me.CHB_DM)
        Me.GRP_2.Controls.Add(Me.lblHTN)
        Me.GRP_2.Controls.Add(Me.lblSigar)
        Me.GRP_2.Controls.Add(Me.txtSigar)
        Me.GRP_2.Controls.Add(Me.CHB_Sigar)
        Me.GRP_2.Controls.Add(Me.lblEtiad)
        Me.GRP_2.Controls.Add(Me.CHB_Other)
        Me.GRP_2.Controls.Add(Me.txtOther)
        Me.GRP_2.Controls.Add(Me.Z_SL_Etiad)
        Me.GRP_2.Controls.Add(Me.CHB_HTN)
        Me.GRP_2.Controls.Add(Me.txtHTN)
        Me.GRP_2.Controls.Add(Me.CHB_Etiad)
        Me.GRP_2.Controls.Add(Me.txtEtiad)
        Me.GRP_2.Location = New System.Drawing.Point(6, 92)
        Me.GRP_2.Name = "GRP_2"
        Me.GRP_2.Size = New System.Drawing.Size(833, 164)
        Me.GRP_2.TabIndex = 2
        Me.GRP_2.TabStop = False
        '
        'lblDM
        '
        Me.lblDM.AutoSize = True
        Me.lblDM.BackColor = System.Drawing.Color.Transparent
        Me.lblDM.Location = New System.Drawing.Point(63, 78)
        Me.lblDM.Name = "lblDM"
        Me.lblDM.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblDM.Size = New System.Drawing.Size(51, 29)
        Me.lblDM.TabIndex = 13
        Me.lblDM.Text = "مدت:"
        '
        'txtDM
        '
        Me.txtDM.Enabled = False
        Me.txtDM.IS_NextFocus = True
        Me.txtDM.IS_No_Clear = False
        Me.txtDM.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtDM.IS_Validate = False
        Me.txtDM.Location = New System.Drawing.Point(6, 73)
        Me.txtDM.MaxLength = 50
        Me.txtDM.Name = "txtDM"
        Me.txtDM.Size = New System.Drawing.Size(49, 36)
        Me.txtDM.TabIndex = 14
        Me.txtDM.Value = CType(0, Long)
        '
        'CHB_DM_NIDDM
        '
        Me.CHB_DM_NIDDM.AutoSize = True
        Me.CHB_DM_NIDDM.Enabled = False
        Me.CHB_DM_NIDDM.IS_NextFocus = True
        Me.CHB_DM_NIDDM.Location = New System.Drawing.Point(115, 76)
        Me.CHB_DM_NIDDM.Name = "CHB_DM_NIDDM"
        Me.CHB_DM_NIDDM.Size = New System.Drawing.Size(97, 33)
        Me.CHB_DM_NIDDM.TabIndex = 12
        Me.CHB_DM_NIDDM.Text = "NIDDM"
        Me.CHB_DM_NIDDM.UseVisualStyleBackColor = True
        '
        'CHB_DM_IDDM
        '
        Me.CHB_DM_IDDM.AutoSize = True
        Me.CHB_DM_IDDM.Enabled = False
        Me.CHB_DM_IDDM.IS_NextFocus = True
        Me.CHB_DM_IDDM.Location = New System.Drawing.Point(223, 76)
        Me.CHB_DM_IDDM.Name = "CHB_DM_IDDM"
        Me.CHB_DM_IDDM.Size = New System.Drawing.Size(82, 33)
        Me.CHB_DM_IDDM.TabIndex = 11
        Me.CHB_DM_IDDM.Text = "IDDM"
        Me.CHB_DM_IDDM.UseVisualStyleBackColor = True
        '
        'CHB_DM
        '
        Me.CHB_DM.AutoSize = True
        Me.CHB_DM.IS_NextFocus = True
        Me.CHB_DM.Location = New System.Drawing.Point(311, 76)
        Me.CHB_DM.Name = "CHB_DM"
        Me.CHB_DM.Size = New System.Drawing.Size(63, 33)
        Me.CHB_DM.TabIndex = 10
        Me.CHB_DM.Text = "DM"
        Me.CHB_DM.UseVisualStyleBackColor = True
        '
        'lblHTN
        '
        Me.lblHTN.AutoSize = True
        Me.lblHTN.BackColor = System.Drawing.Color.Transparent
        Me.lblHTN.Enabled = False
        Me.lblHTN.Location = New System.Drawing.Point(630, 78)
        Me.lblHTN.Name = "lblHTN"
        Me.lblHTN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHTN.Size = New System.Drawing.Size(51, 29)
        Me.lblHTN.TabIndex = 8
        Me.lblHTN.Text = "مدت:"
        '
        'lblSigar
        '
        Me.lblSigar.AutoSize = True
        Me.lblSigar.BackColor = System.Drawing.Color.Transparent
        Me.lblSigar.Enabled = False
        Me.lblSigar.Location = New System.Drawing.Point(63, 34)
        Me.lblSigar.Name = "lblSigar"
        Me.lblSigar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblSigar.Size = New System.Drawing.Size(100, 29)
        Me.lblSigar.TabIndex = 5
        Me.lblSigar.Text = "مدت مصرف:"
        '
        'txtSigar
        '
        Me.txtSigar.Enabled = False
        Me.txtSigar.IS_NextFocus = True
        Me.txtSigar.IS_No_Clear = False
        Me.txtSigar.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtSigar.IS_Validate = False
        Me.txtSigar.Location = New System.Drawing.Point(6, 29)
        Me.txtSigar.MaxLength = 50
        Me.txtSigar.Name = "txtSigar"
        Me.txtSigar.Size = New System.Drawing.Size(49, 36)
        Me.txtSigar.TabIndex = 6
        Me.txtSigar.Value = CType(0, Long)
        '
        'CHB_Sigar
        '
        Me.CHB_Sigar.AutoSize = True
        Me.CHB_Sigar.IS_NextFocus = True
        Me.CHB_Sigar.Location = New System.Drawing.Point(169, 32)
        Me.CHB_Sigar.Name = "CHB_Sigar"
        Me.CHB_Sigar.Size = New System.Drawing.Size(136, 33)
        Me.CHB_Sigar.TabIndex = 4
        Me.CHB_Sigar.Text = "مصرف دخانیات:"
        Me.CHB_Sigar.UseVisualStyleBackColor = True
        '
        'lblEtiad
        '
        Me.lblEtiad.AutoSize = True
        Me.lblEtiad.BackColor = System.Drawing.Color.Transparent
        Me.lblEtiad.Enabled = False
        Me.lblEtiad.Location = New System.Drawing.Point(630, 34)
        Me.lblEtiad.Name = "lblEtiad"
        Me.lblEtiad.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblEtiad.Size = New System.Drawing.Size(88, 29)
        Me.lblEtiad.TabIndex = 1
        Me.lblEtiad.Text = "مدت اعتیاد:"
        '
        'CHB_Other
        '
        Me.CHB_Other.AutoSize = True
        Me.CHB_Other.IS_NextFocus = True
        Me.CHB_Other.Location = New System.Drawing.Point(674, 118)
        Me.CHB_Other.Name = "CHB_Other"
        Me.CHB_Other.Size = New System.Drawing.Size(153, 33)
        Me.CHB_Other.TabIndex = 15
        Me.CHB_Other.Text = "سابقه سایر بیماریها:"
        Me.CHB_Other.UseVisualStyleBackColor = True
        '
        'txtOther
        '
        Me.txtOther.Enabled = False
        Me.txtOther.IS_NextFocus = True
        Me.txtOther.IS_No_Clear = False
        Me.txtOther.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtOther.IS_Validate = False
        Me.txtOther.Location = New System.Drawing.Point(6, 116)
        Me.txtOther.MaxLength = 50
        Me.txtOther.Name = "txtOther"
        Me.txtOther.Size = New System.Drawing.Size(670, 36)
        Me.txtOther.TabIndex = 16
        Me.txtOther.Value = ""
        '
        'Z_SL_Etiad
        '
        Me.Z_SL_Etiad.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Etiad.Caption = "نوع اعتیاد:"
        Me.Z_SL_Etiad.Caption_Visible = True
        Me.Z_SL_Etiad.Code = CType(0, Long)
        Me.Z_SL_Etiad.Enabled = False
        Me.Z_SL_Etiad.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Etiad.ID = CType(128, Long)
        Me.Z_SL_Etiad.IS_Check = False
        Me.Z_SL_Etiad.IS_NextFocus = True
        Me.Z_SL_Etiad.Location = New System.Drawing.Point(311, 30)
        Me.Z_SL_Etiad.Name = "Z_SL_Etiad"
        Me.Z_SL_Etiad.Noe_Form = Z_Select.Noe_SMA.B_Etiad
        Me.Z_SL_Etiad.Size = New System.Drawing.Size(258, 36)
        Me.Z_SL_Etiad.SQL_Filter = Nothing
        Me.Z_SL_Etiad.TabIndex = 3
        Me.Z_SL_Etiad.Value = CType(128, Long)
        '
        'CHB_HTN
        '
        Me.CHB_HTN.AutoSize = True
        Me.CHB_HTN.IS_NextFocus = True
        Me.CHB_HTN.Location = New System.Drawing.Point(752, 76)
        Me.CHB_HTN.Name = "CHB_HTN"
        Me.CHB_HTN.Size = New System.Drawing.Size(75, 33)
        Me.CHB_HTN.TabIndex = 7
        Me.CHB_HTN.Text = "HTN"
        Me.CHB_HTN.UseVisualStyleBackColor = True
        '
        'txtHTN
        '
        Me.txtHTN.Enabled = False
        Me.txtHTN.IS_NextFocus = True
        Me.txtHTN.IS_No_Clear = False
        Me.txtHTN.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtHTN.IS_Validate = False
        Me.txtHTN.Location = New System.Drawing.Point(575, 74)
        Me.txtHTN.MaxLength = 50
        Me.txtHTN.Name = "txtHTN"
        Me.txtHTN.Size = New System.Drawing.Size(49, 36)
        Me.txtHTN.TabIndex = 9
        Me.txtHTN.Value = CType(0, Long)
        '
        'CHB_Etiad
        '
        Me.CHB_Etiad.AutoSize = True
        Me.CHB_Etiad.IS_NextFocus = True
        Me.CHB_Etiad.Location = New System.Drawing.Point(718, 32)
        Me.CHB_Etiad.Name = "CHB_Etiad"
        Me.CHB_Etiad.Size = New System.Drawing.Size(109, 33)
        Me.CHB_Etiad.TabIndex = 0
        Me.CHB_Etiad.Text = "سابقه اعتیاد:"
        Me.CHB_Etiad.UseVisualStyleBackColor = True
        '
        'txtEtiad
        '
        Me.txtEtiad.Enabled = False
        Me.txtEtiad.IS_NextFocus = True
        Me.txtEtiad.IS_No_Clear = False
        Me.txtEtiad.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtEtiad.IS_Validate = False
        Me.txtEtiad.Location = New System.Drawing.Point(575, 30)
        Me.txtEtiad.MaxLength = 50
        Me.txtEtiad.Name = "txtEtiad"
        Me.txtEtiad.Size = New System.Drawing.Size(49, 36)
        Me.txtEtiad.TabIndex = 2
        Me.txtEtiad.Value = CType(0, Long)
        '
        'GRP_3
        '
        Me.GRP_3.Controls.Add(Me.txtDaro)
        Me.GRP_3.Controls.Add(Me.CHB_Daro)
        Me.GRP_3.Controls.Add(Me.Z_D_Zayeman)
        Me.GRP_3.Controls.Add(Me.CHB_Zayeman)
        Me.GRP_3.Controls.Add(Me.CHB_UTI)
        Me.GRP_3.Controls.Add(Me.txtUTI)
        Me.GRP_3.Controls.Add(Me.CHB_Sang)
        Me.GRP_3.Controls.Add(Me.txtSang)
        Me.GRP_3.Controls.Add(Me.CHB_Jarahi)
        Me.GRP_3.Controls.Add(Me.txtJarahi)
        Me.GRP_3.Controls.Add(Me.CHB_Bastari)
        Me.GRP_3.Controls.Add(Me.txtBastari)
        Me.GRP_3.Controls.Add(Me.CHB_Ghabl)
        Me.GRP_3.Controls.Add(Me.txtGhabl)
        Me.GRP_3.Location = New System.Drawing.Point(6, 262)
        Me.GRP_3.Name = "GRP_3"
        Me.GRP_3.Size = New System.Drawing.Size(833, 316)
        Me.GRP_3.TabIndex = 3
        Me.GRP_3.TabStop = False
        Me.GRP_3.Text = "سوابق پزشکی بیمار"
        '
        'txtDaro
        '
        Me.txtDaro.Enabled = False
        Me.txtDaro.IS_NextFocus = True
        Me.txtDaro.IS_No_Clear = False
        Me.txtDaro.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtDaro.IS_Validate = False
        Me.txtDaro.Location = New System.Drawing.Point(6, 230)
        Me.txtDaro.MaxLength = 50
        Me.txtDaro.Name = "txtDaro"
        Me.txtDaro.Size = New System.Drawing.Size(615, 36)
        Me.txtDaro.TabIndex = 11
        Me.txtDaro.Value = ""
        '
        'CHB_Daro
        '
        Me.CHB_Daro.AutoSize = True
        Me.CHB_Daro.IS_NextFocus = True
        Me.CHB_Daro.Location = New System.Drawing.Point(702, 232)
        Me.CHB_Daro.Name = "CHB_Daro"
        Me.CHB_Daro.Size = New System.Drawing.Size(125, 33)
        Me.CHB_Daro.TabIndex = 10
        Me.CHB_Daro.Text = "استفاده از دارو:"
        Me.CHB_Daro.UseVisualStyleBackColor = True
        '
        'Z_D_Zayeman
        '
        Me.Z_D_Zayeman.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Zayeman.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Zayeman.Enabled = False
        Me.Z_D_Zayeman.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_Zayeman.IS_NextFocus = True
        Me.Z_D_Zayeman.Location = New System.Drawing.Point(460, 271)
        Me.Z_D_Zayeman.Name = "Z_D_Zayeman"
        Me.Z_D_Zayeman.Size = New System.Drawing.Size(161, 36)
        Me.Z_D_Zayeman.TabIndex = 13
        Me.Z_D_Zayeman.Value = "1387/01/01"
        Me.Z_D_Zayeman.Z_IS_No_Roz = False
        Me.Z_D_Zayeman.z_IS_No_Sale = True
        '
        'CHB_Zayeman
        '
        Me.CHB_Zayeman.AutoSize = True
        Me.CHB_Zayeman.IS_NextFocus = True
        Me.CHB_Zayeman.Location = New System.Drawing.Point(618, 273)
        Me.CHB_Zayeman.Name = "CHB_Zayeman"
        Me.CHB_Zayeman.Size = New System.Drawing.Size(209, 33)
        Me.CHB_Zayeman.TabIndex = 12
        Me.CHB_Zayeman.Text = "سابقه زایمان (آخرین زایمان):"
        Me.CHB_Zayeman.UseVisualStyleBackColor = True
        '
        'CHB_UTI
        '
        Me.CHB_UTI.AutoSize = True
        Me.CHB_UTI.IS_NextFocus = True
        Me.CHB_UTI.Location = New System.Drawing.Point(720, 191)
        Me.CHB_UTI.Name = "CHB_UTI"
        Me.CHB_UTI.Size = New System.Drawing.Size(107, 33)
        Me.CHB_UTI.TabIndex = 8
        Me.CHB_UTI.Text = "سابقه UTI:"
        Me.CHB_UTI.UseVisualStyleBackColor = True
        '
        'txtUTI
        '
        Me.txtUTI.Enabled = False
        Me.txtUTI.IS_NextFocus = True
        Me.txtUTI.IS_No_Clear = False
        Me.txtUTI.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtUTI.IS_Validate = False
        Me.txtUTI.Location = New System.Drawing.Point(6, 189)
        Me.txtUTI.MaxLength = 50
        Me.txtUTI.Name = "txtUTI"
        Me.txtUTI.Size = New System.Drawing.Size(615, 36)
        Me.txtUTI.TabIndex = 9
        Me.txtUTI.Value = ""
        '
        'CHB_Sang
        '
        Me.CHB_Sang.AutoSize = True
        Me.CHB_Sang.IS_NextFocus = True
        Me.CHB_Sang.Location = New System.Drawing.Point(689, 150)
        Me.CHB_Sang.Name = "CHB_Sang"
        Me.CHB_Sang.Size = New System.Drawing.Size(138, 33)
        Me.CHB_Sang.TabIndex = 6
        Me.CHB_Sang.Text = "سابقه سنگ کلیه:"
        Me.CHB_Sang.UseVisualStyleBackColor = True
        '
        'txtSang
        '
        Me.txtSang.Enabled = False
        Me.txtSang.IS_NextFocus = True
        Me.txtSang.IS_No_Clear = False
        Me.txtSang.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtSang.IS_Validate = False
        Me.txtSang.Location = New System.Drawing.Point(6, 148)
        Me.txtSang.MaxLength = 50
        Me.txtSang.Name = "txtSang"
        Me.txtSang.Size = New System.Drawing.Size(615, 36)
        Me.txtSang.TabIndex = 7
        Me.txtSang.Value = ""
        '
        'CHB_Jarahi
        '
        Me.CHB_Jarahi.AutoSize = True
        Me.CHB_Jarahi.IS_NextFocus = True
        Me.CHB_Jarahi.Location = New System.Drawing.Point(681, 109)
        Me.CHB_Jarahi.Name = "CHB_Jarahi"
        Me.CHB_Jarahi.Size = New System.Drawing.Size(146, 33)
        Me.CHB_Jarahi.TabIndex = 4
        Me.CHB_Jarahi.Text = "سابقه عمل جراحی:"
        Me.CHB_Jarahi.UseVisualStyleBackColor = True
        '
        'txtJarahi
        '
        Me.txtJarahi.Enabled = False
        Me.txtJarahi.IS_NextFocus = True
        Me.txtJarahi.IS_No_Clear = False
        Me.txtJarahi.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtJarahi.IS_Validate = False
        Me.txtJarahi.Location = New System.Drawing.Point(6, 107)
        Me.txtJarahi.MaxLength = 50
        Me.txtJarahi.Name = "txtJarahi"
        Me.txtJarahi.Size = New System.Drawing.Size(615, 36)
        Me.txtJarahi.TabIndex = 5
        Me.txtJarahi.Value = ""
        '
        'CHB_Bastari
        '
        Me.CHB_Bastari.AutoSize = True
        Me.CHB_Bastari.IS_NextFocus = True
        Me.CHB_Bastari.Location = New System.Drawing.Point(625, 68)
        Me.CHB_Bastari.Name = "CHB_Bastari"
        Me.CHB_Bastari.Size = New System.Drawing.Size(202, 33)
        Me.CHB_Bastari.TabIndex = 2
        Me.CHB_Bastari.Text = "سابقه بستری در بیمارستان:"
        Me.CHB_Bastari.UseVisualStyleBackColor = True
        '
        'txtBastari
        '
        Me.txtBastari.Enabled = False
        Me.txtBastari.IS_NextFocus = True
        Me.txtBastari.IS_No_Clear = False
        Me.txtBastari.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtBastari.IS_Validate = False
        Me.txtBastari.Location = New System.Drawing.Point(6, 66)
        Me.txtBastari.MaxLength = 50
        Me.txtBastari.Name = "txtBastari"
        Me.txtBastari.Size = New System.Drawing.Size(615, 36)
        Me.txtBastari.TabIndex = 3
        Me.txtBastari.Value = ""
        '
        'CHB_Ghabl
        '
        Me.CHB_Ghabl.AutoSize = True
        Me.CHB_Ghabl.IS_NextFocus = True
        Me.CHB_Ghabl.Location = New System.Drawing.Point(680, 27)
        Me.CHB_Ghabl.Name = "CHB_Ghabl"
        Me.CHB_Ghabl.Size = New System.Drawing.Size(147, 33)
        Me.CHB_Ghabl.TabIndex = 0
        Me.CHB_Ghabl.Text = "سابقه بیماری قبلی:"
        Me.CHB_Ghabl.UseVisualStyleBackColor = True
        '
        'txtGhabl
        '
        Me.txtGhabl.Enabled = False
        Me.txtGhabl.IS_NextFocus = True
        Me.txtGhabl.IS_No_Clear = False
        Me.txtGhabl.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtGhabl.IS_Validate = False
        Me.txtGhabl.Location = New System.Drawing.Point(6, 25)
        Me.txtGhabl.MaxLength = 50
        Me.txtGhabl.Name = "txtGhabl"
        Me.txtGhabl.Size = New System.Drawing.Size(615, 36)
        Me.txtGhabl.TabIndex = 1
        Me.txtGhabl.Value = ""
        '
        'GRP_4
        '
        Me.GRP_4.Controls.Add(Me.CHB_KH_Other)
        Me.GRP_4.Controls.Add(Me.txt_KH_Other)
        Me.GRP_4.Controls.Add(Me.CHB_KH_Ers)
        Me.GRP_4.Controls.Add(Me.txt_KH_Ers)
        Me.GRP_4.Controls.Add(Me.CHB_KH_Kid)
        Me.GRP_4.Controls.Add(Me.txt_KH_Kid)
        Me.GRP_4.Location = New System.Drawing.Point(6, 584)
        Me.GRP_4.Name = "GRP_4"
        Me.GRP_4.Size = New System.Drawing.Size(833, 164)
        Me.GRP_4.TabIndex = 4
        Me.GRP_4.TabStop = False
        Me.GRP_4.Text = "سوابق بیماری های خانواده"
        '
        'CHB_KH_Other
        '
        Me.CHB_KH_Other.AutoSize = True
        Me.CHB_KH_Other.IS_NextFocus = True
        Me.CHB_KH_Other.Location = New System.Drawing.Point(610, 118)
        Me.CHB_KH_Other.Name = "CHB_KH_Other"
        Me.CHB_KH_Other.Size = New System.Drawing.Size(217, 33)
        Me.CHB_KH_Other.TabIndex = 4
        Me.CHB_KH_Other.Text = "سابقه سایر بیماریها در خانواده"
        Me.CHB_KH_Other.UseVisualStyleBackColor = True
        '
        'txt_KH_Other
        '
        Me.txt_KH_Other.Enabled = False
        Me.txt_KH_Other.IS_NextFocus = True
        Me.txt_KH_Other.IS_No_Clear = False
        Me.txt_KH_Other.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txt_KH_Other.IS_Validate = False
        Me.txt_KH_Other.Location = New System.Drawing.Point(6, 116)
        Me.txt_KH_Other.MaxLength = 50
        Me.txt_KH_Other.Name = "txt_KH_Other"
        Me.txt_KH_Other.Size = New System.Drawing.Size(574, 36)
        Me.txt_KH_Other.TabIndex = 5
        Me.txt_KH_Other.Value = ""
        '
        'CHB_KH_Ers
        '
        Me.CHB_KH_Ers.AutoSize = True
        Me.CHB_KH_Ers.IS_NextFocus = True
        Me.CHB_KH_Ers.Location = New System.Drawing.Point(586, 76)
        Me.CHB_KH_Ers.Name = "CHB_KH_Ers"
        Me.CHB_KH_Ers.Size = New System.Drawing.Size(241, 33)
        Me.CHB_KH_Ers.TabIndex = 2
        Me.CHB_KH_Ers.Text = "سابقه بیماری های ارثی در خانواده:"
        Me.CHB_KH_Ers.UseVisualStyleBackColor = True
        '
        'txt_KH_Ers
        '
        Me.txt_KH_Ers.Enabled = False
        Me.txt_KH_Ers.IS_NextFocus = True
        Me.txt_KH_Ers.IS_No_Clear = False
        Me.txt_KH_Ers.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txt_KH_Ers.IS_Validate = False
        Me.txt_KH_Ers.Location = New System.Drawing.Point(6, 74)
        Me.txt_KH_Ers.MaxLength = 50
        Me.txt_KH_Ers.Name = "txt_KH_Ers"
        Me.txt_KH_Ers.Size = New System.Drawing.Size(574, 36)
        Me.txt_KH_Ers.TabIndex = 3
        Me.txt_KH_Ers.Value = ""
        '
        'CHB_KH_Kid
        '
        Me.CHB_KH_Kid.AutoSize = True
        Me.CHB_KH_Kid.IS_NextFocus = True
        Me.CHB_KH_Kid.Location = New System.Drawing.Point(607, 34)
        Me.CHB_KH_Kid.Name = "CHB_KH_Kid"
        Me.CHB_KH_Kid.Size = New System.Drawing.Size(220, 33)
        Me.CHB_KH_Kid.TabIndex = 0
        Me.CHB_KH_Kid.Text = "سابقه بیماری کلیوی در خانواده"
        Me.CHB_KH_Kid.UseVisualStyleBackColor = True
        '
        'txt_KH_Kid
        '
        Me.txt_KH_Kid.Enabled = False
        Me.txt_KH_Kid.IS_NextFocus = True
        Me.txt_KH_Kid.IS_No_Clear = False
        Me.txt_KH_Kid.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txt_KH_Kid.IS_Validate = False
        Me.txt_KH_Kid.Location = New System.Drawing.Point(6, 32)
        Me.txt_KH_Kid.MaxLength = 50
        Me.txt_KH_Kid.Name = "txt_KH_Kid"
        Me.txt_KH_Kid.Size = New System.Drawing.Size(574, 36)
        Me.txt_KH_Kid.TabIndex = 1
        Me.txt_KH_Kid.Value = ""
        '
        'GRP_1
        '
        Me.GRP_1.Controls.Add(Me.Z_C_Natije)
        Me.GRP_1.Controls.Add(Me.Label27)
        Me.GRP_1.Controls.Add(Me.txtGhad)
        Me.GRP_1.Controls.Add(Me.Label7)
        Me.GRP_1.Controls.Add(Me.txtVazn)
        Me.GRP_1.Controls.Add(Me.Label6)
        Me.GRP_1.Controls.Add(Me.Z_C_Erhash)
        Me.GRP_1.Controls.Add(Me.Z_C_Blod)
        Me.GRP_1.Controls.Add(Me.Label15)
        Me.GRP_1.Controls.Add(Me.Label33)
        Me.GRP_1.Location = New System.Drawing.Point(6, 6)
        Me.GRP_1.Name = "GRP_1"
        Me.GRP_1.Size = New System.Drawing.Size(833, 80)
        Me.GRP_1.TabIndex = 1
        Me.GRP_1.TabStop = False
        '
        'Z_C_Natije
        '
        Me.Z_C_Natije.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Natije.FormattingEnabled = True
        Me.Z_C_Natije.IS_NextFocus = True
        Me.Z_C_Natije.Items.AddRange(New Object() {"تائید شد", "رد شد"})
        Me.Z_C_Natije.Location = New System.Drawing.Point(6, 30)
        Me.Z_C_Natije.Name = "Z_C_Natije"
        Me.Z_C_Natije.Size = New System.Drawing.Size(131, 37)
        Me.Z_C_Natije.TabIndex = 9
        Me.Z_C_Natije.Value = -1
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(143, 34)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label27.Size = New System.Drawing.Size(85, 29)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "نتیجه نهایی:"
        '
        'txtGhad
        '
        Me.txtGhad.BackColor = System.Drawing.Color.White
        Me.txtGhad.IS_NextFocus = True
        Me.txtGhad.IS_No_Clear = False
        Me.txtGhad.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtGhad.IS_Validate = True
        Me.txtGhad.Location = New System.Drawing.Point(275, 31)
        Me.txtGhad.MaxLength = 7
        Me.txtGhad.Name = "txtGhad"
        Me.txtGhad.Size = New System.Drawing.Size(69, 36)
        Me.txtGhad.TabIndex = 7
        Me.txtGhad.Value = CType(0, Long)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(350, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label7.Size = New System.Drawing.Size(34, 29)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "قد:"
        '
        'txtVazn
        '
        Me.txtVazn.BackColor = System.Drawing.Color.White
        Me.txtVazn.IS_NextFocus = True
        Me.txtVazn.IS_No_Clear = False
        Me.txtVazn.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtVazn.IS_Validate = True
        Me.txtVazn.Location = New System.Drawing.Point(394, 32)
        Me.txtVazn.MaxLength = 7
        Me.txtVazn.Name = "txtVazn"
        Me.txtVazn.Size = New System.Drawing.Size(69, 36)
        Me.txtVazn.TabIndex = 5
        Me.txtVazn.Value = CType(0, Long)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(460, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label6.Size = New System.Drawing.Size(41, 29)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "وزن:"
        '
        'Z_C_Erhash
        '
        Me.Z_C_Erhash.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Erhash.FormattingEnabled = True
        Me.Z_C_Erhash.IS_NextFocus = True
        Me.Z_C_Erhash.Items.AddRange(New Object() {"+", "-", "*"})
        Me.Z_C_Erhash.Location = New System.Drawing.Point(506, 31)
        Me.Z_C_Erhash.Name = "Z_C_Erhash"
        Me.Z_C_Erhash.Size = New System.Drawing.Size(96, 37)
        Me.Z_C_Erhash.TabIndex = 3
        Me.Z_C_Erhash.Value = -1
        '
        'Z_C_Blod
        '
        Me.Z_C_Blod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Blod.FormattingEnabled = True
        Me.Z_C_Blod.IS_NextFocus = True
        Me.Z_C_Blod.Items.AddRange(New Object() {"A", "B", "AB", "O", "X"})
        Me.Z_C_Blod.Location = New System.Drawing.Point(658, 31)
        Me.Z_C_Blod.Name = "Z_C_Blod"
        Me.Z_C_Blod.Size = New System.Drawing.Size(87, 37)
        Me.Z_C_Blod.TabIndex = 1
        Me.Z_C_Blod.Value = -1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(741, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label15.Size = New System.Drawing.Size(83, 29)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "گروه خونی:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(600, 35)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label33.Size = New System.Drawing.Size(59, 29)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "ارهاش:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(176, 27)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label13.Size = New System.Drawing.Size(77, 29)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "تاریخ ثبت:"
        '
        'Z_D_Ehda
        '
        Me.Z_D_Ehda.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Ehda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Ehda.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_Ehda.IS_NextFocus = True
        Me.Z_D_Ehda.Location = New System.Drawing.Point(13, 23)
        Me.Z_D_Ehda.Name = "Z_D_Ehda"
        Me.Z_D_Ehda.Size = New System.Drawing.Size(161, 36)
        Me.Z_D_Ehda.TabIndex = 7
        Me.Z_D_Ehda.Value = "1387/01/01"
        Me.Z_D_Ehda.Z_IS_No_Roz = False
        Me.Z_D_Ehda.z_IS_No_Sale = True
        '
        'CMS
        '
        Me.CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TMI_New, Me.TMI_Edit, Me.TMI_Delet})
        Me.CMS.Name = "CMS"
        Me.CMS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CMS.Size = New System.Drawing.Size(126, 70)
        '
        'TMI_New
        '
        Me.TMI_New.Name = "TMI_New"
        Me.TMI_New.Size = New System.Drawing.Size(125, 22)
        Me.TMI_New.Text = "ثبت جديد"
        '
        'TMI_Edit
        '
        Me.TMI_Edit.Name = "TMI_Edit"
        Me.TMI_Edit.Size = New System.Drawing.Size(125, 22)
        Me.TMI_Edit.Text = "اصلاح ثبت"
        '
        'TMI_Delet
        '
        Me.TMI_Delet.Name = "TMI_Delet"
        Me.TMI_Delet.Size = New System.Drawing.Size(125, 22)
        Me.TMI_Delet.Text = "حذف ثبت"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(445, 27)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(93, 29)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "نام خانوادگی:"
        '
        'txtFame
        '
        Me.txtFame.BackColor = System.Drawing.Color.White
        Me.txtFame.IS_NextFocus = True
        Me.txtFame.IS_No_Clear = False
        Me.txtFame.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtFame.IS_Validate = True
        Me.txtFame.Location = New System.Drawing.Point(259, 23)
        Me.txtFame.MaxLength = 50
        Me.txtFame.Name = "txtFame"
        Me.txtFame.Size = New System.Drawing.Size(185, 36)
        Me.txtFame.TabIndex = 5
        Me.txtFame.Value = ""
        '
        'Z_SL_Meliat
        '
        Me.Z_SL_Meliat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Meliat.Caption = "ملیت:"
        Me.Z_SL_Meliat.Caption_Visible = True
        Me.Z_SL_Meliat.Code = CType(0, Long)
        Me.Z_SL_Meliat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Meliat.ID = CType(103, Long)
        Me.Z_SL_Meliat.IS_Check = False
        Me.Z_SL_Meliat.IS_NextFocus = True
        Me.Z_SL_Meliat.Location = New System.Drawing.Point(446, 72)
        Me.Z_SL_Meliat.Name = "Z_SL_Meliat"
        Me.Z_SL_Meliat.Noe_Form = Z_Select.Noe_SMA.M_Meliat
        Me.Z_SL_Meliat.Size = New System.Drawing.Size(261, 36)
        Me.Z_SL_Meliat.SQL_Filter = Nothing
        Me.Z_SL_Meliat.TabIndex = 9
        Me.Z_SL_Meliat.Value = CType(103, Long)
        '
        'Z_SL_City
        '
        Me.Z_SL_City.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_City.Caption = "شهر محل سکونت:"
        Me.Z_SL_City.Caption_Visible = True
        Me.Z_SL_City.Code = CType(0, Long)
        Me.Z_SL_City.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_City.ID = CType(104, Long)
        Me.Z_SL_City.IS_Check = False
        Me.Z_SL_City.IS_NextFocus = False
        Me.Z_SL_City.Location = New System.Drawing.Point(13, 72)
        Me.Z_SL_City.Name = "Z_SL_City"
        Me.Z_SL_City.Noe_Form = Z_Select.Noe_SMA.M_City
        Me.Z_SL_City.Size = New System.Drawing.Size(419, 36)
        Me.Z_SL_City.SQL_Filter = Nothing
        Me.Z_SL_City.TabIndex = 10
        Me.Z_SL_City.Value = CType(104, Long)
        '
        'Z_C_Jens
        '
        Me.Z_C_Jens.BackColor = System.Drawing.SystemColors.Window
        Me.Z_C_Jens.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Jens.FormattingEnabled = True
        Me.Z_C_Jens.IS_NextFocus = True
        Me.Z_C_Jens.Items.AddRange(New Object() {"مرد", "زن"})
        Me.Z_C_Jens.Location = New System.Drawing.Point(707, 72)
        Me.Z_C_Jens.Name = "Z_C_Jens"
        Me.Z_C_Jens.Size = New System.Drawing.Size(95, 37)
        Me.Z_C_Jens.TabIndex = 8
        Me.Z_C_Jens.Value = -1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(813, 76)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label14.Size = New System.Drawing.Size(65, 29)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "جنسیت:"
        '
        'frm_T_Ehda
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(892, 530)
        Me.Controls.Add(Me.Z_C_Jens)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtFame)
        Me.Controls.Add(Me.Z_SL_City)
        Me.Controls.Add(Me.Z_SL_Meliat)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Z_D_Ehda)
        Me.Controls.Add(Me.Label13)
        Me.Name = "frm_T_Ehda"
        Me.Text = "تعریف اهداءکننده ها"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TP_1.ResumeLayout(False)
        Me.TP_1.PerformLayout()
        Me.TP_Madad.ResumeLayout(False)
        Me.TP_Madad.PerformLayout()
        Me.TP_Pezeshk.ResumeLayout(False)
        Me.GRP_5.ResumeLayout(False)
        Me.GRP_5.PerformLayout()
        Me.GRP_2.ResumeLayout(False)
        Me.GRP_2.PerformLayout()
        Me.GRP_3.ResumeLayout(False)
        Me.GRP_3.PerformLayout()
        Me.GRP_4.ResumeLayout(False)
        Me.GRP_4.PerformLayout()
        Me.GRP_1.ResumeLayout(False)
        Me.GRP_1.PerformLayout()
        Me.CMS.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
