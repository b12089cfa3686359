<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_C_Azmayesh_Noe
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
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Z_SL_Vahed = New AltaVia.Z_Select()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Z_C_Noe = New ESH.Tools.ComboBox()
        Me.lbl_Min = New System.Windows.Forms.Label()
        Me.txtMin = New ESH.Tools.Textbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Z_C_Neghative = New ESH.Tools.ComboBox()
        Me.txtMax = New ESH.Tools.Textbox()
        Me.lbl_Max = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtName = New ESH.Tools.Textbox()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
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
        Me.CmdSave.Location = New System.Drawing.Point(649, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره م" &
        "ي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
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
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 335)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(756, 68)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Z_SL_Vahed)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Z_C_Noe)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 104)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(756, 73)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Z_SL_Vahed
        '
        Me.Z_SL_Vahed.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Vahed.Caption = "واحد اندازه گیری:"
        Me.Z_SL_Vahed.Caption_Visible = True
        Me.Z_SL_Vahed.Code = CType(0, Long)
        Me.Z_SL_Vahed.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Vahed.ID = CType(175, Long)
        Me.Z_SL_Vahed.IS_NextFocus = True
        Me.Z_SL_Vahed.Location = New System.Drawing.Point(7, 29)
        Me.Z_SL_Vahed.Name = "Z_SL_Vahed"
        Me.Z_SL_Vahed.Noe_Form = AltaVia.Z_Select.Noe_SMA.C_Azmayesh_Vahed
        Me.Z_SL_Vahed.Size = New System.Drawing.Size(493, 36)
        Me.Z_SL_Vahed.SQL_Filter = Nothing
        Me.Z_SL_Vahed.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(712, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label7.Size = New System.Drawing.Size(37, 29)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "نوع:"
        '
        'Z_C_Noe
        '
        Me.Z_C_Noe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Noe.FormattingEnabled = True
        Me.Z_C_Noe.IS_NextFocus = True
        Me.Z_C_Noe.Items.AddRange(New Object() {"Negative-Posetive", "Small Number (0-255)", "Number (-+9999999.999)", "Text"})
        Me.Z_C_Noe.Location = New System.Drawing.Point(505, 29)
        Me.Z_C_Noe.Name = "Z_C_Noe"
        Me.Z_C_Noe.Size = New System.Drawing.Size(201, 37)
        Me.Z_C_Noe.TabIndex = 1
        '
        'lbl_Min
        '
        Me.lbl_Min.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Min.AutoSize = True
        Me.lbl_Min.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Min.Location = New System.Drawing.Point(679, 38)
        Me.lbl_Min.Name = "lbl_Min"
        Me.lbl_Min.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Min.Size = New System.Drawing.Size(70, 29)
        Me.lbl_Min.TabIndex = 0
        Me.lbl_Min.Text = "حد پایین:"
        '
        'txtMin
        '
        Me.txtMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMin.IS_NextFocus = True
        Me.txtMin.IS_Number = ESH.Tools.Textbox.Noe_Text.Obed
        Me.txtMin.IS_Validate = True
        Me.txtMin.Location = New System.Drawing.Point(460, 35)
        Me.txtMin.MaxLength = 15
        Me.txtMin.Name = "txtMin"
        Me.txtMin.Size = New System.Drawing.Size(217, 36)
        Me.txtMin.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(693, 288)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(76, 29)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "توضیحات:"
        '
        'txtMatn
        '
        Me.txtMatn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(10, 285)
        Me.txtMatn.MaxLength = 50
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(677, 36)
        Me.txtMatn.TabIndex = 4
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Z_C_Neghative)
        Me.GroupBox4.Controls.Add(Me.txtMax)
        Me.GroupBox4.Controls.Add(Me.lbl_Max)
        Me.GroupBox4.Controls.Add(Me.txtMin)
        Me.GroupBox4.Controls.Add(Me.lbl_Min)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 183)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(756, 85)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Normal Ranges"
        '
        'Z_C_Neghative
        '
        Me.Z_C_Neghative.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Neghative.FormattingEnabled = True
        Me.Z_C_Neghative.IS_NextFocus = True
        Me.Z_C_Neghative.Items.AddRange(New Object() {"Negative", "Posetive"})
        Me.Z_C_Neghative.Location = New System.Drawing.Point(460, 35)
        Me.Z_C_Neghative.Name = "Z_C_Neghative"
        Me.Z_C_Neghative.Size = New System.Drawing.Size(200, 37)
        Me.Z_C_Neghative.TabIndex = 2
        '
        'txtMax
        '
        Me.txtMax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMax.IS_NextFocus = True
        Me.txtMax.IS_Number = ESH.Tools.Textbox.Noe_Text.Obed
        Me.txtMax.IS_Validate = True
        Me.txtMax.Location = New System.Drawing.Point(174, 35)
        Me.txtMax.MaxLength = 15
        Me.txtMax.Name = "txtMax"
        Me.txtMax.Size = New System.Drawing.Size(217, 36)
        Me.txtMax.TabIndex = 4
        '
        'lbl_Max
        '
        Me.lbl_Max.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Max.AutoSize = True
        Me.lbl_Max.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Max.Location = New System.Drawing.Point(397, 38)
        Me.lbl_Max.Name = "lbl_Max"
        Me.lbl_Max.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Max.Size = New System.Drawing.Size(57, 29)
        Me.lbl_Max.TabIndex = 3
        Me.lbl_Max.Text = "حد بالا:"
        Me.lbl_Max.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtName)
        Me.GroupBox3.Controls.Add(Me.txtCode)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 22)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(756, 76)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(470, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 29)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "عنوان آزمایش:"
        '
        'txtName
        '
        Me.txtName.IS_NextFocus = True
        Me.txtName.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtName.IS_Validate = True
        Me.txtName.Location = New System.Drawing.Point(12, 30)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(452, 36)
        Me.txtName.TabIndex = 3
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Obed
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(580, 30)
        Me.txtCode.MaxLength = 5
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(126, 36)
        Me.txtCode.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(712, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label6.Size = New System.Drawing.Size(35, 29)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "کد:"
        '
        'frm_C_Azmayesh_Noe
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(778, 414)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_C_Azmayesh_Noe"
        Me.Text = "تعریف آزمایشات"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Min As System.Windows.Forms.Label
    Friend WithEvents txtMin As ESH.Tools.Textbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Max As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Z_C_Noe As ESH.Tools.ComboBox
    Friend WithEvents Z_SL_Vahed As Z_Select
    Friend WithEvents txtMax As ESH.Tools.Textbox
    Friend WithEvents Z_C_Neghative As ESH.Tools.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtName As ESH.Tools.Textbox
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
