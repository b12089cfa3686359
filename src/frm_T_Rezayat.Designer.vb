<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_T_Rezayat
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFame = New ESH.Tools.Textbox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtMahzar = New ESH.Tools.Textbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtShenasname = New ESH.Tools.Textbox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtTavalod = New ESH.Tools.Textbox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtFather = New ESH.Tools.Textbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Z_D_Tavalod = New AltaVia.Z_Date()
        Me.txtCodeMeli = New ESH.Tools.Textbox()
        Me.Z_D_M = New AltaVia.Z_Date()
        Me.Z_Sl_Rezayat = New AltaVia.Z_Select()
        Me.Z_Ehda = New AltaVia.Z_SH()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtName = New ESH.Tools.Textbox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMobile = New ESH.Tools.Textbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTel = New ESH.Tools.Textbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtAdd = New ESH.Tools.Textbox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.Z_Pic1 = New ESH.Tools.Z_Pic()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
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
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & vbCrLf & "بستن فرم")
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
        Me.CmdSave.Location = New System.Drawing.Point(609, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & vbCrLf & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & vbCrLf & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(652, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(55, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "شماره:"
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(572, 35)
        Me.txtCode.MaxLength = 5
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(74, 36)
        Me.txtCode.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 462)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(716, 68)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(183, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(93, 29)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "نام خانوادگی:"
        '
        'txtFame
        '
        Me.txtFame.IS_NextFocus = True
        Me.txtFame.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtFame.IS_Validate = True
        Me.txtFame.Location = New System.Drawing.Point(7, 90)
        Me.txtFame.MaxLength = 50
        Me.txtFame.Name = "txtFame"
        Me.txtFame.Size = New System.Drawing.Size(170, 36)
        Me.txtFame.TabIndex = 9
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtMahzar)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.txtShenasname)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.txtTavalod)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.txtFather)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Z_D_Tavalod)
        Me.GroupBox2.Controls.Add(Me.txtCodeMeli)
        Me.GroupBox2.Controls.Add(Me.Z_D_M)
        Me.GroupBox2.Controls.Add(Me.Z_Sl_Rezayat)
        Me.GroupBox2.Controls.Add(Me.Z_Ehda)
        Me.GroupBox2.Controls.Add(Me.txtFame)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtName)
        Me.GroupBox2.Controls.Add(Me.txtCode)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(716, 241)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(178, 200)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(87, 29)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "سند محضر:"
        '
        'txtMahzar
        '
        Me.txtMahzar.IS_NextFocus = True
        Me.txtMahzar.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMahzar.IS_Validate = False
        Me.txtMahzar.Location = New System.Drawing.Point(7, 197)
        Me.txtMahzar.MaxLength = 15
        Me.txtMahzar.Name = "txtMahzar"
        Me.txtMahzar.Size = New System.Drawing.Size(170, 36)
        Me.txtMahzar.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(492, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label10.Size = New System.Drawing.Size(77, 29)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "تاریخ ثبت:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(389, 149)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(117, 29)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "شماره شناسنامه:"
        '
        'txtShenasname
        '
        Me.txtShenasname.IS_NextFocus = True
        Me.txtShenasname.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtShenasname.IS_Validate = False
        Me.txtShenasname.Location = New System.Drawing.Point(282, 145)
        Me.txtShenasname.MaxLength = 15
        Me.txtShenasname.Name = "txtShenasname"
        Me.txtShenasname.Size = New System.Drawing.Size(101, 36)
        Me.txtShenasname.TabIndex = 13
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(635, 200)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(75, 29)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "محل تولد:"
        '
        'txtTavalod
        '
        Me.txtTavalod.IS_NextFocus = True
        Me.txtTavalod.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtTavalod.IS_Validate = False
        Me.txtTavalod.Location = New System.Drawing.Point(507, 196)
        Me.txtTavalod.MaxLength = 30
        Me.txtTavalod.Name = "txtTavalod"
        Me.txtTavalod.Size = New System.Drawing.Size(122, 36)
        Me.txtTavalod.TabIndex = 17
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(655, 149)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 29)
        Me.Label22.TabIndex = 10
        Me.Label22.Text = "نام پدر:"
        '
        'txtFather
        '
        Me.txtFather.IS_NextFocus = True
        Me.txtFather.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtFather.IS_Validate = False
        Me.txtFather.Location = New System.Drawing.Point(507, 145)
        Me.txtFather.MaxLength = 50
        Me.txtFather.Name = "txtFather"
        Me.txtFather.Size = New System.Drawing.Size(146, 36)
        Me.txtFather.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(183, 149)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(77, 29)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "تاریخ تولد:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(444, 200)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 29)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "کد ملی:"
        '
        'Z_D_Tavalod
        '
        Me.Z_D_Tavalod.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_Tavalod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_Tavalod.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_Tavalod.IS_NextFocus = True
        Me.Z_D_Tavalod.Location = New System.Drawing.Point(7, 145)
        Me.Z_D_Tavalod.Name = "Z_D_Tavalod"
        Me.Z_D_Tavalod.Size = New System.Drawing.Size(170, 36)
        Me.Z_D_Tavalod.TabIndex = 15
        Me.Z_D_Tavalod.z_IS_No_Sale = True
        '
        'txtCodeMeli
        '
        Me.txtCodeMeli.BackColor = System.Drawing.Color.White
        Me.txtCodeMeli.IS_NextFocus = True
        Me.txtCodeMeli.IS_Number = ESH.Tools.Textbox.Noe_Text.Code_Meli
        Me.txtCodeMeli.IS_Validate = False
        Me.txtCodeMeli.Location = New System.Drawing.Point(282, 196)
        Me.txtCodeMeli.MaxLength = 12
        Me.txtCodeMeli.Name = "txtCodeMeli"
        Me.txtCodeMeli.Size = New System.Drawing.Size(156, 36)
        Me.txtCodeMeli.TabIndex = 19
        '
        'Z_D_M
        '
        Me.Z_D_M.BackColor = System.Drawing.SystemColors.Window
        Me.Z_D_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_D_M.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_D_M.IS_NextFocus = True
        Me.Z_D_M.Location = New System.Drawing.Point(325, 35)
        Me.Z_D_M.Name = "Z_D_M"
        Me.Z_D_M.Size = New System.Drawing.Size(161, 36)
        Me.Z_D_M.TabIndex = 3
        Me.Z_D_M.z_IS_No_Sale = True
        '
        'Z_Sl_Rezayat
        '
        Me.Z_Sl_Rezayat.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sl_Rezayat.Caption = "نسبت:"
        Me.Z_Sl_Rezayat.Caption_Visible = True
        Me.Z_Sl_Rezayat.Code = CType(0, Long)
        Me.Z_Sl_Rezayat.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Sl_Rezayat.ID = CType(118, Long)
        Me.Z_Sl_Rezayat.IS_NextFocus = True
        Me.Z_Sl_Rezayat.Location = New System.Drawing.Point(429, 90)
        Me.Z_Sl_Rezayat.Name = "Z_Sl_Rezayat"
        Me.Z_Sl_Rezayat.Noe_Form = AltaVia.Z_Select.Noe_SMA.M_Rezayat
        Me.Z_Sl_Rezayat.Size = New System.Drawing.Size(276, 36)
        Me.Z_Sl_Rezayat.SQL_Filter = Nothing
        Me.Z_Sl_Rezayat.TabIndex = 5
        '
        'Z_Ehda
        '
        Me.Z_Ehda.BackColor = System.Drawing.Color.Transparent
        Me.Z_Ehda.Caption = "اهداءکننده:"
        Me.Z_Ehda.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Ehda.ID = "0"
        Me.Z_Ehda.IS_NextFocus = True
        Me.Z_Ehda.Location = New System.Drawing.Point(7, 35)
        Me.Z_Ehda.Name = "Z_Ehda"
        Me.Z_Ehda.Name_Code = "Code_EH"
        Me.Z_Ehda.Name_Name = "Name_EH + ' ' + Fame_EH"
        Me.Z_Ehda.Name_Table = "T_Ehda"
        Me.Z_Ehda.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Ehda
        Me.Z_Ehda.NoeCode = 0
        Me.Z_Ehda.Size = New System.Drawing.Size(312, 36)
        Me.Z_Ehda.SQL = Nothing
        Me.Z_Ehda.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(389, 94)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 29)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "نام:"
        '
        'txtName
        '
        Me.txtName.IS_NextFocus = True
        Me.txtName.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtName.IS_Validate = False
        Me.txtName.Location = New System.Drawing.Point(282, 90)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(101, 36)
        Me.txtName.TabIndex = 7
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtMobile)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtTel)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtAdd)
        Me.GroupBox3.Location = New System.Drawing.Point(295, 255)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(435, 129)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(136, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 29)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "همراه:"
        '
        'txtMobile
        '
        Me.txtMobile.IS_NextFocus = True
        Me.txtMobile.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtMobile.IS_Validate = False
        Me.txtMobile.Location = New System.Drawing.Point(6, 82)
        Me.txtMobile.MaxLength = 11
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(124, 36)
        Me.txtMobile.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(375, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 29)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "تلفن:"
        '
        'txtTel
        '
        Me.txtTel.IS_NextFocus = True
        Me.txtTel.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtTel.IS_Validate = False
        Me.txtTel.Location = New System.Drawing.Point(230, 82)
        Me.txtTel.MaxLength = 11
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(139, 36)
        Me.txtTel.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(375, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 29)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "آدرس:"
        '
        'txtAdd
        '
        Me.txtAdd.IS_NextFocus = True
        Me.txtAdd.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtAdd.IS_Validate = False
        Me.txtAdd.Location = New System.Drawing.Point(6, 35)
        Me.txtAdd.MaxLength = 100
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(363, 36)
        Me.txtAdd.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(659, 390)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 29)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "توضیحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(295, 390)
        Me.txtMatn.MaxLength = 250
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(364, 73)
        Me.txtMatn.TabIndex = 3
        '
        'Z_Pic1
        '
        Me.Z_Pic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Pic1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Z_Pic1.Image = Nothing
        Me.Z_Pic1.Location = New System.Drawing.Point(13, 266)
        Me.Z_Pic1.Margin = New System.Windows.Forms.Padding(24, 36, 24, 36)
        Me.Z_Pic1.Name = "Z_Pic1"
        Me.Z_Pic1.Scan_Visible = True
        Me.Z_Pic1.Size = New System.Drawing.Size(271, 198)
        Me.Z_Pic1.TabIndex = 22
        '
        'frm_T_Rezayat
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(742, 542)
        Me.Controls.Add(Me.Z_Pic1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_T_Rezayat"
        Me.Text = "ثبت رضایت نامه اهداءکنندگان"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFame As ESH.Tools.Textbox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtName As ESH.Tools.Textbox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTel As ESH.Tools.Textbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAdd As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As ESH.Tools.Textbox
    Friend WithEvents Z_Ehda As AltaVia.Z_SH
    Friend WithEvents Z_Sl_Rezayat As AltaVia.Z_Select
    Friend WithEvents Z_D_M As AltaVia.Z_Date
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtShenasname As ESH.Tools.Textbox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtTavalod As ESH.Tools.Textbox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtFather As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Z_D_Tavalod As AltaVia.Z_Date
    Friend WithEvents txtCodeMeli As ESH.Tools.Textbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Z_Pic1 As ESH.Tools.Z_Pic
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtMahzar As ESH.Tools.Textbox
End Class
