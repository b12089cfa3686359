<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_C_Azmayesh_Dtl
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
        Me.Z_Azmayesh_Noe = New AltaVia.Z_SH()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMin = New ESH.Tools.Textbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Z_C_Neghative = New ESH.Tools.ComboBox()
        Me.lblNormal = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblVahed = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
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
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي ش" & _
        "وند")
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
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 232)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(756, 68)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Z_Azmayesh_Noe)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(756, 73)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Z_Azmayesh_Noe
        '
        Me.Z_Azmayesh_Noe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Azmayesh_Noe.BackColor = System.Drawing.Color.Transparent
        Me.Z_Azmayesh_Noe.Caption = "آزمایش:"
        Me.Z_Azmayesh_Noe.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Azmayesh_Noe.ID = "0"
        Me.Z_Azmayesh_Noe.IS_NextFocus = True
        Me.Z_Azmayesh_Noe.Location = New System.Drawing.Point(7, 27)
        Me.Z_Azmayesh_Noe.Name = "Z_Azmayesh_Noe"
        Me.Z_Azmayesh_Noe.Name_Code = "Code_CAN"
        Me.Z_Azmayesh_Noe.Name_Name = "Name_CAN"
        Me.Z_Azmayesh_Noe.Name_Table = "C_Azmayesh_Noe"
        Me.Z_Azmayesh_Noe.Noe_Form = Z_SH.Noe_SMA.C_Azmayesh_Noe
        Me.Z_Azmayesh_Noe.NoeCode = 0
        Me.Z_Azmayesh_Noe.Size = New System.Drawing.Size(740, 37)
        Me.Z_Azmayesh_Noe.SQL = Nothing
        Me.Z_Azmayesh_Noe.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(697, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label5.Size = New System.Drawing.Size(52, 29)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "مقدار:"
        '
        'txtMin
        '
        Me.txtMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMin.IS_NextFocus = True
        Me.txtMin.IS_Number = ESH.Tools.Textbox.Noe_Text.txt
        Me.txtMin.IS_Validate = False
        Me.txtMin.Location = New System.Drawing.Point(521, 34)
        Me.txtMin.MaxLength = 15
        Me.txtMin.Name = "txtMin"
        Me.txtMin.Size = New System.Drawing.Size(170, 36)
        Me.txtMin.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(693, 196)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(76, 29)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "توضیحات:"
        '
        'txtMatn
        '
        Me.txtMatn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.txt
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(10, 193)
        Me.txtMatn.MaxLength = 50
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(677, 36)
        Me.txtMatn.TabIndex = 3
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Z_C_Neghative)
        Me.GroupBox4.Controls.Add(Me.lblNormal)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.txtMin)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.lblVahed)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 91)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(756, 85)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'Z_C_Neghative
        '
        Me.Z_C_Neghative.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Neghative.FormattingEnabled = True
        Me.Z_C_Neghative.IS_NextFocus = True
        Me.Z_C_Neghative.Items.AddRange(New Object() {"Negative", "Posetive"})
        Me.Z_C_Neghative.Location = New System.Drawing.Point(544, 34)
        Me.Z_C_Neghative.Name = "Z_C_Neghative"
        Me.Z_C_Neghative.Size = New System.Drawing.Size(147, 37)
        Me.Z_C_Neghative.TabIndex = 6
        Me.Z_C_Neghative.Visible = False
        '
        'lblNormal
        '
        Me.lblNormal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNormal.BackColor = System.Drawing.Color.Transparent
        Me.lblNormal.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblNormal.ForeColor = System.Drawing.Color.DarkMagenta
        Me.lblNormal.Location = New System.Drawing.Point(158, 38)
        Me.lblNormal.Name = "lblNormal"
        Me.lblNormal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNormal.Size = New System.Drawing.Size(198, 29)
        Me.lblNormal.TabIndex = 4
        Me.lblNormal.Text = "4.40 - 11.30"
        Me.lblNormal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(4, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(157, 29)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Normal Ranges:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(475, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(46, 29)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "واحد:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVahed
        '
        Me.lblVahed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVahed.BackColor = System.Drawing.Color.Transparent
        Me.lblVahed.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblVahed.ForeColor = System.Drawing.Color.DarkMagenta
        Me.lblVahed.Location = New System.Drawing.Point(277, 38)
        Me.lblVahed.Name = "lblVahed"
        Me.lblVahed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVahed.Size = New System.Drawing.Size(200, 29)
        Me.lblVahed.TabIndex = 3
        Me.lblVahed.Text = "ml"
        Me.lblVahed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_C_Azmayesh_Dtl
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(778, 311)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_C_Azmayesh_Dtl"
        Me.Text = "ثبت جديد"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_Azmayesh_Noe As Z_SH
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMin As ESH.Tools.Textbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblVahed As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblNormal As System.Windows.Forms.Label
    Friend WithEvents Z_C_Neghative As ESH.Tools.ComboBox
End Class
