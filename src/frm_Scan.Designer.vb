<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Scan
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
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.cmdScan = New System.Windows.Forms.Button()
        Me.cmdSetting = New System.Windows.Forms.Button()
        Me.cmdOpen = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GdViewer1 = New GdPicture.GdViewer()
        Me.lstDevices = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.chkHideUI = New ESH.Tools.Checkbox()
        Me.chkRemoveBlankPages = New ESH.Tools.Checkbox()
        Me.chkRemoveHP = New ESH.Tools.Checkbox()
        Me.chkRemoveDots = New ESH.Tools.Checkbox()
        Me.chkAutoDesk = New ESH.Tools.Checkbox()
        Me.chkRotate180 = New ESH.Tools.Checkbox()
        Me.chkRotate90 = New ESH.Tools.Checkbox()
        Me.ChkAutoCrop = New ESH.Tools.Checkbox()
        Me.ChkNeg = New ESH.Tools.Checkbox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbl = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.CmdSave.Location = New System.Drawing.Point(710, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر " & _
                "روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'cmdScan
        '
        Me.cmdScan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdScan.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmdScan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdScan.Location = New System.Drawing.Point(7, 26)
        Me.cmdScan.Name = "cmdScan"
        Me.cmdScan.Size = New System.Drawing.Size(139, 35)
        Me.cmdScan.TabIndex = 11
        Me.cmdScan.Text = "اسکن تصویر"
        Me.ToltHelp.SetToolTip(Me.cmdScan, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر " & _
                "روي بانك اطلاعاتي ذخيره مي شوند")
        Me.cmdScan.UseVisualStyleBackColor = False
        '
        'cmdSetting
        '
        Me.cmdSetting.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmdSetting.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSetting.Location = New System.Drawing.Point(12, 178)
        Me.cmdSetting.Name = "cmdSetting"
        Me.cmdSetting.Size = New System.Drawing.Size(132, 35)
        Me.cmdSetting.TabIndex = 71
        Me.cmdSetting.Text = "تنظیمات اسکنر"
        Me.ToltHelp.SetToolTip(Me.cmdSetting, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر " & _
                "روي بانك اطلاعاتي ذخيره مي شوند")
        Me.cmdSetting.UseVisualStyleBackColor = False
        '
        'cmdOpen
        '
        Me.cmdOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOpen.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmdOpen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOpen.Location = New System.Drawing.Point(411, 24)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(139, 35)
        Me.cmdOpen.TabIndex = 85
        Me.cmdOpen.Text = "دریافت از فایل"
        Me.ToltHelp.SetToolTip(Me.cmdOpen, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر " & _
                "روي بانك اطلاعاتي ذخيره مي شوند")
        Me.cmdOpen.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cmdOpen)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 533)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(816, 68)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'GdViewer1
        '
        Me.GdViewer1.AllowDrop = True
        Me.GdViewer1.AnimateGIF = False
        Me.GdViewer1.BackColor = System.Drawing.Color.Black
        Me.GdViewer1.BackgroundImage = Nothing
        Me.GdViewer1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GdViewer1.ContinuousViewMode = True
        Me.GdViewer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GdViewer1.DisplayQuality = GdPicture.DisplayQuality.DisplayQualityBicubic
        Me.GdViewer1.DisplayQualityAuto = False
        Me.GdViewer1.DocumentAlignment = GdPicture.ViewerDocumentAlignment.DocumentAlignmentMiddleCenter
        Me.GdViewer1.DocumentPosition = GdPicture.ViewerDocumentPosition.DocumentPositionMiddleCenter
        Me.GdViewer1.EnabledProgressBar = True
        Me.GdViewer1.EnableMenu = True
        Me.GdViewer1.EnableMouseWheel = True
        Me.GdViewer1.ForceScrollBars = False
        Me.GdViewer1.ForceTemporaryModeForImage = False
        Me.GdViewer1.ForceTemporaryModeForPDF = False
        Me.GdViewer1.ForeColor = System.Drawing.Color.Black
        Me.GdViewer1.Gamma = 1.0!
        Me.GdViewer1.HQAnnotationRendering = True
        Me.GdViewer1.IgnoreDocumentResolution = False
        Me.GdViewer1.KeepDocumentPosition = False
        Me.GdViewer1.Location = New System.Drawing.Point(376, 12)
        Me.GdViewer1.LockViewer = False
        Me.GdViewer1.MagnifierHeight = 90
        Me.GdViewer1.MagnifierWidth = 160
        Me.GdViewer1.MagnifierZoomX = 2.0!
        Me.GdViewer1.MagnifierZoomY = 2.0!
        Me.GdViewer1.MouseButtonForMouseMode = GdPicture.MouseButton.MouseButtonLeft
        Me.GdViewer1.MouseMode = GdPicture.ViewerMouseMode.MouseModePan
        Me.GdViewer1.MouseWheelMode = GdPicture.ViewerMouseWheelMode.MouseWheelModeZoom
        Me.GdViewer1.Name = "GdViewer1"
        Me.GdViewer1.OptimizeDrawingSpeed = False
        Me.GdViewer1.PdfDisplayFormField = True
        Me.GdViewer1.PdfEnableLinks = True
        Me.GdViewer1.PDFShowDialogForPassword = True
        Me.GdViewer1.RectBorderColor = System.Drawing.Color.Black
        Me.GdViewer1.RectBorderSize = 1
        Me.GdViewer1.RectIsEditable = True
        Me.GdViewer1.RegionsAreEditable = True
        Me.GdViewer1.ScrollBars = True
        Me.GdViewer1.ScrollLargeChange = CType(50, Short)
        Me.GdViewer1.ScrollSmallChange = CType(1, Short)
        Me.GdViewer1.SilentMode = False
        Me.GdViewer1.Size = New System.Drawing.Size(453, 529)
        Me.GdViewer1.TabIndex = 65
        Me.GdViewer1.Zoom = 0.001R
        Me.GdViewer1.ZoomCenterAtMousePosition = False
        Me.GdViewer1.ZoomMode = GdPicture.ViewerZoomMode.ZoomModeFitToViewer
        Me.GdViewer1.ZoomStep = 25
        '
        'lstDevices
        '
        Me.lstDevices.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lstDevices.FormattingEnabled = True
        Me.lstDevices.ItemHeight = 14
        Me.lstDevices.Location = New System.Drawing.Point(13, 46)
        Me.lstDevices.Name = "lstDevices"
        Me.lstDevices.Size = New System.Drawing.Size(353, 116)
        Me.lstDevices.TabIndex = 67
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(13, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(353, 1)
        Me.Label1.TabIndex = 70
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(265, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label10.Size = New System.Drawing.Size(108, 29)
        Me.Label10.TabIndex = 69
        Me.Label10.Text = "لیست اسکنرها:"
        '
        'chkHideUI
        '
        Me.chkHideUI.BackColor = System.Drawing.Color.Transparent
        Me.chkHideUI.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkHideUI.Checked = True
        Me.chkHideUI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHideUI.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkHideUI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHideUI.Location = New System.Drawing.Point(234, 182)
        Me.chkHideUI.Name = "chkHideUI"
        Me.chkHideUI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkHideUI.Size = New System.Drawing.Size(132, 26)
        Me.chkHideUI.TabIndex = 72
        Me.chkHideUI.Text = "نمایش تنظیمات"
        Me.chkHideUI.UseVisualStyleBackColor = False
        '
        'chkRemoveBlankPages
        '
        Me.chkRemoveBlankPages.BackColor = System.Drawing.Color.Transparent
        Me.chkRemoveBlankPages.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRemoveBlankPages.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.chkRemoveBlankPages.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRemoveBlankPages.Location = New System.Drawing.Point(185, 129)
        Me.chkRemoveBlankPages.Name = "chkRemoveBlankPages"
        Me.chkRemoveBlankPages.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRemoveBlankPages.Size = New System.Drawing.Size(161, 33)
        Me.chkRemoveBlankPages.TabIndex = 81
        Me.chkRemoveBlankPages.Text = "Discard blank pages"
        Me.chkRemoveBlankPages.UseVisualStyleBackColor = False
        '
        'chkRemoveHP
        '
        Me.chkRemoveHP.BackColor = System.Drawing.Color.Transparent
        Me.chkRemoveHP.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRemoveHP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.chkRemoveHP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRemoveHP.Location = New System.Drawing.Point(5, 129)
        Me.chkRemoveHP.Name = "chkRemoveHP"
        Me.chkRemoveHP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRemoveHP.Size = New System.Drawing.Size(176, 33)
        Me.chkRemoveHP.TabIndex = 80
        Me.chkRemoveHP.Text = "Remove Hole Punches"
        Me.chkRemoveHP.UseVisualStyleBackColor = False
        '
        'chkRemoveDots
        '
        Me.chkRemoveDots.BackColor = System.Drawing.Color.Transparent
        Me.chkRemoveDots.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRemoveDots.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.chkRemoveDots.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRemoveDots.Location = New System.Drawing.Point(185, 94)
        Me.chkRemoveDots.Name = "chkRemoveDots"
        Me.chkRemoveDots.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRemoveDots.Size = New System.Drawing.Size(161, 33)
        Me.chkRemoveDots.TabIndex = 79
        Me.chkRemoveDots.Text = "Remove isolated dots"
        Me.chkRemoveDots.UseVisualStyleBackColor = False
        '
        'chkAutoDesk
        '
        Me.chkAutoDesk.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoDesk.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAutoDesk.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.chkAutoDesk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAutoDesk.Location = New System.Drawing.Point(5, 94)
        Me.chkAutoDesk.Name = "chkAutoDesk"
        Me.chkAutoDesk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAutoDesk.Size = New System.Drawing.Size(117, 33)
        Me.chkAutoDesk.TabIndex = 78
        Me.chkAutoDesk.Text = "Auto Deskew"
        Me.chkAutoDesk.UseVisualStyleBackColor = False
        '
        'chkRotate180
        '
        Me.chkRotate180.BackColor = System.Drawing.Color.Transparent
        Me.chkRotate180.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRotate180.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.chkRotate180.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRotate180.Location = New System.Drawing.Point(185, 59)
        Me.chkRotate180.Name = "chkRotate180"
        Me.chkRotate180.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRotate180.Size = New System.Drawing.Size(127, 33)
        Me.chkRotate180.TabIndex = 77
        Me.chkRotate180.Text = "Rotate 180°"
        Me.chkRotate180.UseVisualStyleBackColor = False
        '
        'chkRotate90
        '
        Me.chkRotate90.BackColor = System.Drawing.Color.Transparent
        Me.chkRotate90.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRotate90.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.chkRotate90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRotate90.Location = New System.Drawing.Point(185, 24)
        Me.chkRotate90.Name = "chkRotate90"
        Me.chkRotate90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRotate90.Size = New System.Drawing.Size(127, 33)
        Me.chkRotate90.TabIndex = 76
        Me.chkRotate90.Text = "Rotate 90°"
        Me.chkRotate90.UseVisualStyleBackColor = False
        '
        'ChkAutoCrop
        '
        Me.ChkAutoCrop.BackColor = System.Drawing.Color.Transparent
        Me.ChkAutoCrop.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkAutoCrop.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ChkAutoCrop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkAutoCrop.Location = New System.Drawing.Point(5, 59)
        Me.ChkAutoCrop.Name = "ChkAutoCrop"
        Me.ChkAutoCrop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkAutoCrop.Size = New System.Drawing.Size(157, 33)
        Me.ChkAutoCrop.TabIndex = 75
        Me.ChkAutoCrop.Text = "Remove Black Borders"
        Me.ChkAutoCrop.UseVisualStyleBackColor = False
        '
        'ChkNeg
        '
        Me.ChkNeg.BackColor = System.Drawing.Color.Transparent
        Me.ChkNeg.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkNeg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ChkNeg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkNeg.Location = New System.Drawing.Point(5, 24)
        Me.ChkNeg.Name = "ChkNeg"
        Me.ChkNeg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkNeg.Size = New System.Drawing.Size(127, 33)
        Me.ChkNeg.TabIndex = 74
        Me.ChkNeg.Text = "Negative "
        Me.ChkNeg.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkRotate90)
        Me.GroupBox2.Controls.Add(Me.ChkNeg)
        Me.GroupBox2.Controls.Add(Me.chkRemoveBlankPages)
        Me.GroupBox2.Controls.Add(Me.ChkAutoCrop)
        Me.GroupBox2.Controls.Add(Me.chkRemoveHP)
        Me.GroupBox2.Controls.Add(Me.chkRotate180)
        Me.GroupBox2.Controls.Add(Me.chkRemoveDots)
        Me.GroupBox2.Controls.Add(Me.chkAutoDesk)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 218)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(348, 170)
        Me.GroupBox2.TabIndex = 83
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "تغییرات تصویر"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lbl)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox3.Controls.Add(Me.cmdScan)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 435)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(348, 68)
        Me.GroupBox3.TabIndex = 84
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "تنظیمات تصویر"
        '
        'lbl
        '
        Me.lbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl.AutoSize = True
        Me.lbl.BackColor = System.Drawing.Color.Transparent
        Me.lbl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl.Location = New System.Drawing.Point(251, 32)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(91, 29)
        Me.lbl.TabIndex = 33
        Me.lbl.Text = "دقت تصویر:"
        Me.lbl.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("B Titr", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.NumericUpDown1.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown1.Location = New System.Drawing.Point(185, 31)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {800, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(60, 30)
        Me.NumericUpDown1.TabIndex = 0
        Me.NumericUpDown1.Value = New Decimal(New Integer() {75, 0, 0, 0})
        '
        'frm_Scan
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(842, 613)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.chkHideUI)
        Me.Controls.Add(Me.cmdSetting)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lstDevices)
        Me.Controls.Add(Me.GdViewer1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_Scan"
        Me.Text = "اسکن تصاویر"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdScan As System.Windows.Forms.Button
    Friend WithEvents GdViewer1 As GdPicture.GdViewer
    Friend WithEvents lstDevices As System.Windows.Forms.ListBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmdSetting As System.Windows.Forms.Button
    Public WithEvents chkHideUI As ESH.Tools.Checkbox
    Public WithEvents chkRemoveBlankPages As ESH.Tools.Checkbox
    Public WithEvents chkRemoveHP As ESH.Tools.Checkbox
    Public WithEvents chkRemoveDots As ESH.Tools.Checkbox
    Public WithEvents chkAutoDesk As ESH.Tools.Checkbox
    Public WithEvents chkRotate180 As ESH.Tools.Checkbox
    Public WithEvents chkRotate90 As ESH.Tools.Checkbox
    Public WithEvents ChkAutoCrop As ESH.Tools.Checkbox
    Public WithEvents ChkNeg As ESH.Tools.Checkbox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl As System.Windows.Forms.Label
    Friend WithEvents cmdOpen As System.Windows.Forms.Button
End Class
