<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_G_Peyvand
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
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdReport = New System.Windows.Forms.Button
        Me.CmdExit = New System.Windows.Forms.Button
        Me.cmdEmail = New System.Windows.Forms.Button
        Me.cmdSMS = New System.Windows.Forms.Button
        Me.Cmd_Chart = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CHB_Contact = New ESH.Tools.Checkbox
        Me.CHB_Date = New ESH.Tools.Checkbox
        Me.CHB_Peyvand = New ESH.Tools.Checkbox
        Me.CHB_Hosbital = New ESH.Tools.Checkbox
        Me.CHB_Doctor = New ESH.Tools.Checkbox
        Me.lblAz1 = New System.Windows.Forms.Label
        Me.lblAz3 = New System.Windows.Forms.Label
        Me.lblTa3 = New System.Windows.Forms.Label
        Me.lblTa1 = New System.Windows.Forms.Label
        Me.lblAz6 = New System.Windows.Forms.Label
        Me.lblAz7 = New System.Windows.Forms.Label
        Me.lblTa6 = New System.Windows.Forms.Label
        Me.lblTa7 = New System.Windows.Forms.Label
        Me.CHB_Daro = New ESH.Tools.Checkbox
        Me.CHB_Noe = New ESH.Tools.Checkbox
        Me.COM_Mahr = New ESH.Tools.ComboBox
        Me.lblTa_KH = New System.Windows.Forms.Label
        Me.CHB_Mojavez = New ESH.Tools.Checkbox
        Me.lblAz_KH = New System.Windows.Forms.Label
        Me.lblTA_VZ = New System.Windows.Forms.Label
        Me.lblaz_VZ = New System.Windows.Forms.Label
        Me.CHB_Jasad = New ESH.Tools.Checkbox
        Me.lblTa_PR = New System.Windows.Forms.Label
        Me.CHB_Ehda = New ESH.Tools.Checkbox
        Me.lblaz_PR = New System.Windows.Forms.Label
        Me.Z_Bimar2 = New AltaVia.Z_SH
        Me.Z_Bimar1 = New AltaVia.Z_SH
        Me.Z_Date2 = New AltaVia.Z_Date
        Me.Z_Date1 = New AltaVia.Z_Date
        Me.Z_Mojavez1 = New AltaVia.Z_SH
        Me.Z_Jasad1 = New AltaVia.Z_SH
        Me.Z_Ehda1 = New AltaVia.Z_SH
        Me.Z_Hosbital1 = New AltaVia.Z_SH
        Me.Z_Doctor1 = New AltaVia.Z_SH
        Me.Z_List_Daro = New ESH.Tools.Z_List
        Me.Z_Mojavez2 = New AltaVia.Z_SH
        Me.Z_Hosbital2 = New AltaVia.Z_SH
        Me.Z_Doctor2 = New AltaVia.Z_SH
        Me.Z_Jasad2 = New AltaVia.Z_SH
        Me.Z_Ehda2 = New AltaVia.Z_SH
        Me.Z_List_Vaziat = New AltaVia.Z_Select_Report
        Me.GroupBox1.SuspendLayout()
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
        Me.CmdReport.Location = New System.Drawing.Point(451, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(75, 35)
        Me.CmdReport.TabIndex = 0
        Me.CmdReport.Text = "گزارش"
        Me.ToltHelp.SetToolTip(Me.CmdReport, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آماده خ" & _
                "واهند شد")
        Me.CmdReport.UseVisualStyleBackColor = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 4
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'cmdEmail
        '
        Me.cmdEmail.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmdEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEmail.Location = New System.Drawing.Point(225, 24)
        Me.cmdEmail.Name = "cmdEmail"
        Me.cmdEmail.Size = New System.Drawing.Size(90, 35)
        Me.cmdEmail.TabIndex = 2
        Me.cmdEmail.Text = "Email"
        Me.ToltHelp.SetToolTip(Me.cmdEmail, "(Ctrl + E)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ارسال ايميل")
        Me.cmdEmail.UseVisualStyleBackColor = False
        Me.cmdEmail.Visible = False
        '
        'cmdSMS
        '
        Me.cmdSMS.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmdSMS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSMS.Location = New System.Drawing.Point(129, 24)
        Me.cmdSMS.Name = "cmdSMS"
        Me.cmdSMS.Size = New System.Drawing.Size(90, 35)
        Me.cmdSMS.TabIndex = 3
        Me.cmdSMS.Text = "SMS"
        Me.ToltHelp.SetToolTip(Me.cmdSMS, "(Ctrl + M)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ارسال پيامك")
        Me.cmdSMS.UseVisualStyleBackColor = False
        Me.cmdSMS.Visible = False
        '
        'Cmd_Chart
        '
        Me.Cmd_Chart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmd_Chart.BackColor = My.MySettings.Default.cmd_BackColor
        Me.Cmd_Chart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Chart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Chart.Location = New System.Drawing.Point(321, 24)
        Me.Cmd_Chart.Name = "Cmd_Chart"
        Me.Cmd_Chart.Size = New System.Drawing.Size(124, 35)
        Me.Cmd_Chart.TabIndex = 1
        Me.Cmd_Chart.Text = "گزارش نموداری"
        Me.ToltHelp.SetToolTip(Me.Cmd_Chart, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آماده خ" & _
                "واهند شد")
        Me.Cmd_Chart.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Cmd_Chart)
        Me.GroupBox1.Controls.Add(Me.cmdEmail)
        Me.GroupBox1.Controls.Add(Me.cmdSMS)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 452)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(532, 68)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        '
        'CHB_Contact
        '
        Me.CHB_Contact.AutoSize = True
        Me.CHB_Contact.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Contact.IS_NextFocus = True
        Me.CHB_Contact.Location = New System.Drawing.Point(462, 25)
        Me.CHB_Contact.Name = "CHB_Contact"
        Me.CHB_Contact.Size = New System.Drawing.Size(68, 33)
        Me.CHB_Contact.TabIndex = 0
        Me.CHB_Contact.Text = "پیوند:"
        Me.CHB_Contact.UseVisualStyleBackColor = False
        '
        'CHB_Date
        '
        Me.CHB_Date.AutoSize = True
        Me.CHB_Date.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date.IS_NextFocus = True
        Me.CHB_Date.Location = New System.Drawing.Point(423, 113)
        Me.CHB_Date.Name = "CHB_Date"
        Me.CHB_Date.Size = New System.Drawing.Size(102, 33)
        Me.CHB_Date.TabIndex = 10
        Me.CHB_Date.Text = "تاريخ پیوند:"
        Me.CHB_Date.UseVisualStyleBackColor = False
        '
        'CHB_Peyvand
        '
        Me.CHB_Peyvand.AutoSize = True
        Me.CHB_Peyvand.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Peyvand.IS_NextFocus = True
        Me.CHB_Peyvand.Location = New System.Drawing.Point(410, 157)
        Me.CHB_Peyvand.Name = "CHB_Peyvand"
        Me.CHB_Peyvand.Size = New System.Drawing.Size(120, 33)
        Me.CHB_Peyvand.TabIndex = 15
        Me.CHB_Peyvand.Text = "وضعیت پیوند:"
        Me.CHB_Peyvand.UseVisualStyleBackColor = False
        '
        'CHB_Hosbital
        '
        Me.CHB_Hosbital.AutoSize = True
        Me.CHB_Hosbital.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Hosbital.IS_NextFocus = True
        Me.CHB_Hosbital.Location = New System.Drawing.Point(434, 201)
        Me.CHB_Hosbital.Name = "CHB_Hosbital"
        Me.CHB_Hosbital.Size = New System.Drawing.Size(96, 33)
        Me.CHB_Hosbital.TabIndex = 20
        Me.CHB_Hosbital.Text = "بیمارستان:"
        Me.CHB_Hosbital.UseVisualStyleBackColor = False
        '
        'CHB_Doctor
        '
        Me.CHB_Doctor.AutoSize = True
        Me.CHB_Doctor.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Doctor.IS_NextFocus = True
        Me.CHB_Doctor.Location = New System.Drawing.Point(463, 245)
        Me.CHB_Doctor.Name = "CHB_Doctor"
        Me.CHB_Doctor.Size = New System.Drawing.Size(67, 33)
        Me.CHB_Doctor.TabIndex = 25
        Me.CHB_Doctor.Text = "جراح:"
        Me.CHB_Doctor.UseVisualStyleBackColor = False
        '
        'lblAz1
        '
        Me.lblAz1.AutoSize = True
        Me.lblAz1.BackColor = System.Drawing.Color.Transparent
        Me.lblAz1.Enabled = False
        Me.lblAz1.Location = New System.Drawing.Point(383, 27)
        Me.lblAz1.Name = "lblAz1"
        Me.lblAz1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz1.Size = New System.Drawing.Size(23, 29)
        Me.lblAz1.TabIndex = 1
        Me.lblAz1.Text = "از"
        '
        'lblAz3
        '
        Me.lblAz3.AutoSize = True
        Me.lblAz3.BackColor = System.Drawing.Color.Transparent
        Me.lblAz3.Enabled = False
        Me.lblAz3.Location = New System.Drawing.Point(383, 115)
        Me.lblAz3.Name = "lblAz3"
        Me.lblAz3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz3.Size = New System.Drawing.Size(23, 29)
        Me.lblAz3.TabIndex = 11
        Me.lblAz3.Text = "از"
        '
        'lblTa3
        '
        Me.lblTa3.AutoSize = True
        Me.lblTa3.BackColor = System.Drawing.Color.Transparent
        Me.lblTa3.Enabled = False
        Me.lblTa3.Location = New System.Drawing.Point(186, 115)
        Me.lblTa3.Name = "lblTa3"
        Me.lblTa3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa3.Size = New System.Drawing.Size(22, 29)
        Me.lblTa3.TabIndex = 13
        Me.lblTa3.Text = "تا"
        '
        'lblTa1
        '
        Me.lblTa1.AutoSize = True
        Me.lblTa1.BackColor = System.Drawing.Color.Transparent
        Me.lblTa1.Enabled = False
        Me.lblTa1.Location = New System.Drawing.Point(186, 27)
        Me.lblTa1.Name = "lblTa1"
        Me.lblTa1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa1.Size = New System.Drawing.Size(22, 29)
        Me.lblTa1.TabIndex = 3
        Me.lblTa1.Text = "تا"
        '
        'lblAz6
        '
        Me.lblAz6.AutoSize = True
        Me.lblAz6.BackColor = System.Drawing.Color.Transparent
        Me.lblAz6.Enabled = False
        Me.lblAz6.Location = New System.Drawing.Point(383, 203)
        Me.lblAz6.Name = "lblAz6"
        Me.lblAz6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz6.Size = New System.Drawing.Size(23, 29)
        Me.lblAz6.TabIndex = 21
        Me.lblAz6.Text = "از"
        '
        'lblAz7
        '
        Me.lblAz7.AutoSize = True
        Me.lblAz7.BackColor = System.Drawing.Color.Transparent
        Me.lblAz7.Enabled = False
        Me.lblAz7.Location = New System.Drawing.Point(383, 247)
        Me.lblAz7.Name = "lblAz7"
        Me.lblAz7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz7.Size = New System.Drawing.Size(23, 29)
        Me.lblAz7.TabIndex = 26
        Me.lblAz7.Text = "از"
        '
        'lblTa6
        '
        Me.lblTa6.AutoSize = True
        Me.lblTa6.BackColor = System.Drawing.Color.Transparent
        Me.lblTa6.Enabled = False
        Me.lblTa6.Location = New System.Drawing.Point(186, 203)
        Me.lblTa6.Name = "lblTa6"
        Me.lblTa6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa6.Size = New System.Drawing.Size(22, 29)
        Me.lblTa6.TabIndex = 23
        Me.lblTa6.Text = "تا"
        '
        'lblTa7
        '
        Me.lblTa7.AutoSize = True
        Me.lblTa7.BackColor = System.Drawing.Color.Transparent
        Me.lblTa7.Enabled = False
        Me.lblTa7.Location = New System.Drawing.Point(186, 247)
        Me.lblTa7.Name = "lblTa7"
        Me.lblTa7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa7.Size = New System.Drawing.Size(22, 29)
        Me.lblTa7.TabIndex = 28
        Me.lblTa7.Text = "تا"
        '
        'CHB_Daro
        '
        Me.CHB_Daro.AutoSize = True
        Me.CHB_Daro.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Daro.IS_NextFocus = True
        Me.CHB_Daro.Location = New System.Drawing.Point(406, 377)
        Me.CHB_Daro.Name = "CHB_Daro"
        Me.CHB_Daro.Size = New System.Drawing.Size(124, 33)
        Me.CHB_Daro.TabIndex = 40
        Me.CHB_Daro.Text = "داروی مصرفی:"
        Me.CHB_Daro.UseVisualStyleBackColor = False
        '
        'CHB_Noe
        '
        Me.CHB_Noe.AutoSize = True
        Me.CHB_Noe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Noe.IS_NextFocus = True
        Me.CHB_Noe.Location = New System.Drawing.Point(438, 421)
        Me.CHB_Noe.Name = "CHB_Noe"
        Me.CHB_Noe.Size = New System.Drawing.Size(92, 33)
        Me.CHB_Noe.TabIndex = 42
        Me.CHB_Noe.Text = "نوع پیوند:"
        Me.CHB_Noe.UseVisualStyleBackColor = False
        '
        'COM_Mahr
        '
        Me.COM_Mahr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COM_Mahr.Enabled = False
        Me.COM_Mahr.FormattingEnabled = True
        Me.COM_Mahr.IS_NextFocus = True
        Me.COM_Mahr.Items.AddRange(New Object() {"پیوند از زنده", "پیوند از مرگ مغزی"})
        Me.COM_Mahr.Location = New System.Drawing.Point(211, 419)
        Me.COM_Mahr.Name = "COM_Mahr"
        Me.COM_Mahr.Size = New System.Drawing.Size(169, 37)
        Me.COM_Mahr.TabIndex = 43
        '
        'lblTa_KH
        '
        Me.lblTa_KH.AutoSize = True
        Me.lblTa_KH.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_KH.Enabled = False
        Me.lblTa_KH.Location = New System.Drawing.Point(186, 71)
        Me.lblTa_KH.Name = "lblTa_KH"
        Me.lblTa_KH.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_KH.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_KH.TabIndex = 8
        Me.lblTa_KH.Text = "تا"
        '
        'CHB_Mojavez
        '
        Me.CHB_Mojavez.AutoSize = True
        Me.CHB_Mojavez.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Mojavez.IS_NextFocus = True
        Me.CHB_Mojavez.Location = New System.Drawing.Point(427, 69)
        Me.CHB_Mojavez.Name = "CHB_Mojavez"
        Me.CHB_Mojavez.Size = New System.Drawing.Size(103, 33)
        Me.CHB_Mojavez.TabIndex = 5
        Me.CHB_Mojavez.Text = "مجوز پیوند:"
        Me.CHB_Mojavez.UseVisualStyleBackColor = False
        '
        'lblAz_KH
        '
        Me.lblAz_KH.AutoSize = True
        Me.lblAz_KH.BackColor = System.Drawing.Color.Transparent
        Me.lblAz_KH.Enabled = False
        Me.lblAz_KH.Location = New System.Drawing.Point(383, 71)
        Me.lblAz_KH.Name = "lblAz_KH"
        Me.lblAz_KH.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz_KH.Size = New System.Drawing.Size(23, 29)
        Me.lblAz_KH.TabIndex = 6
        Me.lblAz_KH.Text = "از"
        '
        'lblTA_VZ
        '
        Me.lblTA_VZ.AutoSize = True
        Me.lblTA_VZ.BackColor = System.Drawing.Color.Transparent
        Me.lblTA_VZ.Enabled = False
        Me.lblTA_VZ.Location = New System.Drawing.Point(186, 291)
        Me.lblTA_VZ.Name = "lblTA_VZ"
        Me.lblTA_VZ.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTA_VZ.Size = New System.Drawing.Size(22, 29)
        Me.lblTA_VZ.TabIndex = 33
        Me.lblTA_VZ.Text = "تا"
        '
        'lblaz_VZ
        '
        Me.lblaz_VZ.AutoSize = True
        Me.lblaz_VZ.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_VZ.Enabled = False
        Me.lblaz_VZ.Location = New System.Drawing.Point(383, 291)
        Me.lblaz_VZ.Name = "lblaz_VZ"
        Me.lblaz_VZ.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_VZ.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_VZ.TabIndex = 31
        Me.lblaz_VZ.Text = "از"
        '
        'CHB_Jasad
        '
        Me.CHB_Jasad.AutoSize = True
        Me.CHB_Jasad.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Jasad.IS_NextFocus = True
        Me.CHB_Jasad.Location = New System.Drawing.Point(457, 289)
        Me.CHB_Jasad.Name = "CHB_Jasad"
        Me.CHB_Jasad.Size = New System.Drawing.Size(73, 33)
        Me.CHB_Jasad.TabIndex = 30
        Me.CHB_Jasad.Text = "متوفی:"
        Me.CHB_Jasad.UseVisualStyleBackColor = False
        '
        'lblTa_PR
        '
        Me.lblTa_PR.AutoSize = True
        Me.lblTa_PR.BackColor = System.Drawing.Color.Transparent
        Me.lblTa_PR.Enabled = False
        Me.lblTa_PR.Location = New System.Drawing.Point(186, 335)
        Me.lblTa_PR.Name = "lblTa_PR"
        Me.lblTa_PR.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa_PR.Size = New System.Drawing.Size(22, 29)
        Me.lblTa_PR.TabIndex = 38
        Me.lblTa_PR.Text = "تا"
        '
        'CHB_Ehda
        '
        Me.CHB_Ehda.AutoSize = True
        Me.CHB_Ehda.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Ehda.IS_NextFocus = True
        Me.CHB_Ehda.Location = New System.Drawing.Point(423, 333)
        Me.CHB_Ehda.Name = "CHB_Ehda"
        Me.CHB_Ehda.Size = New System.Drawing.Size(107, 33)
        Me.CHB_Ehda.TabIndex = 35
        Me.CHB_Ehda.Text = "اهداءکننده:"
        Me.CHB_Ehda.UseVisualStyleBackColor = False
        '
        'lblaz_PR
        '
        Me.lblaz_PR.AutoSize = True
        Me.lblaz_PR.BackColor = System.Drawing.Color.Transparent
        Me.lblaz_PR.Enabled = False
        Me.lblaz_PR.Location = New System.Drawing.Point(383, 335)
        Me.lblaz_PR.Name = "lblaz_PR"
        Me.lblaz_PR.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblaz_PR.Size = New System.Drawing.Size(23, 29)
        Me.lblaz_PR.TabIndex = 36
        Me.lblaz_PR.Text = "از"
        '
        'Z_Bimar2
        '
        Me.Z_Bimar2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bimar2.Caption = ""
        Me.Z_Bimar2.Enabled = False
        Me.Z_Bimar2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bimar2.ID = "0"
        Me.Z_Bimar2.IS_NextFocus = True
        Me.Z_Bimar2.Location = New System.Drawing.Point(12, 23)
        Me.Z_Bimar2.Name = "Z_Bimar2"
        Me.Z_Bimar2.Name_Code = "Code_PV"
        Me.Z_Bimar2.Name_Name = "'پیوند شماره ' + ltrim(Code_PV)"
        Me.Z_Bimar2.Name_Table = "C_Peyvand"
        Me.Z_Bimar2.Noe_Form = AltaVia.Z_SH.Noe_SMA.C_Peyvand
        Me.Z_Bimar2.NoeCode = 0
        Me.Z_Bimar2.Size = New System.Drawing.Size(169, 36)
        Me.Z_Bimar2.SQL = Nothing
        Me.Z_Bimar2.TabIndex = 4
        '
        'Z_Bimar1
        '
        Me.Z_Bimar1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bimar1.Caption = ""
        Me.Z_Bimar1.Enabled = False
        Me.Z_Bimar1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bimar1.ID = "0"
        Me.Z_Bimar1.IS_NextFocus = True
        Me.Z_Bimar1.Location = New System.Drawing.Point(211, 23)
        Me.Z_Bimar1.Name = "Z_Bimar1"
        Me.Z_Bimar1.Name_Code = "Code_PV"
        Me.Z_Bimar1.Name_Name = "'پیوند شماره ' + ltrim(Code_PV)"
        Me.Z_Bimar1.Name_Table = "C_Peyvand"
        Me.Z_Bimar1.Noe_Form = AltaVia.Z_SH.Noe_SMA.C_Peyvand
        Me.Z_Bimar1.NoeCode = 0
        Me.Z_Bimar1.Size = New System.Drawing.Size(169, 36)
        Me.Z_Bimar1.SQL = Nothing
        Me.Z_Bimar1.TabIndex = 2
        '
        'Z_Date2
        '
        Me.Z_Date2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date2.Enabled = False
        Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date2.IS_NextFocus = True
        Me.Z_Date2.Location = New System.Drawing.Point(12, 111)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(169, 36)
        Me.Z_Date2.TabIndex = 14
        Me.Z_Date2.Z_IS_No_Roz = False
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Enabled = False
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(211, 111)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(169, 36)
        Me.Z_Date1.TabIndex = 12
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Z_Mojavez1
        '
        Me.Z_Mojavez1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Mojavez1.Caption = ""
        Me.Z_Mojavez1.Enabled = False
        Me.Z_Mojavez1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Mojavez1.ID = "0"
        Me.Z_Mojavez1.IS_NextFocus = True
        Me.Z_Mojavez1.Location = New System.Drawing.Point(211, 67)
        Me.Z_Mojavez1.Name = "Z_Mojavez1"
        Me.Z_Mojavez1.Name_Code = "Code_MP"
        Me.Z_Mojavez1.Name_Name = "'مجوز شماره ' + ltrim(Code_MP)"
        Me.Z_Mojavez1.Name_Table = "C_Mojavez"
        Me.Z_Mojavez1.Noe_Form = AltaVia.Z_SH.Noe_SMA.C_Mojavez_P
        Me.Z_Mojavez1.NoeCode = 0
        Me.Z_Mojavez1.Size = New System.Drawing.Size(169, 36)
        Me.Z_Mojavez1.SQL = Nothing
        Me.Z_Mojavez1.TabIndex = 7
        '
        'Z_Jasad1
        '
        Me.Z_Jasad1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Jasad1.Caption = ""
        Me.Z_Jasad1.Enabled = False
        Me.Z_Jasad1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Jasad1.ID = "0"
        Me.Z_Jasad1.IS_NextFocus = True
        Me.Z_Jasad1.Location = New System.Drawing.Point(211, 287)
        Me.Z_Jasad1.Name = "Z_Jasad1"
        Me.Z_Jasad1.Name_Code = "Code_J"
        Me.Z_Jasad1.Name_Name = "Name_J + ' ' + Fame_J"
        Me.Z_Jasad1.Name_Table = "T_Jasad"
        Me.Z_Jasad1.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Jasad
        Me.Z_Jasad1.NoeCode = 0
        Me.Z_Jasad1.Size = New System.Drawing.Size(169, 36)
        Me.Z_Jasad1.SQL = Nothing
        Me.Z_Jasad1.TabIndex = 32
        '
        'Z_Ehda1
        '
        Me.Z_Ehda1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Ehda1.Caption = ""
        Me.Z_Ehda1.Enabled = False
        Me.Z_Ehda1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Ehda1.ID = "0"
        Me.Z_Ehda1.IS_NextFocus = True
        Me.Z_Ehda1.Location = New System.Drawing.Point(211, 331)
        Me.Z_Ehda1.Name = "Z_Ehda1"
        Me.Z_Ehda1.Name_Code = "Code_EH"
        Me.Z_Ehda1.Name_Name = "Name_EH + ' ' + Fame_EH"
        Me.Z_Ehda1.Name_Table = "T_Ehda"
        Me.Z_Ehda1.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Ehda
        Me.Z_Ehda1.NoeCode = 0
        Me.Z_Ehda1.Size = New System.Drawing.Size(169, 36)
        Me.Z_Ehda1.SQL = Nothing
        Me.Z_Ehda1.TabIndex = 37
        '
        'Z_Hosbital1
        '
        Me.Z_Hosbital1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hosbital1.Caption = ""
        Me.Z_Hosbital1.Enabled = False
        Me.Z_Hosbital1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hosbital1.ID = "0"
        Me.Z_Hosbital1.IS_NextFocus = True
        Me.Z_Hosbital1.Location = New System.Drawing.Point(211, 199)
        Me.Z_Hosbital1.Name = "Z_Hosbital1"
        Me.Z_Hosbital1.Name_Code = "Code_HB"
        Me.Z_Hosbital1.Name_Name = "Name_HB + ' - ' + dbo.Get_Child(Code_SL_City)"
        Me.Z_Hosbital1.Name_Table = "T_Hosbital"
        Me.Z_Hosbital1.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Hosbital
        Me.Z_Hosbital1.NoeCode = 0
        Me.Z_Hosbital1.Size = New System.Drawing.Size(169, 36)
        Me.Z_Hosbital1.SQL = Nothing
        Me.Z_Hosbital1.TabIndex = 22
        '
        'Z_Doctor1
        '
        Me.Z_Doctor1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Doctor1.Caption = ""
        Me.Z_Doctor1.Enabled = False
        Me.Z_Doctor1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Doctor1.ID = "0"
        Me.Z_Doctor1.IS_NextFocus = True
        Me.Z_Doctor1.Location = New System.Drawing.Point(211, 243)
        Me.Z_Doctor1.Name = "Z_Doctor1"
        Me.Z_Doctor1.Name_Code = "Code_Dr"
        Me.Z_Doctor1.Name_Name = "Name_Dr + ' ' + Fame_Dr"
        Me.Z_Doctor1.Name_Table = "T_Doctor"
        Me.Z_Doctor1.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Doctor
        Me.Z_Doctor1.NoeCode = 0
        Me.Z_Doctor1.Size = New System.Drawing.Size(169, 36)
        Me.Z_Doctor1.SQL = Nothing
        Me.Z_Doctor1.TabIndex = 27
        '
        'Z_List_Daro
        '
        Me.Z_List_Daro.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Daro.Caption = ""
        Me.Z_List_Daro.Caption_Visible = True
        Me.Z_List_Daro.Enabled = False
        Me.Z_List_Daro.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Daro.ID = Nothing
        Me.Z_List_Daro.ID_Full = ""
        Me.Z_List_Daro.Location = New System.Drawing.Point(12, 375)
        Me.Z_List_Daro.Name = "Z_List_Daro"
        Me.Z_List_Daro.Noe_SC = CType(127, Byte)
        Me.Z_List_Daro.Size = New System.Drawing.Size(368, 36)
        Me.Z_List_Daro.TabIndex = 41
        '
        'Z_Mojavez2
        '
        Me.Z_Mojavez2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Mojavez2.Caption = ""
        Me.Z_Mojavez2.Enabled = False
        Me.Z_Mojavez2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Mojavez2.ID = "0"
        Me.Z_Mojavez2.IS_NextFocus = True
        Me.Z_Mojavez2.Location = New System.Drawing.Point(12, 67)
        Me.Z_Mojavez2.Name = "Z_Mojavez2"
        Me.Z_Mojavez2.Name_Code = "Code_MP"
        Me.Z_Mojavez2.Name_Name = "'مجوز شماره ' + ltrim(Code_MP)"
        Me.Z_Mojavez2.Name_Table = "C_Mojavez"
        Me.Z_Mojavez2.Noe_Form = AltaVia.Z_SH.Noe_SMA.C_Mojavez_P
        Me.Z_Mojavez2.NoeCode = 0
        Me.Z_Mojavez2.Size = New System.Drawing.Size(169, 36)
        Me.Z_Mojavez2.SQL = Nothing
        Me.Z_Mojavez2.TabIndex = 9
        '
        'Z_Hosbital2
        '
        Me.Z_Hosbital2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hosbital2.Caption = ""
        Me.Z_Hosbital2.Enabled = False
        Me.Z_Hosbital2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hosbital2.ID = "0"
        Me.Z_Hosbital2.IS_NextFocus = True
        Me.Z_Hosbital2.Location = New System.Drawing.Point(12, 199)
        Me.Z_Hosbital2.Name = "Z_Hosbital2"
        Me.Z_Hosbital2.Name_Code = "Code_HB"
        Me.Z_Hosbital2.Name_Name = "Name_HB + ' - ' + dbo.Get_Child(Code_SL_City)"
        Me.Z_Hosbital2.Name_Table = "T_Hosbital"
        Me.Z_Hosbital2.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Hosbital
        Me.Z_Hosbital2.NoeCode = 0
        Me.Z_Hosbital2.Size = New System.Drawing.Size(169, 36)
        Me.Z_Hosbital2.SQL = Nothing
        Me.Z_Hosbital2.TabIndex = 24
        '
        'Z_Doctor2
        '
        Me.Z_Doctor2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Doctor2.Caption = ""
        Me.Z_Doctor2.Enabled = False
        Me.Z_Doctor2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Doctor2.ID = "0"
        Me.Z_Doctor2.IS_NextFocus = True
        Me.Z_Doctor2.Location = New System.Drawing.Point(12, 243)
        Me.Z_Doctor2.Name = "Z_Doctor2"
        Me.Z_Doctor2.Name_Code = "Code_Dr"
        Me.Z_Doctor2.Name_Name = "Name_Dr + ' ' + Fame_Dr"
        Me.Z_Doctor2.Name_Table = "T_Doctor"
        Me.Z_Doctor2.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Doctor
        Me.Z_Doctor2.NoeCode = 0
        Me.Z_Doctor2.Size = New System.Drawing.Size(169, 36)
        Me.Z_Doctor2.SQL = Nothing
        Me.Z_Doctor2.TabIndex = 29
        '
        'Z_Jasad2
        '
        Me.Z_Jasad2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Jasad2.Caption = ""
        Me.Z_Jasad2.Enabled = False
        Me.Z_Jasad2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Jasad2.ID = "0"
        Me.Z_Jasad2.IS_NextFocus = True
        Me.Z_Jasad2.Location = New System.Drawing.Point(12, 287)
        Me.Z_Jasad2.Name = "Z_Jasad2"
        Me.Z_Jasad2.Name_Code = "Code_J"
        Me.Z_Jasad2.Name_Name = "Name_J + ' ' + Fame_J"
        Me.Z_Jasad2.Name_Table = "T_Jasad"
        Me.Z_Jasad2.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Jasad
        Me.Z_Jasad2.NoeCode = 0
        Me.Z_Jasad2.Size = New System.Drawing.Size(169, 36)
        Me.Z_Jasad2.SQL = Nothing
        Me.Z_Jasad2.TabIndex = 34
        '
        'Z_Ehda2
        '
        Me.Z_Ehda2.BackColor = System.Drawing.Color.Transparent
        Me.Z_Ehda2.Caption = ""
        Me.Z_Ehda2.Enabled = False
        Me.Z_Ehda2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Ehda2.ID = "0"
        Me.Z_Ehda2.IS_NextFocus = True
        Me.Z_Ehda2.Location = New System.Drawing.Point(12, 331)
        Me.Z_Ehda2.Name = "Z_Ehda2"
        Me.Z_Ehda2.Name_Code = "Code_EH"
        Me.Z_Ehda2.Name_Name = "Name_EH + ' ' + Fame_EH"
        Me.Z_Ehda2.Name_Table = "T_Ehda"
        Me.Z_Ehda2.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Ehda
        Me.Z_Ehda2.NoeCode = 0
        Me.Z_Ehda2.Size = New System.Drawing.Size(169, 36)
        Me.Z_Ehda2.SQL = Nothing
        Me.Z_Ehda2.TabIndex = 39
        '
        'Z_List_Vaziat
        '
        Me.Z_List_Vaziat.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Vaziat.Caption = "وضعیت پیوند:"
        Me.Z_List_Vaziat.Enabled = False
        Me.Z_List_Vaziat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_List_Vaziat.Location = New System.Drawing.Point(11, 155)
        Me.Z_List_Vaziat.Name = "Z_List_Vaziat"
        Me.Z_List_Vaziat.Noe_Form = AltaVia.Z_Select.Noe_SMA.C_Peyvand
        Me.Z_List_Vaziat.Size = New System.Drawing.Size(369, 36)
        Me.Z_List_Vaziat.SQL_Filter = Nothing
        Me.Z_List_Vaziat.TabIndex = 45
        '
        'frm_G_Peyvand
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(549, 528)
        Me.Controls.Add(Me.Z_List_Vaziat)
        Me.Controls.Add(Me.Z_Jasad2)
        Me.Controls.Add(Me.Z_Ehda2)
        Me.Controls.Add(Me.Z_Doctor2)
        Me.Controls.Add(Me.Z_Hosbital2)
        Me.Controls.Add(Me.Z_Mojavez2)
        Me.Controls.Add(Me.Z_List_Daro)
        Me.Controls.Add(Me.Z_Jasad1)
        Me.Controls.Add(Me.Z_Ehda1)
        Me.Controls.Add(Me.Z_Hosbital1)
        Me.Controls.Add(Me.Z_Doctor1)
        Me.Controls.Add(Me.Z_Mojavez1)
        Me.Controls.Add(Me.lblTa_PR)
        Me.Controls.Add(Me.CHB_Ehda)
        Me.Controls.Add(Me.lblaz_PR)
        Me.Controls.Add(Me.lblTA_VZ)
        Me.Controls.Add(Me.lblaz_VZ)
        Me.Controls.Add(Me.CHB_Jasad)
        Me.Controls.Add(Me.lblTa_KH)
        Me.Controls.Add(Me.CHB_Mojavez)
        Me.Controls.Add(Me.lblAz_KH)
        Me.Controls.Add(Me.COM_Mahr)
        Me.Controls.Add(Me.Z_Bimar2)
        Me.Controls.Add(Me.CHB_Noe)
        Me.Controls.Add(Me.CHB_Daro)
        Me.Controls.Add(Me.Z_Bimar1)
        Me.Controls.Add(Me.lblTa7)
        Me.Controls.Add(Me.lblTa6)
        Me.Controls.Add(Me.lblTa3)
        Me.Controls.Add(Me.lblTa1)
        Me.Controls.Add(Me.lblAz7)
        Me.Controls.Add(Me.lblAz6)
        Me.Controls.Add(Me.lblAz3)
        Me.Controls.Add(Me.CHB_Doctor)
        Me.Controls.Add(Me.CHB_Hosbital)
        Me.Controls.Add(Me.CHB_Peyvand)
        Me.Controls.Add(Me.CHB_Date)
        Me.Controls.Add(Me.Z_Date2)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.CHB_Contact)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblAz1)
        Me.DoubleBuffered = True
        Me.Name = "frm_G_Peyvand"
        Me.Text = "گزارش پیوند"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents CHB_Contact As ESH.Tools.Checkbox
    Friend WithEvents Z_Date1 As AltaVia.Z_Date
    Friend WithEvents Z_Date2 As AltaVia.Z_Date
    Friend WithEvents CHB_Date As ESH.Tools.Checkbox
    Friend WithEvents CHB_Peyvand As ESH.Tools.Checkbox
    Friend WithEvents CHB_Hosbital As ESH.Tools.Checkbox
    Friend WithEvents CHB_Doctor As ESH.Tools.Checkbox
    Friend WithEvents lblAz1 As System.Windows.Forms.Label
    Friend WithEvents lblAz3 As System.Windows.Forms.Label
    Friend WithEvents lblTa3 As System.Windows.Forms.Label
    Friend WithEvents lblTa1 As System.Windows.Forms.Label
    Friend WithEvents lblAz6 As System.Windows.Forms.Label
    Friend WithEvents lblAz7 As System.Windows.Forms.Label
    Friend WithEvents lblTa6 As System.Windows.Forms.Label
    Friend WithEvents lblTa7 As System.Windows.Forms.Label
    Friend WithEvents CHB_Daro As ESH.Tools.Checkbox
    Friend WithEvents CHB_Noe As ESH.Tools.Checkbox
    Friend WithEvents COM_Mahr As ESH.Tools.ComboBox
    Friend WithEvents lblTa_KH As System.Windows.Forms.Label
    Friend WithEvents CHB_Mojavez As ESH.Tools.Checkbox
    Friend WithEvents lblAz_KH As System.Windows.Forms.Label
    Friend WithEvents lblTA_VZ As System.Windows.Forms.Label
    Friend WithEvents lblaz_VZ As System.Windows.Forms.Label
    Friend WithEvents CHB_Jasad As ESH.Tools.Checkbox
    Friend WithEvents lblTa_PR As System.Windows.Forms.Label
    Friend WithEvents CHB_Ehda As ESH.Tools.Checkbox
    Friend WithEvents lblaz_PR As System.Windows.Forms.Label
    Friend WithEvents cmdEmail As System.Windows.Forms.Button
    Friend WithEvents cmdSMS As System.Windows.Forms.Button
    Friend WithEvents Cmd_Chart As System.Windows.Forms.Button
    Friend WithEvents Z_Bimar1 As AltaVia.Z_SH
    Friend WithEvents Z_Bimar2 As AltaVia.Z_SH
    Friend WithEvents Z_Mojavez1 As AltaVia.Z_SH
    Friend WithEvents Z_Jasad1 As AltaVia.Z_SH
    Friend WithEvents Z_Ehda1 As AltaVia.Z_SH
    Friend WithEvents Z_Hosbital1 As AltaVia.Z_SH
    Friend WithEvents Z_Doctor1 As AltaVia.Z_SH
    Friend WithEvents Z_List_Daro As ESH.Tools.Z_List
    Friend WithEvents Z_Mojavez2 As AltaVia.Z_SH
    Friend WithEvents Z_Hosbital2 As AltaVia.Z_SH
    Friend WithEvents Z_Doctor2 As AltaVia.Z_SH
    Friend WithEvents Z_Jasad2 As AltaVia.Z_SH
    Friend WithEvents Z_Ehda2 As AltaVia.Z_SH
    Friend WithEvents Z_List_Vaziat As AltaVia.Z_Select_Report
End Class
