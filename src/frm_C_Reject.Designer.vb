Imports ESH.Tools

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_C_Reject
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Z_Bimar = New AltaVia.Z_SH()
        Me.Z_Date1 = New AltaVia.Z_Date()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Z_Doctor = New AltaVia.Z_SH()
        Me.Z_SL_Noe = New AltaVia.Z_Select()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CHB_Bimar = New ESH.Tools.Checkbox()
        Me.Z_C_Olaviat = New ESH.Tools.ComboBox()
        Me.lblOlaviat = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(688, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "تاريخ:"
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
        Me.CmdSave.Location = New System.Drawing.Point(779, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(742, 29)
        Me.txtCode.MaxLength = 6
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(71, 36)
        Me.txtCode.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 428)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(886, 68)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(825, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "شماره:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtMatn)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 259)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(886, 181)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "شرح"
        '
        'txtMatn
        '
        Me.txtMatn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(7, 35)
        Me.txtMatn.MaxLength = 1000
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(873, 140)
        Me.txtMatn.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Z_Bimar)
        Me.GroupBox3.Controls.Add(Me.Z_Date1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtCode)
        Me.GroupBox3.Location = New System.Drawing.Point(14, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(886, 78)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'Z_Bimar
        '
        Me.Z_Bimar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bimar.Caption = "بیمار:"
        Me.Z_Bimar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bimar.ID = "0"
        Me.Z_Bimar.IS_NextFocus = True
        Me.Z_Bimar.Location = New System.Drawing.Point(7, 29)
        Me.Z_Bimar.Name = "Z_Bimar"
        Me.Z_Bimar.Name_Code = "Code_M"
        Me.Z_Bimar.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Bimar.Name_Table = "T_Bimaran"
        Me.Z_Bimar.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Bimar
        Me.Z_Bimar.NoeCode = 0
        Me.Z_Bimar.Size = New System.Drawing.Size(511, 36)
        Me.Z_Bimar.SQL = Nothing
        Me.Z_Bimar.TabIndex = 4
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(524, 29)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(163, 36)
        Me.Z_Date1.TabIndex = 3
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Z_Doctor)
        Me.GroupBox4.Controls.Add(Me.Z_SL_Noe)
        Me.GroupBox4.Location = New System.Drawing.Point(14, 96)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(886, 70)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'Z_Doctor
        '
        Me.Z_Doctor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Doctor.BackColor = System.Drawing.Color.Transparent
        Me.Z_Doctor.Caption = "پزشک:"
        Me.Z_Doctor.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Doctor.ID = "0"
        Me.Z_Doctor.IS_NextFocus = True
        Me.Z_Doctor.Location = New System.Drawing.Point(435, 28)
        Me.Z_Doctor.Name = "Z_Doctor"
        Me.Z_Doctor.Name_Code = "Code_Dr"
        Me.Z_Doctor.Name_Name = "Name_Dr + ' ' + Fame_Dr"
        Me.Z_Doctor.Name_Table = "T_Doctor"
        Me.Z_Doctor.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Doctor
        Me.Z_Doctor.NoeCode = 0
        Me.Z_Doctor.Size = New System.Drawing.Size(440, 36)
        Me.Z_Doctor.SQL = Nothing
        Me.Z_Doctor.TabIndex = 0
        '
        'Z_SL_Noe
        '
        Me.Z_SL_Noe.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Noe.Caption = "علت رد پیوند:"
        Me.Z_SL_Noe.Caption_Visible = True
        Me.Z_SL_Noe.Code = CType(0, Long)
        Me.Z_SL_Noe.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Noe.ID = CType(178, Long)
        Me.Z_SL_Noe.IS_NextFocus = True
        Me.Z_SL_Noe.Location = New System.Drawing.Point(7, 28)
        Me.Z_SL_Noe.Name = "Z_SL_Noe"
        Me.Z_SL_Noe.Noe_Form = AltaVia.Z_Select.Noe_SMA.C_Reject_Noe
        Me.Z_SL_Noe.Size = New System.Drawing.Size(422, 36)
        Me.Z_SL_Noe.SQL_Filter = Nothing
        Me.Z_SL_Noe.TabIndex = 1
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CHB_Bimar)
        Me.GroupBox5.Controls.Add(Me.Z_C_Olaviat)
        Me.GroupBox5.Controls.Add(Me.lblOlaviat)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 183)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(886, 70)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        '
        'CHB_Bimar
        '
        Me.CHB_Bimar.AutoSize = True
        Me.CHB_Bimar.IS_NextFocus = True
        Me.CHB_Bimar.Location = New System.Drawing.Point(585, 27)
        Me.CHB_Bimar.Name = "CHB_Bimar"
        Me.CHB_Bimar.Size = New System.Drawing.Size(276, 33)
        Me.CHB_Bimar.TabIndex = 0
        Me.CHB_Bimar.Text = "مجددا به لیست انتظار پیوند اضافه شود"
        Me.CHB_Bimar.UseVisualStyleBackColor = True
        '
        'Z_C_Olaviat
        '
        Me.Z_C_Olaviat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Olaviat.Enabled = False
        Me.Z_C_Olaviat.FormattingEnabled = True
        Me.Z_C_Olaviat.IS_NextFocus = True
        Me.Z_C_Olaviat.Items.AddRange(New Object() {"1- عادی", "2", "3", "4", "5", "6", "7", "8", "9", "10-خیلی فوری"})
        Me.Z_C_Olaviat.Location = New System.Drawing.Point(348, 27)
        Me.Z_C_Olaviat.Name = "Z_C_Olaviat"
        Me.Z_C_Olaviat.Size = New System.Drawing.Size(130, 37)
        Me.Z_C_Olaviat.TabIndex = 2
        '
        'lblOlaviat
        '
        Me.lblOlaviat.AutoSize = True
        Me.lblOlaviat.BackColor = System.Drawing.Color.Transparent
        Me.lblOlaviat.Enabled = False
        Me.lblOlaviat.Location = New System.Drawing.Point(481, 31)
        Me.lblOlaviat.Name = "lblOlaviat"
        Me.lblOlaviat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOlaviat.Size = New System.Drawing.Size(98, 29)
        Me.lblOlaviat.TabIndex = 1
        Me.lblOlaviat.Text = "اولویت جدید:"
        '
        'frm_C_Reject
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(912, 508)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_C_Reject"
        Me.Text = "ثبت رد پیوند بیماران"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As AltaVia.Z_Date
    Friend WithEvents Z_Bimar As AltaVia.Z_SH
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_SL_Noe As AltaVia.Z_Select
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Z_Doctor As AltaVia.Z_SH
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_C_Olaviat As ESH.Tools.ComboBox
    Friend WithEvents lblOlaviat As System.Windows.Forms.Label
    Friend WithEvents CHB_Bimar As ESH.Tools.Checkbox
End Class
