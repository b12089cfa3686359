<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_C_Peyvand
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNum = New ESH.Tools.Textbox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Z_List_Daro = New ESH.Tools.Z_List()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CHB_Mojavez = New ESH.Tools.Checkbox()
        Me.Z_Hosbital = New AltaVia.Z_SH()
        Me.Z_Doctor = New AltaVia.Z_SH()
        Me.Z_Bimar = New AltaVia.Z_SH()
        Me.Z_Mojavez = New AltaVia.Z_SH()
        Me.Z_Sl_Peyvand = New AltaVia.Z_Select()
        Me.Z_Date1 = New AltaVia.Z_Date()
        Me.Z_Jasad = New AltaVia.Z_SH()
        Me.Z_Ehda = New AltaVia.Z_SH()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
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
        Me.Label2.Location = New System.Drawing.Point(570, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "تاریخ پیوند:"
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
        Me.CmdSave.Location = New System.Drawing.Point(687, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر رو" & _
                "ي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Integer_Number
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(657, 29)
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
        Me.GroupBox1.Location = New System.Drawing.Point(12, 499)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(794, 68)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(733, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "شماره:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Z_Sl_Peyvand)
        Me.GroupBox3.Controls.Add(Me.txtNum)
        Me.GroupBox3.Controls.Add(Me.Z_Date1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtCode)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(794, 78)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(331, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 29)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "نوبت پیوند:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNum
        '
        Me.txtNum.IS_NextFocus = True
        Me.txtNum.IS_Number = ESH.Tools.Textbox.Noe_Text.Integer_Number
        Me.txtNum.IS_Validate = False
        Me.txtNum.Location = New System.Drawing.Point(305, 29)
        Me.txtNum.MaxLength = 6
        Me.txtNum.Name = "txtNum"
        Me.txtNum.Size = New System.Drawing.Size(30, 36)
        Me.txtNum.TabIndex = 5
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CHB_Mojavez)
        Me.GroupBox4.Controls.Add(Me.Z_Bimar)
        Me.GroupBox4.Controls.Add(Me.Z_Mojavez)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 96)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(794, 70)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(728, 438)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 29)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(12, 438)
        Me.txtMatn.MaxLength = 200
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(710, 64)
        Me.txtMatn.TabIndex = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.Z_Jasad)
        Me.GroupBox2.Controls.Add(Me.Z_Ehda)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 175)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(794, 118)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "اهدا کننده:"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(677, 76)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(106, 33)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.Text = "مرگ مغزی:"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(718, 31)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(65, 33)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "زنده:"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Z_List_Daro
        '
        Me.Z_List_Daro.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Daro.Caption = "داروی مصرفی:"
        Me.Z_List_Daro.Caption_Visible = True
        Me.Z_List_Daro.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Daro.ID = Nothing
        Me.Z_List_Daro.Location = New System.Drawing.Point(6, 78)
        Me.Z_List_Daro.Name = "Z_List_Daro"
        Me.Z_List_Daro.Noe_SC = 127
        Me.Z_List_Daro.Size = New System.Drawing.Size(777, 36)
        Me.Z_List_Daro.TabIndex = 2
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Z_Hosbital)
        Me.GroupBox5.Controls.Add(Me.Z_List_Daro)
        Me.GroupBox5.Controls.Add(Me.Z_Doctor)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 296)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(794, 127)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        '
        'CHB_Mojavez
        '
        Me.CHB_Mojavez.AutoSize = True
        Me.CHB_Mojavez.IS_NextFocus = True
        Me.CHB_Mojavez.Location = New System.Drawing.Point(295, 26)
        Me.CHB_Mojavez.Name = "CHB_Mojavez"
        Me.CHB_Mojavez.Size = New System.Drawing.Size(103, 33)
        Me.CHB_Mojavez.TabIndex = 1
        Me.CHB_Mojavez.Text = "مجوز پیوند:"
        Me.CHB_Mojavez.UseVisualStyleBackColor = True
        '
        'Z_Hosbital
        '
        Me.Z_Hosbital.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hosbital.Caption = "بیمارستان:"
        Me.Z_Hosbital.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hosbital.ID = "0"
        Me.Z_Hosbital.IS_NextFocus = True
        Me.Z_Hosbital.Location = New System.Drawing.Point(397, 28)
        Me.Z_Hosbital.Name = "Z_Hosbital"
        Me.Z_Hosbital.Name_Code = "Code_HB"
        Me.Z_Hosbital.Name_Name = "Name_HB"
        Me.Z_Hosbital.Name_Table = "T_Hosbital"
        Me.Z_Hosbital.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Hosbital
        Me.Z_Hosbital.NoeCode = 0
        Me.Z_Hosbital.Size = New System.Drawing.Size(390, 36)
        Me.Z_Hosbital.SQL = Nothing
        Me.Z_Hosbital.TabIndex = 0
        '
        'Z_Doctor
        '
        Me.Z_Doctor.BackColor = System.Drawing.Color.Transparent
        Me.Z_Doctor.Caption = "جراح:"
        Me.Z_Doctor.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Doctor.ID = "0"
        Me.Z_Doctor.IS_NextFocus = True
        Me.Z_Doctor.Location = New System.Drawing.Point(7, 28)
        Me.Z_Doctor.Name = "Z_Doctor"
        Me.Z_Doctor.Name_Code = "Code_Dr"
        Me.Z_Doctor.Name_Name = "Name_Dr + ' ' + Fame_Dr"
        Me.Z_Doctor.Name_Table = "T_Doctor"
        Me.Z_Doctor.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Doctor
        Me.Z_Doctor.NoeCode = 0
        Me.Z_Doctor.Size = New System.Drawing.Size(390, 36)
        Me.Z_Doctor.SQL = Nothing
        Me.Z_Doctor.TabIndex = 1
        '
        'Z_Bimar
        '
        Me.Z_Bimar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bimar.Caption = "بیمار:"
        Me.Z_Bimar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bimar.ID = "0"
        Me.Z_Bimar.IS_NextFocus = True
        Me.Z_Bimar.Location = New System.Drawing.Point(404, 24)
        Me.Z_Bimar.Name = "Z_Bimar"
        Me.Z_Bimar.Name_Code = "Code_M"
        Me.Z_Bimar.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Bimar.Name_Table = "T_Bimaran"
        Me.Z_Bimar.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Bimar
        Me.Z_Bimar.NoeCode = 0
        Me.Z_Bimar.Size = New System.Drawing.Size(379, 36)
        Me.Z_Bimar.SQL = Nothing
        Me.Z_Bimar.TabIndex = 0
        '
        'Z_Mojavez
        '
        Me.Z_Mojavez.BackColor = System.Drawing.Color.Transparent
        Me.Z_Mojavez.Caption = ""
        Me.Z_Mojavez.Enabled = False
        Me.Z_Mojavez.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Mojavez.ID = "0"
        Me.Z_Mojavez.IS_NextFocus = True
        Me.Z_Mojavez.Location = New System.Drawing.Point(7, 24)
        Me.Z_Mojavez.Name = "Z_Mojavez"
        Me.Z_Mojavez.Name_Code = "Code_MP"
        Me.Z_Mojavez.Name_Name = "'مجوز شماره ' + ltrim(SM_MP)"
        Me.Z_Mojavez.Name_Table = "C_Mojavez"
        Me.Z_Mojavez.Noe_Form = AltaVia.Z_SH.Noe_SMA.C_Mojavez_P
        Me.Z_Mojavez.NoeCode = 0
        Me.Z_Mojavez.Size = New System.Drawing.Size(292, 36)
        Me.Z_Mojavez.SQL = Nothing
        Me.Z_Mojavez.TabIndex = 2
        '
        'Z_Sl_Peyvand
        '
        Me.Z_Sl_Peyvand.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sl_Peyvand.Caption = "وضعیت پیوند:"
        Me.Z_Sl_Peyvand.Caption_Visible = True
        Me.Z_Sl_Peyvand.Code = CType(0, Long)
        Me.Z_Sl_Peyvand.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Sl_Peyvand.ID = CType(160, Long)
        Me.Z_Sl_Peyvand.IS_NextFocus = True
        Me.Z_Sl_Peyvand.Location = New System.Drawing.Point(7, 29)
        Me.Z_Sl_Peyvand.Name = "Z_Sl_Peyvand"
        Me.Z_Sl_Peyvand.Noe_Form = AltaVia.Z_Select.Noe_SMA.C_Peyvand
        Me.Z_Sl_Peyvand.Size = New System.Drawing.Size(292, 36)
        Me.Z_Sl_Peyvand.SQL_Filter = Nothing
        Me.Z_Sl_Peyvand.TabIndex = 6
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(423, 29)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(141, 36)
        Me.Z_Date1.TabIndex = 3
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Z_Jasad
        '
        Me.Z_Jasad.BackColor = System.Drawing.Color.Transparent
        Me.Z_Jasad.Caption = "متوفی:"
        Me.Z_Jasad.Enabled = False
        Me.Z_Jasad.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Jasad.ID = "0"
        Me.Z_Jasad.IS_NextFocus = True
        Me.Z_Jasad.Location = New System.Drawing.Point(7, 76)
        Me.Z_Jasad.Name = "Z_Jasad"
        Me.Z_Jasad.Name_Code = "Code_J"
        Me.Z_Jasad.Name_Name = "Name_J + ' '+ Fame_J"
        Me.Z_Jasad.Name_Table = "C_Jasad"
        Me.Z_Jasad.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Jasad
        Me.Z_Jasad.NoeCode = 0
        Me.Z_Jasad.Size = New System.Drawing.Size(638, 36)
        Me.Z_Jasad.SQL = Nothing
        Me.Z_Jasad.TabIndex = 3
        '
        'Z_Ehda
        '
        Me.Z_Ehda.BackColor = System.Drawing.Color.Transparent
        Me.Z_Ehda.Caption = "اهداءکننده:"
        Me.Z_Ehda.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Ehda.ID = "0"
        Me.Z_Ehda.IS_NextFocus = True
        Me.Z_Ehda.Location = New System.Drawing.Point(7, 29)
        Me.Z_Ehda.Name = "Z_Ehda"
        Me.Z_Ehda.Name_Code = "Code_EH"
        Me.Z_Ehda.Name_Name = "Name_EH + ' ' + Fame_EH"
        Me.Z_Ehda.Name_Table = "T_Ehda"
        Me.Z_Ehda.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Ehda
        Me.Z_Ehda.NoeCode = 0
        Me.Z_Ehda.Size = New System.Drawing.Size(664, 36)
        Me.Z_Ehda.SQL = Nothing
        Me.Z_Ehda.TabIndex = 1
        '
        'frm_C_Peyvand
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(818, 579)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_C_Peyvand"
        Me.Text = "ثبت پیوند بیماران"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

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
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_Ehda As AltaVia.Z_SH
    Friend WithEvents Z_Mojavez As AltaVia.Z_SH
    Friend WithEvents Z_Hosbital As AltaVia.Z_SH
    Friend WithEvents Z_Doctor As AltaVia.Z_SH
    Friend WithEvents Z_List_Daro As ESH.Tools.Z_List
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNum As ESH.Tools.Textbox
    Friend WithEvents Z_Sl_Peyvand As AltaVia.Z_Select
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_Jasad As AltaVia.Z_SH
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents CHB_Mojavez As ESH.Tools.Checkbox
End Class
