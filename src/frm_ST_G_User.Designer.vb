<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ST_G_User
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CHB_USER = New ESH.Tools.Checkbox()
        Me.TxTCode1 = New ESH.Tools.Textbox()
        Me.TxTCode2 = New ESH.Tools.Textbox()
        Me.CHB_Date = New ESH.Tools.Checkbox()
        Me.CHB_Saat = New ESH.Tools.Checkbox()
        Me.CHB_Noe = New ESH.Tools.Checkbox()
        Me.lblAz1 = New System.Windows.Forms.Label()
        Me.lblAz2 = New System.Windows.Forms.Label()
        Me.lblAz3 = New System.Windows.Forms.Label()
        Me.lblTa3 = New System.Windows.Forms.Label()
        Me.lblTa2 = New System.Windows.Forms.Label()
        Me.lblTa1 = New System.Windows.Forms.Label()
        Me.lblTaP = New System.Windows.Forms.Label()
        Me.CHB_Delete = New ESH.Tools.Checkbox()
        Me.lblAzP = New System.Windows.Forms.Label()
        Me.CMB_Report = New ESH.Tools.ComboBox()
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox2 = New System.Windows.Forms.MaskedTextBox()
        Me.Z_SH2 = New AltaVia.Z_SH()
        Me.Z_SH1 = New AltaVia.Z_SH()
        Me.Z_Date2 = New AltaVia.Z_Date()
        Me.Z_Date1 = New AltaVia.Z_Date()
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
        Me.CmdReport.Location = New System.Drawing.Point(454, 24)
        Me.CmdReport.Name = "CmdReport"
        Me.CmdReport.Size = New System.Drawing.Size(100, 35)
        Me.CmdReport.TabIndex = 0
        Me.CmdReport.Text = "گزارش"
        Me.ToltHelp.SetToolTip(Me.CmdReport, "(Ctrl + Enter)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تعيين اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "گزارشات آماده خواهن" & _
                "د شد")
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
        Me.CmdExit.TabIndex = 1
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 322)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 68)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        '
        'CHB_USER
        '
        Me.CHB_USER.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_USER.AutoSize = True
        Me.CHB_USER.BackColor = System.Drawing.Color.Transparent
        Me.CHB_USER.Location = New System.Drawing.Point(474, 49)
        Me.CHB_USER.Name = "CHB_USER"
        Me.CHB_USER.Size = New System.Drawing.Size(90, 33)
        Me.CHB_USER.TabIndex = 0
        Me.CHB_USER.Text = "كد كاربر:"
        Me.CHB_USER.UseVisualStyleBackColor = False
        '
        'TxTCode1
        '
        Me.TxTCode1.Enabled = False
        Me.TxTCode1.Location = New System.Drawing.Point(210, 104)
        Me.TxTCode1.MaxLength = 15
        Me.TxTCode1.Name = "TxTCode1"
        Me.TxTCode1.Size = New System.Drawing.Size(163, 36)
        Me.TxTCode1.TabIndex = 4
        '
        'TxTCode2
        '
        Me.TxTCode2.Enabled = False
        Me.TxTCode2.Location = New System.Drawing.Point(17, 104)
        Me.TxTCode2.MaxLength = 15
        Me.TxTCode2.Name = "TxTCode2"
        Me.TxTCode2.Size = New System.Drawing.Size(163, 36)
        Me.TxTCode2.TabIndex = 5
        '
        'CHB_Date
        '
        Me.CHB_Date.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Date.AutoSize = True
        Me.CHB_Date.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date.Location = New System.Drawing.Point(500, 161)
        Me.CHB_Date.Name = "CHB_Date"
        Me.CHB_Date.Size = New System.Drawing.Size(66, 33)
        Me.CHB_Date.TabIndex = 6
        Me.CHB_Date.Text = "تاريخ:"
        Me.CHB_Date.UseVisualStyleBackColor = False
        '
        'CHB_Saat
        '
        Me.CHB_Saat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Saat.AutoSize = True
        Me.CHB_Saat.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Saat.Location = New System.Drawing.Point(490, 217)
        Me.CHB_Saat.Name = "CHB_Saat"
        Me.CHB_Saat.Size = New System.Drawing.Size(76, 33)
        Me.CHB_Saat.TabIndex = 9
        Me.CHB_Saat.Text = "ساعت:"
        Me.CHB_Saat.UseVisualStyleBackColor = False
        '
        'CHB_Noe
        '
        Me.CHB_Noe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Noe.AutoSize = True
        Me.CHB_Noe.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Noe.Location = New System.Drawing.Point(461, 273)
        Me.CHB_Noe.Name = "CHB_Noe"
        Me.CHB_Noe.Size = New System.Drawing.Size(105, 33)
        Me.CHB_Noe.TabIndex = 12
        Me.CHB_Noe.Text = "نوع عمليات:"
        Me.CHB_Noe.UseVisualStyleBackColor = False
        '
        'lblAz1
        '
        Me.lblAz1.AutoSize = True
        Me.lblAz1.BackColor = System.Drawing.Color.Transparent
        Me.lblAz1.Enabled = False
        Me.lblAz1.Location = New System.Drawing.Point(379, 51)
        Me.lblAz1.Name = "lblAz1"
        Me.lblAz1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz1.Size = New System.Drawing.Size(23, 29)
        Me.lblAz1.TabIndex = 27
        Me.lblAz1.Text = "از"
        '
        'lblAz2
        '
        Me.lblAz2.AutoSize = True
        Me.lblAz2.BackColor = System.Drawing.Color.Transparent
        Me.lblAz2.Enabled = False
        Me.lblAz2.Location = New System.Drawing.Point(379, 163)
        Me.lblAz2.Name = "lblAz2"
        Me.lblAz2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz2.Size = New System.Drawing.Size(23, 29)
        Me.lblAz2.TabIndex = 28
        Me.lblAz2.Text = "از"
        '
        'lblAz3
        '
        Me.lblAz3.AutoSize = True
        Me.lblAz3.BackColor = System.Drawing.Color.Transparent
        Me.lblAz3.Enabled = False
        Me.lblAz3.Location = New System.Drawing.Point(379, 219)
        Me.lblAz3.Name = "lblAz3"
        Me.lblAz3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz3.Size = New System.Drawing.Size(23, 29)
        Me.lblAz3.TabIndex = 29
        Me.lblAz3.Text = "از"
        '
        'lblTa3
        '
        Me.lblTa3.AutoSize = True
        Me.lblTa3.BackColor = System.Drawing.Color.Transparent
        Me.lblTa3.Enabled = False
        Me.lblTa3.Location = New System.Drawing.Point(182, 219)
        Me.lblTa3.Name = "lblTa3"
        Me.lblTa3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa3.Size = New System.Drawing.Size(22, 29)
        Me.lblTa3.TabIndex = 35
        Me.lblTa3.Text = "تا"
        '
        'lblTa2
        '
        Me.lblTa2.AutoSize = True
        Me.lblTa2.BackColor = System.Drawing.Color.Transparent
        Me.lblTa2.Enabled = False
        Me.lblTa2.Location = New System.Drawing.Point(182, 163)
        Me.lblTa2.Name = "lblTa2"
        Me.lblTa2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa2.Size = New System.Drawing.Size(22, 29)
        Me.lblTa2.TabIndex = 34
        Me.lblTa2.Text = "تا"
        '
        'lblTa1
        '
        Me.lblTa1.AutoSize = True
        Me.lblTa1.BackColor = System.Drawing.Color.Transparent
        Me.lblTa1.Enabled = False
        Me.lblTa1.Location = New System.Drawing.Point(182, 51)
        Me.lblTa1.Name = "lblTa1"
        Me.lblTa1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa1.Size = New System.Drawing.Size(22, 29)
        Me.lblTa1.TabIndex = 33
        Me.lblTa1.Text = "تا"
        '
        'lblTaP
        '
        Me.lblTaP.AutoSize = True
        Me.lblTaP.BackColor = System.Drawing.Color.Transparent
        Me.lblTaP.Enabled = False
        Me.lblTaP.Location = New System.Drawing.Point(182, 107)
        Me.lblTaP.Name = "lblTaP"
        Me.lblTaP.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTaP.Size = New System.Drawing.Size(22, 29)
        Me.lblTaP.TabIndex = 52
        Me.lblTaP.Text = "تا"
        '
        'CHB_Delete
        '
        Me.CHB_Delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHB_Delete.AutoSize = True
        Me.CHB_Delete.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Delete.Location = New System.Drawing.Point(439, 105)
        Me.CHB_Delete.Name = "CHB_Delete"
        Me.CHB_Delete.Size = New System.Drawing.Size(127, 33)
        Me.CHB_Delete.TabIndex = 3
        Me.CHB_Delete.Text = "كد حذف شده:"
        Me.CHB_Delete.UseVisualStyleBackColor = False
        '
        'lblAzP
        '
        Me.lblAzP.AutoSize = True
        Me.lblAzP.BackColor = System.Drawing.Color.Transparent
        Me.lblAzP.Enabled = False
        Me.lblAzP.Location = New System.Drawing.Point(379, 107)
        Me.lblAzP.Name = "lblAzP"
        Me.lblAzP.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAzP.Size = New System.Drawing.Size(23, 29)
        Me.lblAzP.TabIndex = 51
        Me.lblAzP.Text = "از"
        '
        'CMB_Report
        '
        Me.CMB_Report.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Report.Enabled = False
        Me.CMB_Report.FormattingEnabled = True
        Me.CMB_Report.Items.AddRange(New Object() {"ورود كاربر", "خروج كاربر", "گزارشگيري", "حذف اطلاعات", "ذخيره اطلاعات", "اصلاح گزارش"})
        Me.CMB_Report.Location = New System.Drawing.Point(193, 269)
        Me.CMB_Report.Name = "CMB_Report"
        Me.CMB_Report.Size = New System.Drawing.Size(204, 37)
        Me.CMB_Report.TabIndex = 13
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Enabled = False
        Me.MaskedTextBox1.Location = New System.Drawing.Point(210, 215)
        Me.MaskedTextBox1.Mask = "00:00"
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.Size = New System.Drawing.Size(163, 36)
        Me.MaskedTextBox1.TabIndex = 10
        Me.MaskedTextBox1.ValidatingType = GetType(Date)
        '
        'MaskedTextBox2
        '
        Me.MaskedTextBox2.Enabled = False
        Me.MaskedTextBox2.Location = New System.Drawing.Point(19, 215)
        Me.MaskedTextBox2.Mask = "00:00"
        Me.MaskedTextBox2.Name = "MaskedTextBox2"
        Me.MaskedTextBox2.Size = New System.Drawing.Size(163, 36)
        Me.MaskedTextBox2.TabIndex = 11
        Me.MaskedTextBox2.ValidatingType = GetType(Date)
        '
        'Z_SH2
        '
        Me.Z_SH2.BackColor = System.Drawing.Color.Transparent
        Me.Z_SH2.Enabled = False
        Me.Z_SH2.Location = New System.Drawing.Point(17, 48)
        Me.Z_SH2.Name = "Z_SH2"
        Me.Z_SH2.Noe_Form = AltaVia.Z_SH.Noe_SMA.User_Setting
        Me.Z_SH2.Size = New System.Drawing.Size(163, 34)
        Me.Z_SH2.TabIndex = 2
        Me.Z_SH2.Caption = ""
        Me.Z_SH2.Name_Table = "User_Setting"
        Me.Z_SH2.ID = "0"
        Me.Z_SH2.Name_Code = "Code_User"
        Me.Z_SH2.Name_Name = "Name_User"
        Me.Z_SH2.NoeCode = 0
        Me.Z_SH2.SQL = Nothing
        '
        'Z_SH1
        '
        Me.Z_SH1.BackColor = System.Drawing.Color.Transparent
        Me.Z_SH1.Enabled = False
        Me.Z_SH1.Location = New System.Drawing.Point(210, 48)
        Me.Z_SH1.Name = "Z_SH1"
        Me.Z_SH1.Noe_Form = AltaVia.Z_SH.Noe_SMA.User_Setting
        Me.Z_SH1.Size = New System.Drawing.Size(163, 34)
        Me.Z_SH1.TabIndex = 1
        Me.Z_SH1.Caption = ""
        Me.Z_SH1.Name_Table = "User_Setting"
        Me.Z_SH1.ID = "0"
        Me.Z_SH1.Name_Code = "Code_User"
        Me.Z_SH1.Name_Name = "Name_User"
        Me.Z_SH1.NoeCode = 0
        Me.Z_SH1.SQL = Nothing
        '
        'Z_Date2
        '
        Me.Z_Date2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date2.Enabled = False
        Me.Z_Date2.Location = New System.Drawing.Point(17, 157)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(163, 41)
        Me.Z_Date2.TabIndex = 8
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Enabled = False
        Me.Z_Date1.Location = New System.Drawing.Point(210, 157)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(163, 41)
        Me.Z_Date1.TabIndex = 7
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'frm_ST_G_User
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(577, 402)
        Me.Controls.Add(Me.Z_SH2)
        Me.Controls.Add(Me.Z_SH1)
        Me.Controls.Add(Me.MaskedTextBox2)
        Me.Controls.Add(Me.MaskedTextBox1)
        Me.Controls.Add(Me.CMB_Report)
        Me.Controls.Add(Me.lblTaP)
        Me.Controls.Add(Me.CHB_Delete)
        Me.Controls.Add(Me.lblAzP)
        Me.Controls.Add(Me.lblTa3)
        Me.Controls.Add(Me.lblTa2)
        Me.Controls.Add(Me.lblTa1)
        Me.Controls.Add(Me.lblAz3)
        Me.Controls.Add(Me.lblAz2)
        Me.Controls.Add(Me.CHB_Noe)
        Me.Controls.Add(Me.CHB_Saat)
        Me.Controls.Add(Me.CHB_Date)
        Me.Controls.Add(Me.Z_Date2)
        Me.Controls.Add(Me.TxTCode2)
        Me.Controls.Add(Me.TxTCode1)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.CHB_USER)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblAz1)
        Me.DoubleBuffered = True
        Me.Name = "frm_ST_G_User"
        Me.Text = "گزارش كاربران"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents CHB_USER As ESH.Tools.Checkbox
    Friend WithEvents Z_Date1 As AltaVia.Z_Date
    Friend WithEvents TxTCode1 As ESH.Tools.Textbox
    Friend WithEvents TxTCode2 As ESH.Tools.Textbox
    Friend WithEvents Z_Date2 As AltaVia.Z_Date
    Friend WithEvents CHB_Date As ESH.Tools.Checkbox
    Friend WithEvents CHB_Saat As ESH.Tools.Checkbox
    Friend WithEvents CHB_Noe As ESH.Tools.Checkbox
    Friend WithEvents lblAz1 As System.Windows.Forms.Label
    Friend WithEvents lblAz2 As System.Windows.Forms.Label
    Friend WithEvents lblAz3 As System.Windows.Forms.Label
    Friend WithEvents lblTa3 As System.Windows.Forms.Label
    Friend WithEvents lblTa2 As System.Windows.Forms.Label
    Friend WithEvents lblTa1 As System.Windows.Forms.Label
    Friend WithEvents lblTaP As System.Windows.Forms.Label
    Friend WithEvents CHB_Delete As ESH.Tools.Checkbox
    Friend WithEvents lblAzP As System.Windows.Forms.Label
    Friend WithEvents CMB_Report As ESH.Tools.ComboBox
    Friend WithEvents MaskedTextBox1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Z_SH1 As AltaVia.Z_SH
    Friend WithEvents Z_SH2 As AltaVia.Z_SH
End Class
