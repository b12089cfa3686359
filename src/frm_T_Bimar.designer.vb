Partial Class frm_T_Bimar
    Inherits ESH.Tools.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.txtName = New ESH.Tools.Textbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Z_C_Foriat = New ESH.Tools.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TP_1 = New System.Windows.Forms.TabPage()
        Me.Z_SL_VDializ = New Z_Select()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txt_EN_Father = New ESH.Tools.Textbox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txt_EN_Name = New ESH.Tools.Textbox()
        Me.Z_ACC1 = New ESH.Tools.Z_ACC()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTelEm = New ESH.Tools.Textbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtShenasname = New ESH.Tools.Textbox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtMobile = New ESH.Tools.Textbox()
        Me.txtTavalod = New ESH.Tools.Textbox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtFather = New ESH.Tools.Textbox()
        Me.txtTelJop = New ESH.Tools.Textbox()
        Me.txtTel = New ESH.Tools.Textbox()
        Me.Z_Pic1 = New ESH.Tools.Z_Pic()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Z_D_Tavalod = New Z_Date()
        Me.txtCodeMeli = New ESH.Tools.Textbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TP_Madad = New System.Windows.Forms.TabPage()
        Me.Z_C_Am = New ESH.Tools.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtADD_Jop = New ESH.Tools.Textbox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtADD = New ESH.Tools.Textbox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtAele = New ESH.Tools.Textbox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtMatn_Madad = New ESH.Tools.Textbox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtBime = New ESH.Tools.Textbox()
        Me.Z_SL_Tahsilat_H = New Z_Select()
        Me.Z_SL_Jop_H = New Z_Select()
        Me.Z_SL_Jop_P = New Z_Select()
        Me.Z_SL_Maskan = New Z_Select()
        Me.Z_SL_Poshesh = New Z_Select()
        Me.Z_SL_Bime_Takmili = New Z_Select()
        Me.Z_SL_Bime = New Z_Select()
        Me.Z_SL_Jop = New Z_Select()
        Me.Z_SL_Tahol = New Z_Select()
        Me.Z_SL_Tahsilat = New Z_Select()
        Me.TP_Pezeshk = New System.Windows.Forms.TabPage()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Z_List_Sabeghe = New ESH.Tools.Z_List()
        Me.Z_List_Daro = New ESH.Tools.Z_List()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Z_C_Erhash = New ESH.Tools.ComboBox()
        Me.CHB_HIV = New ESH.Tools.Checkbox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtNumDializ = New ESH.Tools.Textbox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtMatnPezeshk = New ESH.Tools.Textbox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtOther = New ESH.Tools.Textbox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Z_C_Blod = New ESH.Tools.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Z_SL_Hepatit = New Z_Select()
        Me.Z_Hosbital = New Z_SH()
        Me.Z_D_Dializ = New Z_Date()
        Me.Z_SL_Rejim = New Z_Select()
        Me.Z_SL_Jesmi = New Z_Select()
        Me.Z_SL_Other = New Z_Select()
        Me.Z_SL_City_Dializ = New Z_Select()
        Me.Z_SL_Elat = New Z_Select()
        Me.Z_SL_Dializ = New Z_Select()
        Me.Z_D_Start = New Z_Date()
        Me.Z_Doctor = New Z_SH()
        Me.TP_Kheyrie = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtMatn_Enteghal = New ESH.Tools.Textbox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Radi_Ente = New System.Windows.Forms.RadioButton()
        Me.Radio_Fote = New System.Windows.Forms.RadioButton()
        Me.Radio_Zende = New System.Windows.Forms.RadioButton()
        Me.GRP_Fot = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtMatn_Fote = New ESH.Tools.Textbox()
        Me.Z_SL_Fote = New Z_Select()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Z_D_Fote = New Z_Date()
        Me.Z_D_Entaghal = New Z_Date()
        Me.Z_Price_M = New ESH.Tools.Z_Price()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtHesab = New ESH.Tools.Textbox()
        Me.Z_SL_Bank = New Z_Select()
        Me.Z_SL_Prdakht = New Z_Select()
        Me.Z_SL_Vaziat = New Z_Select()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TMI_New = New System.Windows.Forms.ToolStripMenuItem()
        Me.TMI_Edit = New System.Windows.Forms.ToolStripMenuItem()
        Me.TMI_Delet = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtFame = New ESH.Tools.Textbox()
        Me.Z_C_Jens = New ESH.Tools.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Z_SL_City = New Z_Select()
        Me.Z_SL_Meliat = New Z_Select()
        Me.Z_D_M = New Z_Date()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TP_1.SuspendLayout()
        Me.TP_Madad.SuspendLayout()
        Me.TP_Pezeshk.SuspendLayout()
        Me.TP_Kheyrie.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GRP_Fot.SuspendLayout()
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
        Me.CmdSave.Location = New System.Drawing.Point(759, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي ب" & _
        "انك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'txtName
        '
        Me.txtName.IS_NextFocus = True
        Me.txtName.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtName.IS_Validate = True
        Me.txtName.Location = New System.Drawing.Point(538, 23)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(123, 36)
        Me.txtName.TabIndex = 3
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
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Numric
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(707, 23)
        Me.txtCode.MaxLength = 7
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(95, 36)
        Me.txtCode.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Z_C_Foriat)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 532)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(866, 68)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'Z_C_Foriat
        '
        Me.Z_C_Foriat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Foriat.FormattingEnabled = True
        Me.Z_C_Foriat.IS_NextFocus = True
        Me.Z_C_Foriat.Items.AddRange(New Object() {"1- عادی", "2", "3", "4", "5", "6", "7", "8", "9", "10-خیلی فوری"})
        Me.Z_C_Foriat.Location = New System.Drawing.Point(355, 21)
        Me.Z_C_Foriat.Name = "Z_C_Foriat"
        Me.Z_C_Foriat.Size = New System.Drawing.Size(130, 37)
        Me.Z_C_Foriat.TabIndex = 28
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Location = New System.Drawing.Point(488, 24)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label38.Size = New System.Drawing.Size(95, 29)
        Me.Label38.TabIndex = 27
        Me.Label38.Text = "اولویت پیوند:"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TP_1)
        Me.TabControl1.Controls.Add(Me.TP_Madad)
        Me.TabControl1.Controls.Add(Me.TP_Pezeshk)
        Me.TabControl1.Controls.Add(Me.TP_Kheyrie)
        Me.TabControl1.Location = New System.Drawing.Point(13, 119)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(866, 405)
        Me.TabControl1.TabIndex = 12
        '
        'TP_1
        '
        Me.TP_1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TP_1.Controls.Add(Me.Z_SL_VDializ)
        Me.TP_1.Controls.Add(Me.Label36)
        Me.TP_1.Controls.Add(Me.txt_EN_Father)
        Me.TP_1.Controls.Add(Me.Label35)
        Me.TP_1.Controls.Add(Me.txt_EN_Name)
        Me.TP_1.Controls.Add(Me.Z_ACC1)
        Me.TP_1.Controls.Add(Me.Label11)
        Me.TP_1.Controls.Add(Me.txtTelEm)
        Me.TP_1.Controls.Add(Me.Label10)
        Me.TP_1.Controls.Add(Me.Label23)
        Me.TP_1.Controls.Add(Me.txtShenasname)
        Me.TP_1.Controls.Add(Me.Label24)
        Me.TP_1.Controls.Add(Me.txtMobile)
        Me.TP_1.Controls.Add(Me.txtTavalod)
        Me.TP_1.Controls.Add(Me.Label22)
        Me.TP_1.Controls.Add(Me.Label9)
        Me.TP_1.Controls.Add(Me.txtFather)
        Me.TP_1.Controls.Add(Me.txtTelJop)
        Me.TP_1.Controls.Add(Me.txtTel)
        Me.TP_1.Controls.Add(Me.Z_Pic1)
        Me.TP_1.Controls.Add(Me.Label6)
        Me.TP_1.Controls.Add(Me.Label3)
        Me.TP_1.Controls.Add(Me.txtMatn)
        Me.TP_1.Controls.Add(Me.Label5)
        Me.TP_1.Controls.Add(Me.Z_D_Tavalod)
        Me.TP_1.Controls.Add(Me.txtCodeMeli)
        Me.TP_1.Controls.Add(Me.Label8)
        Me.TP_1.Location = New System.Drawing.Point(4, 38)
        Me.TP_1.Name = "TP_1"
        Me.TP_1.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_1.Size = New System.Drawing.Size(858, 363)
        Me.TP_1.TabIndex = 0
        Me.TP_1.Text = "مشخصات عمومی"
        '
        'Z_SL_VDializ
        '
        Me.Z_SL_VDializ.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_VDializ.Caption = "وضعیت دیالیز:"
        Me.Z_SL_VDializ.Caption_Visible = True
        Me.Z_SL_VDializ.Code = CType(0, Long)
        Me.Z_SL_VDializ.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_VDializ.ID = CType(129, Long)
        Me.Z_SL_VDializ.IS_NextFocus = True
        Me.Z_SL_VDializ.Location = New System.Drawing.Point(211, 319)
        Me.Z_SL_VDializ.Name = "Z_SL_VDializ"
        Me.Z_SL_VDializ.Noe_Form = Z_Select.Noe_SMA.B_Dializ
        Me.Z_SL_VDializ.Size = New System.Drawing.Size(291, 36)
        Me.Z_SL_VDializ.SQL_Filter = Nothing
        Me.Z_SL_VDializ.TabIndex = 25
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(400, 273)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(134, 29)
        Me.Label36.TabIndex = 22
        Me.Label36.Text = "Father Name:"
        '
        'txt_EN_Father
        '
        Me.txt_EN_Father.IS_NextFocus = True
        Me.txt_EN_Father.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txt_EN_Father.IS_Validate = False
        Me.txt_EN_Father.Location = New System.Drawing.Point(211, 270)
        Me.txt_EN_Father.MaxLength = 50
        Me.txt_EN_Father.Name = "txt_EN_Father"
        Me.txt_EN_Father.Size = New System.Drawing.Size(183, 36)
        Me.txt_EN_Father.TabIndex = 23
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(784, 274)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(71, 29)
        Me.Label35.TabIndex = 20
        Me.Label35.Text = "Name:"
        '
        'txt_EN_Name
        '
        Me.txt_EN_Name.IS_NextFocus = True
        Me.txt_EN_Name.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txt_EN_Name.IS_Validate = True
        Me.txt_EN_Name.Location = New System.Drawing.Point(540, 270)
        Me.txt_EN_Name.MaxLength = 50
        Me.txt_EN_Name.Name = "txt_EN_Name"
        Me.txt_EN_Name.Size = New System.Drawing.Size(242, 36)
        Me.txt_EN_Name.TabIndex = 21
        '
        'Z_ACC1
        '
        Me.Z_ACC1.BackColor = System.Drawing.Color.Transparent
        Me.Z_ACC1.Caption = "ارتباط با حسابداری:"
        Me.Z_ACC1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_ACC1.ID = ""
        Me.Z_ACC1.Location = New System.Drawing.Point(508, 317)
        Me.Z_ACC1.Name = "Z_ACC1"
        Me.Z_ACC1.Name_Function = Nothing
        Me.Z_ACC1.Size = New System.Drawing.Size(344, 40)
        Me.Z_ACC1.TabIndex = 24
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(508, 127)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(106, 29)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "تلفن اضطراری:"
        '
        'txtTelEm
        '
        Me.txtTelEm.IS_NextFocus = True
        Me.txtTelEm.IS_Number = ESH.Tools.Textbox.Noe_Text.Numric
        Me.txtTelEm.IS_Validate = False
        Me.txtTelEm.Location = New System.Drawing.Point(364, 123)
        Me.txtTelEm.MaxLength = 11
        Me.txtTelEm.Name = "txtTelEm"
        Me.txtTelEm.Size = New System.Drawing.Size(138, 36)
        Me.txtTelEm.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(788, 128)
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
        Me.txtShenasname.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtShenasname.IS_Validate = False
        Me.txtShenasname.Location = New System.Drawing.Point(200, 18)
        Me.txtShenasname.MaxLength = 15
        Me.txtShenasname.Name = "txtShenasname"
        Me.txtShenasname.Size = New System.Drawing.Size(76, 36)
        Me.txtShenasname.TabIndex = 5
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
        Me.txtMobile.IS_Number = ESH.Tools.Textbox.Noe_Text.Numric
        Me.txtMobile.IS_Validate = False
        Me.txtMobile.Location = New System.Drawing.Point(620, 124)
        Me.txtMobile.MaxLength = 11
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(162, 36)
        Me.txtMobile.TabIndex = 15
        '
        'txtTavalod
        '
        Me.txtTavalod.IS_NextFocus = False
        Me.txtTavalod.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtTavalod.IS_Validate = False
        Me.txtTavalod.Location = New System.Drawing.Point(6, 21)
        Me.txtTavalod.MaxLength = 30
        Me.txtTavalod.Name = "txtTavalod"
        Me.txtTavalod.Size = New System.Drawing.Size(116, 36)
        Me.txtTavalod.TabIndex = 7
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
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(282, 75)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 29)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "تلفن محل کار:"
        '
        'txtFather
        '
        Me.txtFather.IS_NextFocus = True
        Me.txtFather.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtFather.IS_Validate = False
        Me.txtFather.Location = New System.Drawing.Point(403, 21)
        Me.txtFather.MaxLength = 50
        Me.txtFather.Name = "txtFather"
        Me.txtFather.Size = New System.Drawing.Size(138, 36)
        Me.txtFather.TabIndex = 3
        '
        'txtTelJop
        '
        Me.txtTelJop.IS_NextFocus = True
        Me.txtTelJop.IS_Number = ESH.Tools.Textbox.Noe_Text.Numric
        Me.txtTelJop.IS_Validate = False
        Me.txtTelJop.Location = New System.Drawing.Point(138, 71)
        Me.txtTelJop.MaxLength = 11
        Me.txtTelJop.Name = "txtTelJop"
        Me.txtTelJop.Size = New System.Drawing.Size(138, 36)
        Me.txtTelJop.TabIndex = 13
        '
        'txtTel
        '
        Me.txtTel.IS_NextFocus = True
        Me.txtTel.IS_Number = ESH.Tools.Textbox.Noe_Text.Numric
        Me.txtTel.IS_Validate = False
        Me.txtTel.Location = New System.Drawing.Point(403, 71)
        Me.txtTel.MaxLength = 11
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(138, 36)
        Me.txtTel.TabIndex = 11
        '
        'Z_Pic1
        '
        Me.Z_Pic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Pic1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Z_Pic1.Image = Nothing
        Me.Z_Pic1.Location = New System.Drawing.Point(6, 121)
        Me.Z_Pic1.Margin = New System.Windows.Forms.Padding(24, 36, 24, 36)
        Me.Z_Pic1.Name = "Z_Pic1"
        Me.Z_Pic1.Scan_Visible = True
        Me.Z_Pic1.Size = New System.Drawing.Size(192, 232)
        Me.Z_Pic1.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(782, 178)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 29)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "توضیحات:"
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
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(211, 175)
        Me.txtMatn.MaxLength = 1000
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(571, 83)
        Me.txtMatn.TabIndex = 19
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
        Me.Z_D_Tavalod.z_IS_No_Sale = True
        '
        'txtCodeMeli
        '
        Me.txtCodeMeli.BackColor = System.Drawing.Color.White
        Me.txtCodeMeli.IS_NextFocus = True
        Me.txtCodeMeli.IS_Number = ESH.Tools.Textbox.Noe_Text.Mixed
        Me.txtCodeMeli.IS_Validate = False
        Me.txtCodeMeli.Location = New System.Drawing.Point(620, 21)
        Me.txtCodeMeli.MaxLength = 12
        Me.txtCodeMeli.Name = "txtCodeMeli"
        Me.txtCodeMeli.Size = New System.Drawing.Size(162, 36)
        Me.txtCodeMeli.TabIndex = 1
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
        'TP_Madad
        '
        Me.TP_Madad.BackColor = System.Drawing.Color.Gainsboro
        Me.TP_Madad.Controls.Add(Me.Z_C_Am)
        Me.TP_Madad.Controls.Add(Me.Label18)
        Me.TP_Madad.Controls.Add(Me.Label14)
        Me.TP_Madad.Controls.Add(Me.txtADD_Jop)
        Me.TP_Madad.Controls.Add(Me.Label12)
        Me.TP_Madad.Controls.Add(Me.txtADD)
        Me.TP_Madad.Controls.Add(Me.Label7)
        Me.TP_Madad.Controls.Add(Me.txtAele)
        Me.TP_Madad.Controls.Add(Me.Label20)
        Me.TP_Madad.Controls.Add(Me.txtMatn_Madad)
        Me.TP_Madad.Controls.Add(Me.Label19)
        Me.TP_Madad.Controls.Add(Me.txtBime)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Tahsilat_H)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Jop_H)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Jop_P)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Maskan)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Poshesh)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Bime_Takmili)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Bime)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Jop)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Tahol)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Tahsilat)
        Me.TP_Madad.Location = New System.Drawing.Point(4, 38)
        Me.TP_Madad.Name = "TP_Madad"
        Me.TP_Madad.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Madad.Size = New System.Drawing.Size(858, 363)
        Me.TP_Madad.TabIndex = 3
        Me.TP_Madad.Text = "وضعیت مددکاری"
        '
        'Z_C_Am
        '
        Me.Z_C_Am.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Am.FormattingEnabled = True
        Me.Z_C_Am.IS_NextFocus = True
        Me.Z_C_Am.Items.AddRange(New Object() {"عام", "سادات"})
        Me.Z_C_Am.Location = New System.Drawing.Point(11, 69)
        Me.Z_C_Am.Name = "Z_C_Am"
        Me.Z_C_Am.Size = New System.Drawing.Size(91, 37)
        Me.Z_C_Am.TabIndex = 7
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(103, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(34, 29)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "نفر"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(321, 229)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 29)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "آدرس محل کار:"
        '
        'txtADD_Jop
        '
        Me.txtADD_Jop.IS_NextFocus = True
        Me.txtADD_Jop.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtADD_Jop.IS_Validate = False
        Me.txtADD_Jop.Location = New System.Drawing.Point(10, 225)
        Me.txtADD_Jop.MaxLength = 100
        Me.txtADD_Jop.Name = "txtADD_Jop"
        Me.txtADD_Jop.Size = New System.Drawing.Size(310, 36)
        Me.txtADD_Jop.TabIndex = 18
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(755, 229)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 29)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "آدرس منزل:"
        '
        'txtADD
        '
        Me.txtADD.IS_NextFocus = True
        Me.txtADD.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtADD.IS_Validate = False
        Me.txtADD.Location = New System.Drawing.Point(439, 225)
        Me.txtADD.MaxLength = 100
        Me.txtADD.Name = "txtADD"
        Me.txtADD.Size = New System.Drawing.Size(310, 36)
        Me.txtADD.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(209, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 29)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "تعداد عائله:"
        '
        'txtAele
        '
        Me.txtAele.BackColor = System.Drawing.Color.White
        Me.txtAele.IS_NextFocus = True
        Me.txtAele.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtAele.IS_Validate = False
        Me.txtAele.Location = New System.Drawing.Point(141, 72)
        Me.txtAele.MaxLength = 2
        Me.txtAele.Name = "txtAele"
        Me.txtAele.Size = New System.Drawing.Size(64, 36)
        Me.txtAele.TabIndex = 6
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(780, 279)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(76, 29)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "توضیحات:"
        '
        'txtMatn_Madad
        '
        Me.txtMatn_Madad.IS_NextFocus = False
        Me.txtMatn_Madad.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn_Madad.IS_Validate = False
        Me.txtMatn_Madad.Location = New System.Drawing.Point(10, 276)
        Me.txtMatn_Madad.MaxLength = 1000
        Me.txtMatn_Madad.Multiline = True
        Me.txtMatn_Madad.Name = "txtMatn_Madad"
        Me.txtMatn_Madad.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMatn_Madad.Size = New System.Drawing.Size(738, 75)
        Me.txtMatn_Madad.TabIndex = 20
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(483, 127)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 29)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "شماره بیمه:"
        '
        'txtBime
        '
        Me.txtBime.BackColor = System.Drawing.Color.White
        Me.txtBime.IS_NextFocus = True
        Me.txtBime.IS_Number = ESH.Tools.Textbox.Noe_Text.Numric
        Me.txtBime.IS_Validate = False
        Me.txtBime.Location = New System.Drawing.Point(294, 123)
        Me.txtBime.MaxLength = 15
        Me.txtBime.Name = "txtBime"
        Me.txtBime.Size = New System.Drawing.Size(183, 36)
        Me.txtBime.TabIndex = 10
        '
        'Z_SL_Tahsilat_H
        '
        Me.Z_SL_Tahsilat_H.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Tahsilat_H.Caption = "تحصیلات سرپرست:"
        Me.Z_SL_Tahsilat_H.Caption_Visible = True
        Me.Z_SL_Tahsilat_H.Code = CType(0, Long)
        Me.Z_SL_Tahsilat_H.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Tahsilat_H.ID = CType(105, Long)
        Me.Z_SL_Tahsilat_H.IS_NextFocus = True
        Me.Z_SL_Tahsilat_H.Location = New System.Drawing.Point(10, 173)
        Me.Z_SL_Tahsilat_H.Name = "Z_SL_Tahsilat_H"
        Me.Z_SL_Tahsilat_H.Noe_Form = Z_Select.Noe_SMA.M_Tahsilat
        Me.Z_SL_Tahsilat_H.Size = New System.Drawing.Size(279, 36)
        Me.Z_SL_Tahsilat_H.SQL_Filter = Nothing
        Me.Z_SL_Tahsilat_H.TabIndex = 14
        '
        'Z_SL_Jop_H
        '
        Me.Z_SL_Jop_H.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Jop_H.Caption = "شغل همسر:"
        Me.Z_SL_Jop_H.Caption_Visible = True
        Me.Z_SL_Jop_H.Code = CType(0, Long)
        Me.Z_SL_Jop_H.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Jop_H.ID = CType(107, Long)
        Me.Z_SL_Jop_H.IS_NextFocus = True
        Me.Z_SL_Jop_H.Location = New System.Drawing.Point(294, 173)
        Me.Z_SL_Jop_H.Name = "Z_SL_Jop_H"
        Me.Z_SL_Jop_H.Noe_Form = Z_Select.Noe_SMA.M_Jop
        Me.Z_SL_Jop_H.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Jop_H.SQL_Filter = Nothing
        Me.Z_SL_Jop_H.TabIndex = 13
        '
        'Z_SL_Jop_P
        '
        Me.Z_SL_Jop_P.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Jop_P.Caption = "شغل پدر:"
        Me.Z_SL_Jop_P.Caption_Visible = True
        Me.Z_SL_Jop_P.Code = CType(0, Long)
        Me.Z_SL_Jop_P.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Jop_P.ID = CType(107, Long)
        Me.Z_SL_Jop_P.IS_NextFocus = True
        Me.Z_SL_Jop_P.Location = New System.Drawing.Point(578, 173)
        Me.Z_SL_Jop_P.Name = "Z_SL_Jop_P"
        Me.Z_SL_Jop_P.Noe_Form = Z_Select.Noe_SMA.M_Jop
        Me.Z_SL_Jop_P.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Jop_P.SQL_Filter = Nothing
        Me.Z_SL_Jop_P.TabIndex = 12
        '
        'Z_SL_Maskan
        '
        Me.Z_SL_Maskan.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Maskan.Caption = "وضعیت مسکن:"
        Me.Z_SL_Maskan.Caption_Visible = True
        Me.Z_SL_Maskan.Code = CType(0, Long)
        Me.Z_SL_Maskan.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Maskan.ID = CType(112, Long)
        Me.Z_SL_Maskan.IS_NextFocus = True
        Me.Z_SL_Maskan.Location = New System.Drawing.Point(578, 72)
        Me.Z_SL_Maskan.Name = "Z_SL_Maskan"
        Me.Z_SL_Maskan.Noe_Form = Z_Select.Noe_SMA.M_Maskan
        Me.Z_SL_Maskan.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Maskan.SQL_Filter = Nothing
        Me.Z_SL_Maskan.TabIndex = 3
        '
        'Z_SL_Poshesh
        '
        Me.Z_SL_Poshesh.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Poshesh.Caption = "تحت پوشش:"
        Me.Z_SL_Poshesh.Caption_Visible = True
        Me.Z_SL_Poshesh.Code = CType(0, Long)
        Me.Z_SL_Poshesh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Poshesh.ID = CType(111, Long)
        Me.Z_SL_Poshesh.IS_NextFocus = True
        Me.Z_SL_Poshesh.Location = New System.Drawing.Point(578, 21)
        Me.Z_SL_Poshesh.Name = "Z_SL_Poshesh"
        Me.Z_SL_Poshesh.Noe_Form = Z_Select.Noe_SMA.M_Taht_Poshesh
        Me.Z_SL_Poshesh.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Poshesh.SQL_Filter = Nothing
        Me.Z_SL_Poshesh.TabIndex = 0
        '
        'Z_SL_Bime_Takmili
        '
        Me.Z_SL_Bime_Takmili.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Bime_Takmili.Caption = "بیمه تکمیلی:"
        Me.Z_SL_Bime_Takmili.Caption_Visible = True
        Me.Z_SL_Bime_Takmili.Code = CType(0, Long)
        Me.Z_SL_Bime_Takmili.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Bime_Takmili.ID = CType(110, Long)
        Me.Z_SL_Bime_Takmili.IS_NextFocus = True
        Me.Z_SL_Bime_Takmili.Location = New System.Drawing.Point(10, 123)
        Me.Z_SL_Bime_Takmili.Name = "Z_SL_Bime_Takmili"
        Me.Z_SL_Bime_Takmili.Noe_Form = Z_Select.Noe_SMA.M_Bime_Takmili
        Me.Z_SL_Bime_Takmili.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Bime_Takmili.SQL_Filter = Nothing
        Me.Z_SL_Bime_Takmili.TabIndex = 11
        '
        'Z_SL_Bime
        '
        Me.Z_SL_Bime.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Bime.Caption = "بیمه:"
        Me.Z_SL_Bime.Caption_Visible = True
        Me.Z_SL_Bime.Code = CType(0, Long)
        Me.Z_SL_Bime.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Bime.ID = CType(109, Long)
        Me.Z_SL_Bime.IS_NextFocus = True
        Me.Z_SL_Bime.Location = New System.Drawing.Point(578, 123)
        Me.Z_SL_Bime.Name = "Z_SL_Bime"
        Me.Z_SL_Bime.Noe_Form = Z_Select.Noe_SMA.M_Bime
        Me.Z_SL_Bime.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Bime.SQL_Filter = Nothing
        Me.Z_SL_Bime.TabIndex = 8
        '
        'Z_SL_Jop
        '
        Me.Z_SL_Jop.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Jop.Caption = "شغل:"
        Me.Z_SL_Jop.Caption_Visible = True
        Me.Z_SL_Jop.Code = CType(0, Long)
        Me.Z_SL_Jop.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Jop.ID = CType(107, Long)
        Me.Z_SL_Jop.IS_NextFocus = True
        Me.Z_SL_Jop.Location = New System.Drawing.Point(294, 21)
        Me.Z_SL_Jop.Name = "Z_SL_Jop"
        Me.Z_SL_Jop.Noe_Form = Z_Select.Noe_SMA.M_Jop
        Me.Z_SL_Jop.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Jop.SQL_Filter = Nothing
        Me.Z_SL_Jop.TabIndex = 1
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
        Me.Z_SL_Tahol.Location = New System.Drawing.Point(294, 72)
        Me.Z_SL_Tahol.Name = "Z_SL_Tahol"
        Me.Z_SL_Tahol.Noe_Form = Z_Select.Noe_SMA.M_Tahol
        Me.Z_SL_Tahol.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Tahol.SQL_Filter = Nothing
        Me.Z_SL_Tahol.TabIndex = 4
        '
        'Z_SL_Tahsilat
        '
        Me.Z_SL_Tahsilat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Tahsilat.Caption = "تحصیلات:"
        Me.Z_SL_Tahsilat.Caption_Visible = True
        Me.Z_SL_Tahsilat.Code = CType(0, Long)
        Me.Z_SL_Tahsilat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Tahsilat.ID = CType(105, Long)
        Me.Z_SL_Tahsilat.IS_NextFocus = True
        Me.Z_SL_Tahsilat.Location = New System.Drawing.Point(10, 21)
        Me.Z_SL_Tahsilat.Name = "Z_SL_Tahsilat"
        Me.Z_SL_Tahsilat.Noe_Form = Z_Select.Noe_SMA.M_Tahsilat
        Me.Z_SL_Tahsilat.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Tahsilat.SQL_Filter = Nothing
        Me.Z_SL_Tahsilat.TabIndex = 2
        '
        'TP_Pezeshk
        '
        Me.TP_Pezeshk.BackColor = System.Drawing.Color.Silver
        Me.TP_Pezeshk.Controls.Add(Me.Label37)
        Me.TP_Pezeshk.Controls.Add(Me.Z_List_Sabeghe)
        Me.TP_Pezeshk.Controls.Add(Me.Z_List_Daro)
        Me.TP_Pezeshk.Controls.Add(Me.Label33)
        Me.TP_Pezeshk.Controls.Add(Me.Z_C_Erhash)
        Me.TP_Pezeshk.Controls.Add(Me.CHB_HIV)
        Me.TP_Pezeshk.Controls.Add(Me.Label32)
        Me.TP_Pezeshk.Controls.Add(Me.txtNumDializ)
        Me.TP_Pezeshk.Controls.Add(Me.Label31)
        Me.TP_Pezeshk.Controls.Add(Me.Label17)
        Me.TP_Pezeshk.Controls.Add(Me.txtMatnPezeshk)
        Me.TP_Pezeshk.Controls.Add(Me.Label16)
        Me.TP_Pezeshk.Controls.Add(Me.txtOther)
        Me.TP_Pezeshk.Controls.Add(Me.Label15)
        Me.TP_Pezeshk.Controls.Add(Me.Z_C_Blod)
        Me.TP_Pezeshk.Controls.Add(Me.Label4)
        Me.TP_Pezeshk.Controls.Add(Me.Z_SL_Hepatit)
        Me.TP_Pezeshk.Controls.Add(Me.Z_Hosbital)
        Me.TP_Pezeshk.Controls.Add(Me.Z_D_Dializ)
        Me.TP_Pezeshk.Controls.Add(Me.Z_SL_Rejim)
        Me.TP_Pezeshk.Controls.Add(Me.Z_SL_Jesmi)
        Me.TP_Pezeshk.Controls.Add(Me.Z_SL_Other)
        Me.TP_Pezeshk.Controls.Add(Me.Z_SL_City_Dializ)
        Me.TP_Pezeshk.Controls.Add(Me.Z_SL_Elat)
        Me.TP_Pezeshk.Controls.Add(Me.Z_SL_Dializ)
        Me.TP_Pezeshk.Controls.Add(Me.Z_D_Start)
        Me.TP_Pezeshk.Controls.Add(Me.Z_Doctor)
        Me.TP_Pezeshk.Location = New System.Drawing.Point(4, 38)
        Me.TP_Pezeshk.Name = "TP_Pezeshk"
        Me.TP_Pezeshk.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Pezeshk.Size = New System.Drawing.Size(858, 363)
        Me.TP_Pezeshk.TabIndex = 1
        Me.TP_Pezeshk.Text = "اطلاعات پزشکی بیمار"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Location = New System.Drawing.Point(487, 189)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label37.Size = New System.Drawing.Size(90, 29)
        Me.Label37.TabIndex = 26
        Me.Label37.Text = "بیماری دیگر:"
        '
        'Z_List_Sabeghe
        '
        Me.Z_List_Sabeghe.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Sabeghe.Caption = "سابقه بیماری در خانواده:"
        Me.Z_List_Sabeghe.Caption_Visible = True
        Me.Z_List_Sabeghe.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Sabeghe.ID = Nothing
        Me.Z_List_Sabeghe.Location = New System.Drawing.Point(8, 228)
        Me.Z_List_Sabeghe.Name = "Z_List_Sabeghe"
        Me.Z_List_Sabeghe.Noe_SC = 118
        Me.Z_List_Sabeghe.Size = New System.Drawing.Size(442, 36)
        Me.Z_List_Sabeghe.TabIndex = 23
        '
        'Z_List_Daro
        '
        Me.Z_List_Daro.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Daro.Caption = "داروی مصرفی:"
        Me.Z_List_Daro.Caption_Visible = True
        Me.Z_List_Daro.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Daro.ID = Nothing
        Me.Z_List_Daro.Location = New System.Drawing.Point(456, 228)
        Me.Z_List_Daro.Name = "Z_List_Daro"
        Me.Z_List_Daro.Noe_SC = 127
        Me.Z_List_Daro.Size = New System.Drawing.Size(394, 36)
        Me.Z_List_Daro.TabIndex = 22
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(82, 107)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label33.Size = New System.Drawing.Size(59, 29)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "ارهاش:"
        '
        'Z_C_Erhash
        '
        Me.Z_C_Erhash.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Erhash.FormattingEnabled = True
        Me.Z_C_Erhash.IS_NextFocus = True
        Me.Z_C_Erhash.Items.AddRange(New Object() {"+", "-", "*"})
        Me.Z_C_Erhash.Location = New System.Drawing.Point(8, 103)
        Me.Z_C_Erhash.Name = "Z_C_Erhash"
        Me.Z_C_Erhash.Size = New System.Drawing.Size(70, 37)
        Me.Z_C_Erhash.TabIndex = 14
        '
        'CHB_HIV
        '
        Me.CHB_HIV.AutoSize = True
        Me.CHB_HIV.IS_NextFocus = True
        Me.CHB_HIV.Location = New System.Drawing.Point(8, 188)
        Me.CHB_HIV.Name = "CHB_HIV"
        Me.CHB_HIV.Size = New System.Drawing.Size(66, 33)
        Me.CHB_HIV.TabIndex = 21
        Me.CHB_HIV.Text = "HIV"
        Me.CHB_HIV.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(432, 66)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(142, 29)
        Me.Label32.TabIndex = 6
        Me.Label32.Text = "تعداد دیالیز در هفته:"
        '
        'txtNumDializ
        '
        Me.txtNumDializ.BackColor = System.Drawing.Color.White
        Me.txtNumDializ.IS_NextFocus = True
        Me.txtNumDializ.IS_Number = ESH.Tools.Textbox.Noe_Text.Numric
        Me.txtNumDializ.IS_Validate = False
        Me.txtNumDializ.Location = New System.Drawing.Point(294, 62)
        Me.txtNumDializ.MaxLength = 1
        Me.txtNumDializ.Name = "txtNumDializ"
        Me.txtNumDializ.Size = New System.Drawing.Size(61, 36)
        Me.txtNumDializ.TabIndex = 7
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(769, 66)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label31.Size = New System.Drawing.Size(91, 29)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "شروع دیالیز:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(779, 273)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(76, 29)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "توضیحات:"
        '
        'txtMatnPezeshk
        '
        Me.txtMatnPezeshk.IS_NextFocus = True
        Me.txtMatnPezeshk.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatnPezeshk.IS_Validate = False
        Me.txtMatnPezeshk.Location = New System.Drawing.Point(8, 270)
        Me.txtMatnPezeshk.MaxLength = 100
        Me.txtMatnPezeshk.Multiline = True
        Me.txtMatnPezeshk.Name = "txtMatnPezeshk"
        Me.txtMatnPezeshk.Size = New System.Drawing.Size(759, 87)
        Me.txtMatnPezeshk.TabIndex = 25
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(456, 222)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(119, 29)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "بیماری های دیگر:"
        '
        'txtOther
        '
        Me.txtOther.IS_NextFocus = True
        Me.txtOther.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtOther.IS_Validate = False
        Me.txtOther.Location = New System.Drawing.Point(82, 186)
        Me.txtOther.MaxLength = 50
        Me.txtOther.Name = "txtOther"
        Me.txtOther.Size = New System.Drawing.Size(399, 36)
        Me.txtOther.TabIndex = 20
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(206, 107)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label15.Size = New System.Drawing.Size(83, 29)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "گروه خونی:"
        '
        'Z_C_Blod
        '
        Me.Z_C_Blod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Blod.FormattingEnabled = True
        Me.Z_C_Blod.IS_NextFocus = True
        Me.Z_C_Blod.Items.AddRange(New Object() {"A", "B", "AB", "O", "X"})
        Me.Z_C_Blod.Location = New System.Drawing.Point(147, 103)
        Me.Z_C_Blod.Name = "Z_C_Blod"
        Me.Z_C_Blod.Size = New System.Drawing.Size(56, 37)
        Me.Z_C_Blod.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(190, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label4.Size = New System.Drawing.Size(97, 29)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "شروع بیماری:"
        '
        'Z_SL_Hepatit
        '
        Me.Z_SL_Hepatit.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Hepatit.Caption = "هپاتیت:"
        Me.Z_SL_Hepatit.Caption_Visible = True
        Me.Z_SL_Hepatit.Code = CType(0, Long)
        Me.Z_SL_Hepatit.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Hepatit.ID = CType(121, Long)
        Me.Z_SL_Hepatit.IS_NextFocus = True
        Me.Z_SL_Hepatit.Location = New System.Drawing.Point(578, 145)
        Me.Z_SL_Hepatit.Name = "Z_SL_Hepatit"
        Me.Z_SL_Hepatit.Noe_Form = Z_Select.Noe_SMA.B_Hepatit
        Me.Z_SL_Hepatit.Size = New System.Drawing.Size(274, 36)
        Me.Z_SL_Hepatit.SQL_Filter = Nothing
        Me.Z_SL_Hepatit.TabIndex = 15
        '
        'Z_Hosbital
        '
        Me.Z_Hosbital.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hosbital.Caption = "بیمارستان"
        Me.Z_Hosbital.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hosbital.ID = "0"
        Me.Z_Hosbital.IS_NextFocus = True
        Me.Z_Hosbital.Location = New System.Drawing.Point(578, 103)
        Me.Z_Hosbital.Name = "Z_Hosbital"
        Me.Z_Hosbital.Name_Code = "Code_HB"
        Me.Z_Hosbital.Name_Name = "Name_HB + ' - ' + dbo.Get_Child(Code_SL_City)"
        Me.Z_Hosbital.Name_Table = "T_Hosbital"
        Me.Z_Hosbital.Noe_Form = Z_SH.Noe_SMA.T_Hosbital
        Me.Z_Hosbital.NoeCode = 0
        Me.Z_Hosbital.Size = New System.Drawing.Size(280, 36)
        Me.Z_Hosbital.SQL = Nothing
        Me.Z_Hosbital.TabIndex = 9
        '
        'Z_D_Dializ
        '
        Me.Z_D_Dializ.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Dializ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Dializ.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_Dializ.IS_NextFocus = True
        Me.Z_D_Dializ.Location = New System.Drawing.Point(578, 62)
        Me.Z_D_Dializ.Name = "Z_D_Dializ"
        Me.Z_D_Dializ.Size = New System.Drawing.Size(190, 36)
        Me.Z_D_Dializ.TabIndex = 5
        Me.Z_D_Dializ.z_IS_No_Sale = True
        '
        'Z_SL_Rejim
        '
        Me.Z_SL_Rejim.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Rejim.Caption = "رژیم غذایی:"
        Me.Z_SL_Rejim.Caption_Visible = True
        Me.Z_SL_Rejim.Code = CType(0, Long)
        Me.Z_SL_Rejim.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Rejim.ID = CType(125, Long)
        Me.Z_SL_Rejim.IS_NextFocus = True
        Me.Z_SL_Rejim.Location = New System.Drawing.Point(8, 145)
        Me.Z_SL_Rejim.Name = "Z_SL_Rejim"
        Me.Z_SL_Rejim.Noe_Form = Z_Select.Noe_SMA.B_Rejim
        Me.Z_SL_Rejim.Size = New System.Drawing.Size(280, 36)
        Me.Z_SL_Rejim.SQL_Filter = Nothing
        Me.Z_SL_Rejim.TabIndex = 17
        '
        'Z_SL_Jesmi
        '
        Me.Z_SL_Jesmi.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Jesmi.Caption = "فعالیت جسمی:"
        Me.Z_SL_Jesmi.Caption_Visible = True
        Me.Z_SL_Jesmi.Code = CType(0, Long)
        Me.Z_SL_Jesmi.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Jesmi.ID = CType(124, Long)
        Me.Z_SL_Jesmi.IS_NextFocus = True
        Me.Z_SL_Jesmi.Location = New System.Drawing.Point(294, 145)
        Me.Z_SL_Jesmi.Name = "Z_SL_Jesmi"
        Me.Z_SL_Jesmi.Noe_Form = Z_Select.Noe_SMA.B_Jesmi
        Me.Z_SL_Jesmi.Size = New System.Drawing.Size(275, 36)
        Me.Z_SL_Jesmi.SQL_Filter = Nothing
        Me.Z_SL_Jesmi.TabIndex = 16
        '
        'Z_SL_Other
        '
        Me.Z_SL_Other.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Other.Caption = "بیماری خاص:"
        Me.Z_SL_Other.Caption_Visible = True
        Me.Z_SL_Other.Code = CType(0, Long)
        Me.Z_SL_Other.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Other.ID = CType(123, Long)
        Me.Z_SL_Other.IS_NextFocus = True
        Me.Z_SL_Other.Location = New System.Drawing.Point(578, 186)
        Me.Z_SL_Other.Name = "Z_SL_Other"
        Me.Z_SL_Other.Noe_Form = Z_Select.Noe_SMA.B_Other
        Me.Z_SL_Other.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Other.SQL_Filter = Nothing
        Me.Z_SL_Other.TabIndex = 18
        '
        'Z_SL_City_Dializ
        '
        Me.Z_SL_City_Dializ.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_City_Dializ.Caption = "شهر دیالیز:  "
        Me.Z_SL_City_Dializ.Caption_Visible = True
        Me.Z_SL_City_Dializ.Code = CType(0, Long)
        Me.Z_SL_City_Dializ.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_City_Dializ.ID = CType(104, Long)
        Me.Z_SL_City_Dializ.IS_NextFocus = True
        Me.Z_SL_City_Dializ.Location = New System.Drawing.Point(8, 62)
        Me.Z_SL_City_Dializ.Name = "Z_SL_City_Dializ"
        Me.Z_SL_City_Dializ.Noe_Form = Z_Select.Noe_SMA.M_City
        Me.Z_SL_City_Dializ.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_City_Dializ.SQL_Filter = Nothing
        Me.Z_SL_City_Dializ.TabIndex = 8
        '
        'Z_SL_Elat
        '
        Me.Z_SL_Elat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Elat.Caption = "علت بیماری:"
        Me.Z_SL_Elat.Caption_Visible = True
        Me.Z_SL_Elat.Code = CType(0, Long)
        Me.Z_SL_Elat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Elat.ID = CType(122, Long)
        Me.Z_SL_Elat.IS_NextFocus = True
        Me.Z_SL_Elat.Location = New System.Drawing.Point(578, 21)
        Me.Z_SL_Elat.Name = "Z_SL_Elat"
        Me.Z_SL_Elat.Noe_Form = Z_Select.Noe_SMA.B_Elat
        Me.Z_SL_Elat.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Elat.SQL_Filter = Nothing
        Me.Z_SL_Elat.TabIndex = 0
        '
        'Z_SL_Dializ
        '
        Me.Z_SL_Dializ.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Dializ.Caption = "نوع دیالیز:"
        Me.Z_SL_Dializ.Caption_Visible = True
        Me.Z_SL_Dializ.Code = CType(0, Long)
        Me.Z_SL_Dializ.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Dializ.ID = CType(120, Long)
        Me.Z_SL_Dializ.IS_NextFocus = True
        Me.Z_SL_Dializ.Location = New System.Drawing.Point(294, 21)
        Me.Z_SL_Dializ.Name = "Z_SL_Dializ"
        Me.Z_SL_Dializ.Noe_Form = Z_Select.Noe_SMA.B_Noe_Dializ
        Me.Z_SL_Dializ.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Dializ.SQL_Filter = Nothing
        Me.Z_SL_Dializ.TabIndex = 1
        '
        'Z_D_Start
        '
        Me.Z_D_Start.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Start.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Start.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_Start.IS_NextFocus = True
        Me.Z_D_Start.Location = New System.Drawing.Point(8, 21)
        Me.Z_D_Start.Name = "Z_D_Start"
        Me.Z_D_Start.Size = New System.Drawing.Size(176, 36)
        Me.Z_D_Start.TabIndex = 3
        Me.Z_D_Start.z_IS_No_Sale = True
        '
        'Z_Doctor
        '
        Me.Z_Doctor.BackColor = System.Drawing.Color.Transparent
        Me.Z_Doctor.Caption = "پزشک معالج"
        Me.Z_Doctor.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Doctor.ID = "0"
        Me.Z_Doctor.IS_NextFocus = True
        Me.Z_Doctor.Location = New System.Drawing.Point(294, 103)
        Me.Z_Doctor.Name = "Z_Doctor"
        Me.Z_Doctor.Name_Code = "Code_Dr"
        Me.Z_Doctor.Name_Name = "Name_Dr + ' ' + Fame_Dr"
        Me.Z_Doctor.Name_Table = "T_Doctor"
        Me.Z_Doctor.Noe_Form = Z_SH.Noe_SMA.T_Doctor
        Me.Z_Doctor.NoeCode = 0
        Me.Z_Doctor.Size = New System.Drawing.Size(278, 36)
        Me.Z_Doctor.SQL = Nothing
        Me.Z_Doctor.TabIndex = 10
        '
        'TP_Kheyrie
        '
        Me.TP_Kheyrie.Controls.Add(Me.GroupBox2)
        Me.TP_Kheyrie.Controls.Add(Me.Z_Price_M)
        Me.TP_Kheyrie.Controls.Add(Me.Label26)
        Me.TP_Kheyrie.Controls.Add(Me.Label25)
        Me.TP_Kheyrie.Controls.Add(Me.txtHesab)
        Me.TP_Kheyrie.Controls.Add(Me.Z_SL_Bank)
        Me.TP_Kheyrie.Controls.Add(Me.Z_SL_Prdakht)
        Me.TP_Kheyrie.Controls.Add(Me.Z_SL_Vaziat)
        Me.TP_Kheyrie.Location = New System.Drawing.Point(4, 38)
        Me.TP_Kheyrie.Name = "TP_Kheyrie"
        Me.TP_Kheyrie.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Kheyrie.Size = New System.Drawing.Size(858, 363)
        Me.TP_Kheyrie.TabIndex = 4
        Me.TP_Kheyrie.Text = "وضعیت مستمری"
        Me.TP_Kheyrie.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.txtMatn_Enteghal)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Radi_Ente)
        Me.GroupBox2.Controls.Add(Me.Radio_Fote)
        Me.GroupBox2.Controls.Add(Me.Radio_Zende)
        Me.GroupBox2.Controls.Add(Me.GRP_Fot)
        Me.GroupBox2.Controls.Add(Me.Z_D_Entaghal)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 128)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(843, 226)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "وضعیت بیمار"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(389, 67)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(76, 29)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "توضیحات:"
        '
        'txtMatn_Enteghal
        '
        Me.txtMatn_Enteghal.IS_NextFocus = False
        Me.txtMatn_Enteghal.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn_Enteghal.IS_Validate = False
        Me.txtMatn_Enteghal.Location = New System.Drawing.Point(9, 63)
        Me.txtMatn_Enteghal.MaxLength = 50
        Me.txtMatn_Enteghal.Name = "txtMatn_Enteghal"
        Me.txtMatn_Enteghal.Size = New System.Drawing.Size(380, 36)
        Me.txtMatn_Enteghal.TabIndex = 5
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(634, 67)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label27.Size = New System.Drawing.Size(84, 29)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "تاریخ انتقال:"
        '
        'Radi_Ente
        '
        Me.Radi_Ente.AutoSize = True
        Me.Radi_Ente.Location = New System.Drawing.Point(732, 65)
        Me.Radi_Ente.Name = "Radi_Ente"
        Me.Radi_Ente.Size = New System.Drawing.Size(95, 33)
        Me.Radi_Ente.TabIndex = 1
        Me.Radi_Ente.Text = "تغییر مکان"
        Me.Radi_Ente.UseVisualStyleBackColor = True
        '
        'Radio_Fote
        '
        Me.Radio_Fote.AutoSize = True
        Me.Radio_Fote.Location = New System.Drawing.Point(732, 102)
        Me.Radio_Fote.Name = "Radio_Fote"
        Me.Radio_Fote.Size = New System.Drawing.Size(95, 33)
        Me.Radio_Fote.TabIndex = 6
        Me.Radio_Fote.Text = "فوت شده"
        Me.Radio_Fote.UseVisualStyleBackColor = True
        '
        'Radio_Zende
        '
        Me.Radio_Zende.AutoSize = True
        Me.Radio_Zende.Checked = True
        Me.Radio_Zende.Location = New System.Drawing.Point(765, 30)
        Me.Radio_Zende.Name = "Radio_Zende"
        Me.Radio_Zende.Size = New System.Drawing.Size(62, 33)
        Me.Radio_Zende.TabIndex = 0
        Me.Radio_Zende.TabStop = True
        Me.Radio_Zende.Text = "زنده"
        Me.Radio_Zende.UseVisualStyleBackColor = True
        '
        'GRP_Fot
        '
        Me.GRP_Fot.Controls.Add(Me.Label29)
        Me.GRP_Fot.Controls.Add(Me.txtMatn_Fote)
        Me.GRP_Fot.Controls.Add(Me.Z_SL_Fote)
        Me.GRP_Fot.Controls.Add(Me.Label28)
        Me.GRP_Fot.Controls.Add(Me.Z_D_Fote)
        Me.GRP_Fot.Location = New System.Drawing.Point(9, 104)
        Me.GRP_Fot.Name = "GRP_Fot"
        Me.GRP_Fot.Size = New System.Drawing.Size(818, 119)
        Me.GRP_Fot.TabIndex = 35
        Me.GRP_Fot.TabStop = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(735, 75)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(76, 29)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "توضیحات:"
        '
        'txtMatn_Fote
        '
        Me.txtMatn_Fote.IS_NextFocus = False
        Me.txtMatn_Fote.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn_Fote.IS_Validate = False
        Me.txtMatn_Fote.Location = New System.Drawing.Point(6, 72)
        Me.txtMatn_Fote.MaxLength = 100
        Me.txtMatn_Fote.Name = "txtMatn_Fote"
        Me.txtMatn_Fote.Size = New System.Drawing.Size(713, 36)
        Me.txtMatn_Fote.TabIndex = 4
        '
        'Z_SL_Fote
        '
        Me.Z_SL_Fote.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Fote.Caption = "علت فوت:"
        Me.Z_SL_Fote.Caption_Visible = True
        Me.Z_SL_Fote.Code = CType(0, Long)
        Me.Z_SL_Fote.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Fote.ID = CType(117, Long)
        Me.Z_SL_Fote.IS_NextFocus = True
        Me.Z_SL_Fote.Location = New System.Drawing.Point(6, 30)
        Me.Z_SL_Fote.Name = "Z_SL_Fote"
        Me.Z_SL_Fote.Noe_Form = Z_Select.Noe_SMA.M_Fote
        Me.Z_SL_Fote.Size = New System.Drawing.Size(546, 36)
        Me.Z_SL_Fote.SQL_Filter = Nothing
        Me.Z_SL_Fote.TabIndex = 2
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(723, 34)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label28.Size = New System.Drawing.Size(80, 29)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "تاریخ فوت:"
        '
        'Z_D_Fote
        '
        Me.Z_D_Fote.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Fote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Fote.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_Fote.IS_NextFocus = True
        Me.Z_D_Fote.Location = New System.Drawing.Point(558, 30)
        Me.Z_D_Fote.Name = "Z_D_Fote"
        Me.Z_D_Fote.Size = New System.Drawing.Size(161, 36)
        Me.Z_D_Fote.TabIndex = 1
        Me.Z_D_Fote.z_IS_No_Sale = True
        '
        'Z_D_Entaghal
        '
        Me.Z_D_Entaghal.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Entaghal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Entaghal.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_Entaghal.IS_NextFocus = True
        Me.Z_D_Entaghal.Location = New System.Drawing.Point(467, 63)
        Me.Z_D_Entaghal.Name = "Z_D_Entaghal"
        Me.Z_D_Entaghal.Size = New System.Drawing.Size(161, 36)
        Me.Z_D_Entaghal.TabIndex = 3
        Me.Z_D_Entaghal.z_IS_No_Sale = True
        '
        'Z_Price_M
        '
        Me.Z_Price_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_M.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_M.IS_Focus_Format = True
        Me.Z_Price_M.IS_NextFocus = True
        Me.Z_Price_M.Location = New System.Drawing.Point(603, 77)
        Me.Z_Price_M.Name = "Z_Price_M"
        Me.Z_Price_M.Size = New System.Drawing.Size(136, 36)
        Me.Z_Price_M.TabIndex = 3
        Me.Z_Price_M.text = "0"
        Me.Z_Price_M.z_Price = 0.0R
        Me.Z_Price_M.z_RedOnly = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(756, 81)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 29)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "مبلغ مستمری:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(502, 81)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(100, 29)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "شماره حساب:"
        '
        'txtHesab
        '
        Me.txtHesab.BackColor = System.Drawing.Color.White
        Me.txtHesab.IS_NextFocus = True
        Me.txtHesab.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtHesab.IS_Validate = False
        Me.txtHesab.Location = New System.Drawing.Point(285, 77)
        Me.txtHesab.MaxLength = 15
        Me.txtHesab.Name = "txtHesab"
        Me.txtHesab.Size = New System.Drawing.Size(211, 36)
        Me.txtHesab.TabIndex = 5
        '
        'Z_SL_Bank
        '
        Me.Z_SL_Bank.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Bank.Caption = "بانک:"
        Me.Z_SL_Bank.Caption_Visible = True
        Me.Z_SL_Bank.Code = CType(0, Long)
        Me.Z_SL_Bank.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Bank.ID = CType(116, Long)
        Me.Z_SL_Bank.IS_NextFocus = True
        Me.Z_SL_Bank.Location = New System.Drawing.Point(7, 77)
        Me.Z_SL_Bank.Name = "Z_SL_Bank"
        Me.Z_SL_Bank.Noe_Form = Z_Select.Noe_SMA.M_Bank
        Me.Z_SL_Bank.Size = New System.Drawing.Size(272, 36)
        Me.Z_SL_Bank.SQL_Filter = Nothing
        Me.Z_SL_Bank.TabIndex = 6
        '
        'Z_SL_Prdakht
        '
        Me.Z_SL_Prdakht.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Prdakht.Caption = "شیوه پرداخت مستمری:"
        Me.Z_SL_Prdakht.Caption_Visible = True
        Me.Z_SL_Prdakht.Code = CType(0, Long)
        Me.Z_SL_Prdakht.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Prdakht.ID = CType(115, Long)
        Me.Z_SL_Prdakht.IS_NextFocus = True
        Me.Z_SL_Prdakht.Location = New System.Drawing.Point(7, 23)
        Me.Z_SL_Prdakht.Name = "Z_SL_Prdakht"
        Me.Z_SL_Prdakht.Noe_Form = Z_Select.Noe_SMA.M_Pardakht
        Me.Z_SL_Prdakht.Size = New System.Drawing.Size(430, 36)
        Me.Z_SL_Prdakht.SQL_Filter = Nothing
        Me.Z_SL_Prdakht.TabIndex = 1
        '
        'Z_SL_Vaziat
        '
        Me.Z_SL_Vaziat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Vaziat.Caption = "وضعیت مستمری:"
        Me.Z_SL_Vaziat.Caption_Visible = True
        Me.Z_SL_Vaziat.Code = CType(0, Long)
        Me.Z_SL_Vaziat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Vaziat.ID = CType(114, Long)
        Me.Z_SL_Vaziat.IS_NextFocus = True
        Me.Z_SL_Vaziat.Location = New System.Drawing.Point(440, 23)
        Me.Z_SL_Vaziat.Name = "Z_SL_Vaziat"
        Me.Z_SL_Vaziat.Noe_Form = Z_Select.Noe_SMA.M_Vaziat
        Me.Z_SL_Vaziat.Size = New System.Drawing.Size(413, 36)
        Me.Z_SL_Vaziat.SQL_Filter = Nothing
        Me.Z_SL_Vaziat.TabIndex = 0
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
        'CMS
        '
        Me.CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TMI_New, Me.TMI_Edit, Me.TMI_Delet})
        Me.CMS.Name = "CMS"
        Me.CMS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CMS.Size = New System.Drawing.Size(121, 70)
        '
        'TMI_New
        '
        Me.TMI_New.Name = "TMI_New"
        Me.TMI_New.Size = New System.Drawing.Size(120, 22)
        Me.TMI_New.Text = "ثبت جديد"
        '
        'TMI_Edit
        '
        Me.TMI_Edit.Name = "TMI_Edit"
        Me.TMI_Edit.Size = New System.Drawing.Size(120, 22)
        Me.TMI_Edit.Text = "اصلاح ثبت"
        '
        'TMI_Delet
        '
        Me.TMI_Delet.Name = "TMI_Delet"
        Me.TMI_Delet.Size = New System.Drawing.Size(120, 22)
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
        Me.txtFame.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtFame.IS_Validate = True
        Me.txtFame.Location = New System.Drawing.Point(259, 23)
        Me.txtFame.MaxLength = 50
        Me.txtFame.Name = "txtFame"
        Me.txtFame.Size = New System.Drawing.Size(185, 36)
        Me.txtFame.TabIndex = 5
        '
        'Z_C_Jens
        '
        Me.Z_C_Jens.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Jens.FormattingEnabled = True
        Me.Z_C_Jens.IS_NextFocus = True
        Me.Z_C_Jens.Items.AddRange(New Object() {"مرد", "زن"})
        Me.Z_C_Jens.Location = New System.Drawing.Point(707, 71)
        Me.Z_C_Jens.Name = "Z_C_Jens"
        Me.Z_C_Jens.Size = New System.Drawing.Size(95, 37)
        Me.Z_C_Jens.TabIndex = 9
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(809, 75)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label34.Size = New System.Drawing.Size(65, 29)
        Me.Label34.TabIndex = 8
        Me.Label34.Text = "جنسیت:"
        '
        'Z_SL_City
        '
        Me.Z_SL_City.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_City.Caption = "شهر محل سکونت:"
        Me.Z_SL_City.Caption_Visible = True
        Me.Z_SL_City.Code = CType(0, Long)
        Me.Z_SL_City.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_City.ID = CType(104, Long)
        Me.Z_SL_City.IS_NextFocus = False
        Me.Z_SL_City.Location = New System.Drawing.Point(13, 72)
        Me.Z_SL_City.Name = "Z_SL_City"
        Me.Z_SL_City.Noe_Form = Z_Select.Noe_SMA.M_City
        Me.Z_SL_City.Size = New System.Drawing.Size(419, 36)
        Me.Z_SL_City.SQL_Filter = Nothing
        Me.Z_SL_City.TabIndex = 11
        '
        'Z_SL_Meliat
        '
        Me.Z_SL_Meliat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Meliat.Caption = "ملیت:"
        Me.Z_SL_Meliat.Caption_Visible = True
        Me.Z_SL_Meliat.Code = CType(0, Long)
        Me.Z_SL_Meliat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Meliat.ID = CType(103, Long)
        Me.Z_SL_Meliat.IS_NextFocus = True
        Me.Z_SL_Meliat.Location = New System.Drawing.Point(446, 72)
        Me.Z_SL_Meliat.Name = "Z_SL_Meliat"
        Me.Z_SL_Meliat.Noe_Form = Z_Select.Noe_SMA.M_Meliat
        Me.Z_SL_Meliat.Size = New System.Drawing.Size(262, 36)
        Me.Z_SL_Meliat.SQL_Filter = Nothing
        Me.Z_SL_Meliat.TabIndex = 10
        '
        'Z_D_M
        '
        Me.Z_D_M.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_M.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_M.IS_NextFocus = True
        Me.Z_D_M.Location = New System.Drawing.Point(13, 23)
        Me.Z_D_M.Name = "Z_D_M"
        Me.Z_D_M.Size = New System.Drawing.Size(161, 36)
        Me.Z_D_M.TabIndex = 7
        Me.Z_D_M.z_IS_No_Sale = True
        '
        'frm_T_Bimar
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(892, 612)
        Me.Controls.Add(Me.Z_C_Jens)
        Me.Controls.Add(Me.Label34)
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
        Me.Controls.Add(Me.Z_D_M)
        Me.Controls.Add(Me.Label13)
        Me.Name = "frm_T_Bimar"
        Me.Text = "تعریف بیماران"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TP_1.ResumeLayout(False)
        Me.TP_1.PerformLayout()
        Me.TP_Madad.ResumeLayout(False)
        Me.TP_Madad.PerformLayout()
        Me.TP_Pezeshk.ResumeLayout(False)
        Me.TP_Pezeshk.PerformLayout()
        Me.TP_Kheyrie.ResumeLayout(False)
        Me.TP_Kheyrie.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GRP_Fot.ResumeLayout(False)
        Me.GRP_Fot.PerformLayout()
        Me.CMS.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
