Partial Class frm_D_Dializ
    Inherits ESH.Tools.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.CmdSNew = New System.Windows.Forms.Button()
        Me.CmdSDelete = New System.Windows.Forms.Button()
        Me.CmdSEdit = New System.Windows.Forms.Button()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.CMC_BGN = New ESH.Tools.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Z_Price_A = New ESH.Tools.Z_Price()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txt_CCC = New ESH.Tools.Textbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Z_Price_D = New ESH.Tools.Z_Price()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.txtBime = New ESH.Tools.Textbox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.cmbUser = New ESH.Tools.ComboBox()
        Me.MSH = New ESH.Tools.ESHDataGridView()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TP_1 = New System.Windows.Forms.TabPage()
        Me.lbl_BGN = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.txt_X_Noe = New ESH.Tools.Textbox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_X_Mah = New ESH.Tools.Textbox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_X_Num = New ESH.Tools.Textbox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.txt_Aus = New ESH.Tools.Textbox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txt_Vazn = New ESH.Tools.Textbox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Z_Shift = New ESH.Tools.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtTakht = New ESH.Tools.Textbox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TP_Alaem = New System.Windows.Forms.TabPage()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.txt_Ahan_Nahve = New ESH.Tools.Textbox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txt_Ahan_Doz = New ESH.Tools.Textbox()
        Me.txt_ER_Nahve = New ESH.Tools.Textbox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txt_ER_Doz = New ESH.Tools.Textbox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.txtH_5 = New ESH.Tools.Textbox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtH_4 = New ESH.Tools.Textbox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtH_3 = New ESH.Tools.Textbox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtH_2 = New ESH.Tools.Textbox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtH_1 = New ESH.Tools.Textbox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.txtB_5 = New ESH.Tools.Textbox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtB_4 = New ESH.Tools.Textbox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtB_3 = New ESH.Tools.Textbox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtB_2 = New ESH.Tools.Textbox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtB_1 = New ESH.Tools.Textbox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txt_Nafas_O = New ESH.Tools.Textbox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.z_Time_O = New ESH.Tools.Z_Time()
        Me.txtDama_O = New ESH.Tools.Textbox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtVazn_O = New ESH.Tools.Textbox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtNabz_O = New ESH.Tools.Textbox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtBlood_O = New ESH.Tools.Textbox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt_Nafas_I = New ESH.Tools.Textbox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Z_Time_I = New ESH.Tools.Z_Time()
        Me.txtDama_I = New ESH.Tools.Textbox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtVazn_I = New ESH.Tools.Textbox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtNabz_I = New ESH.Tools.Textbox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtBlood_I = New ESH.Tools.Textbox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TP_Dast = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.txt_AEE_1 = New ESH.Tools.Textbox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txt_AEA_1 = New ESH.Tools.Textbox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.txt_AEE_2 = New ESH.Tools.Textbox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txt_AEA_2 = New ESH.Tools.Textbox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.txt_AEE_3 = New ESH.Tools.Textbox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txt_AEA_3 = New ESH.Tools.Textbox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.txt_AEE_4 = New ESH.Tools.Textbox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txt_AEA_4 = New ESH.Tools.Textbox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.txt_M_Sodiom = New ESH.Tools.Textbox()
        Me.txt_Jarian_B = New ESH.Tools.Textbox()
        Me.txt_TMP = New ESH.Tools.Textbox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.txt_M_Dama = New ESH.Tools.Textbox()
        Me.txt_manfi = New ESH.Tools.Textbox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txt_mosbat = New ESH.Tools.Textbox()
        Me.txt_M_Jarian = New ESH.Tools.Textbox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txt_Pomp = New ESH.Tools.Textbox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Z_Pic1 = New ESH.Tools.Z_Pic()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Textbox13 = New ESH.Tools.Textbox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Textbox12 = New ESH.Tools.Textbox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Textbox11 = New ESH.Tools.Textbox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Textbox10 = New ESH.Tools.Textbox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Textbox9 = New ESH.Tools.Textbox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Textbox1 = New ESH.Tools.Textbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Textbox8 = New ESH.Tools.Textbox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Textbox2 = New ESH.Tools.Textbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Textbox3 = New ESH.Tools.Textbox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TMI_New = New System.Windows.Forms.ToolStripMenuItem()
        Me.TMI_Edit = New System.Windows.Forms.ToolStripMenuItem()
        Me.TMI_Delet = New System.Windows.Forms.ToolStripMenuItem()
        Me.txt_X_Date = New Z_Date()
        Me.Z_Select_List1 = New Z_Select_List()
        Me.Z_SL_Nurse = New Z_Select()
        Me.Z_SL_Nurse_S = New Z_Select()
        Me.Z_Doctor = New Z_SH()
        Me.Z_Date1 = New Z_Date()
        Me.Z_SL_Khas = New Z_Select()
        Me.Z_SL_Bime = New Z_Select()
        Me.Z_Bimar = New Z_SH()
        Me.Z_SL_Ragh = New Z_Select()
        Me.Z_SL_Mahlol = New Z_Select()
        Me.Z_SL_Safi = New Z_Select()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TP_1.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TP_Alaem.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TP_Dast.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.CMS.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.Settings.cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 1
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & vbCrLf & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(630, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "تاريخ:"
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
        Me.CmdSave.BackColor = My.Settings.cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(754, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & vbCrLf & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & vbCrLf & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'CmdSNew
        '
        Me.CmdSNew.BackColor = My.Settings.cmd_BackColor
        Me.CmdSNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSNew.Location = New System.Drawing.Point(12, 29)
        Me.CmdSNew.Name = "CmdSNew"
        Me.CmdSNew.Size = New System.Drawing.Size(102, 35)
        Me.CmdSNew.TabIndex = 1
        Me.CmdSNew.Text = "ثبت جديد"
        Me.ToltHelp.SetToolTip(Me.CmdSNew, "(Ctrl + N)" & vbCrLf & "اضافه كردن اطلاعات جديد ")
        Me.CmdSNew.UseVisualStyleBackColor = False
        '
        'CmdSDelete
        '
        Me.CmdSDelete.BackColor = My.Settings.cmd_BackColor
        Me.CmdSDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSDelete.Location = New System.Drawing.Point(12, 111)
        Me.CmdSDelete.Name = "CmdSDelete"
        Me.CmdSDelete.Size = New System.Drawing.Size(102, 35)
        Me.CmdSDelete.TabIndex = 3
        Me.CmdSDelete.Text = "حذف ثبت"
        Me.ToltHelp.SetToolTip(Me.CmdSDelete, "(Ctrl + D)" & vbCrLf & "حذف اطلاعات انتخاب شده" & vbCrLf & vbCrLf & "نكته:" & vbCrLf & "در صورتي كه داده مورد نظر شما در جاي ديگري مورد " & vbCrLf & "استفاده قرار گرفته باشد قابل حذف نمي باشد و پيغام " & vbCrLf & "خطا داده مي شود.")
        Me.CmdSDelete.UseVisualStyleBackColor = False
        '
        'CmdSEdit
        '
        Me.CmdSEdit.BackColor = My.Settings.cmd_BackColor
        Me.CmdSEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSEdit.Location = New System.Drawing.Point(12, 70)
        Me.CmdSEdit.Name = "CmdSEdit"
        Me.CmdSEdit.Size = New System.Drawing.Size(102, 35)
        Me.CmdSEdit.TabIndex = 2
        Me.CmdSEdit.Text = "اصلاح ثبت"
        Me.ToltHelp.SetToolTip(Me.CmdSEdit, "(Ctrl + E)" & vbCrLf & "اصلاح اطلاعات انتخاب شده" & vbCrLf & vbCrLf & "نكته:" & vbCrLf & "در صورتي كه داده مورد نظر شما در جاي ديگري مورد " & vbCrLf & "استفاده قرار گرفته باشد كد آن قابل اصلاح " & vbCrLf & "نمي باشد و پيغام خطا داده مي شود.")
        Me.CmdSEdit.UseVisualStyleBackColor = False
        '
        'txtCode
        '
        Me.txtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(693, 29)
        Me.txtCode.MaxLength = 6
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(71, 36)
        Me.txtCode.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label71)
        Me.GroupBox1.Controls.Add(Me.CMC_BGN)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 532)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(861, 68)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Label71
        '
        Me.Label71.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Location = New System.Drawing.Point(489, 26)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(65, 29)
        Me.Label71.TabIndex = 10
        Me.Label71.Text = "وضعیت:"
        '
        'CMC_BGN
        '
        Me.CMC_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CMC_BGN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMC_BGN.FormattingEnabled = True
        Me.CMC_BGN.IS_NextFocus = True
        Me.CMC_BGN.Location = New System.Drawing.Point(385, 22)
        Me.CMC_BGN.Name = "CMC_BGN"
        Me.CMC_BGN.Size = New System.Drawing.Size(102, 37)
        Me.CMC_BGN.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(420, 162)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 29)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "مبلغ:"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(766, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "شماره:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Price_A
        '
        Me.Z_Price_A.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Price_A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_A.Enabled = False
        Me.Z_Price_A.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_A.IS_Focus_Format = True
        Me.Z_Price_A.IS_NextFocus = True
        Me.Z_Price_A.Location = New System.Drawing.Point(280, 158)
        Me.Z_Price_A.Name = "Z_Price_A"
        Me.Z_Price_A.Size = New System.Drawing.Size(136, 36)
        Me.Z_Price_A.TabIndex = 10
        Me.Z_Price_A.text = "0"
        Me.Z_Price_A.z_Price = 0.0R
        Me.Z_Price_A.z_RedOnly = False
        '
        'RadioButton3
        '
        Me.RadioButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(468, 160)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(60, 33)
        Me.RadioButton3.TabIndex = 8
        Me.RadioButton3.Text = "آزاد:"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Z_Select_List1)
        Me.GroupBox3.Controls.Add(Me.Z_SL_Nurse)
        Me.GroupBox3.Controls.Add(Me.Z_SL_Nurse_S)
        Me.GroupBox3.Controls.Add(Me.Z_Doctor)
        Me.GroupBox3.Controls.Add(Me.Z_Date1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtCode)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(825, 116)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.txt_CCC)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Z_Price_D)
        Me.GroupBox4.Controls.Add(Me.Z_SL_Khas)
        Me.GroupBox4.Controls.Add(Me.Z_SL_Bime)
        Me.GroupBox4.Controls.Add(Me.Z_Bimar)
        Me.GroupBox4.Controls.Add(Me.RadioButton2)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Z_Price_A)
        Me.GroupBox4.Controls.Add(Me.RadioButton3)
        Me.GroupBox4.Controls.Add(Me.txtBime)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Location = New System.Drawing.Point(303, 120)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(538, 201)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Location = New System.Drawing.Point(147, 162)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(93, 29)
        Me.Label42.TabIndex = 11
        Me.Label42.Text = "شماره دیالیز:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_CCC
        '
        Me.txt_CCC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_CCC.IS_NextFocus = True
        Me.txt_CCC.IS_No_Clear = False
        Me.txt_CCC.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txt_CCC.IS_Validate = True
        Me.txt_CCC.Location = New System.Drawing.Point(6, 158)
        Me.txt_CCC.MaxLength = 6
        Me.txt_CCC.Name = "txt_CCC"
        Me.txt_CCC.Size = New System.Drawing.Size(136, 36)
        Me.txt_CCC.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(148, 117)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 29)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "مابه التفاوت:"
        '
        'Z_Price_D
        '
        Me.Z_Price_D.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Price_D.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_D.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_D.IS_Focus_Format = True
        Me.Z_Price_D.IS_NextFocus = True
        Me.Z_Price_D.Location = New System.Drawing.Point(6, 113)
        Me.Z_Price_D.Name = "Z_Price_D"
        Me.Z_Price_D.Size = New System.Drawing.Size(136, 36)
        Me.Z_Price_D.TabIndex = 7
        Me.Z_Price_D.text = "0"
        Me.Z_Price_D.z_Price = 0.0R
        Me.Z_Price_D.z_RedOnly = False
        '
        'RadioButton2
        '
        Me.RadioButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(468, 70)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(61, 33)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "بیمه:"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'txtBime
        '
        Me.txtBime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBime.BackColor = System.Drawing.Color.White
        Me.txtBime.IS_NextFocus = True
        Me.txtBime.IS_No_Clear = False
        Me.txtBime.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txtBime.IS_Validate = False
        Me.txtBime.Location = New System.Drawing.Point(6, 68)
        Me.txtBime.MaxLength = 15
        Me.txtBime.Name = "txtBime"
        Me.txtBime.Size = New System.Drawing.Size(208, 36)
        Me.txtBime.TabIndex = 4
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(220, 72)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 29)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "شماره بیمه:"
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.cmbUser)
        Me.GroupBox6.Controls.Add(Me.CmdSNew)
        Me.GroupBox6.Controls.Add(Me.CmdSDelete)
        Me.GroupBox6.Controls.Add(Me.CmdSEdit)
        Me.GroupBox6.Controls.Add(Me.MSH)
        Me.GroupBox6.Location = New System.Drawing.Point(16, 20)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(825, 321)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "مواد مصرفی:"
        '
        'cmbUser
        '
        Me.cmbUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUser.FormattingEnabled = True
        Me.cmbUser.IS_NextFocus = True
        Me.cmbUser.Location = New System.Drawing.Point(12, 152)
        Me.cmbUser.Name = "cmbUser"
        Me.cmbUser.Size = New System.Drawing.Size(102, 37)
        Me.cmbUser.TabIndex = 6
        '
        'MSH
        '
        Me.MSH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MSH.CurrentRowIndex = -1
        Me.MSH.Find_text = ""
        Me.MSH.Find_Visible = False
        Me.MSH.Location = New System.Drawing.Point(120, 29)
        Me.MSH.Name = "MSH"
        Me.MSH.RowHeaders = CType(1, Janus.Windows.GridEX.InheritableBoolean)
        Me.MSH.SelectedIndex = 0
        Me.MSH.Size = New System.Drawing.Size(699, 286)
        Me.MSH.TabIndex = 0
        Me.MSH.Text = "EshDataGridView1"
        Me.MSH.Toolbar_Expand = False
        Me.MSH.VisualStyle = CType(3, Janus.Windows.GridEX.VisualStyle)
        Me.MSH.xCon = Nothing
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(728, 193)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(76, 29)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMatn.BackColor = System.Drawing.Color.White
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(7, 194)
        Me.txtMatn.MaxLength = 500
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMatn.Size = New System.Drawing.Size(715, 278)
        Me.txtMatn.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TP_1)
        Me.TabControl1.Controls.Add(Me.TP_Alaem)
        Me.TabControl1.Controls.Add(Me.TP_Dast)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(8, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(865, 524)
        Me.TabControl1.TabIndex = 0
        '
        'TP_1
        '
        Me.TP_1.Controls.Add(Me.lbl_BGN)
        Me.TP_1.Controls.Add(Me.Label72)
        Me.TP_1.Controls.Add(Me.GroupBox11)
        Me.TP_1.Controls.Add(Me.GroupBox3)
        Me.TP_1.Controls.Add(Me.GroupBox4)
        Me.TP_1.Controls.Add(Me.GroupBox7)
        Me.TP_1.Location = New System.Drawing.Point(4, 38)
        Me.TP_1.Name = "TP_1"
        Me.TP_1.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_1.Size = New System.Drawing.Size(857, 482)
        Me.TP_1.TabIndex = 0
        Me.TP_1.Text = "عمومی"
        Me.TP_1.UseVisualStyleBackColor = True
        '
        'lbl_BGN
        '
        Me.lbl_BGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_BGN.BackColor = System.Drawing.Color.Transparent
        Me.lbl_BGN.ForeColor = System.Drawing.Color.Maroon
        Me.lbl_BGN.Location = New System.Drawing.Point(16, 396)
        Me.lbl_BGN.Name = "lbl_BGN"
        Me.lbl_BGN.Size = New System.Drawing.Size(723, 83)
        Me.lbl_BGN.TabIndex = 6
        Me.lbl_BGN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Location = New System.Drawing.Point(745, 422)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(101, 29)
        Me.Label72.TabIndex = 5
        Me.Label72.Text = "علت برگشت:"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox11
        '
        Me.GroupBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox11.Controls.Add(Me.txt_X_Noe)
        Me.GroupBox11.Controls.Add(Me.Label15)
        Me.GroupBox11.Controls.Add(Me.txt_X_Date)
        Me.GroupBox11.Controls.Add(Me.Label14)
        Me.GroupBox11.Controls.Add(Me.txt_X_Mah)
        Me.GroupBox11.Controls.Add(Me.Label13)
        Me.GroupBox11.Controls.Add(Me.txt_X_Num)
        Me.GroupBox11.Controls.Add(Me.Label11)
        Me.GroupBox11.Location = New System.Drawing.Point(16, 120)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(281, 201)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "آخرین دیالیز:"
        '
        'txt_X_Noe
        '
        Me.txt_X_Noe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_X_Noe.BackColor = System.Drawing.Color.White
        Me.txt_X_Noe.Enabled = False
        Me.txt_X_Noe.IS_NextFocus = True
        Me.txt_X_Noe.IS_No_Clear = False
        Me.txt_X_Noe.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txt_X_Noe.IS_Validate = False
        Me.txt_X_Noe.Location = New System.Drawing.Point(6, 115)
        Me.txt_X_Noe.MaxLength = 15
        Me.txt_X_Noe.Name = "txt_X_Noe"
        Me.txt_X_Noe.Size = New System.Drawing.Size(179, 36)
        Me.txt_X_Noe.TabIndex = 15
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(209, 119)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 29)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "نوع بیمه:"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(229, 31)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(47, 29)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "تاريخ:"
        '
        'txt_X_Mah
        '
        Me.txt_X_Mah.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_X_Mah.BackColor = System.Drawing.Color.White
        Me.txt_X_Mah.Enabled = False
        Me.txt_X_Mah.IS_NextFocus = True
        Me.txt_X_Mah.IS_No_Clear = False
        Me.txt_X_Mah.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txt_X_Mah.IS_Validate = False
        Me.txt_X_Mah.Location = New System.Drawing.Point(6, 158)
        Me.txt_X_Mah.MaxLength = 15
        Me.txt_X_Mah.Name = "txt_X_Mah"
        Me.txt_X_Mah.Size = New System.Drawing.Size(152, 36)
        Me.txt_X_Mah.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(164, 162)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(112, 29)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "تعداد دیالیز ماه:"
        '
        'txt_X_Num
        '
        Me.txt_X_Num.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_X_Num.BackColor = System.Drawing.Color.White
        Me.txt_X_Num.Enabled = False
        Me.txt_X_Num.IS_NextFocus = True
        Me.txt_X_Num.IS_No_Clear = False
        Me.txt_X_Num.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txt_X_Num.IS_Validate = False
        Me.txt_X_Num.Location = New System.Drawing.Point(6, 71)
        Me.txt_X_Num.MaxLength = 15
        Me.txt_X_Num.Name = "txt_X_Num"
        Me.txt_X_Num.Size = New System.Drawing.Size(179, 36)
        Me.txt_X_Num.TabIndex = 6
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(191, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(85, 29)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "شماره بیمه:"
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.txt_Aus)
        Me.GroupBox7.Controls.Add(Me.Label31)
        Me.GroupBox7.Controls.Add(Me.txt_Vazn)
        Me.GroupBox7.Controls.Add(Me.Label49)
        Me.GroupBox7.Controls.Add(Me.Z_Shift)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.txtTakht)
        Me.GroupBox7.Controls.Add(Me.Label46)
        Me.GroupBox7.Location = New System.Drawing.Point(16, 324)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(825, 69)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        '
        'txt_Aus
        '
        Me.txt_Aus.BackColor = System.Drawing.Color.White
        Me.txt_Aus.IS_NextFocus = True
        Me.txt_Aus.IS_No_Clear = False
        Me.txt_Aus.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txt_Aus.IS_Validate = False
        Me.txt_Aus.Location = New System.Drawing.Point(421, 22)
        Me.txt_Aus.MaxLength = 5
        Me.txt_Aus.Name = "txt_Aus"
        Me.txt_Aus.Size = New System.Drawing.Size(50, 36)
        Me.txt_Aus.TabIndex = 3
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(477, 26)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(181, 29)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "آنتی ژن استرالیایی/هپاتیت:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Vazn
        '
        Me.txt_Vazn.BackColor = System.Drawing.Color.White
        Me.txt_Vazn.IS_NextFocus = True
        Me.txt_Vazn.IS_No_Clear = False
        Me.txt_Vazn.IS_Number = CType(2, ESH.Tools.Textbox.Noe_Text)
        Me.txt_Vazn.IS_Validate = False
        Me.txt_Vazn.Location = New System.Drawing.Point(179, 22)
        Me.txt_Vazn.MaxLength = 6
        Me.txt_Vazn.Name = "txt_Vazn"
        Me.txt_Vazn.Size = New System.Drawing.Size(62, 36)
        Me.txt_Vazn.TabIndex = 5
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Location = New System.Drawing.Point(247, 26)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(114, 29)
        Me.Label49.TabIndex = 4
        Me.Label49.Text = "وزن خشک بیمار:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Shift
        '
        Me.Z_Shift.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Shift.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_Shift.FormattingEnabled = True
        Me.Z_Shift.IS_NextFocus = True
        Me.Z_Shift.Items.AddRange(New Object() {"صبح", "عصر", "شب", "ویژه"})
        Me.Z_Shift.Location = New System.Drawing.Point(6, 22)
        Me.Z_Shift.Name = "Z_Shift"
        Me.Z_Shift.Size = New System.Drawing.Size(102, 37)
        Me.Z_Shift.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(105, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 29)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "شیفت:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTakht
        '
        Me.txtTakht.IS_NextFocus = True
        Me.txtTakht.IS_No_Clear = False
        Me.txtTakht.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txtTakht.IS_Validate = True
        Me.txtTakht.Location = New System.Drawing.Point(665, 22)
        Me.txtTakht.MaxLength = 2
        Me.txtTakht.Name = "txtTakht"
        Me.txtTakht.Size = New System.Drawing.Size(50, 36)
        Me.txtTakht.TabIndex = 1
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Location = New System.Drawing.Point(715, 26)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(90, 29)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "شماره تخت:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TP_Alaem
        '
        Me.TP_Alaem.Controls.Add(Me.GroupBox16)
        Me.TP_Alaem.Controls.Add(Me.GroupBox8)
        Me.TP_Alaem.Controls.Add(Me.GroupBox12)
        Me.TP_Alaem.Controls.Add(Me.GroupBox5)
        Me.TP_Alaem.Controls.Add(Me.GroupBox2)
        Me.TP_Alaem.Controls.Add(Me.Z_SL_Ragh)
        Me.TP_Alaem.Location = New System.Drawing.Point(4, 38)
        Me.TP_Alaem.Name = "TP_Alaem"
        Me.TP_Alaem.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Alaem.Size = New System.Drawing.Size(857, 482)
        Me.TP_Alaem.TabIndex = 1
        Me.TP_Alaem.Text = "علائم حیاتی"
        Me.TP_Alaem.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox16.Controls.Add(Me.txt_Ahan_Nahve)
        Me.GroupBox16.Controls.Add(Me.Label66)
        Me.GroupBox16.Controls.Add(Me.Label65)
        Me.GroupBox16.Controls.Add(Me.Label64)
        Me.GroupBox16.Controls.Add(Me.Label63)
        Me.GroupBox16.Controls.Add(Me.txt_Ahan_Doz)
        Me.GroupBox16.Controls.Add(Me.txt_ER_Nahve)
        Me.GroupBox16.Controls.Add(Me.Label56)
        Me.GroupBox16.Controls.Add(Me.txt_ER_Doz)
        Me.GroupBox16.Controls.Add(Me.Label62)
        Me.GroupBox16.Location = New System.Drawing.Point(16, 358)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(825, 108)
        Me.GroupBox16.TabIndex = 5
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "فرآورده های خونی و داروهی مصرفی:"
        '
        'txt_Ahan_Nahve
        '
        Me.txt_Ahan_Nahve.IS_NextFocus = True
        Me.txt_Ahan_Nahve.IS_No_Clear = False
        Me.txt_Ahan_Nahve.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txt_Ahan_Nahve.IS_Validate = False
        Me.txt_Ahan_Nahve.Location = New System.Drawing.Point(6, 66)
        Me.txt_Ahan_Nahve.MaxLength = 50
        Me.txt_Ahan_Nahve.Name = "txt_Ahan_Nahve"
        Me.txt_Ahan_Nahve.Size = New System.Drawing.Size(416, 36)
        Me.txt_Ahan_Nahve.TabIndex = 3
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Location = New System.Drawing.Point(428, 70)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(95, 29)
        Me.Label66.TabIndex = 14
        Me.Label66.Text = "نحوه مصرف:"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Location = New System.Drawing.Point(610, 70)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(101, 29)
        Me.Label65.TabIndex = 12
        Me.Label65.Text = "مقدار مصرف:"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Maroon
        Me.Label64.Location = New System.Drawing.Point(728, 70)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(86, 29)
        Me.Label64.TabIndex = 11
        Me.Label64.Text = "آهن وریدی:"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Location = New System.Drawing.Point(610, 31)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(101, 29)
        Me.Label63.TabIndex = 10
        Me.Label63.Text = "مقدار مصرف:"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Ahan_Doz
        '
        Me.txt_Ahan_Doz.IS_NextFocus = True
        Me.txt_Ahan_Doz.IS_No_Clear = False
        Me.txt_Ahan_Doz.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txt_Ahan_Doz.IS_Validate = False
        Me.txt_Ahan_Doz.Location = New System.Drawing.Point(529, 66)
        Me.txt_Ahan_Doz.MaxLength = 4
        Me.txt_Ahan_Doz.Name = "txt_Ahan_Doz"
        Me.txt_Ahan_Doz.Size = New System.Drawing.Size(77, 36)
        Me.txt_Ahan_Doz.TabIndex = 2
        '
        'txt_ER_Nahve
        '
        Me.txt_ER_Nahve.IS_NextFocus = True
        Me.txt_ER_Nahve.IS_No_Clear = False
        Me.txt_ER_Nahve.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txt_ER_Nahve.IS_Validate = False
        Me.txt_ER_Nahve.Location = New System.Drawing.Point(6, 27)
        Me.txt_ER_Nahve.MaxLength = 50
        Me.txt_ER_Nahve.Name = "txt_ER_Nahve"
        Me.txt_ER_Nahve.Size = New System.Drawing.Size(416, 36)
        Me.txt_ER_Nahve.TabIndex = 1
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Location = New System.Drawing.Point(428, 31)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(95, 29)
        Me.Label56.TabIndex = 8
        Me.Label56.Text = "نحوه مصرف:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_ER_Doz
        '
        Me.txt_ER_Doz.IS_NextFocus = True
        Me.txt_ER_Doz.IS_No_Clear = False
        Me.txt_ER_Doz.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txt_ER_Doz.IS_Validate = False
        Me.txt_ER_Doz.Location = New System.Drawing.Point(529, 27)
        Me.txt_ER_Doz.MaxLength = 4
        Me.txt_ER_Doz.Name = "txt_ER_Doz"
        Me.txt_ER_Doz.Size = New System.Drawing.Size(77, 36)
        Me.txt_ER_Doz.TabIndex = 0
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Maroon
        Me.Label62.Location = New System.Drawing.Point(722, 31)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(94, 29)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "اریتروپوئیتین:"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.txtH_5)
        Me.GroupBox8.Controls.Add(Me.Label24)
        Me.GroupBox8.Controls.Add(Me.txtH_4)
        Me.GroupBox8.Controls.Add(Me.Label25)
        Me.GroupBox8.Controls.Add(Me.txtH_3)
        Me.GroupBox8.Controls.Add(Me.Label28)
        Me.GroupBox8.Controls.Add(Me.txtH_2)
        Me.GroupBox8.Controls.Add(Me.Label29)
        Me.GroupBox8.Controls.Add(Me.txtH_1)
        Me.GroupBox8.Controls.Add(Me.Label30)
        Me.GroupBox8.Location = New System.Drawing.Point(16, 276)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(825, 75)
        Me.GroupBox8.TabIndex = 4
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "هپارین طی دیالیز:"
        '
        'txtH_5
        '
        Me.txtH_5.IS_NextFocus = True
        Me.txtH_5.IS_No_Clear = False
        Me.txtH_5.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txtH_5.IS_Validate = False
        Me.txtH_5.Location = New System.Drawing.Point(6, 27)
        Me.txtH_5.MaxLength = 4
        Me.txtH_5.Name = "txtH_5"
        Me.txtH_5.Size = New System.Drawing.Size(50, 36)
        Me.txtH_5.TabIndex = 4
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(56, 31)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(90, 29)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "ساعت پنجم:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtH_4
        '
        Me.txtH_4.IS_NextFocus = True
        Me.txtH_4.IS_No_Clear = False
        Me.txtH_4.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txtH_4.IS_Validate = False
        Me.txtH_4.Location = New System.Drawing.Point(181, 27)
        Me.txtH_4.MaxLength = 4
        Me.txtH_4.Name = "txtH_4"
        Me.txtH_4.Size = New System.Drawing.Size(50, 36)
        Me.txtH_4.TabIndex = 3
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(231, 31)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(96, 29)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "ساعت چهارم:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtH_3
        '
        Me.txtH_3.IS_NextFocus = True
        Me.txtH_3.IS_No_Clear = False
        Me.txtH_3.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txtH_3.IS_Validate = False
        Me.txtH_3.Location = New System.Drawing.Point(350, 27)
        Me.txtH_3.MaxLength = 4
        Me.txtH_3.Name = "txtH_3"
        Me.txtH_3.Size = New System.Drawing.Size(50, 36)
        Me.txtH_3.TabIndex = 2
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(400, 31)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(88, 29)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "ساعت سوم:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtH_2
        '
        Me.txtH_2.IS_NextFocus = True
        Me.txtH_2.IS_No_Clear = False
        Me.txtH_2.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txtH_2.IS_Validate = False
        Me.txtH_2.Location = New System.Drawing.Point(500, 27)
        Me.txtH_2.MaxLength = 4
        Me.txtH_2.Name = "txtH_2"
        Me.txtH_2.Size = New System.Drawing.Size(50, 36)
        Me.txtH_2.TabIndex = 1
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(550, 31)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(85, 29)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "ساعت دوم:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtH_1
        '
        Me.txtH_1.IS_NextFocus = True
        Me.txtH_1.IS_No_Clear = False
        Me.txtH_1.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txtH_1.IS_Validate = False
        Me.txtH_1.Location = New System.Drawing.Point(665, 27)
        Me.txtH_1.MaxLength = 4
        Me.txtH_1.Name = "txtH_1"
        Me.txtH_1.Size = New System.Drawing.Size(50, 36)
        Me.txtH_1.TabIndex = 0
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(715, 31)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 29)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "ساعت اول:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox12
        '
        Me.GroupBox12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox12.Controls.Add(Me.txtB_5)
        Me.GroupBox12.Controls.Add(Me.Label57)
        Me.GroupBox12.Controls.Add(Me.txtB_4)
        Me.GroupBox12.Controls.Add(Me.Label58)
        Me.GroupBox12.Controls.Add(Me.txtB_3)
        Me.GroupBox12.Controls.Add(Me.Label59)
        Me.GroupBox12.Controls.Add(Me.txtB_2)
        Me.GroupBox12.Controls.Add(Me.Label60)
        Me.GroupBox12.Controls.Add(Me.txtB_1)
        Me.GroupBox12.Controls.Add(Me.Label61)
        Me.GroupBox12.Location = New System.Drawing.Point(16, 201)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(825, 75)
        Me.GroupBox12.TabIndex = 3
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "فشار خون طی دیالیز:"
        '
        'txtB_5
        '
        Me.txtB_5.IS_NextFocus = True
        Me.txtB_5.IS_No_Clear = False
        Me.txtB_5.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txtB_5.IS_Validate = False
        Me.txtB_5.Location = New System.Drawing.Point(6, 26)
        Me.txtB_5.MaxLength = 7
        Me.txtB_5.Name = "txtB_5"
        Me.txtB_5.Size = New System.Drawing.Size(50, 36)
        Me.txtB_5.TabIndex = 9
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Location = New System.Drawing.Point(56, 30)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(90, 29)
        Me.Label57.TabIndex = 8
        Me.Label57.Text = "ساعت پنجم:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtB_4
        '
        Me.txtB_4.IS_NextFocus = True
        Me.txtB_4.IS_No_Clear = False
        Me.txtB_4.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txtB_4.IS_Validate = False
        Me.txtB_4.Location = New System.Drawing.Point(181, 26)
        Me.txtB_4.MaxLength = 7
        Me.txtB_4.Name = "txtB_4"
        Me.txtB_4.Size = New System.Drawing.Size(50, 36)
        Me.txtB_4.TabIndex = 7
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Location = New System.Drawing.Point(231, 30)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(96, 29)
        Me.Label58.TabIndex = 6
        Me.Label58.Text = "ساعت چهارم:"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtB_3
        '
        Me.txtB_3.IS_NextFocus = True
        Me.txtB_3.IS_No_Clear = False
        Me.txtB_3.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txtB_3.IS_Validate = False
        Me.txtB_3.Location = New System.Drawing.Point(350, 26)
        Me.txtB_3.MaxLength = 7
        Me.txtB_3.Name = "txtB_3"
        Me.txtB_3.Size = New System.Drawing.Size(50, 36)
        Me.txtB_3.TabIndex = 5
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Location = New System.Drawing.Point(400, 30)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(88, 29)
        Me.Label59.TabIndex = 4
        Me.Label59.Text = "ساعت سوم:"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtB_2
        '
        Me.txtB_2.IS_NextFocus = True
        Me.txtB_2.IS_No_Clear = False
        Me.txtB_2.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txtB_2.IS_Validate = False
        Me.txtB_2.Location = New System.Drawing.Point(500, 26)
        Me.txtB_2.MaxLength = 7
        Me.txtB_2.Name = "txtB_2"
        Me.txtB_2.Size = New System.Drawing.Size(50, 36)
        Me.txtB_2.TabIndex = 3
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Location = New System.Drawing.Point(550, 30)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(85, 29)
        Me.Label60.TabIndex = 2
        Me.Label60.Text = "ساعت دوم:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtB_1
        '
        Me.txtB_1.IS_NextFocus = True
        Me.txtB_1.IS_No_Clear = False
        Me.txtB_1.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txtB_1.IS_Validate = False
        Me.txtB_1.Location = New System.Drawing.Point(665, 26)
        Me.txtB_1.MaxLength = 7
        Me.txtB_1.Name = "txtB_1"
        Me.txtB_1.Size = New System.Drawing.Size(50, 36)
        Me.txtB_1.TabIndex = 1
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Location = New System.Drawing.Point(715, 30)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(80, 29)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "ساعت اول:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.txt_Nafas_O)
        Me.GroupBox5.Controls.Add(Me.Label69)
        Me.GroupBox5.Controls.Add(Me.z_Time_O)
        Me.GroupBox5.Controls.Add(Me.txtDama_O)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.txtVazn_O)
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.txtNabz_O)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.txtBlood_O)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Location = New System.Drawing.Point(16, 126)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(825, 75)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "بعد از دیالیز"
        '
        'txt_Nafas_O
        '
        Me.txt_Nafas_O.IS_NextFocus = True
        Me.txt_Nafas_O.IS_No_Clear = False
        Me.txt_Nafas_O.IS_Number = CType(2, ESH.Tools.Textbox.Noe_Text)
        Me.txt_Nafas_O.IS_Validate = False
        Me.txt_Nafas_O.Location = New System.Drawing.Point(6, 27)
        Me.txt_Nafas_O.MaxLength = 5
        Me.txt_Nafas_O.Name = "txt_Nafas_O"
        Me.txt_Nafas_O.Size = New System.Drawing.Size(50, 36)
        Me.txt_Nafas_O.TabIndex = 15
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Location = New System.Drawing.Point(56, 31)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(91, 29)
        Me.Label69.TabIndex = 14
        Me.Label69.Text = "تعداد تنفس:"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'z_Time_O
        '
        Me.z_Time_O.BackColor = System.Drawing.Color.White
        Me.z_Time_O.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.z_Time_O.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.z_Time_O.IS_NextFocus = True
        Me.z_Time_O.Location = New System.Drawing.Point(686, 27)
        Me.z_Time_O.Name = "z_Time_O"
        Me.z_Time_O.Size = New System.Drawing.Size(50, 36)
        Me.z_Time_O.TabIndex = 10
        '
        'txtDama_O
        '
        Me.txtDama_O.IS_NextFocus = True
        Me.txtDama_O.IS_No_Clear = False
        Me.txtDama_O.IS_Number = CType(2, ESH.Tools.Textbox.Noe_Text)
        Me.txtDama_O.IS_Validate = False
        Me.txtDama_O.Location = New System.Drawing.Point(155, 27)
        Me.txtDama_O.MaxLength = 5
        Me.txtDama_O.Name = "txtDama_O"
        Me.txtDama_O.Size = New System.Drawing.Size(50, 36)
        Me.txtDama_O.TabIndex = 9
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Location = New System.Drawing.Point(205, 31)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(79, 29)
        Me.Label37.TabIndex = 8
        Me.Label37.Text = "دمای بدن:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVazn_O
        '
        Me.txtVazn_O.IS_NextFocus = True
        Me.txtVazn_O.IS_No_Clear = False
        Me.txtVazn_O.IS_Number = CType(2, ESH.Tools.Textbox.Noe_Text)
        Me.txtVazn_O.IS_Validate = False
        Me.txtVazn_O.Location = New System.Drawing.Point(296, 27)
        Me.txtVazn_O.MaxLength = 6
        Me.txtVazn_O.Name = "txtVazn_O"
        Me.txtVazn_O.Size = New System.Drawing.Size(50, 36)
        Me.txtVazn_O.TabIndex = 7
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Location = New System.Drawing.Point(346, 31)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(73, 29)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "وزن بیمار:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNabz_O
        '
        Me.txtNabz_O.IS_NextFocus = True
        Me.txtNabz_O.IS_No_Clear = False
        Me.txtNabz_O.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txtNabz_O.IS_Validate = False
        Me.txtNabz_O.Location = New System.Drawing.Point(434, 27)
        Me.txtNabz_O.MaxLength = 3
        Me.txtNabz_O.Name = "txtNabz_O"
        Me.txtNabz_O.Size = New System.Drawing.Size(50, 36)
        Me.txtNabz_O.TabIndex = 5
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Location = New System.Drawing.Point(484, 31)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(46, 29)
        Me.Label39.TabIndex = 4
        Me.Label39.Text = "نبض:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBlood_O
        '
        Me.txtBlood_O.IS_NextFocus = True
        Me.txtBlood_O.IS_No_Clear = False
        Me.txtBlood_O.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txtBlood_O.IS_Validate = False
        Me.txtBlood_O.Location = New System.Drawing.Point(545, 27)
        Me.txtBlood_O.MaxLength = 7
        Me.txtBlood_O.Name = "txtBlood_O"
        Me.txtBlood_O.Size = New System.Drawing.Size(50, 36)
        Me.txtBlood_O.TabIndex = 3
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Location = New System.Drawing.Point(595, 31)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(77, 29)
        Me.Label40.TabIndex = 2
        Me.Label40.Text = "فشار خون:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Location = New System.Drawing.Point(736, 31)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(57, 29)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "ساعت:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.txt_Nafas_I)
        Me.GroupBox2.Controls.Add(Me.Label68)
        Me.GroupBox2.Controls.Add(Me.Z_Time_I)
        Me.GroupBox2.Controls.Add(Me.txtDama_I)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.txtVazn_I)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.txtNabz_I)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.txtBlood_I)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 51)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(825, 75)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "قبل از دیالیز"
        '
        'txt_Nafas_I
        '
        Me.txt_Nafas_I.IS_NextFocus = True
        Me.txt_Nafas_I.IS_No_Clear = False
        Me.txt_Nafas_I.IS_Number = CType(2, ESH.Tools.Textbox.Noe_Text)
        Me.txt_Nafas_I.IS_Validate = False
        Me.txt_Nafas_I.Location = New System.Drawing.Point(6, 27)
        Me.txt_Nafas_I.MaxLength = 5
        Me.txt_Nafas_I.Name = "txt_Nafas_I"
        Me.txt_Nafas_I.Size = New System.Drawing.Size(50, 36)
        Me.txt_Nafas_I.TabIndex = 13
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Location = New System.Drawing.Point(56, 31)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(91, 29)
        Me.Label68.TabIndex = 12
        Me.Label68.Text = "تعداد تنفس:"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Time_I
        '
        Me.Z_Time_I.BackColor = System.Drawing.Color.White
        Me.Z_Time_I.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Time_I.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Time_I.IS_NextFocus = True
        Me.Z_Time_I.Location = New System.Drawing.Point(686, 27)
        Me.Z_Time_I.Name = "Z_Time_I"
        Me.Z_Time_I.Size = New System.Drawing.Size(50, 36)
        Me.Z_Time_I.TabIndex = 11
        '
        'txtDama_I
        '
        Me.txtDama_I.IS_NextFocus = True
        Me.txtDama_I.IS_No_Clear = False
        Me.txtDama_I.IS_Number = CType(2, ESH.Tools.Textbox.Noe_Text)
        Me.txtDama_I.IS_Validate = False
        Me.txtDama_I.Location = New System.Drawing.Point(155, 27)
        Me.txtDama_I.MaxLength = 5
        Me.txtDama_I.Name = "txtDama_I"
        Me.txtDama_I.Size = New System.Drawing.Size(50, 36)
        Me.txtDama_I.TabIndex = 9
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(205, 31)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(79, 29)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "دمای بدن:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVazn_I
        '
        Me.txtVazn_I.IS_NextFocus = True
        Me.txtVazn_I.IS_No_Clear = False
        Me.txtVazn_I.IS_Number = CType(2, ESH.Tools.Textbox.Noe_Text)
        Me.txtVazn_I.IS_Validate = False
        Me.txtVazn_I.Location = New System.Drawing.Point(296, 27)
        Me.txtVazn_I.MaxLength = 6
        Me.txtVazn_I.Name = "txtVazn_I"
        Me.txtVazn_I.Size = New System.Drawing.Size(50, 36)
        Me.txtVazn_I.TabIndex = 7
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(346, 31)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(73, 29)
        Me.Label35.TabIndex = 6
        Me.Label35.Text = "وزن بیمار:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNabz_I
        '
        Me.txtNabz_I.IS_NextFocus = True
        Me.txtNabz_I.IS_No_Clear = False
        Me.txtNabz_I.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txtNabz_I.IS_Validate = False
        Me.txtNabz_I.Location = New System.Drawing.Point(434, 27)
        Me.txtNabz_I.MaxLength = 3
        Me.txtNabz_I.Name = "txtNabz_I"
        Me.txtNabz_I.Size = New System.Drawing.Size(50, 36)
        Me.txtNabz_I.TabIndex = 5
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(484, 31)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(46, 29)
        Me.Label34.TabIndex = 4
        Me.Label34.Text = "نبض:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBlood_I
        '
        Me.txtBlood_I.IS_NextFocus = True
        Me.txtBlood_I.IS_No_Clear = False
        Me.txtBlood_I.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txtBlood_I.IS_Validate = False
        Me.txtBlood_I.Location = New System.Drawing.Point(545, 27)
        Me.txtBlood_I.MaxLength = 7
        Me.txtBlood_I.Name = "txtBlood_I"
        Me.txtBlood_I.Size = New System.Drawing.Size(50, 36)
        Me.txtBlood_I.TabIndex = 3
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(595, 31)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(77, 29)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "فشار خون:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(736, 31)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(57, 29)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "ساعت:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TP_Dast
        '
        Me.TP_Dast.Controls.Add(Me.GroupBox10)
        Me.TP_Dast.Controls.Add(Me.GroupBox13)
        Me.TP_Dast.Controls.Add(Me.GroupBox14)
        Me.TP_Dast.Controls.Add(Me.GroupBox15)
        Me.TP_Dast.Controls.Add(Me.GroupBox9)
        Me.TP_Dast.Location = New System.Drawing.Point(4, 38)
        Me.TP_Dast.Name = "TP_Dast"
        Me.TP_Dast.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Dast.Size = New System.Drawing.Size(857, 482)
        Me.TP_Dast.TabIndex = 3
        Me.TP_Dast.Text = "دستگاه دیالیز"
        Me.TP_Dast.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.Controls.Add(Me.txt_AEE_1)
        Me.GroupBox10.Controls.Add(Me.Label43)
        Me.GroupBox10.Controls.Add(Me.txt_AEA_1)
        Me.GroupBox10.Controls.Add(Me.Label48)
        Me.GroupBox10.Location = New System.Drawing.Point(16, 148)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(825, 69)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "عوارض و اقدامات ساعت اول:"
        '
        'txt_AEE_1
        '
        Me.txt_AEE_1.IS_NextFocus = True
        Me.txt_AEE_1.IS_No_Clear = False
        Me.txt_AEE_1.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txt_AEE_1.IS_Validate = False
        Me.txt_AEE_1.Location = New System.Drawing.Point(6, 27)
        Me.txt_AEE_1.MaxLength = 50
        Me.txt_AEE_1.Name = "txt_AEE_1"
        Me.txt_AEE_1.Size = New System.Drawing.Size(295, 36)
        Me.txt_AEE_1.TabIndex = 1
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Location = New System.Drawing.Point(310, 31)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(96, 29)
        Me.Label43.TabIndex = 8
        Me.Label43.Text = "اقدام درمانی:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_AEA_1
        '
        Me.txt_AEA_1.IS_NextFocus = True
        Me.txt_AEA_1.IS_No_Clear = False
        Me.txt_AEA_1.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txt_AEA_1.IS_Validate = False
        Me.txt_AEA_1.Location = New System.Drawing.Point(413, 27)
        Me.txt_AEA_1.MaxLength = 50
        Me.txt_AEA_1.Name = "txt_AEA_1"
        Me.txt_AEA_1.Size = New System.Drawing.Size(295, 36)
        Me.txt_AEA_1.TabIndex = 0
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Location = New System.Drawing.Point(714, 31)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(107, 29)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "عوارض احتمالی:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox13
        '
        Me.GroupBox13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox13.Controls.Add(Me.txt_AEE_2)
        Me.GroupBox13.Controls.Add(Me.Label44)
        Me.GroupBox13.Controls.Add(Me.txt_AEA_2)
        Me.GroupBox13.Controls.Add(Me.Label45)
        Me.GroupBox13.Location = New System.Drawing.Point(16, 225)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(825, 69)
        Me.GroupBox13.TabIndex = 2
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "عوارض و اقدامات ساعت دوم:"
        '
        'txt_AEE_2
        '
        Me.txt_AEE_2.IS_NextFocus = True
        Me.txt_AEE_2.IS_No_Clear = False
        Me.txt_AEE_2.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txt_AEE_2.IS_Validate = False
        Me.txt_AEE_2.Location = New System.Drawing.Point(6, 27)
        Me.txt_AEE_2.MaxLength = 50
        Me.txt_AEE_2.Name = "txt_AEE_2"
        Me.txt_AEE_2.Size = New System.Drawing.Size(295, 36)
        Me.txt_AEE_2.TabIndex = 1
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Location = New System.Drawing.Point(310, 31)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(96, 29)
        Me.Label44.TabIndex = 8
        Me.Label44.Text = "اقدام درمانی:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_AEA_2
        '
        Me.txt_AEA_2.IS_NextFocus = True
        Me.txt_AEA_2.IS_No_Clear = False
        Me.txt_AEA_2.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txt_AEA_2.IS_Validate = False
        Me.txt_AEA_2.Location = New System.Drawing.Point(413, 27)
        Me.txt_AEA_2.MaxLength = 50
        Me.txt_AEA_2.Name = "txt_AEA_2"
        Me.txt_AEA_2.Size = New System.Drawing.Size(295, 36)
        Me.txt_AEA_2.TabIndex = 0
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Location = New System.Drawing.Point(714, 31)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(107, 29)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "عوارض احتمالی:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox14
        '
        Me.GroupBox14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox14.Controls.Add(Me.txt_AEE_3)
        Me.GroupBox14.Controls.Add(Me.Label47)
        Me.GroupBox14.Controls.Add(Me.txt_AEA_3)
        Me.GroupBox14.Controls.Add(Me.Label53)
        Me.GroupBox14.Location = New System.Drawing.Point(16, 302)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(825, 69)
        Me.GroupBox14.TabIndex = 4
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "عوارض و اقدامات ساعت سوم:"
        '
        'txt_AEE_3
        '
        Me.txt_AEE_3.IS_NextFocus = True
        Me.txt_AEE_3.IS_No_Clear = False
        Me.txt_AEE_3.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txt_AEE_3.IS_Validate = False
        Me.txt_AEE_3.Location = New System.Drawing.Point(6, 27)
        Me.txt_AEE_3.MaxLength = 50
        Me.txt_AEE_3.Name = "txt_AEE_3"
        Me.txt_AEE_3.Size = New System.Drawing.Size(295, 36)
        Me.txt_AEE_3.TabIndex = 2
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Location = New System.Drawing.Point(310, 31)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(96, 29)
        Me.Label47.TabIndex = 8
        Me.Label47.Text = "اقدام درمانی:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_AEA_3
        '
        Me.txt_AEA_3.IS_NextFocus = True
        Me.txt_AEA_3.IS_No_Clear = False
        Me.txt_AEA_3.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txt_AEA_3.IS_Validate = False
        Me.txt_AEA_3.Location = New System.Drawing.Point(413, 27)
        Me.txt_AEA_3.MaxLength = 50
        Me.txt_AEA_3.Name = "txt_AEA_3"
        Me.txt_AEA_3.Size = New System.Drawing.Size(295, 36)
        Me.txt_AEA_3.TabIndex = 1
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Location = New System.Drawing.Point(714, 31)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(107, 29)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "عوارض احتمالی:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox15
        '
        Me.GroupBox15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox15.Controls.Add(Me.txt_AEE_4)
        Me.GroupBox15.Controls.Add(Me.Label54)
        Me.GroupBox15.Controls.Add(Me.txt_AEA_4)
        Me.GroupBox15.Controls.Add(Me.Label55)
        Me.GroupBox15.Location = New System.Drawing.Point(16, 379)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(825, 69)
        Me.GroupBox15.TabIndex = 0
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "عوارض و اقدامات ساعت چهارم:"
        '
        'txt_AEE_4
        '
        Me.txt_AEE_4.IS_NextFocus = True
        Me.txt_AEE_4.IS_No_Clear = False
        Me.txt_AEE_4.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txt_AEE_4.IS_Validate = False
        Me.txt_AEE_4.Location = New System.Drawing.Point(6, 27)
        Me.txt_AEE_4.MaxLength = 50
        Me.txt_AEE_4.Name = "txt_AEE_4"
        Me.txt_AEE_4.Size = New System.Drawing.Size(295, 36)
        Me.txt_AEE_4.TabIndex = 1
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Location = New System.Drawing.Point(310, 31)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(96, 29)
        Me.Label54.TabIndex = 8
        Me.Label54.Text = "اقدام درمانی:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_AEA_4
        '
        Me.txt_AEA_4.IS_NextFocus = True
        Me.txt_AEA_4.IS_No_Clear = False
        Me.txt_AEA_4.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txt_AEA_4.IS_Validate = False
        Me.txt_AEA_4.Location = New System.Drawing.Point(413, 27)
        Me.txt_AEA_4.MaxLength = 50
        Me.txt_AEA_4.Name = "txt_AEA_4"
        Me.txt_AEA_4.Size = New System.Drawing.Size(295, 36)
        Me.txt_AEA_4.TabIndex = 0
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Location = New System.Drawing.Point(714, 31)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(107, 29)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "عوارض احتمالی:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.txt_M_Sodiom)
        Me.GroupBox9.Controls.Add(Me.txt_Jarian_B)
        Me.GroupBox9.Controls.Add(Me.txt_TMP)
        Me.GroupBox9.Controls.Add(Me.Label67)
        Me.GroupBox9.Controls.Add(Me.txt_M_Dama)
        Me.GroupBox9.Controls.Add(Me.txt_manfi)
        Me.GroupBox9.Controls.Add(Me.Label52)
        Me.GroupBox9.Controls.Add(Me.Label16)
        Me.GroupBox9.Controls.Add(Me.Label51)
        Me.GroupBox9.Controls.Add(Me.txt_mosbat)
        Me.GroupBox9.Controls.Add(Me.txt_M_Jarian)
        Me.GroupBox9.Controls.Add(Me.Label26)
        Me.GroupBox9.Controls.Add(Me.Label50)
        Me.GroupBox9.Controls.Add(Me.txt_Pomp)
        Me.GroupBox9.Controls.Add(Me.Label27)
        Me.GroupBox9.Controls.Add(Me.Label70)
        Me.GroupBox9.Controls.Add(Me.Z_SL_Mahlol)
        Me.GroupBox9.Controls.Add(Me.Z_SL_Safi)
        Me.GroupBox9.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(825, 123)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "دستگاه:"
        '
        'txt_M_Sodiom
        '
        Me.txt_M_Sodiom.BackColor = System.Drawing.Color.White
        Me.txt_M_Sodiom.IS_NextFocus = True
        Me.txt_M_Sodiom.IS_No_Clear = False
        Me.txt_M_Sodiom.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txt_M_Sodiom.IS_Validate = False
        Me.txt_M_Sodiom.Location = New System.Drawing.Point(144, 78)
        Me.txt_M_Sodiom.MaxLength = 3
        Me.txt_M_Sodiom.Name = "txt_M_Sodiom"
        Me.txt_M_Sodiom.Size = New System.Drawing.Size(50, 36)
        Me.txt_M_Sodiom.TabIndex = 8
        '
        'txt_Jarian_B
        '
        Me.txt_Jarian_B.BackColor = System.Drawing.Color.White
        Me.txt_Jarian_B.IS_NextFocus = True
        Me.txt_Jarian_B.IS_No_Clear = False
        Me.txt_Jarian_B.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txt_Jarian_B.IS_Validate = False
        Me.txt_Jarian_B.Location = New System.Drawing.Point(289, 79)
        Me.txt_Jarian_B.MaxLength = 4
        Me.txt_Jarian_B.Name = "txt_Jarian_B"
        Me.txt_Jarian_B.Size = New System.Drawing.Size(46, 36)
        Me.txt_Jarian_B.TabIndex = 7
        '
        'txt_TMP
        '
        Me.txt_TMP.BackColor = System.Drawing.Color.White
        Me.txt_TMP.IS_NextFocus = True
        Me.txt_TMP.IS_No_Clear = False
        Me.txt_TMP.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txt_TMP.IS_Validate = False
        Me.txt_TMP.Location = New System.Drawing.Point(6, 26)
        Me.txt_TMP.MaxLength = 4
        Me.txt_TMP.Name = "txt_TMP"
        Me.txt_TMP.Size = New System.Drawing.Size(64, 36)
        Me.txt_TMP.TabIndex = 4
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Location = New System.Drawing.Point(72, 30)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(59, 29)
        Me.Label67.TabIndex = 14
        Me.Label67.Text = "TMP:"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_M_Dama
        '
        Me.txt_M_Dama.BackColor = System.Drawing.Color.White
        Me.txt_M_Dama.IS_NextFocus = True
        Me.txt_M_Dama.IS_No_Clear = False
        Me.txt_M_Dama.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txt_M_Dama.IS_Validate = False
        Me.txt_M_Dama.Location = New System.Drawing.Point(6, 78)
        Me.txt_M_Dama.MaxLength = 5
        Me.txt_M_Dama.Name = "txt_M_Dama"
        Me.txt_M_Dama.Size = New System.Drawing.Size(50, 36)
        Me.txt_M_Dama.TabIndex = 9
        '
        'txt_manfi
        '
        Me.txt_manfi.IS_NextFocus = True
        Me.txt_manfi.IS_No_Clear = False
        Me.txt_manfi.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txt_manfi.IS_Validate = False
        Me.txt_manfi.Location = New System.Drawing.Point(144, 26)
        Me.txt_manfi.MaxLength = 5
        Me.txt_manfi.Name = "txt_manfi"
        Me.txt_manfi.Size = New System.Drawing.Size(50, 36)
        Me.txt_manfi.TabIndex = 3
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Location = New System.Drawing.Point(56, 82)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(92, 29)
        Me.Label52.TabIndex = 12
        Me.Label52.Text = "دمای محلول:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(198, 30)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(81, 29)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "فشار منفی:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Location = New System.Drawing.Point(192, 82)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(98, 29)
        Me.Label51.TabIndex = 10
        Me.Label51.Text = "غلظت سدیم:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_mosbat
        '
        Me.txt_mosbat.IS_NextFocus = True
        Me.txt_mosbat.IS_No_Clear = False
        Me.txt_mosbat.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txt_mosbat.IS_Validate = False
        Me.txt_mosbat.Location = New System.Drawing.Point(285, 26)
        Me.txt_mosbat.MaxLength = 5
        Me.txt_mosbat.Name = "txt_mosbat"
        Me.txt_mosbat.Size = New System.Drawing.Size(50, 36)
        Me.txt_mosbat.TabIndex = 2
        '
        'txt_M_Jarian
        '
        Me.txt_M_Jarian.BackColor = System.Drawing.Color.White
        Me.txt_M_Jarian.IS_NextFocus = True
        Me.txt_M_Jarian.IS_No_Clear = False
        Me.txt_M_Jarian.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.txt_M_Jarian.IS_Validate = False
        Me.txt_M_Jarian.Location = New System.Drawing.Point(419, 78)
        Me.txt_M_Jarian.MaxLength = 4
        Me.txt_M_Jarian.Name = "txt_M_Jarian"
        Me.txt_M_Jarian.Size = New System.Drawing.Size(53, 36)
        Me.txt_M_Jarian.TabIndex = 6
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(339, 30)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(85, 29)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "فشار مثبت:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Location = New System.Drawing.Point(472, 82)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(97, 29)
        Me.Label50.TabIndex = 8
        Me.Label50.Text = "جریان محلول:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Pomp
        '
        Me.txt_Pomp.BackColor = System.Drawing.Color.White
        Me.txt_Pomp.IS_NextFocus = True
        Me.txt_Pomp.IS_No_Clear = False
        Me.txt_Pomp.IS_Number = CType(0, ESH.Tools.Textbox.Noe_Text)
        Me.txt_Pomp.IS_Validate = False
        Me.txt_Pomp.Location = New System.Drawing.Point(429, 26)
        Me.txt_Pomp.MaxLength = 5
        Me.txt_Pomp.Name = "txt_Pomp"
        Me.txt_Pomp.Size = New System.Drawing.Size(64, 36)
        Me.txt_Pomp.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(495, 30)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 29)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "دور پمپ:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Location = New System.Drawing.Point(334, 82)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(84, 29)
        Me.Label70.TabIndex = 16
        Me.Label70.Text = "جریان خون:"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(857, 482)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "مواد مصرفی"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtMatn)
        Me.TabPage1.Controls.Add(Me.Z_Pic1)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(857, 482)
        Me.TabPage1.TabIndex = 4
        Me.TabPage1.Text = "ملاحضات"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Z_Pic1
        '
        Me.Z_Pic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Pic1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Z_Pic1.Image = Nothing
        Me.Z_Pic1.Location = New System.Drawing.Point(7, 22)
        Me.Z_Pic1.Margin = New System.Windows.Forms.Padding(24, 36, 24, 36)
        Me.Z_Pic1.Name = "Z_Pic1"
        Me.Z_Pic1.Scan_Visible = True
        Me.Z_Pic1.Size = New System.Drawing.Size(715, 153)
        Me.Z_Pic1.TabIndex = 23
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(728, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(114, 29)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "اسکن برگه بیمه:"
        '
        'Textbox13
        '
        Me.Textbox13.IS_NextFocus = True
        Me.Textbox13.IS_No_Clear = False
        Me.Textbox13.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.Textbox13.IS_Validate = False
        Me.Textbox13.Location = New System.Drawing.Point(577, 23)
        Me.Textbox13.MaxLength = 2
        Me.Textbox13.Name = "Textbox13"
        Me.Textbox13.Size = New System.Drawing.Size(71, 20)
        Me.Textbox13.TabIndex = 7
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(656, 27)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(57, 29)
        Me.Label23.TabIndex = 6
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textbox12
        '
        Me.Textbox12.IS_NextFocus = True
        Me.Textbox12.IS_No_Clear = False
        Me.Textbox12.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.Textbox12.IS_Validate = False
        Me.Textbox12.Location = New System.Drawing.Point(221, 23)
        Me.Textbox12.MaxLength = 2
        Me.Textbox12.Name = "Textbox12"
        Me.Textbox12.Size = New System.Drawing.Size(50, 20)
        Me.Textbox12.TabIndex = 9
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(273, 27)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 29)
        Me.Label22.TabIndex = 8
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textbox11
        '
        Me.Textbox11.IS_NextFocus = True
        Me.Textbox11.IS_No_Clear = False
        Me.Textbox11.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.Textbox11.IS_Validate = False
        Me.Textbox11.Location = New System.Drawing.Point(470, 24)
        Me.Textbox11.MaxLength = 2
        Me.Textbox11.Name = "Textbox11"
        Me.Textbox11.Size = New System.Drawing.Size(50, 20)
        Me.Textbox11.TabIndex = 11
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(521, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 29)
        Me.Label21.TabIndex = 10
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textbox10
        '
        Me.Textbox10.IS_NextFocus = True
        Me.Textbox10.IS_No_Clear = False
        Me.Textbox10.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.Textbox10.IS_Validate = False
        Me.Textbox10.Location = New System.Drawing.Point(110, 24)
        Me.Textbox10.MaxLength = 2
        Me.Textbox10.Name = "Textbox10"
        Me.Textbox10.Size = New System.Drawing.Size(50, 20)
        Me.Textbox10.TabIndex = 13
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(162, 28)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(46, 29)
        Me.Label20.TabIndex = 12
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textbox9
        '
        Me.Textbox9.IS_NextFocus = True
        Me.Textbox9.IS_No_Clear = False
        Me.Textbox9.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.Textbox9.IS_Validate = False
        Me.Textbox9.Location = New System.Drawing.Point(369, 23)
        Me.Textbox9.MaxLength = 2
        Me.Textbox9.Name = "Textbox9"
        Me.Textbox9.Size = New System.Drawing.Size(50, 20)
        Me.Textbox9.TabIndex = 15
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(421, 27)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 29)
        Me.Label18.TabIndex = 14
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(656, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 29)
        Me.Label4.TabIndex = 6
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textbox1
        '
        Me.Textbox1.IS_NextFocus = True
        Me.Textbox1.IS_No_Clear = False
        Me.Textbox1.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.Textbox1.IS_Validate = False
        Me.Textbox1.Location = New System.Drawing.Point(221, 23)
        Me.Textbox1.MaxLength = 2
        Me.Textbox1.Name = "Textbox1"
        Me.Textbox1.Size = New System.Drawing.Size(50, 20)
        Me.Textbox1.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(273, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 29)
        Me.Label5.TabIndex = 8
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textbox8
        '
        Me.Textbox8.IS_NextFocus = True
        Me.Textbox8.IS_No_Clear = False
        Me.Textbox8.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.Textbox8.IS_Validate = False
        Me.Textbox8.Location = New System.Drawing.Point(470, 24)
        Me.Textbox8.MaxLength = 2
        Me.Textbox8.Name = "Textbox8"
        Me.Textbox8.Size = New System.Drawing.Size(50, 20)
        Me.Textbox8.TabIndex = 11
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(521, 28)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 29)
        Me.Label17.TabIndex = 10
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textbox2
        '
        Me.Textbox2.IS_NextFocus = True
        Me.Textbox2.IS_No_Clear = False
        Me.Textbox2.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.Textbox2.IS_Validate = False
        Me.Textbox2.Location = New System.Drawing.Point(110, 24)
        Me.Textbox2.MaxLength = 2
        Me.Textbox2.Name = "Textbox2"
        Me.Textbox2.Size = New System.Drawing.Size(50, 20)
        Me.Textbox2.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(162, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 29)
        Me.Label6.TabIndex = 12
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textbox3
        '
        Me.Textbox3.IS_NextFocus = True
        Me.Textbox3.IS_No_Clear = False
        Me.Textbox3.IS_Number = CType(1, ESH.Tools.Textbox.Noe_Text)
        Me.Textbox3.IS_Validate = False
        Me.Textbox3.Location = New System.Drawing.Point(369, 23)
        Me.Textbox3.MaxLength = 2
        Me.Textbox3.Name = "Textbox3"
        Me.Textbox3.Size = New System.Drawing.Size(50, 20)
        Me.Textbox3.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(421, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 29)
        Me.Label7.TabIndex = 14
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'txt_X_Date
        '
        Me.txt_X_Date.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_X_Date.BackColor = System.Drawing.SystemColors.Window
        Me.txt_X_Date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_X_Date.Enabled = False
        Me.txt_X_Date.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_X_Date.IS_NextFocus = True
        Me.txt_X_Date.Location = New System.Drawing.Point(6, 27)
        Me.txt_X_Date.Name = "txt_X_Date"
        Me.txt_X_Date.Size = New System.Drawing.Size(209, 36)
        Me.txt_X_Date.TabIndex = 13
        Me.txt_X_Date.Z_IS_No_Roz = False
        Me.txt_X_Date.z_IS_No_Sale = True
        '
        'Z_Select_List1
        '
        Me.Z_Select_List1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Select_List1.Caption = "کمک:"
        Me.Z_Select_List1.Caption_Visible = True
        Me.Z_Select_List1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Select_List1.ID = ""
        Me.Z_Select_List1.ID_Full = ""
        Me.Z_Select_List1.Location = New System.Drawing.Point(287, 71)
        Me.Z_Select_List1.Name = "Z_Select_List1"
        Me.Z_Select_List1.Noe_Form = Z_Select.Noe_SMA.D_Nurse
        Me.Z_Select_List1.Noe_SC = 190
        Me.Z_Select_List1.Size = New System.Drawing.Size(293, 36)
        Me.Z_Select_List1.TabIndex = 5
        '
        'Z_SL_Nurse
        '
        Me.Z_SL_Nurse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_SL_Nurse.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Nurse.Caption = "پرستار:"
        Me.Z_SL_Nurse.Caption_Visible = True
        Me.Z_SL_Nurse.Code = 0L
        Me.Z_SL_Nurse.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Nurse.ID = 190L
        Me.Z_SL_Nurse.IS_Check = True
        Me.Z_SL_Nurse.IS_NextFocus = True
        Me.Z_SL_Nurse.Location = New System.Drawing.Point(586, 71)
        Me.Z_SL_Nurse.Name = "Z_SL_Nurse"
        Me.Z_SL_Nurse.Noe_Form = Z_Select.Noe_SMA.D_Nurse
        Me.Z_SL_Nurse.Size = New System.Drawing.Size(232, 36)
        Me.Z_SL_Nurse.SQL_Filter = Nothing
        Me.Z_SL_Nurse.TabIndex = 3
        '
        'Z_SL_Nurse_S
        '
        Me.Z_SL_Nurse_S.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_SL_Nurse_S.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Nurse_S.Caption = "سوپروایزر:"
        Me.Z_SL_Nurse_S.Caption_Visible = True
        Me.Z_SL_Nurse_S.Code = 0L
        Me.Z_SL_Nurse_S.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Nurse_S.ID = 190L
        Me.Z_SL_Nurse_S.IS_Check = True
        Me.Z_SL_Nurse_S.IS_NextFocus = True
        Me.Z_SL_Nurse_S.Location = New System.Drawing.Point(12, 71)
        Me.Z_SL_Nurse_S.Name = "Z_SL_Nurse_S"
        Me.Z_SL_Nurse_S.Noe_Form = Z_Select.Noe_SMA.D_Nurse
        Me.Z_SL_Nurse_S.Size = New System.Drawing.Size(269, 36)
        Me.Z_SL_Nurse_S.SQL_Filter = Nothing
        Me.Z_SL_Nurse_S.TabIndex = 6
        '
        'Z_Doctor
        '
        Me.Z_Doctor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Doctor.BackColor = System.Drawing.Color.Transparent
        Me.Z_Doctor.Caption = "پزشک مسئول:"
        Me.Z_Doctor.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Doctor.ID = "0"
        Me.Z_Doctor.IS_NextFocus = True
        Me.Z_Doctor.Location = New System.Drawing.Point(12, 29)
        Me.Z_Doctor.Name = "Z_Doctor"
        Me.Z_Doctor.Name_Code = "Code_Dr"
        Me.Z_Doctor.Name_Name = "Name_Dr + ' ' + Fame_Dr"
        Me.Z_Doctor.Name_Table = "T_Doctor"
        Me.Z_Doctor.Noe_Form = Z_SH.Noe_SMA.T_Doctor
        Me.Z_Doctor.NoeCode = 0
        Me.Z_Doctor.Size = New System.Drawing.Size(416, 36)
        Me.Z_Doctor.SQL = Nothing
        Me.Z_Doctor.TabIndex = 2
        '
        'Z_Date1
        '
        Me.Z_Date1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(434, 29)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(195, 36)
        Me.Z_Date1.TabIndex = 1
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Z_SL_Khas
        '
        Me.Z_SL_Khas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_SL_Khas.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Khas.Caption = "نوع بیمه:"
        Me.Z_SL_Khas.Caption_Visible = True
        Me.Z_SL_Khas.Code = 0L
        Me.Z_SL_Khas.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Khas.ID = 196L
        Me.Z_SL_Khas.IS_Check = False
        Me.Z_SL_Khas.IS_NextFocus = True
        Me.Z_SL_Khas.Location = New System.Drawing.Point(260, 113)
        Me.Z_SL_Khas.Name = "Z_SL_Khas"
        Me.Z_SL_Khas.Noe_Form = Z_Select.Noe_SMA.D_Bime_Khas
        Me.Z_SL_Khas.Size = New System.Drawing.Size(268, 36)
        Me.Z_SL_Khas.SQL_Filter = Nothing
        Me.Z_SL_Khas.TabIndex = 5
        '
        'Z_SL_Bime
        '
        Me.Z_SL_Bime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_SL_Bime.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Bime.Caption = "بیمه:"
        Me.Z_SL_Bime.Caption_Visible = False
        Me.Z_SL_Bime.Code = 0L
        Me.Z_SL_Bime.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Bime.ID = 109L
        Me.Z_SL_Bime.IS_Check = False
        Me.Z_SL_Bime.IS_NextFocus = True
        Me.Z_SL_Bime.Location = New System.Drawing.Point(308, 68)
        Me.Z_SL_Bime.Name = "Z_SL_Bime"
        Me.Z_SL_Bime.Noe_Form = Z_Select.Noe_SMA.M_Bime
        Me.Z_SL_Bime.Size = New System.Drawing.Size(164, 36)
        Me.Z_SL_Bime.SQL_Filter = Nothing
        Me.Z_SL_Bime.TabIndex = 2
        '
        'Z_Bimar
        '
        Me.Z_Bimar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Bimar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bimar.Caption = "بیمار"
        Me.Z_Bimar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bimar.ID = "0"
        Me.Z_Bimar.IS_NextFocus = True
        Me.Z_Bimar.Location = New System.Drawing.Point(6, 24)
        Me.Z_Bimar.Name = "Z_Bimar"
        Me.Z_Bimar.Name_Code = "Code_TM"
        Me.Z_Bimar.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Bimar.Name_Table = "T_Bimar_M"
        Me.Z_Bimar.Noe_Form = Z_SH.Noe_SMA.T_S_Bimar
        Me.Z_Bimar.NoeCode = 0
        Me.Z_Bimar.Size = New System.Drawing.Size(526, 36)
        Me.Z_Bimar.SQL = Nothing
        Me.Z_Bimar.TabIndex = 0
        '
        'Z_SL_Ragh
        '
        Me.Z_SL_Ragh.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Ragh.Caption = "دسترسی به عروق:"
        Me.Z_SL_Ragh.Caption_Visible = True
        Me.Z_SL_Ragh.Code = 0L
        Me.Z_SL_Ragh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Ragh.ID = 191L
        Me.Z_SL_Ragh.IS_Check = False
        Me.Z_SL_Ragh.IS_NextFocus = True
        Me.Z_SL_Ragh.Location = New System.Drawing.Point(366, 15)
        Me.Z_SL_Ragh.Name = "Z_SL_Ragh"
        Me.Z_SL_Ragh.Noe_Form = Z_Select.Noe_SMA.D_Ragh
        Me.Z_SL_Ragh.Size = New System.Drawing.Size(475, 36)
        Me.Z_SL_Ragh.SQL_Filter = Nothing
        Me.Z_SL_Ragh.TabIndex = 0
        '
        'Z_SL_Mahlol
        '
        Me.Z_SL_Mahlol.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Mahlol.Caption = "محلول:"
        Me.Z_SL_Mahlol.Caption_Visible = True
        Me.Z_SL_Mahlol.Code = 0L
        Me.Z_SL_Mahlol.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Mahlol.ID = 198L
        Me.Z_SL_Mahlol.IS_Check = True
        Me.Z_SL_Mahlol.IS_NextFocus = True
        Me.Z_SL_Mahlol.Location = New System.Drawing.Point(571, 78)
        Me.Z_SL_Mahlol.Name = "Z_SL_Mahlol"
        Me.Z_SL_Mahlol.Noe_Form = Z_Select.Noe_SMA.D_Mahlol
        Me.Z_SL_Mahlol.Size = New System.Drawing.Size(245, 36)
        Me.Z_SL_Mahlol.SQL_Filter = Nothing
        Me.Z_SL_Mahlol.TabIndex = 5
        '
        'Z_SL_Safi
        '
        Me.Z_SL_Safi.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Safi.Caption = "صافی:"
        Me.Z_SL_Safi.Caption_Visible = True
        Me.Z_SL_Safi.Code = 0L
        Me.Z_SL_Safi.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Safi.ID = 197L
        Me.Z_SL_Safi.IS_Check = True
        Me.Z_SL_Safi.IS_NextFocus = True
        Me.Z_SL_Safi.Location = New System.Drawing.Point(571, 26)
        Me.Z_SL_Safi.Name = "Z_SL_Safi"
        Me.Z_SL_Safi.Noe_Form = Z_Select.Noe_SMA.D_Safi
        Me.Z_SL_Safi.Size = New System.Drawing.Size(245, 36)
        Me.Z_SL_Safi.SQL_Filter = Nothing
        Me.Z_SL_Safi.TabIndex = 0
        '
        'frm_D_Dializ
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(882, 607)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_D_Dializ"
        Me.Text = "فرم دیالیز بیماران"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TP_1.ResumeLayout(False)
        Me.TP_1.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TP_Alaem.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TP_Dast.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.CMS.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label

    Friend WithEvents CmdSave As System.Windows.Forms.Button

    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents CmdSNew As System.Windows.Forms.Button
    Friend WithEvents CmdSDelete As System.Windows.Forms.Button
    Friend WithEvents CmdSEdit As System.Windows.Forms.Button
    Friend WithEvents txtCode As ESH.Tools.Textbox

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_A As ESH.Tools.Z_Price
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_D As ESH.Tools.Z_Price
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents txtBime As ESH.Tools.Textbox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents MSH As ESH.Tools.ESHDataGridView
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TP_1 As System.Windows.Forms.TabPage
    Friend WithEvents TP_Alaem As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_X_Noe As ESH.Tools.Textbox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txt_X_Date As Z_Date
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt_X_Mah As ESH.Tools.Textbox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_X_Num As ESH.Tools.Textbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Aus As ESH.Tools.Textbox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txt_Vazn As ESH.Tools.Textbox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Z_Shift As ESH.Tools.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTakht As ESH.Tools.Textbox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TP_Dast As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Ahan_Nahve As ESH.Tools.Textbox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents txt_Ahan_Doz As ESH.Tools.Textbox
    Friend WithEvents txt_ER_Nahve As ESH.Tools.Textbox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents txt_ER_Doz As ESH.Tools.Textbox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents txtH_5 As ESH.Tools.Textbox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtH_4 As ESH.Tools.Textbox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtH_3 As ESH.Tools.Textbox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtH_2 As ESH.Tools.Textbox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtH_1 As ESH.Tools.Textbox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents txtB_5 As ESH.Tools.Textbox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtB_4 As ESH.Tools.Textbox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents txtB_3 As ESH.Tools.Textbox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txtB_2 As ESH.Tools.Textbox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtB_1 As ESH.Tools.Textbox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDama_O As ESH.Tools.Textbox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtVazn_O As ESH.Tools.Textbox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtNabz_O As ESH.Tools.Textbox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtBlood_O As ESH.Tools.Textbox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDama_I As ESH.Tools.Textbox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtVazn_I As ESH.Tools.Textbox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtNabz_I As ESH.Tools.Textbox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtBlood_I As ESH.Tools.Textbox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Textbox13 As ESH.Tools.Textbox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Textbox12 As ESH.Tools.Textbox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Textbox11 As ESH.Tools.Textbox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Textbox10 As ESH.Tools.Textbox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Textbox9 As ESH.Tools.Textbox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Textbox1 As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Textbox8 As ESH.Tools.Textbox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Textbox2 As ESH.Tools.Textbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Textbox3 As ESH.Tools.Textbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CMS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TMI_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TMI_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TMI_Delet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Z_Bimar As Z_SH
    Friend WithEvents Z_Doctor As Z_SH
    Friend WithEvents Z_Date1 As Z_Date
    Friend WithEvents Z_SL_Bime As Z_Select
    Friend WithEvents Z_SL_Khas As Z_Select
    Friend WithEvents txt_CCC As ESH.Tools.Textbox
    Friend WithEvents Z_Pic1 As ESH.Tools.Z_Pic
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_AEE_1 As ESH.Tools.Textbox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txt_AEA_1 As ESH.Tools.Textbox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_AEE_2 As ESH.Tools.Textbox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txt_AEA_2 As ESH.Tools.Textbox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_AEE_3 As ESH.Tools.Textbox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txt_AEA_3 As ESH.Tools.Textbox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_AEE_4 As ESH.Tools.Textbox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txt_AEA_4 As ESH.Tools.Textbox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_mosbat As ESH.Tools.Textbox
    Friend WithEvents txt_manfi As ESH.Tools.Textbox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txt_M_Dama As ESH.Tools.Textbox
    Friend WithEvents txt_M_Jarian As ESH.Tools.Textbox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txt_Pomp As ESH.Tools.Textbox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txt_TMP As ESH.Tools.Textbox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents txt_M_Sodiom As ESH.Tools.Textbox
    Friend WithEvents txt_Jarian_B As ESH.Tools.Textbox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Z_SL_Ragh As Z_Select
    Friend WithEvents z_Time_O As ESH.Tools.Z_Time
    Friend WithEvents Z_SL_Safi As Z_Select
    Friend WithEvents Z_Time_I As ESH.Tools.Z_Time
    Friend WithEvents Z_SL_Nurse As Z_Select
    Friend WithEvents Z_SL_Nurse_S As Z_Select
    Friend WithEvents Z_SL_Mahlol As Z_Select
    Friend WithEvents cmbUser As ESH.Tools.ComboBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents lbl_BGN As System.Windows.Forms.Label
    Friend WithEvents CMC_BGN As ESH.Tools.ComboBox
    Friend WithEvents txt_Nafas_O As ESH.Tools.Textbox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents txt_Nafas_I As ESH.Tools.Textbox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Z_Select_List1 As Z_Select_List
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txt_Out_Mayi As ESH.Tools.Textbox
    Friend WithEvents Label72 As System.Windows.Forms.Label
End Class
