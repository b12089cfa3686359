<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ST_G_Taghvim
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CmdBack = New System.Windows.Forms.Button()
        Me.lblMah = New System.Windows.Forms.Label()
        Me.CmdNext = New System.Windows.Forms.Button()
        Me.PanelDays = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 736)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(821, 68)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 24)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 0
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CmdBack)
        Me.GroupBox2.Controls.Add(Me.lblMah)
        Me.GroupBox2.Controls.Add(Me.CmdNext)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(821, 62)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'CmdBack
        '
        Me.CmdBack.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdBack.Location = New System.Drawing.Point(714, 18)
        Me.CmdBack.Name = "CmdBack"
        Me.CmdBack.Size = New System.Drawing.Size(100, 35)
        Me.CmdBack.TabIndex = 0
        Me.CmdBack.Text = "ماه قبل"
        Me.CmdBack.UseVisualStyleBackColor = False
        '
        'lblMah
        '
        Me.lblMah.Font = New System.Drawing.Font("B Traffic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblMah.Location = New System.Drawing.Point(113, 18)
        Me.lblMah.Name = "lblMah"
        Me.lblMah.Size = New System.Drawing.Size(595, 35)
        Me.lblMah.TabIndex = 1
        Me.lblMah.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdNext
        '
        Me.CmdNext.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdNext.Location = New System.Drawing.Point(7, 18)
        Me.CmdNext.Name = "CmdNext"
        Me.CmdNext.Size = New System.Drawing.Size(100, 35)
        Me.CmdNext.TabIndex = 2
        Me.CmdNext.Text = "ماه بعد"
        Me.CmdNext.UseVisualStyleBackColor = False
        '
        'PanelDays
        '
        Me.PanelDays.Location = New System.Drawing.Point(12, 74)
        Me.PanelDays.Name = "PanelDays"
        Me.PanelDays.Size = New System.Drawing.Size(821, 656)
        Me.PanelDays.TabIndex = 1
        '
        'frm_ST_G_Taghvim
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(845, 816)
        Me.Controls.Add(Me.PanelDays)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_ST_G_Taghvim"
        Me.Text = "تقویم"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdBack As System.Windows.Forms.Button
    Friend WithEvents lblMah As System.Windows.Forms.Label
    Friend WithEvents CmdNext As System.Windows.Forms.Button
    Friend WithEvents PanelDays As System.Windows.Forms.Panel
End Class
