<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Splash
    Inherits ESH.Tools.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Me.Version = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.TextBoxPassword = New ESH.Tools.Textbox()
        Me.TextBoxUsername = New ESH.Tools.Textbox()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.UsernameLabel = New System.Windows.Forms.Label()
        Me.PnlUser = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblPRG = New System.Windows.Forms.Label()
        Me.PnlUser.SuspendLayout()
        Me.SuspendLayout()
        '
        'Version
        '
        Me.Version.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.ForeColor = System.Drawing.Color.White
        Me.Version.Location = New System.Drawing.Point(302, 318)
        Me.Version.Name = "Version"
        Me.Version.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Version.Size = New System.Drawing.Size(121, 20)
        Me.Version.TabIndex = 4
        Me.Version.Text = "Version 1.0.01"
        Me.Version.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'Timer3
        '
        Me.Timer3.Interval = 10
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel.Location = New System.Drawing.Point(181, 93)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(94, 32)
        Me.cmdCancel.TabIndex = 14
        Me.cmdCancel.Text = "&انصراف"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK.Location = New System.Drawing.Point(12, 94)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(94, 32)
        Me.cmdOK.TabIndex = 15
        Me.cmdOK.Text = "&تائيد"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'TextBoxPassword
        '
        Me.TextBoxPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPassword.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TextBoxPassword.IS_NextFocus = True
        Me.TextBoxPassword.IS_No_Clear = False
        Me.TextBoxPassword.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.TextBoxPassword.IS_Validate = False
        Me.TextBoxPassword.Location = New System.Drawing.Point(12, 55)
        Me.TextBoxPassword.Name = "TextBoxPassword"
        Me.TextBoxPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxPassword.Size = New System.Drawing.Size(162, 27)
        Me.TextBoxPassword.TabIndex = 13
        Me.TextBoxPassword.Value = ""
        '
        'TextBoxUsername
        '
        Me.TextBoxUsername.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxUsername.IS_NextFocus = True
        Me.TextBoxUsername.IS_No_Clear = False
        Me.TextBoxUsername.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.TextBoxUsername.IS_Validate = False
        Me.TextBoxUsername.Location = New System.Drawing.Point(12, 16)
        Me.TextBoxUsername.Name = "TextBoxUsername"
        Me.TextBoxUsername.Size = New System.Drawing.Size(162, 31)
        Me.TextBoxUsername.TabIndex = 11
        Me.TextBoxUsername.Value = ""
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PasswordLabel.BackColor = System.Drawing.Color.Transparent
        Me.PasswordLabel.ForeColor = System.Drawing.Color.Black
        Me.PasswordLabel.Location = New System.Drawing.Point(205, 56)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(66, 23)
        Me.PasswordLabel.TabIndex = 12
        Me.PasswordLabel.Text = "&كلمه عبور:"
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UsernameLabel
        '
        Me.UsernameLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UsernameLabel.BackColor = System.Drawing.Color.Transparent
        Me.UsernameLabel.ForeColor = System.Drawing.Color.Black
        Me.UsernameLabel.Location = New System.Drawing.Point(205, 19)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(66, 23)
        Me.UsernameLabel.TabIndex = 10
        Me.UsernameLabel.Text = "&نام كاربر:"
        Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlUser
        '
        Me.PnlUser.Controls.Add(Me.cmdCancel)
        Me.PnlUser.Controls.Add(Me.TextBoxUsername)
        Me.PnlUser.Controls.Add(Me.cmdOK)
        Me.PnlUser.Controls.Add(Me.UsernameLabel)
        Me.PnlUser.Controls.Add(Me.TextBoxPassword)
        Me.PnlUser.Controls.Add(Me.PasswordLabel)
        Me.PnlUser.Location = New System.Drawing.Point(21, 204)
        Me.PnlUser.Name = "PnlUser"
        Me.PnlUser.Size = New System.Drawing.Size(279, 138)
        Me.PnlUser.TabIndex = 10
        Me.PnlUser.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 256)
        Me.ProgressBar1.Maximum = 10
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(570, 29)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 17
        '
        'lblPRG
        '
        Me.lblPRG.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPRG.BackColor = System.Drawing.Color.Transparent
        Me.lblPRG.Font = New System.Drawing.Font("B Titr", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblPRG.ForeColor = System.Drawing.Color.White
        Me.lblPRG.Location = New System.Drawing.Point(13, 289)
        Me.lblPRG.Name = "lblPRG"
        Me.lblPRG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPRG.Size = New System.Drawing.Size(566, 24)
        Me.lblPRG.TabIndex = 18
        Me.lblPRG.Text = "در حال اجرای نرم افزار"
        Me.lblPRG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_Splash
        '
        Me.BackgroundImage = My.Resources.Resources.Splash
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(594, 363)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlUser)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lblPRG)
        Me.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_Splash"
        Me.Opacity = 0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "شرکت نمونه"
        Me.PnlUser.ResumeLayout(False)
        Me.PnlUser.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents TextBoxPassword As ESH.Tools.Textbox
    Friend WithEvents TextBoxUsername As ESH.Tools.Textbox
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents PnlUser As System.Windows.Forms.Panel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblPRG As System.Windows.Forms.Label
End Class
