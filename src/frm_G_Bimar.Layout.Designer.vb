Partial Class frm_G_Bimar
    Inherits ESH.Tools.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdReport = New System.Windows.Forms.Button
        Me.CmdExit = New System.Windows.Forms.Button
        Me.Cmd_Chart = New System.Windows.Forms.Button
        Me.CmdReport_Peyvand = New System.Windows.Forms.Button
        Me.CmdReport_Komak = New System.Windows.Forms.Button
        Me.CmdReport_Daryaft = New System.Windows.Forms.Button
        Me.CmdReport_Ghabz = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdReport_Daro = New System.Windows.Forms.Button
        Me.CmdReport_Naghd = New System.Windows.Forms.Button
        Me.CHB_Bimar = New ESH.Tools.Checkbox
        Me.CHB_Doctor = New ESH.Tools.Checkbox
        Me.CHB_Hosbital = New ESH.Tools.Checkbox
        Me.CHB_Meliat = New ESH.Tools.Checkbox
        Me.CHB_City = New ESH.Tools.Checkbox
        Me.CHB_Poshesh = New ESH.Tools.Checkbox
        Me.lblAz_Bimar = New System.Windows.Forms.Label
        Me.lblAz_Doctor = New System.Windows.Forms.Label
        Me.lblAz_Hosbital = New System.Windows.Forms.Label
        Me.lblTa_Hosbital = New System.Windows.Forms.Label
        Me.lblTa_Doctor = New System.Windows.Forms.Label
        Me.lblTa_Bimar = New System.Windows.Forms.Label
        Me.CHB_Jop = New ESH.Tools.Checkbox
        Me.CHB_Tahsilat = New ESH.Tools.Checkbox
        Me.txtAele = New ESH.Tools.Textbox
        Me.txtAele2 = New ESH.Tools.Textbox
        Me.Z_Price11 = New ESH.Tools.Z_Price
        Me.CHB_Maskan = New ESH.Tools.Checkbox
        Me.CHB_Bime_Takmili = New ESH.Tools.Checkbox
        Me.Z_Price12 = New ESH.Tools.Z_Price
        Me.Z_List_Sabeghe = New ESH.Tools.Z_List
        Me.Z_List_Daro = New ESH.Tools.Z_List
        Me.CHB_City_Dializ = New ESH.Tools.Checkbox
        Me.CHB_Hepatit = New ESH.Tools.Checkbox
        Me.CHB_Dializ = New ESH.Tools.Checkbox
        Me.CHB_Elat = New ESH.Tools.Checkbox
        Me.CHB_Tahsilat_H = New ESH.Tools.Checkbox
        Me.CHB_Jop_H = New ESH.Tools.Checkbox
        Me.CHB_Bime = New ESH.Tools.Checkbox
        Me.CHB_Jop_P = New ESH.Tools.Checkbox
        Me.Chb_Tahol = New ESH.Tools.Checkbox
        Me.lblaz_T_Dializ = New System.Windows.Forms.Label
        Me.lblaz_Aele = New System.Windows.Forms.Label
        Me.lblaz_Price = New System.Windows.Forms.Label
        Me.lblaz_D_Fote = New System.Windows.Forms.Label
        Me.lblaz_D_Dializ = New System.Windows.Forms.Label
        Me.CHB_T_Dializ = New ESH.Tools.Checkbox
        Me.CHB_Aele = New ESH.Tools.Checkbox
        Me.CHB_Price = New ESH.Tools.Checkbox
        Me.CHB_D_Fote = New ESH.Tools.Checkbox
        Me.CHB_D_Dializ = New ESH.Tools.Checkbox
        Me.CHB_D_Start = New ESH.Tools.Checkbox
        Me.lblaz_D_Start = New System.Windows.Forms.Label
        Me.CHB_D_Tavalod = New ESH.Tools.Checkbox
        Me.lblaz_D_Tavalod = New System.Windows.Forms.Label
        Me.CHB_D_M = New ESH.Tools.Checkbox
        Me.CHB_Fote = New ESH.Tools.Checkbox
        Me.lblaz_D_M = New System.Windows.Forms.Label
        Me.CHB_Bank = New ESH.Tools.Checkbox
        Me.CHB_Prdakht = New ESH.Tools.Checkbox
        Me.CHB_Vaziat = New ESH.Tools.Checkbox
        Me.CHB_Other = New ESH.Tools.Checkbox
        Me.CHB_Rejim = New ESH.Tools.Checkbox
        Me.CHB_Jesmi = New ESH.Tools.Checkbox
        Me.lblta_T_Dializ = New System.Windows.Forms.Label
        Me.lblta_Aele = New System.Windows.Forms.Label
        Me.lblta_Price = New System.Windows.Forms.Label
        Me.lblTa_D_Fote = New System.Windows.Forms.Label
        Me.lblTa_D_Dializ = New System.Windows.Forms.Label
        Me.lblTa_D_Start = New System.Windows.Forms.Label
        Me.lblTa_D_Tavalod = New System.Windows.Forms.Label
        Me.lblTa_D_M = New System.Windows.Forms.Label
        Me.CHB_C_Blod = New ESH.Tools.Checkbox
        Me.CHB_C_Jens = New ESH.Tools.Checkbox
        Me.Chb_List_Sabeghe = New ESH.Tools.Checkbox
        Me.CHB_List_Daro = New ESH.Tools.Checkbox
        Me.Z_C_Erhash = New ESH.Tools.ComboBox
        Me.CHB_C_HIV = New ESH.Tools.Checkbox
        Me.Z_C_Blod = New ESH.Tools.ComboBox
        Me.Z_C_Jens = New ESH.Tools.ComboBox
        Me.txtDializ = New ESH.Tools.Textbox
        Me.txtDializ2 = New ESH.Tools.Textbox
        Me.CHB_C_Erhash = New ESH.Tools.Checkbox
        Me.Z_C_HIV = New ESH.Tools.ComboBox
        Me.Z_C_BGN = New ESH.Tools.ComboBox
        Me.CHB_C_BGN = New ESH.Tools.Checkbox
        Me.Z_C_Olaviat = New ESH.Tools.ComboBox
        Me.CHB_Olaviat = New ESH.Tools.Checkbox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Z_Bimar2 = New AltaVia.Z_SH
        Me.Z_Doctor2 = New AltaVia.Z_SH
        Me.Z_Hosbital2 = New AltaVia.Z_SH
        Me.Z_Doctor = New AltaVia.Z_SH
        Me.Z_Bimar = New AltaVia.Z_SH
        Me.Z_SL_Meliat = New AltaVia.Z_Select_Report
        Me.Z_SL_City = New AltaVia.Z_Select_Report
        Me.Z_SL_Tahsilat = New AltaVia.Z_Select_Report
        Me.Z_SL_Tahol = New AltaVia.Z_Select_Report
        Me.Z_SL_Jop = New AltaVia.Z_Select_Report
        Me.Z_SL_Bime = New AltaVia.Z_Select_Report
        Me.Z_SL_Bime_Takmili = New AltaVia.Z_Select_Report
        Me.Z_SL_Poshesh = New AltaVia.Z_Select_Report
        Me.Z_SL_Maskan = New AltaVia.Z_Select_Report
        Me.Z_SL_Jop_P = New AltaVia.Z_Select_Report
        Me.Z_SL_Jop_H = New AltaVia.Z_Select_Report
        Me.Z_SL_Tahsilat_H = New AltaVia.Z_Select_Report
        Me.Z_Hosbital = New AltaVia.Z_SH
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.CHB_Ostan2 = New ESH.Tools.Checkbox
        Me.Z_SL_Ostan3 = New AltaVia.Z_Select_Report
        Me.CHB_Ostan = New ESH.Tools.Checkbox
        Me.Z_SL_Ostan1 = New AltaVia.Z_Select_Report
        Me.Z_SL_Elat = New AltaVia.Z_Select_Report
        Me.Z_SL_Dializ = New AltaVia.Z_Select_Report
        Me.Z_SL_City_Dializ = New AltaVia.Z_Select_Report
        Me.Z_SL_Hepatit = New AltaVia.Z_Select_Report
        Me.Z_SL_Jesmi = New AltaVia.Z_Select_Report
        Me.Z_SL_Vaziat = New AltaVia.Z_Select_Report
        Me.Z_SL_Prdakht = New AltaVia.Z_Select_Report
        Me.Z_SL_Bank = New AltaVia.Z_Select_Report
        Me.Z_SL_Other = New AltaVia.Z_Select_Report
        Me.Z_SL_Rejim = New AltaVia.Z_Select_Report
        Me.Z_SL_Fote = New AltaVia.Z_Select_Report
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.z_C_AM = New ESH.Tools.ComboBox
        Me.CHB_C_Am = New ESH.Tools.Checkbox
        Me.Z_Date_M = New AltaVia.Z_Date
        Me.Z_D_Start = New AltaVia.Z_Date
        Me.Z_D_Tavalod = New AltaVia.Z_Date
        Me.Z_D_Dializ = New AltaVia.Z_Date
        Me.Z_D_Fote = New AltaVia.Z_Date
        Me.Z_D_Fote2 = New AltaVia.Z_Date
        Me.Z_D_Dializ2 = New AltaVia.Z_Date
        Me.Z_D_Start2 = New AltaVia.Z_Date
        Me.Z_D_Tavalod2 = New AltaVia.Z_Date
        Me.Z_Date_M2 = New AltaVia.Z_Date
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'CmdReport
        '
        Me.CmdReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdReport.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport.Location = New System.Drawing.Point(570, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(80, 35)
        Me.CmdReport.TabIndex = 0
        Me.CmdReport.Text = "گزارش"
        Me.ToltHelp.SetToolTip(Me.CmdReport, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آماده خواهند شد")
        Me.CmdReport.UseVisualStyleBackColor = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(80, 35)
        Me.CmdExit.TabIndex = 2
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'Cmd_Chart
        '
        Me.Cmd_Chart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmd_Chart.BackColor = My.MySettings.Default.cmd_BackColor
        Me.Cmd_Chart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Chart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Chart.Location = New System.Drawing.Point(464, 24)
        Me.Cmd_Chart.Name = "Cmd_Chart"
        Me.Cmd_Chart.Size = New System.Drawing.Size(100, 35)
        Me.Cmd_Chart.TabIndex = 1
        Me.Cmd_Chart.Text = "گزارش نموداری"
        Me.ToltHelp.SetToolTip(Me.Cmd_Chart, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آماده خواهند شد")
        Me.Cmd_Chart.UseVisualStyleBackColor = False
        '
        'CmdReport_Peyvand
        '
        Me.CmdReport_Peyvand.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdReport_Peyvand.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdReport_Peyvand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Peyvand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Peyvand.Location = New System.Drawing.Point(530, 493)
        Me.CmdReport_Peyvand.Name = "CmdReport_Peyvand"
        Me.CmdReport_Peyvand.Size = New System.Drawing.Size(80, 35)
        Me.CmdReport_Peyvand.TabIndex = 5
        Me.CmdReport_Peyvand.Text = "پیوندها"
        Me.CmdReport_Peyvand.UseVisualStyleBackColor = False
        '
        'CmdReport_Komak
        '
        Me.CmdReport_Komak.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdReport_Komak.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdReport_Komak.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Komak.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Komak.Location = New System.Drawing.Point(431, 493)
        Me.CmdReport_Komak.Name = "CmdReport_Komak"
        Me.CmdReport_Komak.Size = New System.Drawing.Size(80, 35)
        Me.CmdReport_Komak.TabIndex = 6
        Me.CmdReport_Komak.Text = "کل کمکها"
        Me.CmdReport_Komak.UseVisualStyleBackColor = False
        '
        'CmdReport_Daryaft
        '
        Me.CmdReport_Daryaft.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdReport_Daryaft.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdReport_Daryaft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Daryaft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Daryaft.Location = New System.Drawing.Point(118, 493)
        Me.CmdReport_Daryaft.Name = "CmdReport_Daryaft"
        Me.CmdReport_Daryaft.Size = New System.Drawing.Size(80, 35)
        Me.CmdReport_Daryaft.TabIndex = 7
        Me.CmdReport_Daryaft.Text = "دريافت وجه"
        Me.CmdReport_Daryaft.UseVisualStyleBackColor = False
        Me.CmdReport_Daryaft.Visible = False
        '
        'CmdReport_Ghabz
        '
        Me.CmdReport_Ghabz.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdReport_Ghabz.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdReport_Ghabz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Ghabz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Ghabz.Location = New System.Drawing.Point(19, 493)
        Me.CmdReport_Ghabz.Name = "CmdReport_Ghabz"
        Me.CmdReport_Ghabz.Size = New System.Drawing.Size(80, 35)
        Me.CmdReport_Ghabz.TabIndex = 8
        Me.CmdReport_Ghabz.Text = "قبوض"
        Me.CmdReport_Ghabz.UseVisualStyleBackColor = False
        Me.CmdReport_Ghabz.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Cmd_Chart)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 524)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(657, 68)
        Me.GroupBox1.TabIndex = 116
        Me.GroupBox1.TabStop = False
        '
        'cmdReport_Daro
        '
        Me.cmdReport_Daro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdReport_Daro.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmdReport_Daro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdReport_Daro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReport_Daro.Location = New System.Drawing.Point(217, 493)
        Me.cmdReport_Daro.Name = "cmdReport_Daro"
        Me.cmdReport_Daro.Size = New System.Drawing.Size(80, 35)
        Me.cmdReport_Daro.TabIndex = 21
        Me.cmdReport_Daro.Text = "حواله دارو"
        Me.cmdReport_Daro.UseVisualStyleBackColor = False
        '
        'CmdReport_Naghd
        '
        Me.CmdReport_Naghd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdReport_Naghd.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdReport_Naghd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReport_Naghd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReport_Naghd.Location = New System.Drawing.Point(316, 493)
        Me.CmdReport_Naghd.Name = "CmdReport_Naghd"
        Me.CmdReport_Naghd.Size = New System.Drawing.Size(96, 35)
        Me.CmdReport_Naghd.TabIndex = 20
        Me.CmdReport_Naghd.Text = "کمکهای نقدی"
        Me.CmdReport_Naghd.UseVisualStyleBackColor = False
        '
        'CHB_Bimar
        '
        Me.CHB_Bimar.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Bimar.IS_NextFocus = True
        Me.CHB_Bimar.Location = New System.Drawing.Point(508, 21)
        Me.CHB_Bimar.Name = "CHB_Bimar"
        Me.CHB_Bimar.Size = New System.Drawing.Size(126, 27)
        Me.CHB_Bimar.TabIndex = 0
        Me.CHB_Bimar.Text = "کد بیمار:"
        Me.CHB_Bimar.UseVisualStyleBackColor = False
        '
        'CHB_Doctor
        '
        Me.CHB_Doctor.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Doctor.IS_NextFocus = True
        Me.CHB_Doctor.Location = New System.Drawing.Point(508, 48)
        Me.CHB_Doctor.Name = "CHB_Doctor"
        Me.CHB_Doctor.Size = New System.Drawing.Size(126, 27)
        Me.CHB_Doctor.TabIndex = 3
        Me.CHB_Doctor.Text = "کد پزشک:"
        Me.CHB_Doctor.UseVisualStyleBackColor = False
        '
        'CHB_Hosbital
        '
        Me.CHB_Hosbital.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Hosbital.IS_NextFocus = True
        Me.CHB_Hosbital.Location = New System.Drawing.Point(508, 75)
        Me.CHB_Hosbital.Name = "CHB_Hosbital"
        Me.CHB_Hosbital.Size = New System.Drawing.Size(126, 27)
        Me.CHB_Hosbital.TabIndex = 6
        Me.CHB_Hosbital.Text = "بیمارستان"
        Me.CHB_Hosbital.UseVisualStyleBackColor = False
        '
        'CHB_Meliat
        '
        Me.CHB_Meliat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Meliat.IS_NextFocus = True
        Me.CHB_Meliat.Location = New System.Drawing.Point(508, 102)
        Me.CHB_Meliat.Name = "CHB_Meliat"
        Me.CHB_Meliat.Size = New System.Drawing.Size(126, 27)
        Me.CHB_Meliat.TabIndex = 9
        Me.CHB_Meliat.Text = "ملیت:"
        Me.CHB_Meliat.UseVisualStyleBackColor = False
        '
        'CHB_City
        '
        Me.CHB_City.BackColor = System.Drawing.Color.Transparent
        Me.CHB_City.IS_NextFocus = True
        Me.CHB_City.Location = New System.Drawing.Point(508, 129)
        Me.CHB_City.Name = "CHB_City"
        Me.CHB_City.Size = New System.Drawing.Size(126, 27)
        Me.CHB_City.TabIndex = 12
        Me.CHB_City.Text = "شهر محل سکونت:"
        Me.CHB_City.UseVisualStyleBackColor = False
        '
        'CHB_Poshesh
        '
        Me.CHB_Poshesh.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Poshesh.IS_NextFocus = True
        Me.CHB_Poshesh.Location = New System.Drawing.Point(508, 156)
        Me.CHB_Poshesh.Name = "CHB_Poshesh"
        Me.CHB_Poshesh.Size = New System.Drawing.Size(126, 27)
        Me.CHB_Poshesh.TabIndex = 15
        Me.CHB_Poshesh.Text = "تحت پوشش:"
        Me.CHB_Poshesh.UseVisualStyleBackColor = False
        '
        'lblAz_Bimar
        '
        Me.lblAz_Bimar.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_Bimar.Enabled = False
        Me.lblAz_Bimar.Location = New System.Drawing.Point(488, 21)
        Me.lblAz_Bimar.Name = "lblAz_Bimar"
        Me.lblAz_Bimar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz_Bimar.Size = New System.Drawing.Size(18, 27)
        Me.lblAz_Bimar.TabIndex = 27
        Me.lblAz_Bimar.Text = "از"
        '
        'lblAz_Doctor
        '
        Me.lblAz_Doctor.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_Doctor.Enabled = False
        Me.lblAz_Doctor.Location = New System.Drawing.Point(488, 48)
        Me.lblAz_Doctor.Name = "lblAz_Doctor"
        Me.lblAz_Doctor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz_Doctor.Size = New System.Drawing.Size(18, 27)
        Me.lblAz_Doctor.TabIndex = 28
        Me.lblAz_Doctor.Text = "از"
        '
        'lblAz_Hosbital
        '
        Me.lblAz_Hosbital.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_Hosbital.Enabled = False
        Me.lblAz_Hosbital.Location = New System.Drawing.Point(488, 75)
        Me.lblAz_Hosbital.Name = "lblAz_Hosbital"
        Me.lblAz_Hosbital.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz_Hosbital.Size = New System.Drawing.Size(18, 27)
        Me.lblAz_Hosbital.TabIndex = 29
        Me.lblAz_Hosbital.Text = "از"
        '
        'lblTa_Hosbital
        '
        Me.lblTa_Hosbital.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Hosbital.Enabled = False
        Me.lblTa_Hosbital.Location = New System.Drawing.Point(212, 75)
        Me.lblTa_Hosbital.Name = "lblTa_Hosbital"
        Me.lblTa_Hosbital.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Hosbital.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_Hosbital.TabIndex = 35
        Me.lblTa_Hosbital.Text = "تا"
        '
        'lblTa_Doctor
        '
        Me.lblTa_Doctor.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Doctor.Enabled = False
        Me.lblTa_Doctor.Location = New System.Drawing.Point(212, 48)
        Me.lblTa_Doctor.Name = "lblTa_Doctor"
        Me.lblTa_Doctor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Doctor.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_Doctor.TabIndex = 34
        Me.lblTa_Doctor.Text = "تا"
        '
        'lblTa_Bimar
        '
        Me.lblTa_Bimar.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_Bimar.Enabled = False
        Me.lblTa_Bimar.Location = New System.Drawing.Point(212, 21)
        Me.lblTa_Bimar.Name = "lblTa_Bimar"
        Me.lblTa_Bimar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_Bimar.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_Bimar.TabIndex = 33
        Me.lblTa_Bimar.Text = "تا"
        '
        'CHB_Jop
        '
        Me.CHB_Jop.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Jop.IS_NextFocus = True
        Me.CHB_Jop.Location = New System.Drawing.Point(508, 183)
        Me.CHB_Jop.Name = "CHB_Jop"
        Me.CHB_Jop.Size = New System.Drawing.Size(126, 27)
        Me.CHB_Jop.TabIndex = 18
        Me.CHB_Jop.Text = "شغل:"
        Me.CHB_Jop.UseVisualStyleBackColor = False
        '
        'CHB_Tahsilat
        '
        Me.CHB_Tahsilat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tahsilat.IS_NextFocus = True
        Me.CHB_Tahsilat.Location = New System.Drawing.Point(508, 210)
        Me.CHB_Tahsilat.Name = "CHB_Tahsilat"
        Me.CHB_Tahsilat.Size = New System.Drawing.Size(126, 27)
        Me.CHB_Tahsilat.TabIndex = 21
        Me.CHB_Tahsilat.Text = "تحصیلات:"
        Me.CHB_Tahsilat.UseVisualStyleBackColor = False
        '
        'txtAele
        '
        Me.txtAele.Enabled = False
        Me.txtAele.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAele.IS_NextFocus = True
        Me.txtAele.IS_No_Clear = False
        Me.txtAele.IS_Number = ESH.Tools.Textbox.Noe_Text.T_All
        Me.txtAele.IS_Validate = False
        Me.txtAele.Location = New System.Drawing.Point(281, 197)
        Me.txtAele.MaxLength = 15
        Me.txtAele.Name = "txtAele"
        Me.txtAele.Size = New System.Drawing.Size(200, 29)
        Me.txtAele.TabIndex = 97
        Me.txtAele.Value = ""
        '
        'txtAele2
        '
        Me.txtAele2.Enabled = False
        Me.txtAele2.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAele2.IS_NextFocus = True
        Me.txtAele2.IS_No_Clear = False
        Me.txtAele2.IS_Number = ESH.Tools.Textbox.Noe_Text.T_All
        Me.txtAele2.IS_Validate = False
        Me.txtAele2.Location = New System.Drawing.Point(26, 197)
        Me.txtAele2.MaxLength = 15
        Me.txtAele2.Name = "txtAele2"
        Me.txtAele2.Size = New System.Drawing.Size(200, 29)
        Me.txtAele2.TabIndex = 98
        Me.txtAele2.Value = ""
        '
        'Z_Price11
        '
        Me.Z_Price11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price11.Enabled = False
        Me.Z_Price11.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Price11.ForeColor = System.Drawing.Color.Blue
        Me.Z_Price11.IS_Big_Price = False
        Me.Z_Price11.IS_Focus_Format = True
        Me.Z_Price11.IS_NextFocus = True
        Me.Z_Price11.Location = New System.Drawing.Point(281, 170)
        Me.Z_Price11.Name = "Z_Price11"
        Me.Z_Price11.Size = New System.Drawing.Size(200, 27)
        Me.Z_Price11.TabIndex = 94
        Me.Z_Price11.text = "0"
        Me.Z_Price11.Value = 0
        Me.Z_Price11.z_Price = 0
        Me.Z_Price11.z_RedOnly = False
        '
        'CHB_Maskan
        '
        Me.CHB_Maskan.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Maskan.IS_NextFocus = True
        Me.CHB_Maskan.Location = New System.Drawing.Point(508, 237)
        Me.CHB_Maskan.Name = "CHB_Maskan"
        Me.CHB_Maskan.Size = New System.Drawing.Size(126, 27)
        Me.CHB_Maskan.TabIndex = 24
        Me.CHB_Maskan.Text = "وضعیت مسکن:"
        Me.CHB_Maskan.UseVisualStyleBackColor = False
        '
        'CHB_Bime_Takmili
        '
        Me.CHB_Bime_Takmili.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Bime_Takmili.IS_NextFocus = True
        Me.CHB_Bime_Takmili.Location = New System.Drawing.Point(508, 399)
        Me.CHB_Bime_Takmili.Name = "CHB_Bime_Takmili"
        Me.CHB_Bime_Takmili.Size = New System.Drawing.Size(126, 27)
        Me.CHB_Bime_Takmili.TabIndex = 42
        Me.CHB_Bime_Takmili.Text = "بیمه تکمیلی:"
        Me.CHB_Bime_Takmili.UseVisualStyleBackColor = False
        '
        'Z_Price12
        '
        Me.Z_Price12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price12.Enabled = False
        Me.Z_Price12.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Price12.ForeColor = System.Drawing.Color.Blue
        Me.Z_Price12.IS_Big_Price = False
        Me.Z_Price12.IS_Focus_Format = True
        Me.Z_Price12.IS_NextFocus = True
        Me.Z_Price12.Location = New System.Drawing.Point(26, 170)
        Me.Z_Price12.Name = "Z_Price12"
        Me.Z_Price12.Size = New System.Drawing.Size(200, 27)
        Me.Z_Price12.TabIndex = 95
        Me.Z_Price12.text = "0"
        Me.Z_Price12.Value = 0
        Me.Z_Price12.z_Price = 0
        Me.Z_Price12.z_RedOnly = False
        '
        'Z_List_Sabeghe
        '
        Me.Z_List_Sabeghe.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Sabeghe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_List_Sabeghe.Caption = "سابقه بیماری در خانواده:"
        Me.Z_List_Sabeghe.Caption_Visible = False
        Me.Z_List_Sabeghe.Enabled = False
        Me.Z_List_Sabeghe.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Sabeghe.ID = ""
        Me.Z_List_Sabeghe.ID_Full = ""
        Me.Z_List_Sabeghe.IS_User_List = False
        Me.Z_List_Sabeghe.Location = New System.Drawing.Point(26, 283)
        Me.Z_List_Sabeghe.Name = "Z_List_Sabeghe"
        Me.Z_List_Sabeghe.Noe_SC = 118
        Me.Z_List_Sabeghe.SH_Caption = Nothing
        Me.Z_List_Sabeghe.SH_SQL = Nothing
        Me.Z_List_Sabeghe.Size = New System.Drawing.Size(455, 27)
        Me.Z_List_Sabeghe.TabIndex = 105
        Me.Z_List_Sabeghe.Value = ""
        '
        'Z_List_Daro
        '
        Me.Z_List_Daro.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Daro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_List_Daro.Caption = "داروی مصرفی:"
        Me.Z_List_Daro.Caption_Visible = False
        Me.Z_List_Daro.Enabled = False
        Me.Z_List_Daro.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Daro.ID = ""
        Me.Z_List_Daro.ID_Full = ""
        Me.Z_List_Daro.IS_User_List = False
        Me.Z_List_Daro.Location = New System.Drawing.Point(26, 256)
        Me.Z_List_Daro.Name = "Z_List_Daro"
        Me.Z_List_Daro.Noe_SC = 127
        Me.Z_List_Daro.SH_Caption = Nothing
        Me.Z_List_Daro.SH_SQL = Nothing
        Me.Z_List_Daro.Size = New System.Drawing.Size(455, 27)
        Me.Z_List_Daro.TabIndex = 103
        Me.Z_List_Daro.Value = ""
        '
        'CHB_City_Dializ
        '
        Me.CHB_City_Dializ.BackColor = System.Drawing.Color.Transparent
        Me.CHB_City_Dializ.IS_NextFocus = True
        Me.CHB_City_Dializ.Location = New System.Drawing.Point(510, 103)
        Me.CHB_City_Dializ.Name = "CHB_City_Dializ"
        Me.CHB_City_Dializ.Size = New System.Drawing.Size(126, 27)
        Me.CHB_City_Dializ.TabIndex = 54
        Me.CHB_City_Dializ.Text = "شهر دیالیز: "
        Me.CHB_City_Dializ.UseVisualStyleBackColor = False
        '
        'CHB_Hepatit
        '
        Me.CHB_Hepatit.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Hepatit.IS_NextFocus = True
        Me.CHB_Hepatit.Location = New System.Drawing.Point(510, 76)
        Me.CHB_Hepatit.Name = "CHB_Hepatit"
        Me.CHB_Hepatit.Size = New System.Drawing.Size(126, 27)
        Me.CHB_Hepatit.TabIndex = 51
        Me.CHB_Hepatit.Text = "هپاتیت:"
        Me.CHB_Hepatit.UseVisualStyleBackColor = False
        '
        'CHB_Dializ
        '
        Me.CHB_Dializ.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Dializ.IS_NextFocus = True
        Me.CHB_Dializ.Location = New System.Drawing.Point(510, 49)
        Me.CHB_Dializ.Name = "CHB_Dializ"
        Me.CHB_Dializ.Size = New System.Drawing.Size(126, 27)
        Me.CHB_Dializ.TabIndex = 48
        Me.CHB_Dializ.Text = "نوع دیالیز:"
        Me.CHB_Dializ.UseVisualStyleBackColor = False
        '
        'CHB_Elat
        '
        Me.CHB_Elat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Elat.IS_NextFocus = True
        Me.CHB_Elat.Location = New System.Drawing.Point(510, 22)
        Me.CHB_Elat.Name = "CHB_Elat"
        Me.CHB_Elat.Size = New System.Drawing.Size(126, 27)
        Me.CHB_Elat.TabIndex = 45
        Me.CHB_Elat.Text = "علت بیماری:"
        Me.CHB_Elat.UseVisualStyleBackColor = False
        '
        'CHB_Tahsilat_H
        '
        Me.CHB_Tahsilat_H.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Tahsilat_H.IS_NextFocus = True
        Me.CHB_Tahsilat_H.Location = New System.Drawing.Point(508, 345)
        Me.CHB_Tahsilat_H.Name = "CHB_Tahsilat_H"
        Me.CHB_Tahsilat_H.Size = New System.Drawing.Size(126, 27)
        Me.CHB_Tahsilat_H.TabIndex = 36
        Me.CHB_Tahsilat_H.Text = "تحصیلات سرپرست:"
        Me.CHB_Tahsilat_H.UseVisualStyleBackColor = False
        '
        'CHB_Jop_H
        '
        Me.CHB_Jop_H.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Jop_H.IS_NextFocus = True
        Me.CHB_Jop_H.Location = New System.Drawing.Point(508, 318)
        Me.CHB_Jop_H.Name = "CHB_Jop_H"
        Me.CHB_Jop_H.Size = New System.Drawing.Size(126, 27)
        Me.CHB_Jop_H.TabIndex = 33
        Me.CHB_Jop_H.Text = "شغل همسر:"
        Me.CHB_Jop_H.UseVisualStyleBackColor = False
        '
        'CHB_Bime
        '
        Me.CHB_Bime.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Bime.IS_NextFocus = True
        Me.CHB_Bime.Location = New System.Drawing.Point(508, 372)
        Me.CHB_Bime.Name = "CHB_Bime"
        Me.CHB_Bime.Size = New System.Drawing.Size(126, 27)
        Me.CHB_Bime.TabIndex = 39
        Me.CHB_Bime.Text = "بیمه:"
        Me.CHB_Bime.UseVisualStyleBackColor = False
        '
        'CHB_Jop_P
        '
        Me.CHB_Jop_P.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Jop_P.IS_NextFocus = True
        Me.CHB_Jop_P.Location = New System.Drawing.Point(508, 291)
        Me.CHB_Jop_P.Name = "CHB_Jop_P"
        Me.CHB_Jop_P.Size = New System.Drawing.Size(126, 27)
        Me.CHB_Jop_P.TabIndex = 30
        Me.CHB_Jop_P.Text = "شغل پدر:"
        Me.CHB_Jop_P.UseVisualStyleBackColor = False
        '
        'Chb_Tahol
        '
        Me.Chb_Tahol.BackColor = System.Drawing.Color.Transparent
        Me.Chb_Tahol.IS_NextFocus = True
        Me.Chb_Tahol.Location = New System.Drawing.Point(508, 264)
        Me.Chb_Tahol.Name = "Chb_Tahol"
        Me.Chb_Tahol.Size = New System.Drawing.Size(126, 27)
        Me.Chb_Tahol.TabIndex = 27
        Me.Chb_Tahol.Text = "تاهل:"
        Me.Chb_Tahol.UseVisualStyleBackColor = False
        '
        'lblaz_T_Dializ
        '
        Me.lblaz_T_Dializ.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_T_Dializ.Enabled = False
        Me.lblaz_T_Dializ.Location = New System.Drawing.Point(510, 224)
        Me.lblaz_T_Dializ.Name = "lblaz_T_Dializ"
        Me.lblaz_T_Dializ.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_T_Dializ.Size = New System.Drawing.Size(18, 27)
        Me.lblaz_T_Dializ.TabIndex = 257
        Me.lblaz_T_Dializ.Text = "از"
        '
        'lblaz_Aele
        '
        Me.lblaz_Aele.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Aele.Enabled = False
        Me.lblaz_Aele.Location = New System.Drawing.Point(510, 197)
        Me.lblaz_Aele.Name = "lblaz_Aele"
        Me.lblaz_Aele.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Aele.Size = New System.Drawing.Size(18, 27)
        Me.lblaz_Aele.TabIndex = 256
        Me.lblaz_Aele.Text = "از"
        '
        'lblaz_Price
        '
        Me.lblaz_Price.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_Price.Enabled = False
        Me.lblaz_Price.Location = New System.Drawing.Point(510, 170)
        Me.lblaz_Price.Name = "lblaz_Price"
        Me.lblaz_Price.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_Price.Size = New System.Drawing.Size(18, 27)
        Me.lblaz_Price.TabIndex = 255
        Me.lblaz_Price.Text = "از"
        '
        'lblaz_D_Fote
        '
        Me.lblaz_D_Fote.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D_Fote.Enabled = False
        Me.lblaz_D_Fote.Location = New System.Drawing.Point(510, 131)
        Me.lblaz_D_Fote.Name = "lblaz_D_Fote"
        Me.lblaz_D_Fote.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D_Fote.Size = New System.Drawing.Size(18, 27)
        Me.lblaz_D_Fote.TabIndex = 254
        Me.lblaz_D_Fote.Text = "از"
        '
        'lblaz_D_Dializ
        '
        Me.lblaz_D_Dializ.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D_Dializ.Enabled = False
        Me.lblaz_D_Dializ.Location = New System.Drawing.Point(510, 104)
        Me.lblaz_D_Dializ.Name = "lblaz_D_Dializ"
        Me.lblaz_D_Dializ.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D_Dializ.Size = New System.Drawing.Size(18, 27)
        Me.lblaz_D_Dializ.TabIndex = 253
        Me.lblaz_D_Dializ.Text = "از"
        '
        'CHB_T_Dializ
        '
        Me.CHB_T_Dializ.BackColor = System.Drawing.Color.Transparent
        Me.CHB_T_Dializ.IS_NextFocus = True
        Me.CHB_T_Dializ.Location = New System.Drawing.Point(535, 224)
        Me.CHB_T_Dializ.Name = "CHB_T_Dializ"
        Me.CHB_T_Dializ.Size = New System.Drawing.Size(104, 27)
        Me.CHB_T_Dializ.TabIndex = 99
        Me.CHB_T_Dializ.Text = "تعداد دیالیز:"
        Me.CHB_T_Dializ.UseVisualStyleBackColor = False
        '
        'CHB_Aele
        '
        Me.CHB_Aele.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Aele.IS_NextFocus = True
        Me.CHB_Aele.Location = New System.Drawing.Point(535, 197)
        Me.CHB_Aele.Name = "CHB_Aele"
        Me.CHB_Aele.Size = New System.Drawing.Size(104, 27)
        Me.CHB_Aele.TabIndex = 96
        Me.CHB_Aele.Text = "تعداد عائله:"
        Me.CHB_Aele.UseVisualStyleBackColor = False
        '
        'CHB_Price
        '
        Me.CHB_Price.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Price.IS_NextFocus = True
        Me.CHB_Price.Location = New System.Drawing.Point(535, 170)
        Me.CHB_Price.Name = "CHB_Price"
        Me.CHB_Price.Size = New System.Drawing.Size(104, 27)
        Me.CHB_Price.TabIndex = 93
        Me.CHB_Price.Text = "مبلغ مستمری:"
        Me.CHB_Price.UseVisualStyleBackColor = False
        '
        'CHB_D_Fote
        '
        Me.CHB_D_Fote.BackColor = System.Drawing.Color.Transparent
        Me.CHB_D_Fote.IS_NextFocus = True
        Me.CHB_D_Fote.Location = New System.Drawing.Point(535, 131)
        Me.CHB_D_Fote.Name = "CHB_D_Fote"
        Me.CHB_D_Fote.Size = New System.Drawing.Size(104, 27)
        Me.CHB_D_Fote.TabIndex = 90
        Me.CHB_D_Fote.Text = "تاریخ فوت:"
        Me.CHB_D_Fote.UseVisualStyleBackColor = False
        '
        'CHB_D_Dializ
        '
        Me.CHB_D_Dializ.BackColor = System.Drawing.Color.Transparent
        Me.CHB_D_Dializ.IS_NextFocus = True
        Me.CHB_D_Dializ.Location = New System.Drawing.Point(535, 104)
        Me.CHB_D_Dializ.Name = "CHB_D_Dializ"
        Me.CHB_D_Dializ.Size = New System.Drawing.Size(104, 27)
        Me.CHB_D_Dializ.TabIndex = 87
        Me.CHB_D_Dializ.Text = "تاریخ دیالیز:"
        Me.CHB_D_Dializ.UseVisualStyleBackColor = False
        '
        'CHB_D_Start
        '
        Me.CHB_D_Start.BackColor = System.Drawing.Color.Transparent
        Me.CHB_D_Start.IS_NextFocus = True
        Me.CHB_D_Start.Location = New System.Drawing.Point(535, 77)
        Me.CHB_D_Start.Name = "CHB_D_Start"
        Me.CHB_D_Start.Size = New System.Drawing.Size(104, 27)
        Me.CHB_D_Start.TabIndex = 84
        Me.CHB_D_Start.Text = "تاریخ بیماری:"
        Me.CHB_D_Start.UseVisualStyleBackColor = False
        '
        'lblaz_D_Start
        '
        Me.lblaz_D_Start.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D_Start.Enabled = False
        Me.lblaz_D_Start.Location = New System.Drawing.Point(510, 77)
        Me.lblaz_D_Start.Name = "lblaz_D_Start"
        Me.lblaz_D_Start.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D_Start.Size = New System.Drawing.Size(18, 27)
        Me.lblaz_D_Start.TabIndex = 246
        Me.lblaz_D_Start.Text = "از"
        '
        'CHB_D_Tavalod
        '
        Me.CHB_D_Tavalod.BackColor = System.Drawing.Color.Transparent
        Me.CHB_D_Tavalod.IS_NextFocus = True
        Me.CHB_D_Tavalod.Location = New System.Drawing.Point(535, 43)
        Me.CHB_D_Tavalod.Name = "CHB_D_Tavalod"
        Me.CHB_D_Tavalod.Size = New System.Drawing.Size(104, 27)
        Me.CHB_D_Tavalod.TabIndex = 81
        Me.CHB_D_Tavalod.Text = "تاریخ تولد:"
        Me.CHB_D_Tavalod.UseVisualStyleBackColor = False
        '
        'lblaz_D_Tavalod
        '
        Me.lblaz_D_Tavalod.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D_Tavalod.Enabled = False
        Me.lblaz_D_Tavalod.Location = New System.Drawing.Point(510, 43)
        Me.lblaz_D_Tavalod.Name = "lblaz_D_Tavalod"
        Me.lblaz_D_Tavalod.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D_Tavalod.Size = New System.Drawing.Size(18, 27)
        Me.lblaz_D_Tavalod.TabIndex = 244
        Me.lblaz_D_Tavalod.Text = "از"
        '
        'CHB_D_M
        '
        Me.CHB_D_M.BackColor = System.Drawing.Color.Transparent
        Me.CHB_D_M.IS_NextFocus = True
        Me.CHB_D_M.Location = New System.Drawing.Point(535, 16)
        Me.CHB_D_M.Name = "CHB_D_M"
        Me.CHB_D_M.Size = New System.Drawing.Size(104, 27)
        Me.CHB_D_M.TabIndex = 78
        Me.CHB_D_M.Text = "تاریخ ثبت:"
        Me.CHB_D_M.UseVisualStyleBackColor = False
        '
        'CHB_Fote
        '
        Me.CHB_Fote.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Fote.IS_NextFocus = True
        Me.CHB_Fote.Location = New System.Drawing.Point(532, 298)
        Me.CHB_Fote.Name = "CHB_Fote"
        Me.CHB_Fote.Size = New System.Drawing.Size(104, 27)
        Me.CHB_Fote.TabIndex = 75
        Me.CHB_Fote.Text = "علت فوت:"
        Me.CHB_Fote.UseVisualStyleBackColor = False
        '
        'lblaz_D_M
        '
        Me.lblaz_D_M.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_D_M.Enabled = False
        Me.lblaz_D_M.Location = New System.Drawing.Point(510, 16)
        Me.lblaz_D_M.Name = "lblaz_D_M"
        Me.lblaz_D_M.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_D_M.Size = New System.Drawing.Size(18, 27)
        Me.lblaz_D_M.TabIndex = 241
        Me.lblaz_D_M.Text = "از"
        '
        'CHB_Bank
        '
        Me.CHB_Bank.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Bank.IS_NextFocus = True
        Me.CHB_Bank.Location = New System.Drawing.Point(532, 271)
        Me.CHB_Bank.Name = "CHB_Bank"
        Me.CHB_Bank.Size = New System.Drawing.Size(104, 27)
        Me.CHB_Bank.TabIndex = 72
        Me.CHB_Bank.Text = "بانک:"
        Me.CHB_Bank.UseVisualStyleBackColor = False
        '
        'CHB_Prdakht
        '
        Me.CHB_Prdakht.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Prdakht.IS_NextFocus = True
        Me.CHB_Prdakht.Location = New System.Drawing.Point(532, 244)
        Me.CHB_Prdakht.Name = "CHB_Prdakht"
        Me.CHB_Prdakht.Size = New System.Drawing.Size(104, 27)
        Me.CHB_Prdakht.TabIndex = 69
        Me.CHB_Prdakht.Text = "شیوه پرداخت:"
        Me.CHB_Prdakht.UseVisualStyleBackColor = False
        '
        'CHB_Vaziat
        '
        Me.CHB_Vaziat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Vaziat.IS_NextFocus = True
        Me.CHB_Vaziat.Location = New System.Drawing.Point(532, 217)
        Me.CHB_Vaziat.Name = "CHB_Vaziat"
        Me.CHB_Vaziat.Size = New System.Drawing.Size(104, 27)
        Me.CHB_Vaziat.TabIndex = 66
        Me.CHB_Vaziat.Text = "وضعیت مستمری:"
        Me.CHB_Vaziat.UseVisualStyleBackColor = False
        '
        'CHB_Other
        '
        Me.CHB_Other.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Other.IS_NextFocus = True
        Me.CHB_Other.Location = New System.Drawing.Point(532, 190)
        Me.CHB_Other.Name = "CHB_Other"
        Me.CHB_Other.Size = New System.Drawing.Size(104, 27)
        Me.CHB_Other.TabIndex = 63
        Me.CHB_Other.Text = "بیماری خاص:"
        Me.CHB_Other.UseVisualStyleBackColor = False
        '
        'CHB_Rejim
        '
        Me.CHB_Rejim.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Rejim.IS_NextFocus = True
        Me.CHB_Rejim.Location = New System.Drawing.Point(532, 163)
        Me.CHB_Rejim.Name = "CHB_Rejim"
        Me.CHB_Rejim.Size = New System.Drawing.Size(104, 27)
        Me.CHB_Rejim.TabIndex = 60
        Me.CHB_Rejim.Text = "رژیم غذایی:"
        Me.CHB_Rejim.UseVisualStyleBackColor = False
        '
        'CHB_Jesmi
        '
        Me.CHB_Jesmi.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Jesmi.IS_NextFocus = True
        Me.CHB_Jesmi.Location = New System.Drawing.Point(532, 136)
        Me.CHB_Jesmi.Name = "CHB_Jesmi"
        Me.CHB_Jesmi.Size = New System.Drawing.Size(104, 27)
        Me.CHB_Jesmi.TabIndex = 57
        Me.CHB_Jesmi.Text = "فعالیت جسمی:"
        Me.CHB_Jesmi.UseVisualStyleBackColor = False
        '
        'lblta_T_Dializ
        '
        Me.lblta_T_Dializ.BackColor = System.Drawing.Color.Transparent
        Me.lblta_T_Dializ.Enabled = False
        Me.lblta_T_Dializ.Location = New System.Drawing.Point(231, 226)
        Me.lblta_T_Dializ.Name = "lblta_T_Dializ"
        Me.lblta_T_Dializ.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta_T_Dializ.Size = New System.Drawing.Size(22, 27)
        Me.lblta_T_Dializ.TabIndex = 281
        Me.lblta_T_Dializ.Text = "تا"
        '
        'lblta_Aele
        '
        Me.lblta_Aele.BackColor = System.Drawing.Color.Transparent
        Me.lblta_Aele.Enabled = False
        Me.lblta_Aele.Location = New System.Drawing.Point(231, 199)
        Me.lblta_Aele.Name = "lblta_Aele"
        Me.lblta_Aele.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta_Aele.Size = New System.Drawing.Size(22, 27)
        Me.lblta_Aele.TabIndex = 280
        Me.lblta_Aele.Text = "تا"
        '
        'lblta_Price
        '
        Me.lblta_Price.BackColor = System.Drawing.Color.Transparent
        Me.lblta_Price.Enabled = False
        Me.lblta_Price.Location = New System.Drawing.Point(231, 172)
        Me.lblta_Price.Name = "lblta_Price"
        Me.lblta_Price.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblta_Price.Size = New System.Drawing.Size(22, 27)
        Me.lblta_Price.TabIndex = 279
        Me.lblta_Price.Text = "تا"
        '
        'lblTa_D_Fote
        '
        Me.lblTa_D_Fote.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_D_Fote.Enabled = False
        Me.lblTa_D_Fote.Location = New System.Drawing.Point(231, 133)
        Me.lblTa_D_Fote.Name = "lblTa_D_Fote"
        Me.lblTa_D_Fote.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_D_Fote.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_D_Fote.TabIndex = 278
        Me.lblTa_D_Fote.Text = "تا"
        '
        'lblTa_D_Dializ
        '
        Me.lblTa_D_Dializ.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_D_Dializ.Enabled = False
        Me.lblTa_D_Dializ.Location = New System.Drawing.Point(231, 106)
        Me.lblTa_D_Dializ.Name = "lblTa_D_Dializ"
        Me.lblTa_D_Dializ.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_D_Dializ.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_D_Dializ.TabIndex = 277
        Me.lblTa_D_Dializ.Text = "تا"
        '
        'lblTa_D_Start
        '
        Me.lblTa_D_Start.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_D_Start.Enabled = False
        Me.lblTa_D_Start.Location = New System.Drawing.Point(231, 79)
        Me.lblTa_D_Start.Name = "lblTa_D_Start"
        Me.lblTa_D_Start.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_D_Start.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_D_Start.TabIndex = 276
        Me.lblTa_D_Start.Text = "تا"
        '
        'lblTa_D_Tavalod
        '
        Me.lblTa_D_Tavalod.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_D_Tavalod.Enabled = False
        Me.lblTa_D_Tavalod.Location = New System.Drawing.Point(231, 45)
        Me.lblTa_D_Tavalod.Name = "lblTa_D_Tavalod"
        Me.lblTa_D_Tavalod.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_D_Tavalod.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_D_Tavalod.TabIndex = 275
        Me.lblTa_D_Tavalod.Text = "تا"
        '
        'lblTa_D_M
        '
        Me.lblTa_D_M.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_D_M.Enabled = False
        Me.lblTa_D_M.Location = New System.Drawing.Point(231, 18)
        Me.lblTa_D_M.Name = "lblTa_D_M"
        Me.lblTa_D_M.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_D_M.Size = New System.Drawing.Size(22, 27)
        Me.lblTa_D_M.TabIndex = 274
        Me.lblTa_D_M.Text = "تا"
        '
        'CHB_C_Blod
        '
        Me.CHB_C_Blod.BackColor = System.Drawing.Color.Transparent
        Me.CHB_C_Blod.IS_NextFocus = True
        Me.CHB_C_Blod.Location = New System.Drawing.Point(400, 332)
        Me.CHB_C_Blod.Name = "CHB_C_Blod"
        Me.CHB_C_Blod.Size = New System.Drawing.Size(91, 27)
        Me.CHB_C_Blod.TabIndex = 108
        Me.CHB_C_Blod.Text = "گروه خونی:"
        Me.CHB_C_Blod.UseVisualStyleBackColor = False
        '
        'CHB_C_Jens
        '
        Me.CHB_C_Jens.BackColor = System.Drawing.Color.Transparent
        Me.CHB_C_Jens.IS_NextFocus = True
        Me.CHB_C_Jens.Location = New System.Drawing.Point(565, 332)
        Me.CHB_C_Jens.Name = "CHB_C_Jens"
        Me.CHB_C_Jens.Size = New System.Drawing.Size(72, 27)
        Me.CHB_C_Jens.TabIndex = 106
        Me.CHB_C_Jens.Text = "جنسیت:"
        Me.CHB_C_Jens.UseVisualStyleBackColor = False
        '
        'Chb_List_Sabeghe
        '
        Me.Chb_List_Sabeghe.BackColor = System.Drawing.Color.Transparent
        Me.Chb_List_Sabeghe.IS_NextFocus = True
        Me.Chb_List_Sabeghe.Location = New System.Drawing.Point(535, 278)
        Me.Chb_List_Sabeghe.Name = "Chb_List_Sabeghe"
        Me.Chb_List_Sabeghe.Size = New System.Drawing.Size(104, 27)
        Me.Chb_List_Sabeghe.TabIndex = 104
        Me.Chb_List_Sabeghe.Text = "بیماری خانواده:"
        Me.Chb_List_Sabeghe.UseVisualStyleBackColor = False
        '
        'CHB_List_Daro
        '
        Me.CHB_List_Daro.BackColor = System.Drawing.Color.Transparent
        Me.CHB_List_Daro.IS_NextFocus = True
        Me.CHB_List_Daro.Location = New System.Drawing.Point(535, 251)
        Me.CHB_List_Daro.Name = "CHB_List_Daro"
        Me.CHB_List_Daro.Size = New System.Drawing.Size(104, 27)
        Me.CHB_List_Daro.TabIndex = 102
        Me.CHB_List_Daro.Text = "داروی مصرفی:"
        Me.CHB_List_Daro.UseVisualStyleBackColor = False
        '
        'Z_C_Erhash
        '
        Me.Z_C_Erhash.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Erhash.Enabled = False
        Me.Z_C_Erhash.FormattingEnabled = True
        Me.Z_C_Erhash.IS_NextFocus = True
        Me.Z_C_Erhash.Items.AddRange(New Object() {"+", "-", "*"})
        Me.Z_C_Erhash.Location = New System.Drawing.Point(179, 331)
        Me.Z_C_Erhash.Name = "Z_C_Erhash"
        Me.Z_C_Erhash.Size = New System.Drawing.Size(82, 29)
        Me.Z_C_Erhash.TabIndex = 111
        Me.Z_C_Erhash.Value = -1
        '
        'CHB_C_HIV
        '
        Me.CHB_C_HIV.AutoSize = True
        Me.CHB_C_HIV.IS_NextFocus = True
        Me.CHB_C_HIV.Location = New System.Drawing.Point(586, 369)
        Me.CHB_C_HIV.Name = "CHB_C_HIV"
        Me.CHB_C_HIV.Size = New System.Drawing.Size(51, 25)
        Me.CHB_C_HIV.TabIndex = 112
        Me.CHB_C_HIV.Text = "HIV"
        Me.CHB_C_HIV.UseVisualStyleBackColor = True
        '
        'Z_C_Blod
        '
        Me.Z_C_Blod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Blod.Enabled = False
        Me.Z_C_Blod.FormattingEnabled = True
        Me.Z_C_Blod.IS_NextFocus = True
        Me.Z_C_Blod.Items.AddRange(New Object() {"A", "B", "AB", "O", "X"})
        Me.Z_C_Blod.Location = New System.Drawing.Point(353, 331)
        Me.Z_C_Blod.Name = "Z_C_Blod"
        Me.Z_C_Blod.Size = New System.Drawing.Size(56, 29)
        Me.Z_C_Blod.TabIndex = 109
        Me.Z_C_Blod.Value = -1
        '
        'Z_C_Jens
        '
        Me.Z_C_Jens.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Jens.Enabled = False
        Me.Z_C_Jens.FormattingEnabled = True
        Me.Z_C_Jens.IS_NextFocus = True
        Me.Z_C_Jens.Items.AddRange(New Object() {"مرد", "زن"})
        Me.Z_C_Jens.Location = New System.Drawing.Point(493, 331)
        Me.Z_C_Jens.Name = "Z_C_Jens"
        Me.Z_C_Jens.Size = New System.Drawing.Size(76, 29)
        Me.Z_C_Jens.TabIndex = 107
        Me.Z_C_Jens.Value = -1
        '
        'txtDializ
        '
        Me.txtDializ.Enabled = False
        Me.txtDializ.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtDializ.IS_NextFocus = True
        Me.txtDializ.IS_No_Clear = False
        Me.txtDializ.IS_Number = ESH.Tools.Textbox.Noe_Text.T_All
        Me.txtDializ.IS_Validate = False
        Me.txtDializ.Location = New System.Drawing.Point(281, 226)
        Me.txtDializ.MaxLength = 15
        Me.txtDializ.Name = "txtDializ"
        Me.txtDializ.Size = New System.Drawing.Size(200, 29)
        Me.txtDializ.TabIndex = 100
        Me.txtDializ.Value = ""
        '
        'txtDializ2
        '
        Me.txtDializ2.Enabled = False
        Me.txtDializ2.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtDializ2.IS_NextFocus = True
        Me.txtDializ2.IS_No_Clear = False
        Me.txtDializ2.IS_Number = ESH.Tools.Textbox.Noe_Text.T_All
        Me.txtDializ2.IS_Validate = False
        Me.txtDializ2.Location = New System.Drawing.Point(26, 226)
        Me.txtDializ2.MaxLength = 15
        Me.txtDializ2.Name = "txtDializ2"
        Me.txtDializ2.Size = New System.Drawing.Size(200, 29)
        Me.txtDializ2.TabIndex = 101
        Me.txtDializ2.Value = ""
        '
        'CHB_C_Erhash
        '
        Me.CHB_C_Erhash.BackColor = System.Drawing.Color.Transparent
        Me.CHB_C_Erhash.IS_NextFocus = True
        Me.CHB_C_Erhash.Location = New System.Drawing.Point(279, 332)
        Me.CHB_C_Erhash.Name = "CHB_C_Erhash"
        Me.CHB_C_Erhash.Size = New System.Drawing.Size(69, 27)
        Me.CHB_C_Erhash.TabIndex = 110
        Me.CHB_C_Erhash.Text = "ارهاش:"
        Me.CHB_C_Erhash.UseVisualStyleBackColor = False
        '
        'Z_C_HIV
        '
        Me.Z_C_HIV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_HIV.Enabled = False
        Me.Z_C_HIV.FormattingEnabled = True
        Me.Z_C_HIV.IS_NextFocus = True
        Me.Z_C_HIV.Items.AddRange(New Object() {"Negative", "Posetive"})
        Me.Z_C_HIV.Location = New System.Drawing.Point(493, 367)
        Me.Z_C_HIV.Name = "Z_C_HIV"
        Me.Z_C_HIV.Size = New System.Drawing.Size(76, 29)
        Me.Z_C_HIV.TabIndex = 113
        Me.Z_C_HIV.Value = -1
        '
        'Z_C_BGN
        '
        Me.Z_C_BGN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_BGN.Enabled = False
        Me.Z_C_BGN.FormattingEnabled = True
        Me.Z_C_BGN.IS_NextFocus = True
        Me.Z_C_BGN.Items.AddRange(New Object() {"انتقالی", "فوتی", "دیالیز", "پیوند", "رد پیوند"})
        Me.Z_C_BGN.Location = New System.Drawing.Point(353, 367)
        Me.Z_C_BGN.Name = "Z_C_BGN"
        Me.Z_C_BGN.Size = New System.Drawing.Size(67, 29)
        Me.Z_C_BGN.TabIndex = 115
        Me.Z_C_BGN.Value = -1
        '
        'CHB_C_BGN
        '
        Me.CHB_C_BGN.AutoSize = True
        Me.CHB_C_BGN.IS_NextFocus = True
        Me.CHB_C_BGN.Location = New System.Drawing.Point(423, 369)
        Me.CHB_C_BGN.Name = "CHB_C_BGN"
        Me.CHB_C_BGN.Size = New System.Drawing.Size(68, 25)
        Me.CHB_C_BGN.TabIndex = 114
        Me.CHB_C_BGN.Text = "وضعیت:"
        Me.CHB_C_BGN.UseVisualStyleBackColor = True
        '
        'Z_C_Olaviat
        '
        Me.Z_C_Olaviat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Olaviat.Enabled = False
        Me.Z_C_Olaviat.FormattingEnabled = True
        Me.Z_C_Olaviat.IS_NextFocus = True
        Me.Z_C_Olaviat.Items.AddRange(New Object() {"1- عادی", "2", "3", "4", "5", "6", "7", "8", "9", "10-خیلی فوری"})
        Me.Z_C_Olaviat.Location = New System.Drawing.Point(179, 367)
        Me.Z_C_Olaviat.Name = "Z_C_Olaviat"
        Me.Z_C_Olaviat.Size = New System.Drawing.Size(82, 29)
        Me.Z_C_Olaviat.TabIndex = 283
        Me.Z_C_Olaviat.Value = -1
        '
        'CHB_Olaviat
        '
        Me.CHB_Olaviat.AutoSize = True
        Me.CHB_Olaviat.IS_NextFocus = True
        Me.CHB_Olaviat.Location = New System.Drawing.Point(257, 369)
        Me.CHB_Olaviat.Name = "CHB_Olaviat"
        Me.CHB_Olaviat.Size = New System.Drawing.Size(91, 25)
        Me.CHB_Olaviat.TabIndex = 284
        Me.CHB_Olaviat.Text = "اولویت پیوند:"
        Me.CHB_Olaviat.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(659, 466)
        Me.TabControl1.TabIndex = 285
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Z_Bimar2)
        Me.TabPage1.Controls.Add(Me.lblAz_Bimar)
        Me.TabPage1.Controls.Add(Me.CHB_Bimar)
        Me.TabPage1.Controls.Add(Me.CHB_Doctor)
        Me.TabPage1.Controls.Add(Me.CHB_Hosbital)
        Me.TabPage1.Controls.Add(Me.CHB_Meliat)
        Me.TabPage1.Controls.Add(Me.CHB_City)
        Me.TabPage1.Controls.Add(Me.CHB_Poshesh)
        Me.TabPage1.Controls.Add(Me.lblAz_Doctor)
        Me.TabPage1.Controls.Add(Me.lblAz_Hosbital)
        Me.TabPage1.Controls.Add(Me.lblTa_Bimar)
        Me.TabPage1.Controls.Add(Me.lblTa_Doctor)
        Me.TabPage1.Controls.Add(Me.lblTa_Hosbital)
        Me.TabPage1.Controls.Add(Me.CHB_Jop)
        Me.TabPage1.Controls.Add(Me.CHB_Tahsilat)
        Me.TabPage1.Controls.Add(Me.CHB_Maskan)
        Me.TabPage1.Controls.Add(Me.CHB_Bime_Takmili)
        Me.TabPage1.Controls.Add(Me.Chb_Tahol)
        Me.TabPage1.Controls.Add(Me.CHB_Jop_P)
        Me.TabPage1.Controls.Add(Me.CHB_Bime)
        Me.TabPage1.Controls.Add(Me.CHB_Jop_H)
        Me.TabPage1.Controls.Add(Me.CHB_Tahsilat_H)
        Me.TabPage1.Controls.Add(Me.Z_Doctor2)
        Me.TabPage1.Controls.Add(Me.Z_Hosbital2)
        Me.TabPage1.Controls.Add(Me.Z_Doctor)
        Me.TabPage1.Controls.Add(Me.Z_Bimar)
        Me.TabPage1.Controls.Add(Me.Z_SL_Meliat)
        Me.TabPage1.Controls.Add(Me.Z_SL_City)
        Me.TabPage1.Controls.Add(Me.Z_SL_Tahsilat)
        Me.TabPage1.Controls.Add(Me.Z_SL_Tahol)
        Me.TabPage1.Controls.Add(Me.Z_SL_Jop)
        Me.TabPage1.Controls.Add(Me.Z_SL_Bime)
        Me.TabPage1.Controls.Add(Me.Z_SL_Bime_Takmili)
        Me.TabPage1.Controls.Add(Me.Z_SL_Poshesh)
        Me.TabPage1.Controls.Add(Me.Z_SL_Maskan)
        Me.TabPage1.Controls.Add(Me.Z_SL_Jop_P)
        Me.TabPage1.Controls.Add(Me.Z_SL_Jop_H)
        Me.TabPage1.Controls.Add(Me.Z_SL_Tahsilat_H)
        Me.TabPage1.Controls.Add(Me.Z_Hosbital)
        Me.TabPage1.Location = New System.Drawing.Point(4, 30)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(651, 432)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "عمومی"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Z_Bimar2
        '
        Me.Z_Bimar2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bimar2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Bimar2.Caption = ""
        Me.Z_Bimar2.Enabled = False
        Me.Z_Bimar2.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bimar2.ID = "0"
        Me.Z_Bimar2.IS_NextFocus = True
        Me.Z_Bimar2.Location = New System.Drawing.Point(6, 21)
        Me.Z_Bimar2.Name = "Z_Bimar2"
        Me.Z_Bimar2.Name_Code = "Code_M"
        Me.Z_Bimar2.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Bimar2.Name_Table = "T_Bimaran"
        Me.Z_Bimar2.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Bimar
        Me.Z_Bimar2.NoeCode = 0
        Me.Z_Bimar2.Size = New System.Drawing.Size(200, 27)
        Me.Z_Bimar2.SQL = Nothing
        Me.Z_Bimar2.SQL_Shobe = Nothing
        Me.Z_Bimar2.TabIndex = 2
        Me.Z_Bimar2.Value = 0
        '
        'Z_Doctor2
        '
        Me.Z_Doctor2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Doctor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Doctor2.Caption = ""
        Me.Z_Doctor2.Enabled = False
        Me.Z_Doctor2.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Doctor2.ID = "0"
        Me.Z_Doctor2.IS_NextFocus = True
        Me.Z_Doctor2.Location = New System.Drawing.Point(6, 48)
        Me.Z_Doctor2.Name = "Z_Doctor2"
        Me.Z_Doctor2.Name_Code = "Code_Dr"
        Me.Z_Doctor2.Name_Name = "Name_Dr + ' ' + Fame_Dr"
        Me.Z_Doctor2.Name_Table = "T_Doctor"
        Me.Z_Doctor2.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Doctor
        Me.Z_Doctor2.NoeCode = 0
        Me.Z_Doctor2.Size = New System.Drawing.Size(200, 27)
        Me.Z_Doctor2.SQL = Nothing
        Me.Z_Doctor2.SQL_Shobe = Nothing
        Me.Z_Doctor2.TabIndex = 5
        Me.Z_Doctor2.Value = 0
        '
        'Z_Hosbital2
        '
        Me.Z_Hosbital2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hosbital2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Hosbital2.Caption = ""
        Me.Z_Hosbital2.Enabled = False
        Me.Z_Hosbital2.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hosbital2.ID = "0"
        Me.Z_Hosbital2.IS_NextFocus = True
        Me.Z_Hosbital2.Location = New System.Drawing.Point(6, 75)
        Me.Z_Hosbital2.Name = "Z_Hosbital2"
        Me.Z_Hosbital2.Name_Code = "Code_HB"
        Me.Z_Hosbital2.Name_Name = "Name_HB + ' - ' + dbo.Get_Child(Code_SL_City)"
        Me.Z_Hosbital2.Name_Table = "T_Hosbital"
        Me.Z_Hosbital2.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Hosbital
        Me.Z_Hosbital2.NoeCode = 0
        Me.Z_Hosbital2.Size = New System.Drawing.Size(200, 27)
        Me.Z_Hosbital2.SQL = Nothing
        Me.Z_Hosbital2.SQL_Shobe = Nothing
        Me.Z_Hosbital2.TabIndex = 8
        Me.Z_Hosbital2.Value = 0
        '
        'Z_Doctor
        '
        Me.Z_Doctor.BackColor = System.Drawing.Color.Transparent
        Me.Z_Doctor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Doctor.Caption = ""
        Me.Z_Doctor.Enabled = False
        Me.Z_Doctor.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Doctor.ID = "0"
        Me.Z_Doctor.IS_NextFocus = True
        Me.Z_Doctor.Location = New System.Drawing.Point(242, 48)
        Me.Z_Doctor.Name = "Z_Doctor"
        Me.Z_Doctor.Name_Code = "Code_Dr"
        Me.Z_Doctor.Name_Name = "Name_Dr + ' ' + Fame_Dr"
        Me.Z_Doctor.Name_Table = "T_Doctor"
        Me.Z_Doctor.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Doctor
        Me.Z_Doctor.NoeCode = 0
        Me.Z_Doctor.Size = New System.Drawing.Size(200, 27)
        Me.Z_Doctor.SQL = Nothing
        Me.Z_Doctor.SQL_Shobe = Nothing
        Me.Z_Doctor.TabIndex = 4
        Me.Z_Doctor.Value = 0
        '
        'Z_Bimar
        '
        Me.Z_Bimar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bimar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Bimar.Caption = ""
        Me.Z_Bimar.Enabled = False
        Me.Z_Bimar.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bimar.ID = "0"
        Me.Z_Bimar.IS_NextFocus = True
        Me.Z_Bimar.Location = New System.Drawing.Point(242, 21)
        Me.Z_Bimar.Name = "Z_Bimar"
        Me.Z_Bimar.Name_Code = "Code_M"
        Me.Z_Bimar.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Bimar.Name_Table = "T_Bimaran"
        Me.Z_Bimar.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Bimar
        Me.Z_Bimar.NoeCode = 0
        Me.Z_Bimar.Size = New System.Drawing.Size(200, 27)
        Me.Z_Bimar.SQL = Nothing
        Me.Z_Bimar.SQL_Shobe = Nothing
        Me.Z_Bimar.TabIndex = 1
        Me.Z_Bimar.Value = 0
        '
        'Z_SL_Meliat
        '
        Me.Z_SL_Meliat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Meliat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Meliat.Caption = "ملیت:"
        Me.Z_SL_Meliat.Enabled = False
        Me.Z_SL_Meliat.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Meliat.IS_NextFocus = True
        Me.Z_SL_Meliat.Location = New System.Drawing.Point(6, 102)
        Me.Z_SL_Meliat.Name = "Z_SL_Meliat"
        Me.Z_SL_Meliat.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Meliat
        Me.Z_SL_Meliat.Size = New System.Drawing.Size(496, 27)
        Me.Z_SL_Meliat.SQL_Filter = Nothing
        Me.Z_SL_Meliat.TabIndex = 10
        '
        'Z_SL_City
        '
        Me.Z_SL_City.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_City.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_City.Caption = "شهر محل سکونت:"
        Me.Z_SL_City.Enabled = False
        Me.Z_SL_City.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_City.IS_NextFocus = True
        Me.Z_SL_City.Location = New System.Drawing.Point(6, 129)
        Me.Z_SL_City.Name = "Z_SL_City"
        Me.Z_SL_City.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_City
        Me.Z_SL_City.Size = New System.Drawing.Size(496, 27)
        Me.Z_SL_City.SQL_Filter = Nothing
        Me.Z_SL_City.TabIndex = 13
        '
        'Z_SL_Tahsilat
        '
        Me.Z_SL_Tahsilat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Tahsilat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Tahsilat.Caption = "تحصیلات:"
        Me.Z_SL_Tahsilat.Enabled = False
        Me.Z_SL_Tahsilat.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Tahsilat.IS_NextFocus = True
        Me.Z_SL_Tahsilat.Location = New System.Drawing.Point(6, 210)
        Me.Z_SL_Tahsilat.Name = "Z_SL_Tahsilat"
        Me.Z_SL_Tahsilat.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Tahsilat
        Me.Z_SL_Tahsilat.Size = New System.Drawing.Size(496, 27)
        Me.Z_SL_Tahsilat.SQL_Filter = Nothing
        Me.Z_SL_Tahsilat.TabIndex = 22
        '
        'Z_SL_Tahol
        '
        Me.Z_SL_Tahol.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Tahol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Tahol.Caption = "تاهل:"
        Me.Z_SL_Tahol.Enabled = False
        Me.Z_SL_Tahol.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Tahol.IS_NextFocus = True
        Me.Z_SL_Tahol.Location = New System.Drawing.Point(6, 264)
        Me.Z_SL_Tahol.Name = "Z_SL_Tahol"
        Me.Z_SL_Tahol.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Tahol
        Me.Z_SL_Tahol.Size = New System.Drawing.Size(496, 27)
        Me.Z_SL_Tahol.SQL_Filter = Nothing
        Me.Z_SL_Tahol.TabIndex = 28
        '
        'Z_SL_Jop
        '
        Me.Z_SL_Jop.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Jop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Jop.Caption = "شغل:"
        Me.Z_SL_Jop.Enabled = False
        Me.Z_SL_Jop.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Jop.IS_NextFocus = True
        Me.Z_SL_Jop.Location = New System.Drawing.Point(6, 183)
        Me.Z_SL_Jop.Name = "Z_SL_Jop"
        Me.Z_SL_Jop.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Jop
        Me.Z_SL_Jop.Size = New System.Drawing.Size(496, 27)
        Me.Z_SL_Jop.SQL_Filter = Nothing
        Me.Z_SL_Jop.TabIndex = 19
        '
        'Z_SL_Bime
        '
        Me.Z_SL_Bime.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Bime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Bime.Caption = "بیمه:"
        Me.Z_SL_Bime.Enabled = False
        Me.Z_SL_Bime.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Bime.IS_NextFocus = True
        Me.Z_SL_Bime.Location = New System.Drawing.Point(6, 372)
        Me.Z_SL_Bime.Name = "Z_SL_Bime"
        Me.Z_SL_Bime.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Bime
        Me.Z_SL_Bime.Size = New System.Drawing.Size(496, 27)
        Me.Z_SL_Bime.SQL_Filter = Nothing
        Me.Z_SL_Bime.TabIndex = 40
        '
        'Z_SL_Bime_Takmili
        '
        Me.Z_SL_Bime_Takmili.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Bime_Takmili.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Bime_Takmili.Caption = "بیمه تکمیلی:"
        Me.Z_SL_Bime_Takmili.Enabled = False
        Me.Z_SL_Bime_Takmili.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Bime_Takmili.IS_NextFocus = True
        Me.Z_SL_Bime_Takmili.Location = New System.Drawing.Point(6, 399)
        Me.Z_SL_Bime_Takmili.Name = "Z_SL_Bime_Takmili"
        Me.Z_SL_Bime_Takmili.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Bime_Takmili
        Me.Z_SL_Bime_Takmili.Size = New System.Drawing.Size(496, 27)
        Me.Z_SL_Bime_Takmili.SQL_Filter = Nothing
        Me.Z_SL_Bime_Takmili.TabIndex = 43
        '
        'Z_SL_Poshesh
        '
        Me.Z_SL_Poshesh.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Poshesh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Poshesh.Caption = "تحت پوشش:"
        Me.Z_SL_Poshesh.Enabled = False
        Me.Z_SL_Poshesh.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Poshesh.IS_NextFocus = True
        Me.Z_SL_Poshesh.Location = New System.Drawing.Point(6, 156)
        Me.Z_SL_Poshesh.Name = "Z_SL_Poshesh"
        Me.Z_SL_Poshesh.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Taht_Poshesh
        Me.Z_SL_Poshesh.Size = New System.Drawing.Size(496, 27)
        Me.Z_SL_Poshesh.SQL_Filter = Nothing
        Me.Z_SL_Poshesh.TabIndex = 16
        '
        'Z_SL_Maskan
        '
        Me.Z_SL_Maskan.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Maskan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Maskan.Caption = "وضعیت مسکن:"
        Me.Z_SL_Maskan.Enabled = False
        Me.Z_SL_Maskan.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Maskan.IS_NextFocus = True
        Me.Z_SL_Maskan.Location = New System.Drawing.Point(6, 237)
        Me.Z_SL_Maskan.Name = "Z_SL_Maskan"
        Me.Z_SL_Maskan.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Maskan
        Me.Z_SL_Maskan.Size = New System.Drawing.Size(496, 27)
        Me.Z_SL_Maskan.SQL_Filter = Nothing
        Me.Z_SL_Maskan.TabIndex = 25
        '
        'Z_SL_Jop_P
        '
        Me.Z_SL_Jop_P.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Jop_P.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Jop_P.Caption = "شغل پدر:"
        Me.Z_SL_Jop_P.Enabled = False
        Me.Z_SL_Jop_P.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Jop_P.IS_NextFocus = True
        Me.Z_SL_Jop_P.Location = New System.Drawing.Point(6, 291)
        Me.Z_SL_Jop_P.Name = "Z_SL_Jop_P"
        Me.Z_SL_Jop_P.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Jop
        Me.Z_SL_Jop_P.Size = New System.Drawing.Size(496, 27)
        Me.Z_SL_Jop_P.SQL_Filter = Nothing
        Me.Z_SL_Jop_P.TabIndex = 31
        '
        'Z_SL_Jop_H
        '
        Me.Z_SL_Jop_H.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Jop_H.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Jop_H.Caption = "شغل همسر:"
        Me.Z_SL_Jop_H.Enabled = False
        Me.Z_SL_Jop_H.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Jop_H.IS_NextFocus = True
        Me.Z_SL_Jop_H.Location = New System.Drawing.Point(6, 318)
        Me.Z_SL_Jop_H.Name = "Z_SL_Jop_H"
        Me.Z_SL_Jop_H.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Jop
        Me.Z_SL_Jop_H.Size = New System.Drawing.Size(496, 27)
        Me.Z_SL_Jop_H.SQL_Filter = Nothing
        Me.Z_SL_Jop_H.TabIndex = 34
        '
        'Z_SL_Tahsilat_H
        '
        Me.Z_SL_Tahsilat_H.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Tahsilat_H.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Tahsilat_H.Caption = "تحصیلات سرپرست:"
        Me.Z_SL_Tahsilat_H.Enabled = False
        Me.Z_SL_Tahsilat_H.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Tahsilat_H.IS_NextFocus = True
        Me.Z_SL_Tahsilat_H.Location = New System.Drawing.Point(6, 345)
        Me.Z_SL_Tahsilat_H.Name = "Z_SL_Tahsilat_H"
        Me.Z_SL_Tahsilat_H.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Tahsilat
        Me.Z_SL_Tahsilat_H.Size = New System.Drawing.Size(496, 27)
        Me.Z_SL_Tahsilat_H.SQL_Filter = Nothing
        Me.Z_SL_Tahsilat_H.TabIndex = 37
        '
        'Z_Hosbital
        '
        Me.Z_Hosbital.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hosbital.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Hosbital.Caption = ""
        Me.Z_Hosbital.Enabled = False
        Me.Z_Hosbital.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hosbital.ID = "0"
        Me.Z_Hosbital.IS_NextFocus = True
        Me.Z_Hosbital.Location = New System.Drawing.Point(242, 75)
        Me.Z_Hosbital.Name = "Z_Hosbital"
        Me.Z_Hosbital.Name_Code = "Code_HB"
        Me.Z_Hosbital.Name_Name = "Name_HB + ' - ' + dbo.Get_Child(Code_SL_City)"
        Me.Z_Hosbital.Name_Table = "T_Hosbital"
        Me.Z_Hosbital.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Hosbital
        Me.Z_Hosbital.NoeCode = 0
        Me.Z_Hosbital.Size = New System.Drawing.Size(200, 27)
        Me.Z_Hosbital.SQL = Nothing
        Me.Z_Hosbital.SQL_Shobe = Nothing
        Me.Z_Hosbital.TabIndex = 7
        Me.Z_Hosbital.Value = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.CHB_Ostan2)
        Me.TabPage2.Controls.Add(Me.Z_SL_Ostan3)
        Me.TabPage2.Controls.Add(Me.CHB_Ostan)
        Me.TabPage2.Controls.Add(Me.Z_SL_Ostan1)
        Me.TabPage2.Controls.Add(Me.CHB_Elat)
        Me.TabPage2.Controls.Add(Me.CHB_Dializ)
        Me.TabPage2.Controls.Add(Me.CHB_Hepatit)
        Me.TabPage2.Controls.Add(Me.CHB_City_Dializ)
        Me.TabPage2.Controls.Add(Me.CHB_Jesmi)
        Me.TabPage2.Controls.Add(Me.CHB_Rejim)
        Me.TabPage2.Controls.Add(Me.CHB_Other)
        Me.TabPage2.Controls.Add(Me.CHB_Vaziat)
        Me.TabPage2.Controls.Add(Me.CHB_Prdakht)
        Me.TabPage2.Controls.Add(Me.CHB_Bank)
        Me.TabPage2.Controls.Add(Me.CHB_Fote)
        Me.TabPage2.Controls.Add(Me.Z_SL_Elat)
        Me.TabPage2.Controls.Add(Me.Z_SL_Dializ)
        Me.TabPage2.Controls.Add(Me.Z_SL_City_Dializ)
        Me.TabPage2.Controls.Add(Me.Z_SL_Hepatit)
        Me.TabPage2.Controls.Add(Me.Z_SL_Jesmi)
        Me.TabPage2.Controls.Add(Me.Z_SL_Vaziat)
        Me.TabPage2.Controls.Add(Me.Z_SL_Prdakht)
        Me.TabPage2.Controls.Add(Me.Z_SL_Bank)
        Me.TabPage2.Controls.Add(Me.Z_SL_Other)
        Me.TabPage2.Controls.Add(Me.Z_SL_Rejim)
        Me.TabPage2.Controls.Add(Me.Z_SL_Fote)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(651, 424)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "سلامتی"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'CHB_Ostan2
        '
        Me.CHB_Ostan2.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Ostan2.IS_NextFocus = True
        Me.CHB_Ostan2.Location = New System.Drawing.Point(510, 386)
        Me.CHB_Ostan2.Name = "CHB_Ostan2"
        Me.CHB_Ostan2.Size = New System.Drawing.Size(126, 27)
        Me.CHB_Ostan2.TabIndex = 279
        Me.CHB_Ostan2.Text = "استان محل دیالیز:"
        Me.CHB_Ostan2.UseVisualStyleBackColor = False
        '
        'Z_SL_Ostan3
        '
        Me.Z_SL_Ostan3.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Ostan3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Ostan3.Caption = "استان محل سکونت:"
        Me.Z_SL_Ostan3.Enabled = False
        Me.Z_SL_Ostan3.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Ostan3.IS_NextFocus = True
        Me.Z_SL_Ostan3.Location = New System.Drawing.Point(6, 386)
        Me.Z_SL_Ostan3.Name = "Z_SL_Ostan3"
        Me.Z_SL_Ostan3.Noe_Form = AltaVia.Z_Select.Noe_SMA.Ostan
        Me.Z_SL_Ostan3.Size = New System.Drawing.Size(452, 27)
        Me.Z_SL_Ostan3.SQL_Filter = Nothing
        Me.Z_SL_Ostan3.TabIndex = 280
        '
        'CHB_Ostan
        '
        Me.CHB_Ostan.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Ostan.IS_NextFocus = True
        Me.CHB_Ostan.Location = New System.Drawing.Point(510, 353)
        Me.CHB_Ostan.Name = "CHB_Ostan"
        Me.CHB_Ostan.Size = New System.Drawing.Size(126, 27)
        Me.CHB_Ostan.TabIndex = 274
        Me.CHB_Ostan.Text = "استان محل سکونت:"
        Me.CHB_Ostan.UseVisualStyleBackColor = False
        '
        'Z_SL_Ostan1
        '
        Me.Z_SL_Ostan1.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Ostan1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Ostan1.Caption = "استان محل سکونت:"
        Me.Z_SL_Ostan1.Enabled = False
        Me.Z_SL_Ostan1.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Ostan1.IS_NextFocus = True
        Me.Z_SL_Ostan1.Location = New System.Drawing.Point(6, 353)
        Me.Z_SL_Ostan1.Name = "Z_SL_Ostan1"
        Me.Z_SL_Ostan1.Noe_Form = AltaVia.Z_Select.Noe_SMA.Ostan
        Me.Z_SL_Ostan1.Size = New System.Drawing.Size(452, 27)
        Me.Z_SL_Ostan1.SQL_Filter = Nothing
        Me.Z_SL_Ostan1.TabIndex = 275
        '
        'Z_SL_Elat
        '
        Me.Z_SL_Elat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Elat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Elat.Caption = "علت بیماری:"
        Me.Z_SL_Elat.Enabled = False
        Me.Z_SL_Elat.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Elat.IS_NextFocus = True
        Me.Z_SL_Elat.Location = New System.Drawing.Point(6, 22)
        Me.Z_SL_Elat.Name = "Z_SL_Elat"
        Me.Z_SL_Elat.Noe_Form = AltaVia.Z_Select.Noe_SMA.B_Elat
        Me.Z_SL_Elat.Size = New System.Drawing.Size(452, 27)
        Me.Z_SL_Elat.SQL_Filter = Nothing
        Me.Z_SL_Elat.TabIndex = 46
        '
        'Z_SL_Dializ
        '
        Me.Z_SL_Dializ.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Dializ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Dializ.Caption = "نوع دیالیز:"
        Me.Z_SL_Dializ.Enabled = False
        Me.Z_SL_Dializ.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Dializ.IS_NextFocus = True
        Me.Z_SL_Dializ.Location = New System.Drawing.Point(6, 49)
        Me.Z_SL_Dializ.Name = "Z_SL_Dializ"
        Me.Z_SL_Dializ.Noe_Form = AltaVia.Z_Select.Noe_SMA.B_Noe_Dializ
        Me.Z_SL_Dializ.Size = New System.Drawing.Size(452, 27)
        Me.Z_SL_Dializ.SQL_Filter = Nothing
        Me.Z_SL_Dializ.TabIndex = 49
        '
        'Z_SL_City_Dializ
        '
        Me.Z_SL_City_Dializ.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_City_Dializ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_City_Dializ.Caption = "شهر دیالیز:  "
        Me.Z_SL_City_Dializ.Enabled = False
        Me.Z_SL_City_Dializ.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_City_Dializ.IS_NextFocus = True
        Me.Z_SL_City_Dializ.Location = New System.Drawing.Point(6, 103)
        Me.Z_SL_City_Dializ.Name = "Z_SL_City_Dializ"
        Me.Z_SL_City_Dializ.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_City
        Me.Z_SL_City_Dializ.Size = New System.Drawing.Size(452, 27)
        Me.Z_SL_City_Dializ.SQL_Filter = Nothing
        Me.Z_SL_City_Dializ.TabIndex = 55
        '
        'Z_SL_Hepatit
        '
        Me.Z_SL_Hepatit.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Hepatit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Hepatit.Caption = "هپاتیت:"
        Me.Z_SL_Hepatit.Enabled = False
        Me.Z_SL_Hepatit.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Hepatit.IS_NextFocus = True
        Me.Z_SL_Hepatit.Location = New System.Drawing.Point(6, 76)
        Me.Z_SL_Hepatit.Name = "Z_SL_Hepatit"
        Me.Z_SL_Hepatit.Noe_Form = AltaVia.Z_Select.Noe_SMA.B_Hepatit
        Me.Z_SL_Hepatit.Size = New System.Drawing.Size(452, 27)
        Me.Z_SL_Hepatit.SQL_Filter = Nothing
        Me.Z_SL_Hepatit.TabIndex = 52
        '
        'Z_SL_Jesmi
        '
        Me.Z_SL_Jesmi.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Jesmi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Jesmi.Caption = "فعالیت جسمی:"
        Me.Z_SL_Jesmi.Enabled = False
        Me.Z_SL_Jesmi.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Jesmi.IS_NextFocus = True
        Me.Z_SL_Jesmi.Location = New System.Drawing.Point(6, 136)
        Me.Z_SL_Jesmi.Name = "Z_SL_Jesmi"
        Me.Z_SL_Jesmi.Noe_Form = AltaVia.Z_Select.Noe_SMA.B_Jesmi
        Me.Z_SL_Jesmi.Size = New System.Drawing.Size(452, 27)
        Me.Z_SL_Jesmi.SQL_Filter = Nothing
        Me.Z_SL_Jesmi.TabIndex = 58
        '
        'Z_SL_Vaziat
        '
        Me.Z_SL_Vaziat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Vaziat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Vaziat.Caption = "وضعیت مستمری:"
        Me.Z_SL_Vaziat.Enabled = False
        Me.Z_SL_Vaziat.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Vaziat.IS_NextFocus = True
        Me.Z_SL_Vaziat.Location = New System.Drawing.Point(6, 217)
        Me.Z_SL_Vaziat.Name = "Z_SL_Vaziat"
        Me.Z_SL_Vaziat.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Vaziat
        Me.Z_SL_Vaziat.Size = New System.Drawing.Size(452, 27)
        Me.Z_SL_Vaziat.SQL_Filter = Nothing
        Me.Z_SL_Vaziat.TabIndex = 67
        '
        'Z_SL_Prdakht
        '
        Me.Z_SL_Prdakht.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Prdakht.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Prdakht.Caption = "شیوه پرداخت مستمری:"
        Me.Z_SL_Prdakht.Enabled = False
        Me.Z_SL_Prdakht.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Prdakht.IS_NextFocus = True
        Me.Z_SL_Prdakht.Location = New System.Drawing.Point(6, 244)
        Me.Z_SL_Prdakht.Name = "Z_SL_Prdakht"
        Me.Z_SL_Prdakht.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Pardakht
        Me.Z_SL_Prdakht.Size = New System.Drawing.Size(452, 27)
        Me.Z_SL_Prdakht.SQL_Filter = Nothing
        Me.Z_SL_Prdakht.TabIndex = 70
        '
        'Z_SL_Bank
        '
        Me.Z_SL_Bank.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Bank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Bank.Caption = "بانک:"
        Me.Z_SL_Bank.Enabled = False
        Me.Z_SL_Bank.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Bank.IS_NextFocus = True
        Me.Z_SL_Bank.Location = New System.Drawing.Point(6, 271)
        Me.Z_SL_Bank.Name = "Z_SL_Bank"
        Me.Z_SL_Bank.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Bank
        Me.Z_SL_Bank.Size = New System.Drawing.Size(452, 27)
        Me.Z_SL_Bank.SQL_Filter = Nothing
        Me.Z_SL_Bank.TabIndex = 73
        '
        'Z_SL_Other
        '
        Me.Z_SL_Other.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Other.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Other.Caption = "بیماری خاص:"
        Me.Z_SL_Other.Enabled = False
        Me.Z_SL_Other.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Other.IS_NextFocus = True
        Me.Z_SL_Other.Location = New System.Drawing.Point(6, 190)
        Me.Z_SL_Other.Name = "Z_SL_Other"
        Me.Z_SL_Other.Noe_Form = AltaVia.Z_Select.Noe_SMA.B_Other
        Me.Z_SL_Other.Size = New System.Drawing.Size(452, 27)
        Me.Z_SL_Other.SQL_Filter = Nothing
        Me.Z_SL_Other.TabIndex = 64
        '
        'Z_SL_Rejim
        '
        Me.Z_SL_Rejim.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Rejim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Rejim.Caption = "رژیم غذایی:"
        Me.Z_SL_Rejim.Enabled = False
        Me.Z_SL_Rejim.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Rejim.IS_NextFocus = True
        Me.Z_SL_Rejim.Location = New System.Drawing.Point(6, 163)
        Me.Z_SL_Rejim.Name = "Z_SL_Rejim"
        Me.Z_SL_Rejim.Noe_Form = AltaVia.Z_Select.Noe_SMA.B_Rejim
        Me.Z_SL_Rejim.Size = New System.Drawing.Size(452, 27)
        Me.Z_SL_Rejim.SQL_Filter = Nothing
        Me.Z_SL_Rejim.TabIndex = 61
        '
        'Z_SL_Fote
        '
        Me.Z_SL_Fote.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Fote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_SL_Fote.Caption = "علت فوت:"
        Me.Z_SL_Fote.Enabled = False
        Me.Z_SL_Fote.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_SL_Fote.IS_NextFocus = True
        Me.Z_SL_Fote.Location = New System.Drawing.Point(6, 298)
        Me.Z_SL_Fote.Name = "Z_SL_Fote"
        Me.Z_SL_Fote.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Fote
        Me.Z_SL_Fote.Size = New System.Drawing.Size(452, 27)
        Me.Z_SL_Fote.SQL_Filter = Nothing
        Me.Z_SL_Fote.TabIndex = 76
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.z_C_AM)
        Me.TabPage3.Controls.Add(Me.CHB_C_Am)
        Me.TabPage3.Controls.Add(Me.Z_C_Olaviat)
        Me.TabPage3.Controls.Add(Me.txtAele)
        Me.TabPage3.Controls.Add(Me.Z_C_Erhash)
        Me.TabPage3.Controls.Add(Me.CHB_Olaviat)
        Me.TabPage3.Controls.Add(Me.Z_C_BGN)
        Me.TabPage3.Controls.Add(Me.Z_Price11)
        Me.TabPage3.Controls.Add(Me.CHB_C_BGN)
        Me.TabPage3.Controls.Add(Me.Z_C_HIV)
        Me.TabPage3.Controls.Add(Me.CHB_C_HIV)
        Me.TabPage3.Controls.Add(Me.Z_List_Daro)
        Me.TabPage3.Controls.Add(Me.CHB_C_Erhash)
        Me.TabPage3.Controls.Add(Me.Z_List_Sabeghe)
        Me.TabPage3.Controls.Add(Me.txtDializ2)
        Me.TabPage3.Controls.Add(Me.lblaz_D_M)
        Me.TabPage3.Controls.Add(Me.txtDializ)
        Me.TabPage3.Controls.Add(Me.CHB_D_M)
        Me.TabPage3.Controls.Add(Me.lblaz_D_Tavalod)
        Me.TabPage3.Controls.Add(Me.CHB_D_Tavalod)
        Me.TabPage3.Controls.Add(Me.Z_Price12)
        Me.TabPage3.Controls.Add(Me.lblaz_D_Start)
        Me.TabPage3.Controls.Add(Me.CHB_D_Start)
        Me.TabPage3.Controls.Add(Me.CHB_D_Dializ)
        Me.TabPage3.Controls.Add(Me.CHB_D_Fote)
        Me.TabPage3.Controls.Add(Me.txtAele2)
        Me.TabPage3.Controls.Add(Me.CHB_Price)
        Me.TabPage3.Controls.Add(Me.Z_C_Jens)
        Me.TabPage3.Controls.Add(Me.CHB_Aele)
        Me.TabPage3.Controls.Add(Me.Z_C_Blod)
        Me.TabPage3.Controls.Add(Me.CHB_T_Dializ)
        Me.TabPage3.Controls.Add(Me.CHB_C_Blod)
        Me.TabPage3.Controls.Add(Me.lblaz_D_Dializ)
        Me.TabPage3.Controls.Add(Me.CHB_C_Jens)
        Me.TabPage3.Controls.Add(Me.lblaz_D_Fote)
        Me.TabPage3.Controls.Add(Me.Chb_List_Sabeghe)
        Me.TabPage3.Controls.Add(Me.lblaz_Price)
        Me.TabPage3.Controls.Add(Me.CHB_List_Daro)
        Me.TabPage3.Controls.Add(Me.lblaz_Aele)
        Me.TabPage3.Controls.Add(Me.lblta_T_Dializ)
        Me.TabPage3.Controls.Add(Me.lblaz_T_Dializ)
        Me.TabPage3.Controls.Add(Me.lblta_Aele)
        Me.TabPage3.Controls.Add(Me.lblTa_D_M)
        Me.TabPage3.Controls.Add(Me.lblta_Price)
        Me.TabPage3.Controls.Add(Me.lblTa_D_Tavalod)
        Me.TabPage3.Controls.Add(Me.lblTa_D_Fote)
        Me.TabPage3.Controls.Add(Me.lblTa_D_Start)
        Me.TabPage3.Controls.Add(Me.lblTa_D_Dializ)
        Me.TabPage3.Controls.Add(Me.Z_Date_M)
        Me.TabPage3.Controls.Add(Me.Z_D_Start)
        Me.TabPage3.Controls.Add(Me.Z_D_Tavalod)
        Me.TabPage3.Controls.Add(Me.Z_D_Dializ)
        Me.TabPage3.Controls.Add(Me.Z_D_Fote)
        Me.TabPage3.Controls.Add(Me.Z_D_Fote2)
        Me.TabPage3.Controls.Add(Me.Z_D_Dializ2)
        Me.TabPage3.Controls.Add(Me.Z_D_Start2)
        Me.TabPage3.Controls.Add(Me.Z_D_Tavalod2)
        Me.TabPage3.Controls.Add(Me.Z_Date_M2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 30)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(651, 432)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "متفرقه"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'z_C_AM
        '
        Me.z_C_AM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.z_C_AM.Enabled = False
        Me.z_C_AM.FormattingEnabled = True
        Me.z_C_AM.IS_NextFocus = True
        Me.z_C_AM.Items.AddRange(New Object() {"عام", "سادات"})
        Me.z_C_AM.Location = New System.Drawing.Point(29, 332)
        Me.z_C_AM.Name = "z_C_AM"
        Me.z_C_AM.Size = New System.Drawing.Size(54, 29)
        Me.z_C_AM.TabIndex = 286
        Me.z_C_AM.Value = -1
        '
        'CHB_C_Am
        '
        Me.CHB_C_Am.BackColor = System.Drawing.Color.Transparent
        Me.CHB_C_Am.IS_NextFocus = True
        Me.CHB_C_Am.Location = New System.Drawing.Point(75, 333)
        Me.CHB_C_Am.Name = "CHB_C_Am"
        Me.CHB_C_Am.Size = New System.Drawing.Size(98, 27)
        Me.CHB_C_Am.TabIndex = 285
        Me.CHB_C_Am.Text = "عام و سادات:"
        Me.CHB_C_Am.UseVisualStyleBackColor = False
        '
        'Z_Date_M
        '
        Me.Z_Date_M.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_M.Enabled = False
        Me.Z_Date_M.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Date_M.IS_NextFocus = True
        Me.Z_Date_M.Location = New System.Drawing.Point(281, 16)
        Me.Z_Date_M.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Z_Date_M.Name = "Z_Date_M"
        Me.Z_Date_M.Size = New System.Drawing.Size(200, 27)
        Me.Z_Date_M.TabIndex = 79
        Me.Z_Date_M.Value = "1387/01/01"
        Me.Z_Date_M.Z_IS_No_Roz = False
        Me.Z_Date_M.z_IS_No_Sale = True
        '
        'Z_D_Start
        '
        Me.Z_D_Start.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Start.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Start.Enabled = False
        Me.Z_D_Start.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Z_D_Start.IS_NextFocus = True
        Me.Z_D_Start.Location = New System.Drawing.Point(281, 77)
        Me.Z_D_Start.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Z_D_Start.Name = "Z_D_Start"
        Me.Z_D_Start.Size = New System.Drawing.Size(200, 27)
        Me.Z_D_Start.TabIndex = 85
        Me.Z_D_Start.Value = "1387/01/01"
        Me.Z_D_Start.Z_IS_No_Roz = False
        Me.Z_D_Start.z_IS_No_Sale = True
        '
        'Z_D_Tavalod
        '
        Me.Z_D_Tavalod.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Tavalod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Tavalod.Enabled = False
        Me.Z_D_Tavalod.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Z_D_Tavalod.IS_NextFocus = True
        Me.Z_D_Tavalod.Location = New System.Drawing.Point(281, 43)
        Me.Z_D_Tavalod.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Z_D_Tavalod.Name = "Z_D_Tavalod"
        Me.Z_D_Tavalod.Size = New System.Drawing.Size(200, 27)
        Me.Z_D_Tavalod.TabIndex = 82
        Me.Z_D_Tavalod.Value = "1387/01/01"
        Me.Z_D_Tavalod.Z_IS_No_Roz = False
        Me.Z_D_Tavalod.z_IS_No_Sale = True
        '
        'Z_D_Dializ
        '
        Me.Z_D_Dializ.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Dializ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Dializ.Enabled = False
        Me.Z_D_Dializ.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Z_D_Dializ.IS_NextFocus = True
        Me.Z_D_Dializ.Location = New System.Drawing.Point(281, 104)
        Me.Z_D_Dializ.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Z_D_Dializ.Name = "Z_D_Dializ"
        Me.Z_D_Dializ.Size = New System.Drawing.Size(200, 27)
        Me.Z_D_Dializ.TabIndex = 88
        Me.Z_D_Dializ.Value = "1387/01/01"
        Me.Z_D_Dializ.Z_IS_No_Roz = False
        Me.Z_D_Dializ.z_IS_No_Sale = True
        '
        'Z_D_Fote
        '
        Me.Z_D_Fote.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Fote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Fote.Enabled = False
        Me.Z_D_Fote.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Z_D_Fote.IS_NextFocus = True
        Me.Z_D_Fote.Location = New System.Drawing.Point(281, 131)
        Me.Z_D_Fote.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Z_D_Fote.Name = "Z_D_Fote"
        Me.Z_D_Fote.Size = New System.Drawing.Size(200, 27)
        Me.Z_D_Fote.TabIndex = 91
        Me.Z_D_Fote.Value = "1387/01/01"
        Me.Z_D_Fote.Z_IS_No_Roz = False
        Me.Z_D_Fote.z_IS_No_Sale = True
        '
        'Z_D_Fote2
        '
        Me.Z_D_Fote2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Fote2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Fote2.Enabled = False
        Me.Z_D_Fote2.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Z_D_Fote2.IS_NextFocus = True
        Me.Z_D_Fote2.Location = New System.Drawing.Point(26, 131)
        Me.Z_D_Fote2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Z_D_Fote2.Name = "Z_D_Fote2"
        Me.Z_D_Fote2.Size = New System.Drawing.Size(200, 27)
        Me.Z_D_Fote2.TabIndex = 92
        Me.Z_D_Fote2.Value = "1387/01/01"
        Me.Z_D_Fote2.Z_IS_No_Roz = False
        Me.Z_D_Fote2.z_IS_No_Sale = True
        '
        'Z_D_Dializ2
        '
        Me.Z_D_Dializ2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Dializ2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Dializ2.Enabled = False
        Me.Z_D_Dializ2.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Z_D_Dializ2.IS_NextFocus = True
        Me.Z_D_Dializ2.Location = New System.Drawing.Point(26, 104)
        Me.Z_D_Dializ2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Z_D_Dializ2.Name = "Z_D_Dializ2"
        Me.Z_D_Dializ2.Size = New System.Drawing.Size(200, 27)
        Me.Z_D_Dializ2.TabIndex = 89
        Me.Z_D_Dializ2.Value = "1387/01/01"
        Me.Z_D_Dializ2.Z_IS_No_Roz = False
        Me.Z_D_Dializ2.z_IS_No_Sale = True
        '
        'Z_D_Start2
        '
        Me.Z_D_Start2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Start2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Start2.Enabled = False
        Me.Z_D_Start2.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Z_D_Start2.IS_NextFocus = True
        Me.Z_D_Start2.Location = New System.Drawing.Point(26, 77)
        Me.Z_D_Start2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Z_D_Start2.Name = "Z_D_Start2"
        Me.Z_D_Start2.Size = New System.Drawing.Size(200, 27)
        Me.Z_D_Start2.TabIndex = 86
        Me.Z_D_Start2.Value = "1387/01/01"
        Me.Z_D_Start2.Z_IS_No_Roz = False
        Me.Z_D_Start2.z_IS_No_Sale = True
        '
        'Z_D_Tavalod2
        '
        Me.Z_D_Tavalod2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Tavalod2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Tavalod2.Enabled = False
        Me.Z_D_Tavalod2.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Z_D_Tavalod2.IS_NextFocus = True
        Me.Z_D_Tavalod2.Location = New System.Drawing.Point(26, 43)
        Me.Z_D_Tavalod2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Z_D_Tavalod2.Name = "Z_D_Tavalod2"
        Me.Z_D_Tavalod2.Size = New System.Drawing.Size(200, 27)
        Me.Z_D_Tavalod2.TabIndex = 83
        Me.Z_D_Tavalod2.Value = "1387/01/01"
        Me.Z_D_Tavalod2.Z_IS_No_Roz = False
        Me.Z_D_Tavalod2.z_IS_No_Sale = True
        '
        'Z_Date_M2
        '
        Me.Z_Date_M2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date_M2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date_M2.Enabled = False
        Me.Z_Date_M2.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Date_M2.IS_NextFocus = True
        Me.Z_Date_M2.Location = New System.Drawing.Point(26, 16)
        Me.Z_Date_M2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Z_Date_M2.Name = "Z_Date_M2"
        Me.Z_Date_M2.Size = New System.Drawing.Size(200, 27)
        Me.Z_Date_M2.TabIndex = 80
        Me.Z_Date_M2.Value = "1387/01/01"
        Me.Z_Date_M2.Z_IS_No_Roz = False
        Me.Z_Date_M2.z_IS_No_Sale = True
        '
        'frm_G_Bimar
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(674, 593)
        Me.Controls.Add(Me.cmdReport_Daro)
        Me.Controls.Add(Me.CmdReport_Naghd)
        Me.Controls.Add(Me.CmdReport_Ghabz)
        Me.Controls.Add(Me.CmdReport_Peyvand)
        Me.Controls.Add(Me.CmdReport_Komak)
        Me.Controls.Add(Me.CmdReport_Daryaft)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("B Traffic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "frm_G_Bimar"
        Me.Text = "گزارش بیماران"
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
