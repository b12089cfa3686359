Partial Class frm_Kartex
    Inherits ESH.Tools.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.CmdExit = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtName = New ESH.Tools.Textbox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCode = New ESH.Tools.Textbox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblVaziat = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TP_1 = New System.Windows.Forms.TabPage
        Me.Z_Pic1 = New ESH.Tools.Z_Pic
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtMatn_Enteghal = New ESH.Tools.Textbox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Z_D_Entaghal = New AltaVia.Z_Date
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.GRP_Fot = New System.Windows.Forms.GroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtMatn_Fote = New ESH.Tools.Textbox
        Me.Z_SL_Fote = New AltaVia.Z_Select
        Me.Label28 = New System.Windows.Forms.Label
        Me.Z_D_Fote = New AltaVia.Z_Date
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMobile = New ESH.Tools.Textbox
        Me.Z_SL_City = New AltaVia.Z_Select
        Me.Label22 = New System.Windows.Forms.Label
        Me.Z_SL_Meliat = New AltaVia.Z_Select
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtFather = New ESH.Tools.Textbox
        Me.txtTelJop = New ESH.Tools.Textbox
        Me.txtTel = New ESH.Tools.Textbox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtMatn = New ESH.Tools.Textbox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TP_Madad = New System.Windows.Forms.TabPage
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtADD_Jop = New ESH.Tools.Textbox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtADD = New ESH.Tools.Textbox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtAele = New ESH.Tools.Textbox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtMatn_Madad = New ESH.Tools.Textbox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtBime = New ESH.Tools.Textbox
        Me.Z_SL_Tahsilat_H = New AltaVia.Z_Select
        Me.Z_SL_Jop_H = New AltaVia.Z_Select
        Me.Z_SL_Jop_P = New AltaVia.Z_Select
        Me.Z_SL_Vaziat = New AltaVia.Z_Select
        Me.Z_SL_Maskan = New AltaVia.Z_Select
        Me.Z_SL_Poshesh = New AltaVia.Z_Select
        Me.Z_SL_Bime_Takmili = New AltaVia.Z_Select
        Me.Z_SL_Bime = New AltaVia.Z_Select
        Me.Z_SL_Jop = New AltaVia.Z_Select
        Me.Z_SL_Tahol = New AltaVia.Z_Select
        Me.Z_SL_Tahsilat = New AltaVia.Z_Select
        Me.TP_Pezeshk = New System.Windows.Forms.TabPage
        Me.Z_List_Sabeghe = New ESH.Tools.Z_List
        Me.Z_List_Daro = New ESH.Tools.Z_List
        Me.Label33 = New System.Windows.Forms.Label
        Me.Z_C_Erhash = New ESH.Tools.ComboBox
        Me.CHB_HIV = New ESH.Tools.Checkbox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtNumDializ = New ESH.Tools.Textbox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtMatnPezeshk = New ESH.Tools.Textbox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtOther = New ESH.Tools.Textbox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Z_C_Blod = New ESH.Tools.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Z_SL_Hepatit = New AltaVia.Z_Select
        Me.Z_Hosbital = New AltaVia.Z_SH
        Me.Z_D_Dializ = New AltaVia.Z_Date
        Me.Z_SL_Rejim = New AltaVia.Z_Select
        Me.Z_SL_Jesmi = New AltaVia.Z_Select
        Me.Z_SL_Other = New AltaVia.Z_Select
        Me.Z_SL_City_Dializ = New AltaVia.Z_Select
        Me.Z_SL_Elat = New AltaVia.Z_Select
        Me.Z_SL_Dializ = New AltaVia.Z_Select
        Me.Z_D_Start = New AltaVia.Z_Date
        Me.Z_Doctor = New AltaVia.Z_SH
        Me.TP_Maly = New System.Windows.Forms.TabPage
        Me.MSH_MAL = New ESH.Tools.ESHDataGridView
        Me.TP_Naghd = New System.Windows.Forms.TabPage
        Me.MSH_Naghd = New ESH.Tools.ESHDataGridView
        Me.TP_Daro = New System.Windows.Forms.TabPage
        Me.MSH_Daro = New ESH.Tools.ESHDataGridView
        Me.TP_Andikator = New System.Windows.Forms.TabPage
        Me.MSH_AND = New ESH.Tools.ESHDataGridView
        Me.TP_Azmayesh = New System.Windows.Forms.TabPage
        Me.MSH_Azma = New ESH.Tools.ESHDataGridView
        Me.TP_Moshaver = New System.Windows.Forms.TabPage
        Me.MSH_Moshaver = New ESH.Tools.ESHDataGridView
        Me.TP_Peyvand = New System.Windows.Forms.TabPage
        Me.MSH_Peyvand = New ESH.Tools.ESHDataGridView
        Me.TP_Ehda = New System.Windows.Forms.TabPage
        Me.MSH_Ehda = New ESH.Tools.ESHDataGridView
        Me.Label13 = New System.Windows.Forms.Label
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TMI_New = New System.Windows.Forms.ToolStripMenuItem
        Me.TMI_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.TMI_Delet = New System.Windows.Forms.ToolStripMenuItem
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtFame = New ESH.Tools.Textbox
        Me.Z_D_M = New AltaVia.Z_Date
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TP_1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GRP_Fot.SuspendLayout()
        Me.TP_Madad.SuspendLayout()
        Me.TP_Pezeshk.SuspendLayout()
        Me.TP_Maly.SuspendLayout()
        Me.TP_Naghd.SuspendLayout()
        Me.TP_Daro.SuspendLayout()
        Me.TP_Andikator.SuspendLayout()
        Me.TP_Azmayesh.SuspendLayout()
        Me.TP_Moshaver.SuspendLayout()
        Me.TP_Peyvand.SuspendLayout()
        Me.TP_Ehda.SuspendLayout()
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
        'txtName
        '
        Me.txtName.Enabled = False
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
        Me.Label1.Location = New System.Drawing.Point(841, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(83, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد پرونده:"
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.Color.White
        Me.txtCode.Enabled = False
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(746, 23)
        Me.txtCode.MaxLength = 7
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(95, 36)
        Me.txtCode.TabIndex = 1
        Me.txtCode.Text = "0"
        Me.txtCode.Value = CType(0, Long)
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cmdPrint)
        Me.GroupBox1.Controls.Add(Me.lblVaziat)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 532)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(913, 68)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'lblVaziat
        '
        Me.lblVaziat.BackColor = System.Drawing.Color.Transparent
        Me.lblVaziat.ForeColor = System.Drawing.Color.Maroon
        Me.lblVaziat.Location = New System.Drawing.Point(602, 24)
        Me.lblVaziat.Name = "lblVaziat"
        Me.lblVaziat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVaziat.Size = New System.Drawing.Size(192, 29)
        Me.lblVaziat.TabIndex = 3
        Me.lblVaziat.Text = "کد پرونده:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(795, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(65, 29)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "وضعیت:"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TP_1)
        Me.TabControl1.Controls.Add(Me.TP_Madad)
        Me.TabControl1.Controls.Add(Me.TP_Pezeshk)
        Me.TabControl1.Controls.Add(Me.TP_Maly)
        Me.TabControl1.Controls.Add(Me.TP_Naghd)
        Me.TabControl1.Controls.Add(Me.TP_Daro)
        Me.TabControl1.Controls.Add(Me.TP_Andikator)
        Me.TabControl1.Controls.Add(Me.TP_Azmayesh)
        Me.TabControl1.Controls.Add(Me.TP_Moshaver)
        Me.TabControl1.Controls.Add(Me.TP_Peyvand)
        Me.TabControl1.Controls.Add(Me.TP_Ehda)
        Me.TabControl1.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(13, 75)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(913, 449)
        Me.TabControl1.TabIndex = 12
        '
        'TP_1
        '
        Me.TP_1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TP_1.Controls.Add(Me.Z_Pic1)
        Me.TP_1.Controls.Add(Me.GroupBox2)
        Me.TP_1.Controls.Add(Me.Label10)
        Me.TP_1.Controls.Add(Me.txtMobile)
        Me.TP_1.Controls.Add(Me.Z_SL_City)
        Me.TP_1.Controls.Add(Me.Label22)
        Me.TP_1.Controls.Add(Me.Z_SL_Meliat)
        Me.TP_1.Controls.Add(Me.Label9)
        Me.TP_1.Controls.Add(Me.txtFather)
        Me.TP_1.Controls.Add(Me.txtTelJop)
        Me.TP_1.Controls.Add(Me.txtTel)
        Me.TP_1.Controls.Add(Me.Label6)
        Me.TP_1.Controls.Add(Me.txtMatn)
        Me.TP_1.Controls.Add(Me.Label8)
        Me.TP_1.Location = New System.Drawing.Point(4, 33)
        Me.TP_1.Name = "TP_1"
        Me.TP_1.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_1.Size = New System.Drawing.Size(905, 412)
        Me.TP_1.TabIndex = 0
        Me.TP_1.Text = "مشخصات عمومی"
        '
        'Z_Pic1
        '
        Me.Z_Pic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Pic1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Z_Pic1.Enabled = False
        Me.Z_Pic1.Image = Nothing
        Me.Z_Pic1.Location = New System.Drawing.Point(6, 63)
        Me.Z_Pic1.Margin = New System.Windows.Forms.Padding(24, 36, 24, 36)
        Me.Z_Pic1.Name = "Z_Pic1"
        Me.Z_Pic1.Scan_Visible = True
        Me.Z_Pic1.Size = New System.Drawing.Size(175, 167)
        Me.Z_Pic1.TabIndex = 21
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.txtMatn_Enteghal)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Z_D_Entaghal)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.GRP_Fot)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(6, 183)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(893, 218)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "وضعیت بیمار"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label30.Location = New System.Drawing.Point(389, 67)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(61, 24)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "توضیحات:"
        '
        'txtMatn_Enteghal
        '
        Me.txtMatn_Enteghal.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtMatn_Enteghal.IS_NextFocus = False
        Me.txtMatn_Enteghal.IS_No_Clear = False
        Me.txtMatn_Enteghal.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn_Enteghal.IS_Validate = False
        Me.txtMatn_Enteghal.Location = New System.Drawing.Point(9, 63)
        Me.txtMatn_Enteghal.MaxLength = 50
        Me.txtMatn_Enteghal.Name = "txtMatn_Enteghal"
        Me.txtMatn_Enteghal.Size = New System.Drawing.Size(380, 31)
        Me.txtMatn_Enteghal.TabIndex = 5
        Me.txtMatn_Enteghal.Value = ""
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label27.Location = New System.Drawing.Point(634, 67)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label27.Size = New System.Drawing.Size(69, 24)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "تاریخ انتقال:"
        '
        'Z_D_Entaghal
        '
        Me.Z_D_Entaghal.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Entaghal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Entaghal.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_Entaghal.IS_NextFocus = True
        Me.Z_D_Entaghal.Location = New System.Drawing.Point(467, 63)
        Me.Z_D_Entaghal.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Z_D_Entaghal.Name = "Z_D_Entaghal"
        Me.Z_D_Entaghal.Size = New System.Drawing.Size(161, 36)
        Me.Z_D_Entaghal.TabIndex = 3
        Me.Z_D_Entaghal.Value = "1387/01/01"
        Me.Z_D_Entaghal.Z_IS_No_Roz = False
        Me.Z_D_Entaghal.z_IS_No_Sale = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(786, 60)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(80, 28)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "تغییر مکان"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(738, 90)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(82, 28)
        Me.RadioButton3.TabIndex = 6
        Me.RadioButton3.Text = "فوت شده"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(811, 30)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(54, 28)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "زنده"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'GRP_Fot
        '
        Me.GRP_Fot.Controls.Add(Me.Label29)
        Me.GRP_Fot.Controls.Add(Me.txtMatn_Fote)
        Me.GRP_Fot.Controls.Add(Me.Z_SL_Fote)
        Me.GRP_Fot.Controls.Add(Me.Label28)
        Me.GRP_Fot.Controls.Add(Me.Z_D_Fote)
        Me.GRP_Fot.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GRP_Fot.Location = New System.Drawing.Point(9, 93)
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
        Me.Label29.Size = New System.Drawing.Size(61, 24)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "توضیحات:"
        '
        'txtMatn_Fote
        '
        Me.txtMatn_Fote.IS_NextFocus = False
        Me.txtMatn_Fote.IS_No_Clear = False
        Me.txtMatn_Fote.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn_Fote.IS_Validate = False
        Me.txtMatn_Fote.Location = New System.Drawing.Point(6, 72)
        Me.txtMatn_Fote.MaxLength = 100
        Me.txtMatn_Fote.Name = "txtMatn_Fote"
        Me.txtMatn_Fote.Size = New System.Drawing.Size(713, 31)
        Me.txtMatn_Fote.TabIndex = 4
        Me.txtMatn_Fote.Value = ""
        '
        'Z_SL_Fote
        '
        Me.Z_SL_Fote.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Fote.Caption = "علت فوت:"
        Me.Z_SL_Fote.Caption_Visible = True
        Me.Z_SL_Fote.Code = 0
        Me.Z_SL_Fote.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Fote.ID = CType(117, Long)
        Me.Z_SL_Fote.IS_Check = False
        Me.Z_SL_Fote.IS_NextFocus = True
        Me.Z_SL_Fote.Location = New System.Drawing.Point(6, 30)
        Me.Z_SL_Fote.Name = "Z_SL_Fote"
        Me.Z_SL_Fote.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Fote
        Me.Z_SL_Fote.Size = New System.Drawing.Size(546, 36)
        Me.Z_SL_Fote.SQL_Filter = Nothing
        Me.Z_SL_Fote.TabIndex = 2
        Me.Z_SL_Fote.Value = CType(117, Long)
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(723, 34)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label28.Size = New System.Drawing.Size(66, 24)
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
        Me.Z_D_Fote.Value = "1387/01/01"
        Me.Z_D_Fote.Z_IS_No_Roz = False
        Me.Z_D_Fote.z_IS_No_Sale = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Enabled = False
        Me.Label10.Location = New System.Drawing.Point(344, 69)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 24)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "همراه:"
        '
        'txtMobile
        '
        Me.txtMobile.Enabled = False
        Me.txtMobile.IS_NextFocus = True
        Me.txtMobile.IS_No_Clear = False
        Me.txtMobile.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtMobile.IS_Validate = False
        Me.txtMobile.Location = New System.Drawing.Point(190, 66)
        Me.txtMobile.MaxLength = 11
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(148, 31)
        Me.txtMobile.TabIndex = 15
        Me.txtMobile.Text = "0"
        Me.txtMobile.Value = CType(0, Long)
        '
        'Z_SL_City
        '
        Me.Z_SL_City.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_City.Caption = "شهر محل سکونت:"
        Me.Z_SL_City.Caption_Visible = True
        Me.Z_SL_City.Code = 0
        Me.Z_SL_City.Enabled = False
        Me.Z_SL_City.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_City.ID = CType(104, Long)
        Me.Z_SL_City.IS_Check = False
        Me.Z_SL_City.IS_NextFocus = False
        Me.Z_SL_City.Location = New System.Drawing.Point(222, 21)
        Me.Z_SL_City.Name = "Z_SL_City"
        Me.Z_SL_City.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_City
        Me.Z_SL_City.Size = New System.Drawing.Size(368, 36)
        Me.Z_SL_City.SQL_Filter = Nothing
        Me.Z_SL_City.TabIndex = 11
        Me.Z_SL_City.Value = CType(104, Long)
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Enabled = False
        Me.Label22.Location = New System.Drawing.Point(155, 25)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(50, 24)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "نام پدر:"
        '
        'Z_SL_Meliat
        '
        Me.Z_SL_Meliat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Meliat.Caption = "ملیت:"
        Me.Z_SL_Meliat.Caption_Visible = True
        Me.Z_SL_Meliat.Code = 0
        Me.Z_SL_Meliat.Enabled = False
        Me.Z_SL_Meliat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Meliat.ID = CType(103, Long)
        Me.Z_SL_Meliat.IS_Check = False
        Me.Z_SL_Meliat.IS_NextFocus = True
        Me.Z_SL_Meliat.Location = New System.Drawing.Point(619, 21)
        Me.Z_SL_Meliat.Name = "Z_SL_Meliat"
        Me.Z_SL_Meliat.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Meliat
        Me.Z_SL_Meliat.Size = New System.Drawing.Size(262, 36)
        Me.Z_SL_Meliat.SQL_Filter = Nothing
        Me.Z_SL_Meliat.TabIndex = 10
        Me.Z_SL_Meliat.Value = CType(103, Long)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Enabled = False
        Me.Label9.Location = New System.Drawing.Point(555, 69)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 24)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "تلفن محل کار:"
        '
        'txtFather
        '
        Me.txtFather.BackColor = System.Drawing.Color.White
        Me.txtFather.Enabled = False
        Me.txtFather.IS_NextFocus = True
        Me.txtFather.IS_No_Clear = False
        Me.txtFather.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtFather.IS_Validate = False
        Me.txtFather.Location = New System.Drawing.Point(6, 21)
        Me.txtFather.MaxLength = 50
        Me.txtFather.Name = "txtFather"
        Me.txtFather.Size = New System.Drawing.Size(147, 31)
        Me.txtFather.TabIndex = 3
        Me.txtFather.Value = ""
        '
        'txtTelJop
        '
        Me.txtTelJop.Enabled = False
        Me.txtTelJop.IS_NextFocus = True
        Me.txtTelJop.IS_No_Clear = False
        Me.txtTelJop.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtTelJop.IS_Validate = False
        Me.txtTelJop.Location = New System.Drawing.Point(404, 66)
        Me.txtTelJop.MaxLength = 11
        Me.txtTelJop.Name = "txtTelJop"
        Me.txtTelJop.Size = New System.Drawing.Size(138, 31)
        Me.txtTelJop.TabIndex = 13
        Me.txtTelJop.Text = "0"
        Me.txtTelJop.Value = CType(0, Long)
        '
        'txtTel
        '
        Me.txtTel.Enabled = False
        Me.txtTel.IS_NextFocus = True
        Me.txtTel.IS_No_Clear = False
        Me.txtTel.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtTel.IS_Validate = False
        Me.txtTel.Location = New System.Drawing.Point(692, 66)
        Me.txtTel.MaxLength = 11
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(138, 31)
        Me.txtTel.TabIndex = 11
        Me.txtTel.Text = "0"
        Me.txtTel.Value = CType(0, Long)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Enabled = False
        Me.Label6.Location = New System.Drawing.Point(832, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 24)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "توضیحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(190, 105)
        Me.txtMatn.MaxLength = 0
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMatn.Size = New System.Drawing.Size(640, 72)
        Me.txtMatn.TabIndex = 19
        Me.txtMatn.Value = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Enabled = False
        Me.Label8.Location = New System.Drawing.Point(832, 69)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 24)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "تلفن منزل:"
        '
        'TP_Madad
        '
        Me.TP_Madad.BackColor = System.Drawing.Color.Gainsboro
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
        Me.TP_Madad.Controls.Add(Me.Z_SL_Vaziat)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Maskan)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Poshesh)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Bime_Takmili)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Bime)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Jop)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Tahol)
        Me.TP_Madad.Controls.Add(Me.Z_SL_Tahsilat)
        Me.TP_Madad.Location = New System.Drawing.Point(4, 33)
        Me.TP_Madad.Name = "TP_Madad"
        Me.TP_Madad.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Madad.Size = New System.Drawing.Size(905, 412)
        Me.TP_Madad.TabIndex = 3
        Me.TP_Madad.Text = "وضعیت مددکاری"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Enabled = False
        Me.Label18.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label18.Location = New System.Drawing.Point(103, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(27, 24)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "نفر"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Enabled = False
        Me.Label14.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label14.Location = New System.Drawing.Point(321, 229)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 24)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "آدرس محل کار:"
        '
        'txtADD_Jop
        '
        Me.txtADD_Jop.Enabled = False
        Me.txtADD_Jop.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtADD_Jop.IS_NextFocus = True
        Me.txtADD_Jop.IS_No_Clear = False
        Me.txtADD_Jop.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtADD_Jop.IS_Validate = False
        Me.txtADD_Jop.Location = New System.Drawing.Point(10, 225)
        Me.txtADD_Jop.MaxLength = 100
        Me.txtADD_Jop.Name = "txtADD_Jop"
        Me.txtADD_Jop.Size = New System.Drawing.Size(310, 31)
        Me.txtADD_Jop.TabIndex = 18
        Me.txtADD_Jop.Value = ""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Enabled = False
        Me.Label12.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label12.Location = New System.Drawing.Point(779, 229)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 24)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "آدرس منزل:"
        '
        'txtADD
        '
        Me.txtADD.Enabled = False
        Me.txtADD.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtADD.IS_NextFocus = True
        Me.txtADD.IS_No_Clear = False
        Me.txtADD.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtADD.IS_Validate = False
        Me.txtADD.Location = New System.Drawing.Point(439, 225)
        Me.txtADD.MaxLength = 100
        Me.txtADD.Name = "txtADD"
        Me.txtADD.Size = New System.Drawing.Size(334, 31)
        Me.txtADD.TabIndex = 16
        Me.txtADD.Value = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Enabled = False
        Me.Label7.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label7.Location = New System.Drawing.Point(209, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 24)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "تعداد عائله:"
        '
        'txtAele
        '
        Me.txtAele.BackColor = System.Drawing.Color.White
        Me.txtAele.Enabled = False
        Me.txtAele.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtAele.IS_NextFocus = True
        Me.txtAele.IS_No_Clear = False
        Me.txtAele.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtAele.IS_Validate = False
        Me.txtAele.Location = New System.Drawing.Point(141, 72)
        Me.txtAele.MaxLength = 2
        Me.txtAele.Name = "txtAele"
        Me.txtAele.Size = New System.Drawing.Size(64, 31)
        Me.txtAele.TabIndex = 6
        Me.txtAele.Value = ""
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Enabled = False
        Me.Label20.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label20.Location = New System.Drawing.Point(804, 279)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(61, 24)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "توضیحات:"
        '
        'txtMatn_Madad
        '
        Me.txtMatn_Madad.Enabled = False
        Me.txtMatn_Madad.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtMatn_Madad.IS_NextFocus = False
        Me.txtMatn_Madad.IS_No_Clear = False
        Me.txtMatn_Madad.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn_Madad.IS_Validate = False
        Me.txtMatn_Madad.Location = New System.Drawing.Point(10, 276)
        Me.txtMatn_Madad.MaxLength = 250
        Me.txtMatn_Madad.Multiline = True
        Me.txtMatn_Madad.Name = "txtMatn_Madad"
        Me.txtMatn_Madad.Size = New System.Drawing.Size(762, 75)
        Me.txtMatn_Madad.TabIndex = 20
        Me.txtMatn_Madad.Value = ""
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Enabled = False
        Me.Label19.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label19.Location = New System.Drawing.Point(483, 127)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 24)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "شماره بیمه:"
        '
        'txtBime
        '
        Me.txtBime.BackColor = System.Drawing.Color.White
        Me.txtBime.Enabled = False
        Me.txtBime.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtBime.IS_NextFocus = True
        Me.txtBime.IS_No_Clear = False
        Me.txtBime.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtBime.IS_Validate = False
        Me.txtBime.Location = New System.Drawing.Point(294, 123)
        Me.txtBime.MaxLength = 15
        Me.txtBime.Name = "txtBime"
        Me.txtBime.Size = New System.Drawing.Size(183, 31)
        Me.txtBime.TabIndex = 10
        Me.txtBime.Text = "0"
        Me.txtBime.Value = CType(0, Long)
        '
        'Z_SL_Tahsilat_H
        '
        Me.Z_SL_Tahsilat_H.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Tahsilat_H.Caption = "تحصیلات سرپرست:"
        Me.Z_SL_Tahsilat_H.Caption_Visible = True
        Me.Z_SL_Tahsilat_H.Code = 0
        Me.Z_SL_Tahsilat_H.Enabled = False
        Me.Z_SL_Tahsilat_H.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Tahsilat_H.ID = CType(105, Long)
        Me.Z_SL_Tahsilat_H.IS_Check = False
        Me.Z_SL_Tahsilat_H.IS_NextFocus = True
        Me.Z_SL_Tahsilat_H.Location = New System.Drawing.Point(10, 173)
        Me.Z_SL_Tahsilat_H.Name = "Z_SL_Tahsilat_H"
        Me.Z_SL_Tahsilat_H.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Tahsilat
        Me.Z_SL_Tahsilat_H.Size = New System.Drawing.Size(279, 36)
        Me.Z_SL_Tahsilat_H.SQL_Filter = Nothing
        Me.Z_SL_Tahsilat_H.TabIndex = 14
        Me.Z_SL_Tahsilat_H.Value = CType(105, Long)
        '
        'Z_SL_Jop_H
        '
        Me.Z_SL_Jop_H.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Jop_H.Caption = "شغل همسر:"
        Me.Z_SL_Jop_H.Caption_Visible = True
        Me.Z_SL_Jop_H.Code = 0
        Me.Z_SL_Jop_H.Enabled = False
        Me.Z_SL_Jop_H.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Jop_H.ID = CType(107, Long)
        Me.Z_SL_Jop_H.IS_Check = False
        Me.Z_SL_Jop_H.IS_NextFocus = True
        Me.Z_SL_Jop_H.Location = New System.Drawing.Point(294, 173)
        Me.Z_SL_Jop_H.Name = "Z_SL_Jop_H"
        Me.Z_SL_Jop_H.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Jop
        Me.Z_SL_Jop_H.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Jop_H.SQL_Filter = Nothing
        Me.Z_SL_Jop_H.TabIndex = 13
        Me.Z_SL_Jop_H.Value = CType(107, Long)
        '
        'Z_SL_Jop_P
        '
        Me.Z_SL_Jop_P.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Jop_P.Caption = "شغل پدر:"
        Me.Z_SL_Jop_P.Caption_Visible = True
        Me.Z_SL_Jop_P.Code = 0
        Me.Z_SL_Jop_P.Enabled = False
        Me.Z_SL_Jop_P.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Jop_P.ID = CType(107, Long)
        Me.Z_SL_Jop_P.IS_Check = False
        Me.Z_SL_Jop_P.IS_NextFocus = True
        Me.Z_SL_Jop_P.Location = New System.Drawing.Point(602, 173)
        Me.Z_SL_Jop_P.Name = "Z_SL_Jop_P"
        Me.Z_SL_Jop_P.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Jop
        Me.Z_SL_Jop_P.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Jop_P.SQL_Filter = Nothing
        Me.Z_SL_Jop_P.TabIndex = 12
        Me.Z_SL_Jop_P.Value = CType(107, Long)
        '
        'Z_SL_Vaziat
        '
        Me.Z_SL_Vaziat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Vaziat.Caption = "وضعیت مستمری:"
        Me.Z_SL_Vaziat.Caption_Visible = True
        Me.Z_SL_Vaziat.Code = 0
        Me.Z_SL_Vaziat.Enabled = False
        Me.Z_SL_Vaziat.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Vaziat.ID = CType(114, Long)
        Me.Z_SL_Vaziat.IS_Check = False
        Me.Z_SL_Vaziat.IS_NextFocus = True
        Me.Z_SL_Vaziat.Location = New System.Drawing.Point(453, 357)
        Me.Z_SL_Vaziat.Name = "Z_SL_Vaziat"
        Me.Z_SL_Vaziat.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Vaziat
        Me.Z_SL_Vaziat.Size = New System.Drawing.Size(413, 36)
        Me.Z_SL_Vaziat.SQL_Filter = Nothing
        Me.Z_SL_Vaziat.TabIndex = 0
        Me.Z_SL_Vaziat.Value = CType(114, Long)
        '
        'Z_SL_Maskan
        '
        Me.Z_SL_Maskan.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Maskan.Caption = "وضعیت مسکن:"
        Me.Z_SL_Maskan.Caption_Visible = True
        Me.Z_SL_Maskan.Code = 0
        Me.Z_SL_Maskan.Enabled = False
        Me.Z_SL_Maskan.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Maskan.ID = CType(112, Long)
        Me.Z_SL_Maskan.IS_Check = False
        Me.Z_SL_Maskan.IS_NextFocus = True
        Me.Z_SL_Maskan.Location = New System.Drawing.Point(602, 72)
        Me.Z_SL_Maskan.Name = "Z_SL_Maskan"
        Me.Z_SL_Maskan.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Maskan
        Me.Z_SL_Maskan.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Maskan.SQL_Filter = Nothing
        Me.Z_SL_Maskan.TabIndex = 3
        Me.Z_SL_Maskan.Value = CType(112, Long)
        '
        'Z_SL_Poshesh
        '
        Me.Z_SL_Poshesh.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Poshesh.Caption = "تحت پوشش:"
        Me.Z_SL_Poshesh.Caption_Visible = True
        Me.Z_SL_Poshesh.Code = 0
        Me.Z_SL_Poshesh.Enabled = False
        Me.Z_SL_Poshesh.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Poshesh.ID = CType(111, Long)
        Me.Z_SL_Poshesh.IS_Check = False
        Me.Z_SL_Poshesh.IS_NextFocus = True
        Me.Z_SL_Poshesh.Location = New System.Drawing.Point(602, 21)
        Me.Z_SL_Poshesh.Name = "Z_SL_Poshesh"
        Me.Z_SL_Poshesh.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Taht_Poshesh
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
        Me.Z_SL_Bime_Takmili.Code = 0
        Me.Z_SL_Bime_Takmili.Enabled = False
        Me.Z_SL_Bime_Takmili.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Bime_Takmili.ID = CType(110, Long)
        Me.Z_SL_Bime_Takmili.IS_Check = False
        Me.Z_SL_Bime_Takmili.IS_NextFocus = True
        Me.Z_SL_Bime_Takmili.Location = New System.Drawing.Point(10, 123)
        Me.Z_SL_Bime_Takmili.Name = "Z_SL_Bime_Takmili"
        Me.Z_SL_Bime_Takmili.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Bime_Takmili
        Me.Z_SL_Bime_Takmili.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Bime_Takmili.SQL_Filter = Nothing
        Me.Z_SL_Bime_Takmili.TabIndex = 11
        Me.Z_SL_Bime_Takmili.Value = CType(110, Long)
        '
        'Z_SL_Bime
        '
        Me.Z_SL_Bime.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Bime.Caption = "بیمه:"
        Me.Z_SL_Bime.Caption_Visible = True
        Me.Z_SL_Bime.Code = 0
        Me.Z_SL_Bime.Enabled = False
        Me.Z_SL_Bime.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Bime.ID = CType(109, Long)
        Me.Z_SL_Bime.IS_Check = False
        Me.Z_SL_Bime.IS_NextFocus = True
        Me.Z_SL_Bime.Location = New System.Drawing.Point(602, 123)
        Me.Z_SL_Bime.Name = "Z_SL_Bime"
        Me.Z_SL_Bime.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Bime
        Me.Z_SL_Bime.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Bime.SQL_Filter = Nothing
        Me.Z_SL_Bime.TabIndex = 8
        Me.Z_SL_Bime.Value = CType(109, Long)
        '
        'Z_SL_Jop
        '
        Me.Z_SL_Jop.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Jop.Caption = "شغل:"
        Me.Z_SL_Jop.Caption_Visible = True
        Me.Z_SL_Jop.Code = 0
        Me.Z_SL_Jop.Enabled = False
        Me.Z_SL_Jop.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Jop.ID = CType(107, Long)
        Me.Z_SL_Jop.IS_Check = False
        Me.Z_SL_Jop.IS_NextFocus = True
        Me.Z_SL_Jop.Location = New System.Drawing.Point(294, 21)
        Me.Z_SL_Jop.Name = "Z_SL_Jop"
        Me.Z_SL_Jop.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Jop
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
        Me.Z_SL_Tahol.Code = 0
        Me.Z_SL_Tahol.Enabled = False
        Me.Z_SL_Tahol.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Tahol.ID = CType(106, Long)
        Me.Z_SL_Tahol.IS_Check = False
        Me.Z_SL_Tahol.IS_NextFocus = True
        Me.Z_SL_Tahol.Location = New System.Drawing.Point(294, 72)
        Me.Z_SL_Tahol.Name = "Z_SL_Tahol"
        Me.Z_SL_Tahol.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Tahol
        Me.Z_SL_Tahol.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Tahol.SQL_Filter = Nothing
        Me.Z_SL_Tahol.TabIndex = 4
        Me.Z_SL_Tahol.Value = CType(106, Long)
        '
        'Z_SL_Tahsilat
        '
        Me.Z_SL_Tahsilat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Tahsilat.Caption = "تحصیلات:"
        Me.Z_SL_Tahsilat.Caption_Visible = True
        Me.Z_SL_Tahsilat.Code = 0
        Me.Z_SL_Tahsilat.Enabled = False
        Me.Z_SL_Tahsilat.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Tahsilat.ID = CType(105, Long)
        Me.Z_SL_Tahsilat.IS_Check = False
        Me.Z_SL_Tahsilat.IS_NextFocus = True
        Me.Z_SL_Tahsilat.Location = New System.Drawing.Point(10, 21)
        Me.Z_SL_Tahsilat.Name = "Z_SL_Tahsilat"
        Me.Z_SL_Tahsilat.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Tahsilat
        Me.Z_SL_Tahsilat.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Tahsilat.SQL_Filter = Nothing
        Me.Z_SL_Tahsilat.TabIndex = 2
        Me.Z_SL_Tahsilat.Value = CType(105, Long)
        '
        'TP_Pezeshk
        '
        Me.TP_Pezeshk.BackColor = System.Drawing.Color.Silver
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
        Me.TP_Pezeshk.Location = New System.Drawing.Point(4, 33)
        Me.TP_Pezeshk.Name = "TP_Pezeshk"
        Me.TP_Pezeshk.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Pezeshk.Size = New System.Drawing.Size(905, 412)
        Me.TP_Pezeshk.TabIndex = 1
        Me.TP_Pezeshk.Text = "اطلاعات پزشکی"
        '
        'Z_List_Sabeghe
        '
        Me.Z_List_Sabeghe.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Sabeghe.Caption = "سابقه بیماری در خانواده:"
        Me.Z_List_Sabeghe.Caption_Visible = True
        Me.Z_List_Sabeghe.Enabled = False
        Me.Z_List_Sabeghe.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Sabeghe.ID = Nothing
        Me.Z_List_Sabeghe.ID_Full = ""
        Me.Z_List_Sabeghe.Location = New System.Drawing.Point(8, 268)
        Me.Z_List_Sabeghe.Name = "Z_List_Sabeghe"
        Me.Z_List_Sabeghe.Noe_SC = 118
        Me.Z_List_Sabeghe.Size = New System.Drawing.Size(442, 36)
        Me.Z_List_Sabeghe.TabIndex = 23
        Me.Z_List_Sabeghe.Value = Nothing
        '
        'Z_List_Daro
        '
        Me.Z_List_Daro.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Daro.Caption = "داروی مصرفی:"
        Me.Z_List_Daro.Caption_Visible = True
        Me.Z_List_Daro.Enabled = False
        Me.Z_List_Daro.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Daro.ID = Nothing
        Me.Z_List_Daro.ID_Full = ""
        Me.Z_List_Daro.Location = New System.Drawing.Point(490, 268)
        Me.Z_List_Daro.Name = "Z_List_Daro"
        Me.Z_List_Daro.Noe_SC = 127
        Me.Z_List_Daro.Size = New System.Drawing.Size(394, 36)
        Me.Z_List_Daro.TabIndex = 22
        Me.Z_List_Daro.Value = Nothing
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Enabled = False
        Me.Label33.Location = New System.Drawing.Point(82, 123)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label33.Size = New System.Drawing.Size(49, 24)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "ارهاش:"
        '
        'Z_C_Erhash
        '
        Me.Z_C_Erhash.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Erhash.Enabled = False
        Me.Z_C_Erhash.FormattingEnabled = True
        Me.Z_C_Erhash.IS_NextFocus = True
        Me.Z_C_Erhash.Items.AddRange(New Object() {"+", "-", "*"})
        Me.Z_C_Erhash.Location = New System.Drawing.Point(8, 119)
        Me.Z_C_Erhash.Name = "Z_C_Erhash"
        Me.Z_C_Erhash.Size = New System.Drawing.Size(70, 32)
        Me.Z_C_Erhash.TabIndex = 14
        Me.Z_C_Erhash.Value = CType(-1, Object)
        '
        'CHB_HIV
        '
        Me.CHB_HIV.AutoSize = True
        Me.CHB_HIV.Enabled = False
        Me.CHB_HIV.IS_NextFocus = True
        Me.CHB_HIV.Location = New System.Drawing.Point(8, 221)
        Me.CHB_HIV.Name = "CHB_HIV"
        Me.CHB_HIV.Size = New System.Drawing.Size(55, 28)
        Me.CHB_HIV.TabIndex = 21
        Me.CHB_HIV.Text = "HIV"
        Me.CHB_HIV.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Enabled = False
        Me.Label32.Location = New System.Drawing.Point(432, 74)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(117, 24)
        Me.Label32.TabIndex = 6
        Me.Label32.Text = "تعداد دیالیز در هفته:"
        '
        'txtNumDializ
        '
        Me.txtNumDializ.BackColor = System.Drawing.Color.White
        Me.txtNumDializ.Enabled = False
        Me.txtNumDializ.IS_NextFocus = True
        Me.txtNumDializ.IS_No_Clear = False
        Me.txtNumDializ.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtNumDializ.IS_Validate = False
        Me.txtNumDializ.Location = New System.Drawing.Point(294, 70)
        Me.txtNumDializ.MaxLength = 1
        Me.txtNumDializ.Name = "txtNumDializ"
        Me.txtNumDializ.Size = New System.Drawing.Size(61, 31)
        Me.txtNumDializ.TabIndex = 7
        Me.txtNumDializ.Text = "0"
        Me.txtNumDializ.Value = CType(0, Long)
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Enabled = False
        Me.Label31.Location = New System.Drawing.Point(809, 74)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label31.Size = New System.Drawing.Size(75, 24)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "شروع دیالیز:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Enabled = False
        Me.Label17.Location = New System.Drawing.Point(823, 320)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 24)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "توضیحات:"
        '
        'txtMatnPezeshk
        '
        Me.txtMatnPezeshk.Enabled = False
        Me.txtMatnPezeshk.IS_NextFocus = True
        Me.txtMatnPezeshk.IS_No_Clear = False
        Me.txtMatnPezeshk.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatnPezeshk.IS_Validate = False
        Me.txtMatnPezeshk.Location = New System.Drawing.Point(8, 318)
        Me.txtMatnPezeshk.MaxLength = 100
        Me.txtMatnPezeshk.Multiline = True
        Me.txtMatnPezeshk.Name = "txtMatnPezeshk"
        Me.txtMatnPezeshk.Size = New System.Drawing.Size(786, 32)
        Me.txtMatnPezeshk.TabIndex = 25
        Me.txtMatnPezeshk.Value = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Enabled = False
        Me.Label16.Location = New System.Drawing.Point(456, 222)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(98, 24)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "بیماری های دیگر:"
        '
        'txtOther
        '
        Me.txtOther.Enabled = False
        Me.txtOther.IS_NextFocus = True
        Me.txtOther.IS_No_Clear = False
        Me.txtOther.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtOther.IS_Validate = False
        Me.txtOther.Location = New System.Drawing.Point(82, 218)
        Me.txtOther.MaxLength = 50
        Me.txtOther.Name = "txtOther"
        Me.txtOther.Size = New System.Drawing.Size(368, 31)
        Me.txtOther.TabIndex = 20
        Me.txtOther.Value = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Enabled = False
        Me.Label15.Location = New System.Drawing.Point(206, 123)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label15.Size = New System.Drawing.Size(69, 24)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "گروه خونی:"
        '
        'Z_C_Blod
        '
        Me.Z_C_Blod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Blod.Enabled = False
        Me.Z_C_Blod.FormattingEnabled = True
        Me.Z_C_Blod.IS_NextFocus = True
        Me.Z_C_Blod.Items.AddRange(New Object() {"A", "B", "AB", "O", "X"})
        Me.Z_C_Blod.Location = New System.Drawing.Point(147, 119)
        Me.Z_C_Blod.Name = "Z_C_Blod"
        Me.Z_C_Blod.Size = New System.Drawing.Size(56, 32)
        Me.Z_C_Blod.TabIndex = 12
        Me.Z_C_Blod.Value = CType(-1, Object)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(190, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label4.Size = New System.Drawing.Size(80, 24)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "شروع بیماری:"
        '
        'Z_SL_Hepatit
        '
        Me.Z_SL_Hepatit.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Hepatit.Caption = "هپاتیت:"
        Me.Z_SL_Hepatit.Caption_Visible = True
        Me.Z_SL_Hepatit.Code = 0
        Me.Z_SL_Hepatit.Enabled = False
        Me.Z_SL_Hepatit.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Hepatit.ID = CType(121, Long)
        Me.Z_SL_Hepatit.IS_Check = False
        Me.Z_SL_Hepatit.IS_NextFocus = True
        Me.Z_SL_Hepatit.Location = New System.Drawing.Point(604, 169)
        Me.Z_SL_Hepatit.Name = "Z_SL_Hepatit"
        Me.Z_SL_Hepatit.Noe_Form = AltaVia.Z_Select.Noe_SMA.B_Hepatit
        Me.Z_SL_Hepatit.Size = New System.Drawing.Size(280, 36)
        Me.Z_SL_Hepatit.SQL_Filter = Nothing
        Me.Z_SL_Hepatit.TabIndex = 15
        Me.Z_SL_Hepatit.Value = CType(121, Long)
        '
        'Z_Hosbital
        '
        Me.Z_Hosbital.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hosbital.Caption = "بیمارستان"
        Me.Z_Hosbital.Enabled = False
        Me.Z_Hosbital.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hosbital.ID = "0"
        Me.Z_Hosbital.IS_NextFocus = True
        Me.Z_Hosbital.Location = New System.Drawing.Point(604, 119)
        Me.Z_Hosbital.Name = "Z_Hosbital"
        Me.Z_Hosbital.Name_Code = "Code_HB"
        Me.Z_Hosbital.Name_Name = "Name_HB + ' - ' + dbo.Get_Child(Code_SL_City)"
        Me.Z_Hosbital.Name_Table = "T_Hosbital"
        Me.Z_Hosbital.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Hosbital
        Me.Z_Hosbital.NoeCode = 0
        Me.Z_Hosbital.Size = New System.Drawing.Size(280, 36)
        Me.Z_Hosbital.SQL = Nothing
        Me.Z_Hosbital.TabIndex = 9
        Me.Z_Hosbital.Value = CType(0, Long)
        '
        'Z_D_Dializ
        '
        Me.Z_D_Dializ.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Dializ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Dializ.Enabled = False
        Me.Z_D_Dializ.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_Dializ.IS_NextFocus = True
        Me.Z_D_Dializ.Location = New System.Drawing.Point(604, 70)
        Me.Z_D_Dializ.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Z_D_Dializ.Name = "Z_D_Dializ"
        Me.Z_D_Dializ.Size = New System.Drawing.Size(190, 36)
        Me.Z_D_Dializ.TabIndex = 5
        Me.Z_D_Dializ.Value = "1387/01/01"
        Me.Z_D_Dializ.Z_IS_No_Roz = False
        Me.Z_D_Dializ.z_IS_No_Sale = True
        '
        'Z_SL_Rejim
        '
        Me.Z_SL_Rejim.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Rejim.Caption = "رژیم غذایی:"
        Me.Z_SL_Rejim.Caption_Visible = True
        Me.Z_SL_Rejim.Code = 0
        Me.Z_SL_Rejim.Enabled = False
        Me.Z_SL_Rejim.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Rejim.ID = CType(125, Long)
        Me.Z_SL_Rejim.IS_Check = False
        Me.Z_SL_Rejim.IS_NextFocus = True
        Me.Z_SL_Rejim.Location = New System.Drawing.Point(8, 169)
        Me.Z_SL_Rejim.Name = "Z_SL_Rejim"
        Me.Z_SL_Rejim.Noe_Form = AltaVia.Z_Select.Noe_SMA.B_Rejim
        Me.Z_SL_Rejim.Size = New System.Drawing.Size(280, 36)
        Me.Z_SL_Rejim.SQL_Filter = Nothing
        Me.Z_SL_Rejim.TabIndex = 17
        Me.Z_SL_Rejim.Value = CType(125, Long)
        '
        'Z_SL_Jesmi
        '
        Me.Z_SL_Jesmi.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Jesmi.Caption = "فعالیت جسمی:"
        Me.Z_SL_Jesmi.Caption_Visible = True
        Me.Z_SL_Jesmi.Code = 0
        Me.Z_SL_Jesmi.Enabled = False
        Me.Z_SL_Jesmi.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Jesmi.ID = CType(124, Long)
        Me.Z_SL_Jesmi.IS_Check = False
        Me.Z_SL_Jesmi.IS_NextFocus = True
        Me.Z_SL_Jesmi.Location = New System.Drawing.Point(294, 169)
        Me.Z_SL_Jesmi.Name = "Z_SL_Jesmi"
        Me.Z_SL_Jesmi.Noe_Form = AltaVia.Z_Select.Noe_SMA.B_Jesmi
        Me.Z_SL_Jesmi.Size = New System.Drawing.Size(275, 36)
        Me.Z_SL_Jesmi.SQL_Filter = Nothing
        Me.Z_SL_Jesmi.TabIndex = 16
        Me.Z_SL_Jesmi.Value = CType(124, Long)
        '
        'Z_SL_Other
        '
        Me.Z_SL_Other.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Other.Caption = "بیماری خاص:"
        Me.Z_SL_Other.Caption_Visible = True
        Me.Z_SL_Other.Code = 0
        Me.Z_SL_Other.Enabled = False
        Me.Z_SL_Other.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Other.ID = CType(123, Long)
        Me.Z_SL_Other.IS_Check = False
        Me.Z_SL_Other.IS_NextFocus = True
        Me.Z_SL_Other.Location = New System.Drawing.Point(604, 218)
        Me.Z_SL_Other.Name = "Z_SL_Other"
        Me.Z_SL_Other.Noe_Form = AltaVia.Z_Select.Noe_SMA.B_Other
        Me.Z_SL_Other.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Other.SQL_Filter = Nothing
        Me.Z_SL_Other.TabIndex = 18
        Me.Z_SL_Other.Value = CType(123, Long)
        '
        'Z_SL_City_Dializ
        '
        Me.Z_SL_City_Dializ.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_City_Dializ.Caption = "شهر دیالیز:  "
        Me.Z_SL_City_Dializ.Caption_Visible = True
        Me.Z_SL_City_Dializ.Code = 0
        Me.Z_SL_City_Dializ.Enabled = False
        Me.Z_SL_City_Dializ.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_City_Dializ.ID = CType(104, Long)
        Me.Z_SL_City_Dializ.IS_Check = False
        Me.Z_SL_City_Dializ.IS_NextFocus = True
        Me.Z_SL_City_Dializ.Location = New System.Drawing.Point(8, 70)
        Me.Z_SL_City_Dializ.Name = "Z_SL_City_Dializ"
        Me.Z_SL_City_Dializ.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_City
        Me.Z_SL_City_Dializ.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_City_Dializ.SQL_Filter = Nothing
        Me.Z_SL_City_Dializ.TabIndex = 8
        Me.Z_SL_City_Dializ.Value = CType(104, Long)
        '
        'Z_SL_Elat
        '
        Me.Z_SL_Elat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Elat.Caption = "علت بیماری:"
        Me.Z_SL_Elat.Caption_Visible = True
        Me.Z_SL_Elat.Code = 0
        Me.Z_SL_Elat.Enabled = False
        Me.Z_SL_Elat.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Elat.ID = CType(122, Long)
        Me.Z_SL_Elat.IS_Check = False
        Me.Z_SL_Elat.IS_NextFocus = True
        Me.Z_SL_Elat.Location = New System.Drawing.Point(608, 21)
        Me.Z_SL_Elat.Name = "Z_SL_Elat"
        Me.Z_SL_Elat.Noe_Form = AltaVia.Z_Select.Noe_SMA.B_Elat
        Me.Z_SL_Elat.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Elat.SQL_Filter = Nothing
        Me.Z_SL_Elat.TabIndex = 0
        Me.Z_SL_Elat.Value = CType(122, Long)
        '
        'Z_SL_Dializ
        '
        Me.Z_SL_Dializ.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Dializ.Caption = "نوع دیالیز:"
        Me.Z_SL_Dializ.Caption_Visible = True
        Me.Z_SL_Dializ.Code = 0
        Me.Z_SL_Dializ.Enabled = False
        Me.Z_SL_Dializ.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Dializ.ID = CType(120, Long)
        Me.Z_SL_Dializ.IS_Check = False
        Me.Z_SL_Dializ.IS_NextFocus = True
        Me.Z_SL_Dializ.Location = New System.Drawing.Point(294, 21)
        Me.Z_SL_Dializ.Name = "Z_SL_Dializ"
        Me.Z_SL_Dializ.Noe_Form = AltaVia.Z_Select.Noe_SMA.B_Noe_Dializ
        Me.Z_SL_Dializ.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Dializ.SQL_Filter = Nothing
        Me.Z_SL_Dializ.TabIndex = 1
        Me.Z_SL_Dializ.Value = CType(120, Long)
        '
        'Z_D_Start
        '
        Me.Z_D_Start.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Start.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Start.Enabled = False
        Me.Z_D_Start.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_Start.IS_NextFocus = True
        Me.Z_D_Start.Location = New System.Drawing.Point(8, 21)
        Me.Z_D_Start.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Z_D_Start.Name = "Z_D_Start"
        Me.Z_D_Start.Size = New System.Drawing.Size(176, 36)
        Me.Z_D_Start.TabIndex = 3
        Me.Z_D_Start.Value = "1387/01/01"
        Me.Z_D_Start.Z_IS_No_Roz = False
        Me.Z_D_Start.z_IS_No_Sale = True
        '
        'Z_Doctor
        '
        Me.Z_Doctor.BackColor = System.Drawing.Color.Transparent
        Me.Z_Doctor.Caption = "پزشک معالج"
        Me.Z_Doctor.Enabled = False
        Me.Z_Doctor.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Doctor.ID = "0"
        Me.Z_Doctor.IS_NextFocus = True
        Me.Z_Doctor.Location = New System.Drawing.Point(294, 119)
        Me.Z_Doctor.Name = "Z_Doctor"
        Me.Z_Doctor.Name_Code = "Code_Dr"
        Me.Z_Doctor.Name_Name = "Name_Dr + ' ' + Fame_Dr"
        Me.Z_Doctor.Name_Table = "T_Doctor"
        Me.Z_Doctor.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Doctor
        Me.Z_Doctor.NoeCode = 0
        Me.Z_Doctor.Size = New System.Drawing.Size(278, 36)
        Me.Z_Doctor.SQL = Nothing
        Me.Z_Doctor.TabIndex = 10
        Me.Z_Doctor.Value = CType(0, Long)
        '
        'TP_Maly
        '
        Me.TP_Maly.Controls.Add(Me.MSH_MAL)
        Me.TP_Maly.Location = New System.Drawing.Point(4, 33)
        Me.TP_Maly.Name = "TP_Maly"
        Me.TP_Maly.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Maly.Size = New System.Drawing.Size(905, 412)
        Me.TP_Maly.TabIndex = 4
        Me.TP_Maly.Text = "اطلاعات مالی"
        Me.TP_Maly.UseVisualStyleBackColor = True
        '
        'MSH_MAL
        '
        Me.MSH_MAL.CurrentRowIndex = -1
        Me.MSH_MAL.DataSource = Nothing
        Me.MSH_MAL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MSH_MAL.Find_text = ""
        Me.MSH_MAL.Find_Visible = True
        Me.MSH_MAL.Location = New System.Drawing.Point(3, 3)
        Me.MSH_MAL.Name = "MSH_MAL"
        Me.MSH_MAL.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.MSH_MAL.SelectedIndex = 0
        Me.MSH_MAL.Size = New System.Drawing.Size(899, 406)
        Me.MSH_MAL.TabIndex = 1
        Me.MSH_MAL.Toolbar_Expand = False
        Me.MSH_MAL.Visible_Top_Tools = True
        Me.MSH_MAL.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.MSH_MAL.xCon = Nothing
        '
        'TP_Naghd
        '
        Me.TP_Naghd.Controls.Add(Me.MSH_Naghd)
        Me.TP_Naghd.Location = New System.Drawing.Point(4, 33)
        Me.TP_Naghd.Name = "TP_Naghd"
        Me.TP_Naghd.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Naghd.Size = New System.Drawing.Size(905, 412)
        Me.TP_Naghd.TabIndex = 10
        Me.TP_Naghd.Text = "دریافتها و پرداختها"
        Me.TP_Naghd.UseVisualStyleBackColor = True
        '
        'MSH_Naghd
        '
        Me.MSH_Naghd.CurrentRowIndex = -1
        Me.MSH_Naghd.DataSource = Nothing
        Me.MSH_Naghd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MSH_Naghd.Find_text = ""
        Me.MSH_Naghd.Find_Visible = True
        Me.MSH_Naghd.Location = New System.Drawing.Point(3, 3)
        Me.MSH_Naghd.Name = "MSH_Naghd"
        Me.MSH_Naghd.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.MSH_Naghd.SelectedIndex = 0
        Me.MSH_Naghd.Size = New System.Drawing.Size(899, 406)
        Me.MSH_Naghd.TabIndex = 5
        Me.MSH_Naghd.Toolbar_Expand = False
        Me.MSH_Naghd.Visible_Top_Tools = True
        Me.MSH_Naghd.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.MSH_Naghd.xCon = Nothing
        '
        'TP_Daro
        '
        Me.TP_Daro.Controls.Add(Me.MSH_Daro)
        Me.TP_Daro.Location = New System.Drawing.Point(4, 33)
        Me.TP_Daro.Name = "TP_Daro"
        Me.TP_Daro.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Daro.Size = New System.Drawing.Size(905, 412)
        Me.TP_Daro.TabIndex = 9
        Me.TP_Daro.Text = "حواله دارو"
        Me.TP_Daro.UseVisualStyleBackColor = True
        '
        'MSH_Daro
        '
        Me.MSH_Daro.CurrentRowIndex = -1
        Me.MSH_Daro.DataSource = Nothing
        Me.MSH_Daro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MSH_Daro.Find_text = ""
        Me.MSH_Daro.Find_Visible = True
        Me.MSH_Daro.Location = New System.Drawing.Point(3, 3)
        Me.MSH_Daro.Name = "MSH_Daro"
        Me.MSH_Daro.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.MSH_Daro.SelectedIndex = 0
        Me.MSH_Daro.Size = New System.Drawing.Size(899, 406)
        Me.MSH_Daro.TabIndex = 5
        Me.MSH_Daro.Toolbar_Expand = False
        Me.MSH_Daro.Visible_Top_Tools = True
        Me.MSH_Daro.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.MSH_Daro.xCon = Nothing
        '
        'TP_Andikator
        '
        Me.TP_Andikator.Controls.Add(Me.MSH_AND)
        Me.TP_Andikator.Location = New System.Drawing.Point(4, 33)
        Me.TP_Andikator.Name = "TP_Andikator"
        Me.TP_Andikator.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Andikator.Size = New System.Drawing.Size(905, 412)
        Me.TP_Andikator.TabIndex = 5
        Me.TP_Andikator.Text = "مکاتبات"
        Me.TP_Andikator.UseVisualStyleBackColor = True
        '
        'MSH_AND
        '
        Me.MSH_AND.CurrentRowIndex = -1
        Me.MSH_AND.DataSource = Nothing
        Me.MSH_AND.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MSH_AND.Find_text = ""
        Me.MSH_AND.Find_Visible = True
        Me.MSH_AND.Location = New System.Drawing.Point(3, 3)
        Me.MSH_AND.Name = "MSH_AND"
        Me.MSH_AND.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.MSH_AND.SelectedIndex = 0
        Me.MSH_AND.Size = New System.Drawing.Size(899, 406)
        Me.MSH_AND.TabIndex = 2
        Me.MSH_AND.Toolbar_Expand = False
        Me.MSH_AND.Visible_Top_Tools = True
        Me.MSH_AND.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.MSH_AND.xCon = Nothing
        '
        'TP_Azmayesh
        '
        Me.TP_Azmayesh.Controls.Add(Me.MSH_Azma)
        Me.TP_Azmayesh.Location = New System.Drawing.Point(4, 33)
        Me.TP_Azmayesh.Name = "TP_Azmayesh"
        Me.TP_Azmayesh.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Azmayesh.Size = New System.Drawing.Size(905, 412)
        Me.TP_Azmayesh.TabIndex = 6
        Me.TP_Azmayesh.Text = "آزمایشات"
        Me.TP_Azmayesh.UseVisualStyleBackColor = True
        '
        'MSH_Azma
        '
        Me.MSH_Azma.CurrentRowIndex = -1
        Me.MSH_Azma.DataSource = Nothing
        Me.MSH_Azma.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MSH_Azma.Find_text = ""
        Me.MSH_Azma.Find_Visible = True
        Me.MSH_Azma.Location = New System.Drawing.Point(3, 3)
        Me.MSH_Azma.Name = "MSH_Azma"
        Me.MSH_Azma.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.MSH_Azma.SelectedIndex = 0
        Me.MSH_Azma.Size = New System.Drawing.Size(899, 406)
        Me.MSH_Azma.TabIndex = 3
        Me.MSH_Azma.Toolbar_Expand = False
        Me.MSH_Azma.Visible_Top_Tools = True
        Me.MSH_Azma.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.MSH_Azma.xCon = Nothing
        '
        'TP_Moshaver
        '
        Me.TP_Moshaver.Controls.Add(Me.MSH_Moshaver)
        Me.TP_Moshaver.Location = New System.Drawing.Point(4, 33)
        Me.TP_Moshaver.Name = "TP_Moshaver"
        Me.TP_Moshaver.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Moshaver.Size = New System.Drawing.Size(905, 412)
        Me.TP_Moshaver.TabIndex = 7
        Me.TP_Moshaver.Text = "معاینه و مشاوره"
        Me.TP_Moshaver.UseVisualStyleBackColor = True
        '
        'MSH_Moshaver
        '
        Me.MSH_Moshaver.CurrentRowIndex = -1
        Me.MSH_Moshaver.DataSource = Nothing
        Me.MSH_Moshaver.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MSH_Moshaver.Find_text = ""
        Me.MSH_Moshaver.Find_Visible = True
        Me.MSH_Moshaver.Location = New System.Drawing.Point(3, 3)
        Me.MSH_Moshaver.Name = "MSH_Moshaver"
        Me.MSH_Moshaver.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.MSH_Moshaver.SelectedIndex = 0
        Me.MSH_Moshaver.Size = New System.Drawing.Size(899, 406)
        Me.MSH_Moshaver.TabIndex = 4
        Me.MSH_Moshaver.Toolbar_Expand = False
        Me.MSH_Moshaver.Visible_Top_Tools = True
        Me.MSH_Moshaver.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.MSH_Moshaver.xCon = Nothing
        '
        'TP_Peyvand
        '
        Me.TP_Peyvand.Controls.Add(Me.MSH_Peyvand)
        Me.TP_Peyvand.Location = New System.Drawing.Point(4, 33)
        Me.TP_Peyvand.Name = "TP_Peyvand"
        Me.TP_Peyvand.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Peyvand.Size = New System.Drawing.Size(905, 412)
        Me.TP_Peyvand.TabIndex = 8
        Me.TP_Peyvand.Text = "پیوند"
        Me.TP_Peyvand.UseVisualStyleBackColor = True
        '
        'MSH_Peyvand
        '
        Me.MSH_Peyvand.CurrentRowIndex = -1
        Me.MSH_Peyvand.DataSource = Nothing
        Me.MSH_Peyvand.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MSH_Peyvand.Find_text = ""
        Me.MSH_Peyvand.Find_Visible = True
        Me.MSH_Peyvand.Location = New System.Drawing.Point(3, 3)
        Me.MSH_Peyvand.Name = "MSH_Peyvand"
        Me.MSH_Peyvand.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.MSH_Peyvand.SelectedIndex = 0
        Me.MSH_Peyvand.Size = New System.Drawing.Size(899, 406)
        Me.MSH_Peyvand.TabIndex = 5
        Me.MSH_Peyvand.Toolbar_Expand = False
        Me.MSH_Peyvand.Visible_Top_Tools = True
        Me.MSH_Peyvand.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.MSH_Peyvand.xCon = Nothing
        '
        'TP_Ehda
        '
        Me.TP_Ehda.Controls.Add(Me.MSH_Ehda)
        Me.TP_Ehda.Location = New System.Drawing.Point(4, 33)
        Me.TP_Ehda.Name = "TP_Ehda"
        Me.TP_Ehda.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Ehda.Size = New System.Drawing.Size(905, 412)
        Me.TP_Ehda.TabIndex = 11
        Me.TP_Ehda.Text = "اهدا"
        Me.TP_Ehda.UseVisualStyleBackColor = True
        '
        'MSH_Ehda
        '
        Me.MSH_Ehda.CurrentRowIndex = -1
        Me.MSH_Ehda.DataSource = Nothing
        Me.MSH_Ehda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MSH_Ehda.Find_text = ""
        Me.MSH_Ehda.Find_Visible = True
        Me.MSH_Ehda.Location = New System.Drawing.Point(3, 3)
        Me.MSH_Ehda.Name = "MSH_Ehda"
        Me.MSH_Ehda.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.MSH_Ehda.SelectedIndex = 0
        Me.MSH_Ehda.Size = New System.Drawing.Size(899, 406)
        Me.MSH_Ehda.TabIndex = 6
        Me.MSH_Ehda.Toolbar_Expand = False
        Me.MSH_Ehda.Visible_Top_Tools = True
        Me.MSH_Ehda.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.MSH_Ehda.xCon = Nothing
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
        Me.txtFame.Enabled = False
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
        'Z_D_M
        '
        Me.Z_D_M.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_M.Enabled = False
        Me.Z_D_M.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_M.IS_NextFocus = True
        Me.Z_D_M.Location = New System.Drawing.Point(13, 23)
        Me.Z_D_M.Name = "Z_D_M"
        Me.Z_D_M.Size = New System.Drawing.Size(161, 36)
        Me.Z_D_M.TabIndex = 7
        Me.Z_D_M.Value = "1387/01/01"
        Me.Z_D_M.Z_IS_No_Roz = False
        Me.Z_D_M.z_IS_No_Sale = True
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrint.Location = New System.Drawing.Point(113, 24)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(100, 35)
        Me.cmdPrint.TabIndex = 4
        Me.cmdPrint.Text = "چاپ"
        Me.ToltHelp.SetToolTip(Me.cmdPrint, "(Ctrl + P)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "چاپ اطلاعات")
        Me.cmdPrint.UseVisualStyleBackColor = False
        Me.cmdPrint.Visible = False
        '
        'frm_Kartex
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(939, 612)
        Me.Controls.Add(Me.txtFame)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Z_D_M)
        Me.Controls.Add(Me.Label13)
        Me.Name = "frm_Kartex"
        Me.Text = "کارتکس بیماران"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TP_1.ResumeLayout(False)
        Me.TP_1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GRP_Fot.ResumeLayout(False)
        Me.GRP_Fot.PerformLayout()
        Me.TP_Madad.ResumeLayout(False)
        Me.TP_Madad.PerformLayout()
        Me.TP_Pezeshk.ResumeLayout(False)
        Me.TP_Pezeshk.PerformLayout()
        Me.TP_Maly.ResumeLayout(False)
        Me.TP_Naghd.ResumeLayout(False)
        Me.TP_Daro.ResumeLayout(False)
        Me.TP_Andikator.ResumeLayout(False)
        Me.TP_Azmayesh.ResumeLayout(False)
        Me.TP_Moshaver.ResumeLayout(False)
        Me.TP_Peyvand.ResumeLayout(False)
        Me.TP_Ehda.ResumeLayout(False)
        Me.CMS.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
