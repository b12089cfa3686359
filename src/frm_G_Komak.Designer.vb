<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_G_Komak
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
        Me.CmdReport = New System.Windows.Forms.Button()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.cmdEmail = New System.Windows.Forms.Button()
        Me.cmdSMS = New System.Windows.Forms.Button()
        Me.Cmd_Chart = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CHB_Contact = New ESH.Tools.Checkbox()
        Me.CHB_Date = New ESH.Tools.Checkbox()
        Me.lblAz1 = New System.Windows.Forms.Label()
        Me.lblAz3 = New System.Windows.Forms.Label()
        Me.lblTa3 = New System.Windows.Forms.Label()
        Me.lblTa1 = New System.Windows.Forms.Label()
        Me.CHB_Noe = New ESH.Tools.Checkbox()
        Me.COM_Mahr = New ESH.Tools.ComboBox()
        Me.lblTa_KH = New System.Windows.Forms.Label()
        Me.CHB_Mojavez = New ESH.Tools.Checkbox()
        Me.lblAz_KH = New System.Windows.Forms.Label()
        Me.Z_Date2 = New AltaVia.Z_Date()
        Me.Z_Date1 = New AltaVia.Z_Date()
        Me.Z_Price_1 = New ESH.Tools.Z_Price()
        Me.Z_Price_2 = New ESH.Tools.Z_Price()
        Me.txtCode1 = New ESH.Tools.Textbox()
        Me.txtCode2 = New ESH.Tools.Textbox()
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
        Me.ToltHelp.SetToolTip(Me.CmdReport, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين ك" & _
        "ليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آماده خواهند شد")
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
        Me.ToltHelp.SetToolTip(Me.Cmd_Chart, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين ك" & _
        "ليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آماده خواهند شد")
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
        Me.GroupBox1.Location = New System.Drawing.Point(12, 207)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(532, 68)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        '
        'CHB_Contact
        '
        Me.CHB_Contact.AutoSize = True
        Me.CHB_Contact.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Contact.IS_NextFocus = True
        Me.CHB_Contact.Location = New System.Drawing.Point(460, 25)
        Me.CHB_Contact.Name = "CHB_Contact"
        Me.CHB_Contact.Size = New System.Drawing.Size(70, 33)
        Me.CHB_Contact.TabIndex = 0
        Me.CHB_Contact.Text = "رسید:"
        Me.CHB_Contact.UseVisualStyleBackColor = False
        '
        'CHB_Date
        '
        Me.CHB_Date.AutoSize = True
        Me.CHB_Date.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date.IS_NextFocus = True
        Me.CHB_Date.Location = New System.Drawing.Point(429, 113)
        Me.CHB_Date.Name = "CHB_Date"
        Me.CHB_Date.Size = New System.Drawing.Size(101, 33)
        Me.CHB_Date.TabIndex = 10
        Me.CHB_Date.Text = "تاریخ کمک:"
        Me.CHB_Date.UseVisualStyleBackColor = False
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
        'CHB_Noe
        '
        Me.CHB_Noe.AutoSize = True
        Me.CHB_Noe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Noe.IS_NextFocus = True
        Me.CHB_Noe.Location = New System.Drawing.Point(439, 167)
        Me.CHB_Noe.Name = "CHB_Noe"
        Me.CHB_Noe.Size = New System.Drawing.Size(91, 33)
        Me.CHB_Noe.TabIndex = 15
        Me.CHB_Noe.Text = "نوع کمک:"
        Me.CHB_Noe.UseVisualStyleBackColor = False
        '
        'COM_Mahr
        '
        Me.COM_Mahr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COM_Mahr.Enabled = False
        Me.COM_Mahr.FormattingEnabled = True
        Me.COM_Mahr.IS_NextFocus = True
        Me.COM_Mahr.Items.AddRange(New Object() {"کمک نقدی", "حواله دارو"})
        Me.COM_Mahr.Location = New System.Drawing.Point(274, 165)
        Me.COM_Mahr.Name = "COM_Mahr"
        Me.COM_Mahr.Size = New System.Drawing.Size(159, 37)
        Me.COM_Mahr.TabIndex = 16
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
        Me.CHB_Mojavez.Location = New System.Drawing.Point(469, 69)
        Me.CHB_Mojavez.Name = "CHB_Mojavez"
        Me.CHB_Mojavez.Size = New System.Drawing.Size(61, 33)
        Me.CHB_Mojavez.TabIndex = 5
        Me.CHB_Mojavez.Text = "مبلغ:"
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
        'Z_Date2
        '
        Me.Z_Date2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date2.Enabled = False
        Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date2.IS_NextFocus = True
        Me.Z_Date2.Location = New System.Drawing.Point(12, 111)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date2.TabIndex = 14
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Enabled = False
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(214, 111)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 12
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Z_Price_1
        '
        Me.Z_Price_1.BackColor = System.Drawing.Color.White
        Me.Z_Price_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_1.Enabled = False
        Me.Z_Price_1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_1.IS_NextFocus = True
        Me.Z_Price_1.Location = New System.Drawing.Point(214, 66)
        Me.Z_Price_1.Name = "Z_Price_1"
        Me.Z_Price_1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Price_1.TabIndex = 7
        Me.Z_Price_1.z_Price = 0.0R
        Me.Z_Price_1.z_RedOnly = False
        '
        'Z_Price_2
        '
        Me.Z_Price_2.BackColor = System.Drawing.Color.White
        Me.Z_Price_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_2.Enabled = False
        Me.Z_Price_2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_2.IS_NextFocus = True
        Me.Z_Price_2.Location = New System.Drawing.Point(12, 64)
        Me.Z_Price_2.Name = "Z_Price_2"
        Me.Z_Price_2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Price_2.TabIndex = 9
        Me.Z_Price_2.z_Price = 0.0R
        Me.Z_Price_2.z_RedOnly = False
        '
        'txtCode1
        '
        Me.txtCode1.Enabled = False
        Me.txtCode1.IS_NextFocus = True
        Me.txtCode1.IS_Number = ESH.Tools.Textbox.Noe_Text.Just_Number
        Me.txtCode1.IS_Validate = True
        Me.txtCode1.Location = New System.Drawing.Point(214, 22)
        Me.txtCode1.MaxLength = 6
        Me.txtCode1.Name = "txtCode1"
        Me.txtCode1.Size = New System.Drawing.Size(167, 36)
        Me.txtCode1.TabIndex = 2
        '
        'txtCode2
        '
        Me.txtCode2.Enabled = False
        Me.txtCode2.IS_NextFocus = True
        Me.txtCode2.IS_Number = ESH.Tools.Textbox.Noe_Text.Just_Number
        Me.txtCode2.IS_Validate = True
        Me.txtCode2.Location = New System.Drawing.Point(12, 20)
        Me.txtCode2.MaxLength = 6
        Me.txtCode2.Name = "txtCode2"
        Me.txtCode2.Size = New System.Drawing.Size(167, 36)
        Me.txtCode2.TabIndex = 4
        '
        'frm_G_Komak
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(549, 283)
        Me.Controls.Add(Me.txtCode2)
        Me.Controls.Add(Me.txtCode1)
        Me.Controls.Add(Me.Z_Price_2)
        Me.Controls.Add(Me.Z_Price_1)
        Me.Controls.Add(Me.lblTa_KH)
        Me.Controls.Add(Me.CHB_Mojavez)
        Me.Controls.Add(Me.lblAz_KH)
        Me.Controls.Add(Me.COM_Mahr)
        Me.Controls.Add(Me.CHB_Noe)
        Me.Controls.Add(Me.lblTa3)
        Me.Controls.Add(Me.lblTa1)
        Me.Controls.Add(Me.lblAz3)
        Me.Controls.Add(Me.CHB_Date)
        Me.Controls.Add(Me.Z_Date2)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.CHB_Contact)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblAz1)
        Me.DoubleBuffered = True
        Me.Name = "frm_G_Komak"
        Me.Text = "گزارش کمکها به بیماران"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents CHB_Contact As ESH.Tools.Checkbox
    Friend WithEvents Z_Date1 As Z_Date
    Friend WithEvents Z_Date2 As Z_Date
    Friend WithEvents CHB_Date As ESH.Tools.Checkbox
    Friend WithEvents lblAz1 As System.Windows.Forms.Label
    Friend WithEvents lblAz3 As System.Windows.Forms.Label
    Friend WithEvents lblTa3 As System.Windows.Forms.Label
    Friend WithEvents lblTa1 As System.Windows.Forms.Label
    Friend WithEvents CHB_Noe As ESH.Tools.Checkbox
    Friend WithEvents COM_Mahr As ESH.Tools.ComboBox
    Friend WithEvents lblTa_KH As System.Windows.Forms.Label
    Friend WithEvents CHB_Mojavez As ESH.Tools.Checkbox
    Friend WithEvents lblAz_KH As System.Windows.Forms.Label
    Friend WithEvents cmdEmail As System.Windows.Forms.Button
    Friend WithEvents cmdSMS As System.Windows.Forms.Button
    Friend WithEvents Cmd_Chart As System.Windows.Forms.Button
    Friend WithEvents Z_Price_1 As ESH.Tools.Z_Price
    Friend WithEvents Z_Price_2 As ESH.Tools.Z_Price
    Friend WithEvents txtCode1 As ESH.Tools.Textbox
    Friend WithEvents txtCode2 As ESH.Tools.Textbox
End Class
