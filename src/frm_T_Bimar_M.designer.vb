<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
 Partial Class frm_T_Bimar_M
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
        Me.txtName = New ESH.Tools.Textbox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCode = New ESH.Tools.Textbox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CHB_BGN = New ESH.Tools.Checkbox
        Me.Z_Select1 = New AltaVia.Z_Select
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TP_1 = New System.Windows.Forms.TabPage
        Me.Z_SL_Bime_Takmili = New AltaVia.Z_Select
        Me.Z_SL_Bime = New AltaVia.Z_Select
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtBime = New ESH.Tools.Textbox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txt_EN_Father = New ESH.Tools.Textbox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txt_EN_Name = New ESH.Tools.Textbox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtShenasname = New ESH.Tools.Textbox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtMobile = New ESH.Tools.Textbox
        Me.txtTavalod = New ESH.Tools.Textbox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtFather = New ESH.Tools.Textbox
        Me.txtTel = New ESH.Tools.Textbox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtMatn = New ESH.Tools.Textbox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Z_D_Tavalod = New AltaVia.Z_Date
        Me.txtCodeMeli = New ESH.Tools.Textbox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TP_Pezeshk = New System.Windows.Forms.TabPage
        Me.Z_SL_Vaziat = New AltaVia.Z_Select
        Me.Z_List_Daro = New ESH.Tools.Z_List
        Me.Z_SL_Hepatit = New AltaVia.Z_Select
        Me.Label33 = New System.Windows.Forms.Label
        Me.Z_C_Erhash = New ESH.Tools.ComboBox
        Me.CHB_HIV = New ESH.Tools.Checkbox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtNumDializ = New ESH.Tools.Textbox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Z_C_Blod = New ESH.Tools.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Z_Hosbital = New AltaVia.Z_SH
        Me.Z_D_Dializ = New AltaVia.Z_Date
        Me.Z_SL_Other = New AltaVia.Z_Select
        Me.Z_SL_City_Dializ = New AltaVia.Z_Select
        Me.Z_SL_Elat = New AltaVia.Z_Select
        Me.Z_SL_Dializ = New AltaVia.Z_Select
        Me.Z_D_Start = New AltaVia.Z_Date
        Me.Z_Doctor = New AltaVia.Z_SH
        Me.Label13 = New System.Windows.Forms.Label
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TMI_New = New System.Windows.Forms.ToolStripMenuItem
        Me.TMI_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.TMI_Delet = New System.Windows.Forms.ToolStripMenuItem
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtFame = New ESH.Tools.Textbox
        Me.Z_C_Jens = New ESH.Tools.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Z_SL_City = New AltaVia.Z_Select
        Me.Z_SL_Meliat = New AltaVia.Z_Select
        Me.Z_D_M = New AltaVia.Z_Date
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_Vazn = New ESH.Tools.Textbox
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TP_1.SuspendLayout()
        Me.TP_Pezeshk.SuspendLayout()
        Me.CMS.SuspendLayout()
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
        Me.Label2.Location = New System.Drawing.Point(667, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 29)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "نام:"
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
        Me.CmdSave.Location = New System.Drawing.Point(759, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كلي" & _
                "د" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'txtName
        '
        Me.txtName.IS_NextFocus = True
        Me.txtName.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtName.IS_Validate = True
        Me.txtName.Location = New System.Drawing.Point(538, 23)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(123, 36)
        Me.txtName.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(802, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(83, 29)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "کد پرونده:"
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.Color.White
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(707, 23)
        Me.txtCode.MaxLength = 7
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(95, 36)
        Me.txtCode.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CHB_BGN)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 474)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(866, 68)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'CHB_BGN
        '
        Me.CHB_BGN.AutoSize = True
        Me.CHB_BGN.IS_NextFocus = True
        Me.CHB_BGN.Location = New System.Drawing.Point(421, 26)
        Me.CHB_BGN.Name = "CHB_BGN"
        Me.CHB_BGN.Size = New System.Drawing.Size(92, 33)
        Me.CHB_BGN.TabIndex = 22
        Me.CHB_BGN.Text = "بیمار فعال"
        Me.CHB_BGN.UseVisualStyleBackColor = True
        '
        'Z_Select1
        '
        Me.Z_Select1.BackColor = System.Drawing.Color.Transparent
        Me.Z_Select1.Caption = "نوع بیمار:"
        Me.Z_Select1.Caption_Visible = True
        Me.Z_Select1.Code = CType(0, Long)
        Me.Z_Select1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Select1.ID = CType(193, Long)
        Me.Z_Select1.IS_NextFocus = True
        Me.Z_Select1.Location = New System.Drawing.Point(8, 264)
        Me.Z_Select1.Name = "Z_Select1"
        Me.Z_Select1.Noe_Form = AltaVia.Z_Select.Noe_SMA.D_Bimar_Noe
        Me.Z_Select1.Size = New System.Drawing.Size(338, 36)
        Me.Z_Select1.SQL_Filter = Nothing
        Me.Z_Select1.TabIndex = 13
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TP_1)
        Me.TabControl1.Controls.Add(Me.TP_Pezeshk)
        Me.TabControl1.Location = New System.Drawing.Point(13, 119)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(866, 360)
        Me.TabControl1.TabIndex = 13
        '
        'TP_1
        '
        Me.TP_1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TP_1.Controls.Add(Me.Z_SL_Bime_Takmili)
        Me.TP_1.Controls.Add(Me.Z_SL_Bime)
        Me.TP_1.Controls.Add(Me.Label19)
        Me.TP_1.Controls.Add(Me.txtBime)
        Me.TP_1.Controls.Add(Me.Label36)
        Me.TP_1.Controls.Add(Me.txt_EN_Father)
        Me.TP_1.Controls.Add(Me.Label35)
        Me.TP_1.Controls.Add(Me.txt_EN_Name)
        Me.TP_1.Controls.Add(Me.Label10)
        Me.TP_1.Controls.Add(Me.Label23)
        Me.TP_1.Controls.Add(Me.txtShenasname)
        Me.TP_1.Controls.Add(Me.Label24)
        Me.TP_1.Controls.Add(Me.txtMobile)
        Me.TP_1.Controls.Add(Me.txtTavalod)
        Me.TP_1.Controls.Add(Me.Label22)
        Me.TP_1.Controls.Add(Me.txtFather)
        Me.TP_1.Controls.Add(Me.txtTel)
        Me.TP_1.Controls.Add(Me.Label6)
        Me.TP_1.Controls.Add(Me.Label3)
        Me.TP_1.Controls.Add(Me.txtMatn)
        Me.TP_1.Controls.Add(Me.Label5)
        Me.TP_1.Controls.Add(Me.Z_D_Tavalod)
        Me.TP_1.Controls.Add(Me.txtCodeMeli)
        Me.TP_1.Controls.Add(Me.Label8)
        Me.TP_1.Location = New System.Drawing.Point(4, 38)
        Me.TP_1.Name = "TP_1"
        Me.TP_1.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_1.Size = New System.Drawing.Size(858, 318)
        Me.TP_1.TabIndex = 0
        Me.TP_1.Text = "مشخصات عمومی"
        '
        'Z_SL_Bime_Takmili
        '
        Me.Z_SL_Bime_Takmili.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Bime_Takmili.Caption = "بیمه تکمیلی:"
        Me.Z_SL_Bime_Takmili.Caption_Visible = True
        Me.Z_SL_Bime_Takmili.Code = CType(0, Long)
        Me.Z_SL_Bime_Takmili.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Bime_Takmili.ID = CType(110, Long)
        Me.Z_SL_Bime_Takmili.IS_NextFocus = True
        Me.Z_SL_Bime_Takmili.Location = New System.Drawing.Point(8, 172)
        Me.Z_SL_Bime_Takmili.Name = "Z_SL_Bime_Takmili"
        Me.Z_SL_Bime_Takmili.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Bime_Takmili
        Me.Z_SL_Bime_Takmili.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Bime_Takmili.SQL_Filter = Nothing
        Me.Z_SL_Bime_Takmili.TabIndex = 20
        '
        'Z_SL_Bime
        '
        Me.Z_SL_Bime.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Bime.Caption = "بیمه:"
        Me.Z_SL_Bime.Caption_Visible = True
        Me.Z_SL_Bime.Code = CType(0, Long)
        Me.Z_SL_Bime.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Bime.ID = CType(109, Long)
        Me.Z_SL_Bime.IS_NextFocus = True
        Me.Z_SL_Bime.Location = New System.Drawing.Point(576, 172)
        Me.Z_SL_Bime.Name = "Z_SL_Bime"
        Me.Z_SL_Bime.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Bime
        Me.Z_SL_Bime.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Bime.SQL_Filter = Nothing
        Me.Z_SL_Bime.TabIndex = 18
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(481, 176)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 29)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "شماره بیمه:"
        '
        'txtBime
        '
        Me.txtBime.BackColor = System.Drawing.Color.White
        Me.txtBime.IS_NextFocus = True
        Me.txtBime.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtBime.IS_Validate = False
        Me.txtBime.Location = New System.Drawing.Point(292, 172)
        Me.txtBime.MaxLength = 15
        Me.txtBime.Name = "txtBime"
        Me.txtBime.Size = New System.Drawing.Size(183, 36)
        Me.txtBime.TabIndex = 19
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(401, 124)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(134, 29)
        Me.Label36.TabIndex = 16
        Me.Label36.Text = "Father Name:"
        '
        'txt_EN_Father
        '
        Me.txt_EN_Father.IS_NextFocus = True
        Me.txt_EN_Father.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txt_EN_Father.IS_Validate = False
        Me.txt_EN_Father.Location = New System.Drawing.Point(212, 121)
        Me.txt_EN_Father.MaxLength = 50
        Me.txt_EN_Father.Name = "txt_EN_Father"
        Me.txt_EN_Father.Size = New System.Drawing.Size(183, 36)
        Me.txt_EN_Father.TabIndex = 17
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(785, 125)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(71, 29)
        Me.Label35.TabIndex = 14
        Me.Label35.Text = "Name:"
        '
        'txt_EN_Name
        '
        Me.txt_EN_Name.IS_NextFocus = True
        Me.txt_EN_Name.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txt_EN_Name.IS_Validate = True
        Me.txt_EN_Name.Location = New System.Drawing.Point(541, 121)
        Me.txt_EN_Name.MaxLength = 50
        Me.txt_EN_Name.Name = "txt_EN_Name"
        Me.txt_EN_Name.Size = New System.Drawing.Size(242, 36)
        Me.txt_EN_Name.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(336, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 29)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "همراه:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(282, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(117, 29)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "شماره شناسنامه:"
        '
        'txtShenasname
        '
        Me.txtShenasname.IS_NextFocus = True
        Me.txtShenasname.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtShenasname.IS_Validate = False
        Me.txtShenasname.Location = New System.Drawing.Point(200, 18)
        Me.txtShenasname.MaxLength = 15
        Me.txtShenasname.Name = "txtShenasname"
        Me.txtShenasname.Size = New System.Drawing.Size(76, 36)
        Me.txtShenasname.TabIndex = 5
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(128, 25)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(75, 29)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "محل تولد:"
        '
        'txtMobile
        '
        Me.txtMobile.IS_NextFocus = True
        Me.txtMobile.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtMobile.IS_Validate = False
        Me.txtMobile.Location = New System.Drawing.Point(168, 68)
        Me.txtMobile.MaxLength = 11
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(162, 36)
        Me.txtMobile.TabIndex = 13
        '
        'txtTavalod
        '
        Me.txtTavalod.IS_NextFocus = False
        Me.txtTavalod.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtTavalod.IS_Validate = False
        Me.txtTavalod.Location = New System.Drawing.Point(6, 21)
        Me.txtTavalod.MaxLength = 30
        Me.txtTavalod.Name = "txtTavalod"
        Me.txtTavalod.Size = New System.Drawing.Size(116, 36)
        Me.txtTavalod.TabIndex = 7
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(543, 25)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 29)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "نام پدر:"
        '
        'txtFather
        '
        Me.txtFather.IS_NextFocus = True
        Me.txtFather.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtFather.IS_Validate = False
        Me.txtFather.Location = New System.Drawing.Point(403, 21)
        Me.txtFather.MaxLength = 50
        Me.txtFather.Name = "txtFather"
        Me.txtFather.Size = New System.Drawing.Size(138, 36)
        Me.txtFather.TabIndex = 3
        '
        'txtTel
        '
        Me.txtTel.IS_NextFocus = True
        Me.txtTel.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtTel.IS_Validate = False
        Me.txtTel.Location = New System.Drawing.Point(403, 71)
        Me.txtTel.MaxLength = 11
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(138, 36)
        Me.txtTel.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(775, 227)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 29)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "توضیحات:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(782, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(77, 29)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "تاریخ تولد:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(10, 224)
        Me.txtMatn.MaxLength = 1000
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(765, 83)
        Me.txtMatn.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(788, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 29)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "کد ملی:"
        '
        'Z_D_Tavalod
        '
        Me.Z_D_Tavalod.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Tavalod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Tavalod.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_Tavalod.IS_NextFocus = True
        Me.Z_D_Tavalod.Location = New System.Drawing.Point(620, 71)
        Me.Z_D_Tavalod.Name = "Z_D_Tavalod"
        Me.Z_D_Tavalod.Size = New System.Drawing.Size(162, 36)
        Me.Z_D_Tavalod.TabIndex = 9
        Me.Z_D_Tavalod.Z_IS_No_Roz = False
        Me.Z_D_Tavalod.z_IS_No_Sale = True
        '
        'txtCodeMeli
        '
        Me.txtCodeMeli.BackColor = System.Drawing.Color.White
        Me.txtCodeMeli.IS_NextFocus = True
        Me.txtCodeMeli.IS_Number = ESH.Tools.Textbox.Noe_Text.Checksum
        Me.txtCodeMeli.IS_Validate = False
        Me.txtCodeMeli.Location = New System.Drawing.Point(620, 21)
        Me.txtCodeMeli.MaxLength = 12
        Me.txtCodeMeli.Name = "txtCodeMeli"
        Me.txtCodeMeli.Size = New System.Drawing.Size(162, 36)
        Me.txtCodeMeli.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(541, 75)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 29)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "تلفن منزل:"
        '
        'TP_Pezeshk
        '
        Me.TP_Pezeshk.BackColor = System.Drawing.Color.Silver
        Me.TP_Pezeshk.Controls.Add(Me.Label7)
        Me.TP_Pezeshk.Controls.Add(Me.txt_Vazn)
        Me.TP_Pezeshk.Controls.Add(Me.Z_Select1)
        Me.TP_Pezeshk.Controls.Add(Me.Z_SL_Vaziat)
        Me.TP_Pezeshk.Controls.Add(Me.Z_List_Daro)
        Me.TP_Pezeshk.Controls.Add(Me.Z_SL_Hepatit)
        Me.TP_Pezeshk.Controls.Add(Me.Label33)
        Me.TP_Pezeshk.Controls.Add(Me.Z_C_Erhash)
        Me.TP_Pezeshk.Controls.Add(Me.CHB_HIV)
        Me.TP_Pezeshk.Controls.Add(Me.Label32)
        Me.TP_Pezeshk.Controls.Add(Me.txtNumDializ)
        Me.TP_Pezeshk.Controls.Add(Me.Label31)
        Me.TP_Pezeshk.Controls.Add(Me.Label15)
        Me.TP_Pezeshk.Controls.Add(Me.Z_C_Blod)
        Me.TP_Pezeshk.Controls.Add(Me.Label4)
        Me.TP_Pezeshk.Controls.Add(Me.Z_Hosbital)
        Me.TP_Pezeshk.Controls.Add(Me.Z_D_Dializ)
        Me.TP_Pezeshk.Controls.Add(Me.Z_SL_Other)
        Me.TP_Pezeshk.Controls.Add(Me.Z_SL_City_Dializ)
        Me.TP_Pezeshk.Controls.Add(Me.Z_SL_Elat)
        Me.TP_Pezeshk.Controls.Add(Me.Z_SL_Dializ)
        Me.TP_Pezeshk.Controls.Add(Me.Z_D_Start)
        Me.TP_Pezeshk.Controls.Add(Me.Z_Doctor)
        Me.TP_Pezeshk.Location = New System.Drawing.Point(4, 38)
        Me.TP_Pezeshk.Name = "TP_Pezeshk"
        Me.TP_Pezeshk.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Pezeshk.Size = New System.Drawing.Size(858, 318)
        Me.TP_Pezeshk.TabIndex = 1
        Me.TP_Pezeshk.Text = "اطلاعات پزشکی بیمار"
        '
        'Z_SL_Vaziat
        '
        Me.Z_SL_Vaziat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Vaziat.Caption = "وضعیت بیمار:"
        Me.Z_SL_Vaziat.Caption_Visible = True
        Me.Z_SL_Vaziat.Code = CType(0, Long)
        Me.Z_SL_Vaziat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Vaziat.ID = CType(130, Long)
        Me.Z_SL_Vaziat.IS_NextFocus = False
        Me.Z_SL_Vaziat.Location = New System.Drawing.Point(473, 264)
        Me.Z_SL_Vaziat.Name = "Z_SL_Vaziat"
        Me.Z_SL_Vaziat.Noe_Form = AltaVia.Z_Select.Noe_SMA.B_Vaziat
        Me.Z_SL_Vaziat.Size = New System.Drawing.Size(371, 36)
        Me.Z_SL_Vaziat.SQL_Filter = Nothing
        Me.Z_SL_Vaziat.TabIndex = 23
        '
        'Z_List_Daro
        '
        Me.Z_List_Daro.BackColor = System.Drawing.Color.Transparent
        Me.Z_List_Daro.Caption = "داروی مصرفی:"
        Me.Z_List_Daro.Caption_Visible = True
        Me.Z_List_Daro.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_List_Daro.ID = ""
        Me.Z_List_Daro.ID_Full = ""
        Me.Z_List_Daro.Location = New System.Drawing.Point(8, 207)
        Me.Z_List_Daro.Name = "Z_List_Daro"
        Me.Z_List_Daro.Noe_SC = 127
        Me.Z_List_Daro.Size = New System.Drawing.Size(842, 36)
        Me.Z_List_Daro.TabIndex = 22
        '
        'Z_SL_Hepatit
        '
        Me.Z_SL_Hepatit.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Hepatit.Caption = "هپاتیت:"
        Me.Z_SL_Hepatit.Caption_Visible = True
        Me.Z_SL_Hepatit.Code = CType(0, Long)
        Me.Z_SL_Hepatit.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Hepatit.ID = CType(121, Long)
        Me.Z_SL_Hepatit.IS_NextFocus = True
        Me.Z_SL_Hepatit.Location = New System.Drawing.Point(578, 158)
        Me.Z_SL_Hepatit.Name = "Z_SL_Hepatit"
        Me.Z_SL_Hepatit.Noe_Form = AltaVia.Z_Select.Noe_SMA.B_Hepatit
        Me.Z_SL_Hepatit.Size = New System.Drawing.Size(274, 36)
        Me.Z_SL_Hepatit.SQL_Filter = Nothing
        Me.Z_SL_Hepatit.TabIndex = 15
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(82, 114)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label33.Size = New System.Drawing.Size(59, 29)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "ارهاش:"
        '
        'Z_C_Erhash
        '
        Me.Z_C_Erhash.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Erhash.FormattingEnabled = True
        Me.Z_C_Erhash.IS_NextFocus = True
        Me.Z_C_Erhash.Items.AddRange(New Object() {"+", "-", "*"})
        Me.Z_C_Erhash.Location = New System.Drawing.Point(8, 110)
        Me.Z_C_Erhash.Name = "Z_C_Erhash"
        Me.Z_C_Erhash.Size = New System.Drawing.Size(70, 37)
        Me.Z_C_Erhash.TabIndex = 14
        '
        'CHB_HIV
        '
        Me.CHB_HIV.AutoSize = True
        Me.CHB_HIV.IS_NextFocus = True
        Me.CHB_HIV.Location = New System.Drawing.Point(8, 161)
        Me.CHB_HIV.Name = "CHB_HIV"
        Me.CHB_HIV.Size = New System.Drawing.Size(66, 33)
        Me.CHB_HIV.TabIndex = 21
        Me.CHB_HIV.Text = "HIV"
        Me.CHB_HIV.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(432, 70)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(142, 29)
        Me.Label32.TabIndex = 6
        Me.Label32.Text = "تعداد دیالیز در هفته:"
        '
        'txtNumDializ
        '
        Me.txtNumDializ.BackColor = System.Drawing.Color.White
        Me.txtNumDializ.IS_NextFocus = True
        Me.txtNumDializ.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtNumDializ.IS_Validate = False
        Me.txtNumDializ.Location = New System.Drawing.Point(294, 66)
        Me.txtNumDializ.MaxLength = 1
        Me.txtNumDializ.Name = "txtNumDializ"
        Me.txtNumDializ.Size = New System.Drawing.Size(61, 36)
        Me.txtNumDializ.TabIndex = 7
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(769, 70)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label31.Size = New System.Drawing.Size(91, 29)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "شروع دیالیز:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(206, 114)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label15.Size = New System.Drawing.Size(83, 29)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "گروه خونی:"
        '
        'Z_C_Blod
        '
        Me.Z_C_Blod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Blod.FormattingEnabled = True
        Me.Z_C_Blod.IS_NextFocus = True
        Me.Z_C_Blod.Items.AddRange(New Object() {"A", "B", "AB", "O", "X"})
        Me.Z_C_Blod.Location = New System.Drawing.Point(147, 110)
        Me.Z_C_Blod.Name = "Z_C_Blod"
        Me.Z_C_Blod.Size = New System.Drawing.Size(56, 37)
        Me.Z_C_Blod.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(190, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label4.Size = New System.Drawing.Size(97, 29)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "شروع بیماری:"
        '
        'Z_Hosbital
        '
        Me.Z_Hosbital.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hosbital.Caption = "بیمارستان"
        Me.Z_Hosbital.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hosbital.ID = "0"
        Me.Z_Hosbital.IS_NextFocus = True
        Me.Z_Hosbital.Location = New System.Drawing.Point(578, 110)
        Me.Z_Hosbital.Name = "Z_Hosbital"
        Me.Z_Hosbital.Name_Code = "Code_HB"
        Me.Z_Hosbital.Name_Name = "Name_HB + ' - ' + dbo.Get_Child(Code_SL_City)"
        Me.Z_Hosbital.Name_Table = "T_Hosbital"
        Me.Z_Hosbital.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Hosbital
        Me.Z_Hosbital.NoeCode = 0
        Me.Z_Hosbital.Size = New System.Drawing.Size(280, 36)
        Me.Z_Hosbital.SQL = Nothing
        Me.Z_Hosbital.TabIndex = 9
        '
        'Z_D_Dializ
        '
        Me.Z_D_Dializ.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Dializ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Dializ.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_Dializ.IS_NextFocus = True
        Me.Z_D_Dializ.Location = New System.Drawing.Point(578, 66)
        Me.Z_D_Dializ.Name = "Z_D_Dializ"
        Me.Z_D_Dializ.Size = New System.Drawing.Size(190, 36)
        Me.Z_D_Dializ.TabIndex = 5
        Me.Z_D_Dializ.Z_IS_No_Roz = False
        Me.Z_D_Dializ.z_IS_No_Sale = True
        '
        'Z_SL_Other
        '
        Me.Z_SL_Other.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Other.Caption = "بیماری خاص:"
        Me.Z_SL_Other.Caption_Visible = True
        Me.Z_SL_Other.Code = CType(0, Long)
        Me.Z_SL_Other.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Other.ID = CType(123, Long)
        Me.Z_SL_Other.IS_NextFocus = True
        Me.Z_SL_Other.Location = New System.Drawing.Point(294, 158)
        Me.Z_SL_Other.Name = "Z_SL_Other"
        Me.Z_SL_Other.Noe_Form = AltaVia.Z_Select.Noe_SMA.B_Other
        Me.Z_SL_Other.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Other.SQL_Filter = Nothing
        Me.Z_SL_Other.TabIndex = 18
        '
        'Z_SL_City_Dializ
        '
        Me.Z_SL_City_Dializ.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_City_Dializ.Caption = "شهر دیالیز:  "
        Me.Z_SL_City_Dializ.Caption_Visible = True
        Me.Z_SL_City_Dializ.Code = CType(0, Long)
        Me.Z_SL_City_Dializ.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_City_Dializ.ID = CType(104, Long)
        Me.Z_SL_City_Dializ.IS_NextFocus = True
        Me.Z_SL_City_Dializ.Location = New System.Drawing.Point(8, 66)
        Me.Z_SL_City_Dializ.Name = "Z_SL_City_Dializ"
        Me.Z_SL_City_Dializ.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_City
        Me.Z_SL_City_Dializ.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_City_Dializ.SQL_Filter = Nothing
        Me.Z_SL_City_Dializ.TabIndex = 8
        '
        'Z_SL_Elat
        '
        Me.Z_SL_Elat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Elat.Caption = "علت بیماری:"
        Me.Z_SL_Elat.Caption_Visible = True
        Me.Z_SL_Elat.Code = CType(0, Long)
        Me.Z_SL_Elat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Elat.ID = CType(122, Long)
        Me.Z_SL_Elat.IS_NextFocus = True
        Me.Z_SL_Elat.Location = New System.Drawing.Point(578, 21)
        Me.Z_SL_Elat.Name = "Z_SL_Elat"
        Me.Z_SL_Elat.Noe_Form = AltaVia.Z_Select.Noe_SMA.B_Elat
        Me.Z_SL_Elat.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Elat.SQL_Filter = Nothing
        Me.Z_SL_Elat.TabIndex = 0
        '
        'Z_SL_Dializ
        '
        Me.Z_SL_Dializ.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Dializ.Caption = "نوع دیالیز:"
        Me.Z_SL_Dializ.Caption_Visible = True
        Me.Z_SL_Dializ.Code = CType(0, Long)
        Me.Z_SL_Dializ.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Dializ.ID = CType(120, Long)
        Me.Z_SL_Dializ.IS_NextFocus = True
        Me.Z_SL_Dializ.Location = New System.Drawing.Point(294, 21)
        Me.Z_SL_Dializ.Name = "Z_SL_Dializ"
        Me.Z_SL_Dializ.Noe_Form = AltaVia.Z_Select.Noe_SMA.B_Noe_Dializ
        Me.Z_SL_Dializ.Size = New System.Drawing.Size(276, 36)
        Me.Z_SL_Dializ.SQL_Filter = Nothing
        Me.Z_SL_Dializ.TabIndex = 1
        '
        'Z_D_Start
        '
        Me.Z_D_Start.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Start.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Start.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_Start.IS_NextFocus = True
        Me.Z_D_Start.Location = New System.Drawing.Point(8, 21)
        Me.Z_D_Start.Name = "Z_D_Start"
        Me.Z_D_Start.Size = New System.Drawing.Size(176, 36)
        Me.Z_D_Start.TabIndex = 3
        Me.Z_D_Start.Z_IS_No_Roz = False
        Me.Z_D_Start.z_IS_No_Sale = True
        '
        'Z_Doctor
        '
        Me.Z_Doctor.BackColor = System.Drawing.Color.Transparent
        Me.Z_Doctor.Caption = "پزشک معالج"
        Me.Z_Doctor.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Doctor.ID = "0"
        Me.Z_Doctor.IS_NextFocus = True
        Me.Z_Doctor.Location = New System.Drawing.Point(294, 110)
        Me.Z_Doctor.Name = "Z_Doctor"
        Me.Z_Doctor.Name_Code = "Code_Dr"
        Me.Z_Doctor.Name_Name = "Name_Dr + ' ' + Fame_Dr"
        Me.Z_Doctor.Name_Table = "T_Doctor"
        Me.Z_Doctor.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Doctor
        Me.Z_Doctor.NoeCode = 0
        Me.Z_Doctor.Size = New System.Drawing.Size(278, 36)
        Me.Z_Doctor.SQL = Nothing
        Me.Z_Doctor.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(176, 27)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label13.Size = New System.Drawing.Size(77, 29)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "تاریخ ثبت:"
        '
        'CMS
        '
        Me.CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TMI_New, Me.TMI_Edit, Me.TMI_Delet})
        Me.CMS.Name = "CMS"
        Me.CMS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CMS.Size = New System.Drawing.Size(126, 70)
        '
        'TMI_New
        '
        Me.TMI_New.Name = "TMI_New"
        Me.TMI_New.Size = New System.Drawing.Size(125, 22)
        Me.TMI_New.Text = "ثبت جديد"
        '
        'TMI_Edit
        '
        Me.TMI_Edit.Name = "TMI_Edit"
        Me.TMI_Edit.Size = New System.Drawing.Size(125, 22)
        Me.TMI_Edit.Text = "اصلاح ثبت"
        '
        'TMI_Delet
        '
        Me.TMI_Delet.Name = "TMI_Delet"
        Me.TMI_Delet.Size = New System.Drawing.Size(125, 22)
        Me.TMI_Delet.Text = "حذف ثبت"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(445, 27)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(93, 29)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "نام خانوادگی:"
        '
        'txtFame
        '
        Me.txtFame.BackColor = System.Drawing.Color.White
        Me.txtFame.IS_NextFocus = True
        Me.txtFame.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtFame.IS_Validate = True
        Me.txtFame.Location = New System.Drawing.Point(259, 23)
        Me.txtFame.MaxLength = 50
        Me.txtFame.Name = "txtFame"
        Me.txtFame.Size = New System.Drawing.Size(185, 36)
        Me.txtFame.TabIndex = 6
        '
        'Z_C_Jens
        '
        Me.Z_C_Jens.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_C_Jens.FormattingEnabled = True
        Me.Z_C_Jens.IS_NextFocus = True
        Me.Z_C_Jens.Items.AddRange(New Object() {"مرد", "زن"})
        Me.Z_C_Jens.Location = New System.Drawing.Point(707, 71)
        Me.Z_C_Jens.Name = "Z_C_Jens"
        Me.Z_C_Jens.Size = New System.Drawing.Size(95, 37)
        Me.Z_C_Jens.TabIndex = 10
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(809, 75)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label34.Size = New System.Drawing.Size(65, 29)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "جنسیت:"
        '
        'Z_SL_City
        '
        Me.Z_SL_City.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_City.Caption = "شهر محل سکونت:"
        Me.Z_SL_City.Caption_Visible = True
        Me.Z_SL_City.Code = CType(0, Long)
        Me.Z_SL_City.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_City.ID = CType(104, Long)
        Me.Z_SL_City.IS_NextFocus = False
        Me.Z_SL_City.Location = New System.Drawing.Point(13, 72)
        Me.Z_SL_City.Name = "Z_SL_City"
        Me.Z_SL_City.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_City
        Me.Z_SL_City.Size = New System.Drawing.Size(419, 36)
        Me.Z_SL_City.SQL_Filter = Nothing
        Me.Z_SL_City.TabIndex = 12
        '
        'Z_SL_Meliat
        '
        Me.Z_SL_Meliat.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Meliat.Caption = "ملیت:"
        Me.Z_SL_Meliat.Caption_Visible = True
        Me.Z_SL_Meliat.Code = CType(0, Long)
        Me.Z_SL_Meliat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Meliat.ID = CType(103, Long)
        Me.Z_SL_Meliat.IS_NextFocus = True
        Me.Z_SL_Meliat.Location = New System.Drawing.Point(446, 72)
        Me.Z_SL_Meliat.Name = "Z_SL_Meliat"
        Me.Z_SL_Meliat.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Meliat
        Me.Z_SL_Meliat.Size = New System.Drawing.Size(262, 36)
        Me.Z_SL_Meliat.SQL_Filter = Nothing
        Me.Z_SL_Meliat.TabIndex = 11
        '
        'Z_D_M
        '
        Me.Z_D_M.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_M.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_M.IS_NextFocus = True
        Me.Z_D_M.Location = New System.Drawing.Point(13, 23)
        Me.Z_D_M.Name = "Z_D_M"
        Me.Z_D_M.Size = New System.Drawing.Size(161, 36)
        Me.Z_D_M.TabIndex = 8
        Me.Z_D_M.Z_IS_No_Roz = False
        Me.Z_D_M.z_IS_No_Sale = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(205, 162)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 29)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "وزن خشک:"
        '
        'txt_Vazn
        '
        Me.txt_Vazn.BackColor = System.Drawing.Color.White
        Me.txt_Vazn.IS_NextFocus = True
        Me.txt_Vazn.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txt_Vazn.IS_Validate = False
        Me.txt_Vazn.Location = New System.Drawing.Point(142, 158)
        Me.txt_Vazn.MaxLength = 3
        Me.txt_Vazn.Name = "txt_Vazn"
        Me.txt_Vazn.Size = New System.Drawing.Size(61, 36)
        Me.txt_Vazn.TabIndex = 25
        '
        'frm_T_Bimar_M
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(892, 554)
        Me.Controls.Add(Me.Z_C_Jens)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.txtFame)
        Me.Controls.Add(Me.Z_SL_City)
        Me.Controls.Add(Me.Z_SL_Meliat)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Z_D_M)
        Me.Controls.Add(Me.Label13)
        Me.Name = "frm_T_Bimar_M"
        Me.Text = "تعریف بیماران"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TP_1.ResumeLayout(False)
        Me.TP_1.PerformLayout()
        Me.TP_Pezeshk.ResumeLayout(False)
        Me.TP_Pezeshk.PerformLayout()
        Me.CMS.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtName As ESH.Tools.Textbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TP_1 As System.Windows.Forms.TabPage
    Friend WithEvents TP_Pezeshk As System.Windows.Forms.TabPage
    Friend WithEvents Z_Doctor As AltaVia.Z_SH
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Z_D_Tavalod As AltaVia.Z_Date
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Z_D_Start As AltaVia.Z_Date
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCodeMeli As ESH.Tools.Textbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Z_D_M As AltaVia.Z_Date
    Friend WithEvents CMS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TMI_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TMI_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TMI_Delet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtFame As ESH.Tools.Textbox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtFather As ESH.Tools.Textbox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtShenasname As ESH.Tools.Textbox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtTavalod As ESH.Tools.Textbox
    Friend WithEvents Z_SL_Meliat As AltaVia.Z_Select
    Friend WithEvents Z_SL_City As AltaVia.Z_Select
    Friend WithEvents Z_SL_Dializ As AltaVia.Z_Select
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As ESH.Tools.Textbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTel As ESH.Tools.Textbox
    Friend WithEvents Z_SL_Elat As AltaVia.Z_Select
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Z_C_Blod As ESH.Tools.ComboBox
    Friend WithEvents Z_SL_City_Dializ As AltaVia.Z_Select
    Friend WithEvents Z_SL_Other As AltaVia.Z_Select
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Z_D_Dializ As AltaVia.Z_Date
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtNumDializ As ESH.Tools.Textbox
    Friend WithEvents CHB_HIV As ESH.Tools.Checkbox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Z_C_Erhash As ESH.Tools.ComboBox
    Friend WithEvents Z_Hosbital As AltaVia.Z_SH
    Friend WithEvents Z_C_Jens As ESH.Tools.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Z_List_Daro As ESH.Tools.Z_List
    Friend WithEvents Z_SL_Hepatit As AltaVia.Z_Select
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txt_EN_Father As ESH.Tools.Textbox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txt_EN_Name As ESH.Tools.Textbox
    Friend WithEvents Z_SL_Bime_Takmili As AltaVia.Z_Select
    Friend WithEvents Z_SL_Bime As AltaVia.Z_Select
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtBime As ESH.Tools.Textbox
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Z_Select1 As AltaVia.Z_Select
    Friend WithEvents Z_SL_Vaziat As AltaVia.Z_Select
    Friend WithEvents CHB_BGN As ESH.Tools.Checkbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_Vazn As ESH.Tools.Textbox
End Class
