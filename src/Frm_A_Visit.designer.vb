<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_A_Visit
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
        Me.components = New System.ComponentModel.Container
        Me.CmdExit = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button
        Me.txtCode = New ESH.Tools.Textbox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblHorof = New System.Windows.Forms.Label
        Me.Z_Price_Vahed = New ESH.Tools.Z_Price
        Me.txtAzad = New ESH.Tools.Textbox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Z_Time_I = New ESH.Tools.Z_Time
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_Bime = New ESH.Tools.Textbox
        Me.Z_Bimar_T = New AltaVia.Z_SH
        Me.Z_Ehda = New AltaVia.Z_SH
        Me.Z_Bimar = New AltaVia.Z_SH
        Me.Z_SL_Visit = New AltaVia.Z_Select
        Me.Z_SL_Sandogh = New AltaVia.Z_Select
        Me.Z_Doctor = New AltaVia.Z_SH
        Me.Z_Date1 = New AltaVia.Z_Date
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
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
        Me.Label2.Location = New System.Drawing.Point(433, 33)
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
        Me.CmdSave.Location = New System.Drawing.Point(512, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(481, 29)
        Me.txtCode.MaxLength = 6
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(71, 36)
        Me.txtCode.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 505)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(619, 68)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(571, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 29)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "مبلغ:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(564, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "رسيد:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHorof
        '
        Me.lblHorof.BackColor = System.Drawing.Color.Transparent
        Me.lblHorof.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblHorof.Location = New System.Drawing.Point(7, 36)
        Me.lblHorof.Name = "lblHorof"
        Me.lblHorof.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHorof.Size = New System.Drawing.Size(418, 29)
        Me.lblHorof.TabIndex = 2
        Me.lblHorof.Text = "يكصد و بيست و پنج ريال معدل پنج هزار تومان"
        Me.lblHorof.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Price_Vahed
        '
        Me.Z_Price_Vahed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_Vahed.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_Vahed.IS_Focus_Format = True
        Me.Z_Price_Vahed.IS_NextFocus = True
        Me.Z_Price_Vahed.Location = New System.Drawing.Point(431, 32)
        Me.Z_Price_Vahed.Name = "Z_Price_Vahed"
        Me.Z_Price_Vahed.Size = New System.Drawing.Size(136, 36)
        Me.Z_Price_Vahed.TabIndex = 1
        Me.Z_Price_Vahed.text = "0"
        Me.Z_Price_Vahed.z_Price = 0
        Me.Z_Price_Vahed.z_RedOnly = False
        '
        'txtAzad
        '
        Me.txtAzad.IS_NextFocus = True
        Me.txtAzad.IS_Number = ESH.Tools.Textbox.Noe_Text.No_Num
        Me.txtAzad.IS_Validate = False
        Me.txtAzad.Location = New System.Drawing.Point(12, 117)
        Me.txtAzad.MaxLength = 50
        Me.txtAzad.Name = "txtAzad"
        Me.txtAzad.Size = New System.Drawing.Size(490, 36)
        Me.txtAzad.TabIndex = 5
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(549, 26)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(63, 33)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "بیمار:"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(511, 72)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(101, 33)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.Text = "اهدا کننده:"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(552, 119)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(60, 33)
        Me.RadioButton3.TabIndex = 4
        Me.RadioButton3.Text = "آزاد:"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblHorof)
        Me.GroupBox2.Controls.Add(Me.Z_Price_Vahed)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 430)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(619, 80)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "فرانشیز:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txt_Bime)
        Me.GroupBox3.Controls.Add(Me.Z_SL_Visit)
        Me.GroupBox3.Controls.Add(Me.Z_Time_I)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Z_SL_Sandogh)
        Me.GroupBox3.Controls.Add(Me.Z_Doctor)
        Me.GroupBox3.Controls.Add(Me.Z_Date1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtCode)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(619, 184)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'Z_Time_I
        '
        Me.Z_Time_I.BackColor = System.Drawing.Color.White
        Me.Z_Time_I.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Time_I.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Time_I.Location = New System.Drawing.Point(12, 87)
        Me.Z_Time_I.Name = "Z_Time_I"
        Me.Z_Time_I.Size = New System.Drawing.Size(71, 36)
        Me.Z_Time_I.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(89, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 29)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "ساعت:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton4)
        Me.GroupBox4.Controls.Add(Me.Z_Bimar_T)
        Me.GroupBox4.Controls.Add(Me.RadioButton3)
        Me.GroupBox4.Controls.Add(Me.RadioButton2)
        Me.GroupBox4.Controls.Add(Me.RadioButton1)
        Me.GroupBox4.Controls.Add(Me.Z_Ehda)
        Me.GroupBox4.Controls.Add(Me.Z_Bimar)
        Me.GroupBox4.Controls.Add(Me.txtAzad)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 202)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(619, 222)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "مراجعه کننده"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(511, 168)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(101, 33)
        Me.RadioButton4.TabIndex = 6
        Me.RadioButton4.Text = "بیمار دیالیز:"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(200, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 29)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "شماره بیمه:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Bime
        '
        Me.txt_Bime.IS_NextFocus = True
        Me.txt_Bime.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txt_Bime.IS_Validate = True
        Me.txt_Bime.Location = New System.Drawing.Point(12, 136)
        Me.txt_Bime.MaxLength = 15
        Me.txt_Bime.Name = "txt_Bime"
        Me.txt_Bime.Size = New System.Drawing.Size(182, 36)
        Me.txt_Bime.TabIndex = 5
        '
        'Z_Bimar_T
        '
        Me.Z_Bimar_T.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bimar_T.Caption = ""
        Me.Z_Bimar_T.Enabled = False
        Me.Z_Bimar_T.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bimar_T.ID = "0"
        Me.Z_Bimar_T.IS_NextFocus = True
        Me.Z_Bimar_T.Location = New System.Drawing.Point(12, 166)
        Me.Z_Bimar_T.Name = "Z_Bimar_T"
        Me.Z_Bimar_T.Name_Code = "Code_TM"
        Me.Z_Bimar_T.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Bimar_T.Name_Table = "T_Bimar_M"
        Me.Z_Bimar_T.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_S_Bimar
        Me.Z_Bimar_T.NoeCode = 0
        Me.Z_Bimar_T.Size = New System.Drawing.Size(490, 36)
        Me.Z_Bimar_T.SQL = Nothing
        Me.Z_Bimar_T.TabIndex = 7
        '
        'Z_Ehda
        '
        Me.Z_Ehda.BackColor = System.Drawing.Color.Transparent
        Me.Z_Ehda.Caption = ""
        Me.Z_Ehda.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Ehda.ID = "0"
        Me.Z_Ehda.IS_NextFocus = True
        Me.Z_Ehda.Location = New System.Drawing.Point(12, 70)
        Me.Z_Ehda.Name = "Z_Ehda"
        Me.Z_Ehda.Name_Code = "Code_EH"
        Me.Z_Ehda.Name_Name = "Name_EH + ' ' + Fame_EH"
        Me.Z_Ehda.Name_Table = "T_Ehda"
        Me.Z_Ehda.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Ehda
        Me.Z_Ehda.NoeCode = 0
        Me.Z_Ehda.Size = New System.Drawing.Size(490, 36)
        Me.Z_Ehda.SQL = Nothing
        Me.Z_Ehda.TabIndex = 3
        '
        'Z_Bimar
        '
        Me.Z_Bimar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bimar.Caption = ""
        Me.Z_Bimar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bimar.ID = "0"
        Me.Z_Bimar.IS_NextFocus = True
        Me.Z_Bimar.Location = New System.Drawing.Point(12, 24)
        Me.Z_Bimar.Name = "Z_Bimar"
        Me.Z_Bimar.Name_Code = "Code_M"
        Me.Z_Bimar.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Bimar.Name_Table = "T_Bimaran"
        Me.Z_Bimar.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Bimar
        Me.Z_Bimar.NoeCode = 0
        Me.Z_Bimar.Size = New System.Drawing.Size(490, 36)
        Me.Z_Bimar.SQL = Nothing
        Me.Z_Bimar.TabIndex = 1
        '
        'Z_SL_Visit
        '
        Me.Z_SL_Visit.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Visit.Caption = "نوع خدمات:"
        Me.Z_SL_Visit.Caption_Visible = True
        Me.Z_SL_Visit.Code = 0
        Me.Z_SL_Visit.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Visit.ID = 181
        Me.Z_SL_Visit.IS_NextFocus = True
        Me.Z_SL_Visit.Location = New System.Drawing.Point(291, 136)
        Me.Z_SL_Visit.Name = "Z_SL_Visit"
        Me.Z_SL_Visit.Noe_Form = AltaVia.Z_Select.Noe_SMA.C_Visit
        Me.Z_SL_Visit.Size = New System.Drawing.Size(317, 36)
        Me.Z_SL_Visit.SQL_Filter = Nothing
        Me.Z_SL_Visit.TabIndex = 4
        '
        'Z_SL_Sandogh
        '
        Me.Z_SL_Sandogh.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Sandogh.Caption = "صندوق:"
        Me.Z_SL_Sandogh.Caption_Visible = True
        Me.Z_SL_Sandogh.Code = 0
        Me.Z_SL_Sandogh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Sandogh.ID = 141
        Me.Z_SL_Sandogh.IS_NextFocus = True
        Me.Z_SL_Sandogh.Location = New System.Drawing.Point(12, 29)
        Me.Z_SL_Sandogh.Name = "Z_SL_Sandogh"
        Me.Z_SL_Sandogh.Noe_Form = AltaVia.Z_Select.Noe_SMA.A_Sandogh
        Me.Z_SL_Sandogh.Size = New System.Drawing.Size(268, 36)
        Me.Z_SL_Sandogh.SQL_Filter = Nothing
        Me.Z_SL_Sandogh.TabIndex = 1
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
        Me.Z_Doctor.Location = New System.Drawing.Point(152, 87)
        Me.Z_Doctor.Name = "Z_Doctor"
        Me.Z_Doctor.Name_Code = "Code_Dr"
        Me.Z_Doctor.Name_Name = "Name_Dr + ' ' + Fame_Dr"
        Me.Z_Doctor.Name_Table = "T_Doctor"
        Me.Z_Doctor.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Doctor
        Me.Z_Doctor.NoeCode = 0
        Me.Z_Doctor.Size = New System.Drawing.Size(462, 36)
        Me.Z_Doctor.SQL = Nothing
        Me.Z_Doctor.TabIndex = 2
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(291, 29)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(141, 36)
        Me.Z_Date1.TabIndex = 3
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'frm_A_Visit
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(645, 585)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_A_Visit"
        Me.Text = "دریافت ویزیت بیماران"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As AltaVia.Z_Date
    Friend WithEvents Z_Price_Vahed As ESH.Tools.Z_Price
    Friend WithEvents lblHorof As System.Windows.Forms.Label
    Friend WithEvents Z_Bimar As AltaVia.Z_SH
    Friend WithEvents txtAzad As ESH.Tools.Textbox
    Friend WithEvents Z_Ehda As AltaVia.Z_SH
    Friend WithEvents Z_Doctor As AltaVia.Z_SH
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_SL_Sandogh As AltaVia.Z_Select
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Z_Bimar_T As AltaVia.Z_SH
    Friend WithEvents Z_Time_I As ESH.Tools.Z_Time
    Friend WithEvents Z_SL_Visit As AltaVia.Z_Select
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_Bime As ESH.Tools.Textbox
End Class
