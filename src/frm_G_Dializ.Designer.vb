<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_G_Dializ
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
        Me.CHB_Contact = New ESH.Tools.Checkbox()
        Me.lblAz1 = New System.Windows.Forms.Label()
        Me.Z_Bimar1 = New AltaVia.Z_SH()
        Me.lblTa1 = New System.Windows.Forms.Label()
        Me.Z_Bimar2 = New AltaVia.Z_SH()
        Me.CHB_Date = New ESH.Tools.Checkbox()
        Me.lblAz3 = New System.Windows.Forms.Label()
        Me.Z_Date1 = New AltaVia.Z_Date()
        Me.lblTa3 = New System.Windows.Forms.Label()
        Me.Z_Date2 = New AltaVia.Z_Date()
        Me.CHB_Bime = New ESH.Tools.Checkbox()
        Me.Z_SL_Bime = New AltaVia.Z_Select_Report()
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
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 1
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdReport)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 160)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(532, 68)
        Me.GroupBox1.TabIndex = 12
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
        Me.CHB_Contact.Text = "بیمار:"
        Me.CHB_Contact.UseVisualStyleBackColor = False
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
        Me.Z_Bimar1.Name_Code = "Code_TM"
        Me.Z_Bimar1.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Bimar1.Name_Table = "T_Bimar_M"
        Me.Z_Bimar1.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_S_Bimar
        Me.Z_Bimar1.NoeCode = 0
        Me.Z_Bimar1.Size = New System.Drawing.Size(169, 36)
        Me.Z_Bimar1.SQL = Nothing
        Me.Z_Bimar1.TabIndex = 2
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
        Me.Z_Bimar2.Name_Code = "Code_TM"
        Me.Z_Bimar2.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Bimar2.Name_Table = "T_Bimar_M"
        Me.Z_Bimar2.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_S_Bimar
        Me.Z_Bimar2.NoeCode = 0
        Me.Z_Bimar2.Size = New System.Drawing.Size(169, 36)
        Me.Z_Bimar2.SQL = Nothing
        Me.Z_Bimar2.TabIndex = 4
        '
        'CHB_Date
        '
        Me.CHB_Date.AutoSize = True
        Me.CHB_Date.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Date.IS_NextFocus = True
        Me.CHB_Date.Location = New System.Drawing.Point(429, 69)
        Me.CHB_Date.Name = "CHB_Date"
        Me.CHB_Date.Size = New System.Drawing.Size(101, 33)
        Me.CHB_Date.TabIndex = 5
        Me.CHB_Date.Text = "تاریخ دیالیز:"
        Me.CHB_Date.UseVisualStyleBackColor = False
        '
        'lblAz3
        '
        Me.lblAz3.AutoSize = True
        Me.lblAz3.BackColor = System.Drawing.Color.Transparent
        Me.lblAz3.Enabled = False
        Me.lblAz3.Location = New System.Drawing.Point(383, 71)
        Me.lblAz3.Name = "lblAz3"
        Me.lblAz3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAz3.Size = New System.Drawing.Size(23, 29)
        Me.lblAz3.TabIndex = 6
        Me.lblAz3.Text = "از"
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Enabled = False
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(214, 67)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 7
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'lblTa3
        '
        Me.lblTa3.AutoSize = True
        Me.lblTa3.BackColor = System.Drawing.Color.Transparent
        Me.lblTa3.Enabled = False
        Me.lblTa3.Location = New System.Drawing.Point(186, 71)
        Me.lblTa3.Name = "lblTa3"
        Me.lblTa3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTa3.Size = New System.Drawing.Size(22, 29)
        Me.lblTa3.TabIndex = 8
        Me.lblTa3.Text = "تا"
        '
        'Z_Date2
        '
        Me.Z_Date2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date2.Enabled = False
        Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date2.IS_NextFocus = True
        Me.Z_Date2.Location = New System.Drawing.Point(12, 67)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date2.TabIndex = 9
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'CHB_Bime
        '
        Me.CHB_Bime.AutoSize = True
        Me.CHB_Bime.BackColor = System.Drawing.Color.Transparent
        Me.CHB_Bime.IS_NextFocus = True
        Me.CHB_Bime.Location = New System.Drawing.Point(469, 113)
        Me.CHB_Bime.Name = "CHB_Bime"
        Me.CHB_Bime.Size = New System.Drawing.Size(61, 33)
        Me.CHB_Bime.TabIndex = 10
        Me.CHB_Bime.Text = "بیمه:"
        Me.CHB_Bime.UseVisualStyleBackColor = False
        '
        'Z_SL_Bime
        '
        Me.Z_SL_Bime.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Bime.Caption = "بیمه:"
        Me.Z_SL_Bime.Enabled = False
        Me.Z_SL_Bime.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Bime.Location = New System.Drawing.Point(12, 111)
        Me.Z_SL_Bime.Name = "Z_SL_Bime"
        Me.Z_SL_Bime.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Bime
        Me.Z_SL_Bime.Size = New System.Drawing.Size(369, 36)
        Me.Z_SL_Bime.SQL_Filter = Nothing
        Me.Z_SL_Bime.TabIndex = 11
        '
        'frm_G_Dializ
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(549, 236)
        Me.Controls.Add(Me.Z_SL_Bime)
        Me.Controls.Add(Me.CHB_Bime)
        Me.Controls.Add(Me.Z_Date2)
        Me.Controls.Add(Me.lblTa3)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.lblAz3)
        Me.Controls.Add(Me.CHB_Date)
        Me.Controls.Add(Me.Z_Bimar2)
        Me.Controls.Add(Me.lblTa1)
        Me.Controls.Add(Me.Z_Bimar1)
        Me.Controls.Add(Me.lblAz1)
        Me.Controls.Add(Me.CHB_Contact)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Name = "frm_G_Dializ"
        Me.Text = "گزارش دیالیز"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdReport As System.Windows.Forms.Button
    Friend WithEvents CHB_Contact As ESH.Tools.Checkbox
    Friend WithEvents lblAz1 As System.Windows.Forms.Label
    Friend WithEvents Z_Bimar1 As AltaVia.Z_SH
    Friend WithEvents lblTa1 As System.Windows.Forms.Label
    Friend WithEvents Z_Bimar2 As AltaVia.Z_SH
    Friend WithEvents CHB_Date As ESH.Tools.Checkbox
    Friend WithEvents lblAz3 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As AltaVia.Z_Date
    Friend WithEvents lblTa3 As System.Windows.Forms.Label
    Friend WithEvents Z_Date2 As AltaVia.Z_Date
    Friend WithEvents CHB_Bime As ESH.Tools.Checkbox
    Friend WithEvents Z_SL_Bime As AltaVia.Z_Select_Report
End Class
