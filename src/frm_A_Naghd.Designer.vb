<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_A_Naghd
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
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMatn = New ESH.Tools.Textbox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblHorof = New System.Windows.Forms.Label
        Me.CheckBox1 = New ESH.Tools.Checkbox
        Me.txtCheck = New ESH.Tools.Textbox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtBank = New ESH.Tools.Textbox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Z_Date2 = New AltaVia.Z_Date
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.xTXTCode = New ESH.Tools.Textbox
        Me.xtxtPrice = New ESH.Tools.Z_Price
        Me.xTxtDate = New ESH.Tools.Textbox
        Me.Label17 = New System.Windows.Forms.Label
        Me.xtxtAdd = New ESH.Tools.Textbox
        Me.Label9 = New System.Windows.Forms.Label
        Me.xTxtMande = New ESH.Tools.Z_Price
        Me.Label14 = New System.Windows.Forms.Label
        Me.Z_Price_Vahed = New ESH.Tools.Z_Price
        Me.Z_Bimar = New AltaVia.Z_SH
        Me.Z_Date1 = New AltaVia.Z_Date
        Me.Z_SL_Sandogh = New AltaVia.Z_Select
        Me.Z_Sl_Komak = New AltaVia.Z_Select
        Me.cmdKartex = New System.Windows.Forms.Button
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
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(635, 42)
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
        Me.CmdSave.Location = New System.Drawing.Point(688, 24)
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
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtCode.IS_Validate = False
        Me.txtCode.Location = New System.Drawing.Point(687, 38)
        Me.txtCode.MaxLength = 6
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(67, 36)
        Me.txtCode.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 356)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(795, 68)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(765, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 29)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "مبلغ:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(733, 313)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 29)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(12, 310)
        Me.txtMatn.MaxLength = 200
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(698, 36)
        Me.txtMatn.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(754, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "رسيد:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHorof
        '
        Me.lblHorof.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHorof.AutoSize = True
        Me.lblHorof.BackColor = System.Drawing.Color.Transparent
        Me.lblHorof.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblHorof.Location = New System.Drawing.Point(12, 7)
        Me.lblHorof.Name = "lblHorof"
        Me.lblHorof.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHorof.Size = New System.Drawing.Size(295, 29)
        Me.lblHorof.TabIndex = 15
        Me.lblHorof.Text = "يكصد و بيست و پنج ريال معدل پنج هزار تومان"
        Me.lblHorof.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.IS_NextFocus = True
        Me.CheckBox1.Location = New System.Drawing.Point(356, 27)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(102, 33)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "چك شماره:"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'txtCheck
        '
        Me.txtCheck.Enabled = False
        Me.txtCheck.IS_NextFocus = True
        Me.txtCheck.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtCheck.IS_Validate = False
        Me.txtCheck.Location = New System.Drawing.Point(230, 25)
        Me.txtCheck.MaxLength = 15
        Me.txtCheck.Name = "txtCheck"
        Me.txtCheck.Size = New System.Drawing.Size(122, 36)
        Me.txtCheck.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(361, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 29)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "بانك و شعبه:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBank
        '
        Me.txtBank.Enabled = False
        Me.txtBank.IS_NextFocus = True
        Me.txtBank.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtBank.IS_Validate = False
        Me.txtBank.Location = New System.Drawing.Point(6, 69)
        Me.txtBank.MaxLength = 50
        Me.txtBank.Name = "txtBank"
        Me.txtBank.Size = New System.Drawing.Size(346, 36)
        Me.txtBank.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(152, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 29)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "سررسيد:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Z_Date2)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtBank)
        Me.GroupBox2.Controls.Add(Me.txtCheck)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Location = New System.Drawing.Point(342, 136)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(465, 115)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "چك"
        '
        'Z_Date2
        '
        Me.Z_Date2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date2.Enabled = False
        Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date2.IS_NextFocus = True
        Me.Z_Date2.Location = New System.Drawing.Point(6, 25)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(148, 36)
        Me.Z_Date2.TabIndex = 3
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.xTXTCode)
        Me.GroupBox3.Controls.Add(Me.xtxtPrice)
        Me.GroupBox3.Controls.Add(Me.xTxtDate)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.xtxtAdd)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.xTxtMande)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 81)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(319, 213)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "مشخصات"
        '
        'xTXTCode
        '
        Me.xTXTCode.BackColor = System.Drawing.Color.LightGray
        Me.xTXTCode.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xTXTCode.IS_NextFocus = True
        Me.xTXTCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.xTXTCode.IS_Validate = False
        Me.xTXTCode.Location = New System.Drawing.Point(173, 80)
        Me.xTXTCode.MaxLength = 200
        Me.xTXTCode.Name = "xTXTCode"
        Me.xTXTCode.ReadOnly = True
        Me.xTXTCode.Size = New System.Drawing.Size(41, 31)
        Me.xTXTCode.TabIndex = 58
        '
        'xtxtPrice
        '
        Me.xtxtPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xtxtPrice.BackColor = System.Drawing.Color.LightGray
        Me.xtxtPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xtxtPrice.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xtxtPrice.IS_NextFocus = True
        Me.xtxtPrice.Location = New System.Drawing.Point(7, 82)
        Me.xtxtPrice.Name = "xtxtPrice"
        Me.xtxtPrice.Size = New System.Drawing.Size(87, 29)
        Me.xtxtPrice.TabIndex = 57
        Me.xtxtPrice.z_Price = 0
        Me.xtxtPrice.z_RedOnly = True
        '
        'xTxtDate
        '
        Me.xTxtDate.BackColor = System.Drawing.Color.LightGray
        Me.xTxtDate.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xTxtDate.IS_NextFocus = True
        Me.xTxtDate.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.xTxtDate.IS_Validate = False
        Me.xTxtDate.Location = New System.Drawing.Point(94, 80)
        Me.xTxtDate.MaxLength = 200
        Me.xTxtDate.Name = "xTxtDate"
        Me.xTxtDate.ReadOnly = True
        Me.xTxtDate.Size = New System.Drawing.Size(77, 31)
        Me.xTxtDate.TabIndex = 55
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Maroon
        Me.Label17.Location = New System.Drawing.Point(211, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(110, 29)
        Me.Label17.TabIndex = 54
        Me.Label17.Text = "آخرین دریافت:"
        '
        'xtxtAdd
        '
        Me.xtxtAdd.BackColor = System.Drawing.Color.LightGray
        Me.xtxtAdd.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xtxtAdd.IS_NextFocus = True
        Me.xtxtAdd.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.xtxtAdd.IS_Validate = False
        Me.xtxtAdd.Location = New System.Drawing.Point(7, 34)
        Me.xtxtAdd.MaxLength = 200
        Me.xtxtAdd.Name = "xtxtAdd"
        Me.xtxtAdd.ReadOnly = True
        Me.xtxtAdd.Size = New System.Drawing.Size(248, 31)
        Me.xtxtAdd.TabIndex = 51
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Maroon
        Me.Label9.Location = New System.Drawing.Point(261, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 29)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "نام پدر:"
        '
        'xTxtMande
        '
        Me.xTxtMande.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xTxtMande.BackColor = System.Drawing.Color.LightGray
        Me.xTxtMande.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xTxtMande.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xTxtMande.IS_NextFocus = True
        Me.xTxtMande.Location = New System.Drawing.Point(102, 128)
        Me.xTxtMande.Name = "xTxtMande"
        Me.xTxtMande.Size = New System.Drawing.Size(127, 29)
        Me.xTxtMande.TabIndex = 49
        Me.xTxtMande.z_Price = 0
        Me.xTxtMande.z_RedOnly = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Location = New System.Drawing.Point(235, 127)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 29)
        Me.Label14.TabIndex = 48
        Me.Label14.Text = "جمع کمکها:"
        '
        'Z_Price_Vahed
        '
        Me.Z_Price_Vahed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Price_Vahed.BackColor = System.Drawing.Color.White
        Me.Z_Price_Vahed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_Vahed.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_Vahed.IS_NextFocus = True
        Me.Z_Price_Vahed.Location = New System.Drawing.Point(623, 94)
        Me.Z_Price_Vahed.Name = "Z_Price_Vahed"
        Me.Z_Price_Vahed.Size = New System.Drawing.Size(136, 36)
        Me.Z_Price_Vahed.TabIndex = 7
        Me.Z_Price_Vahed.z_Price = 0
        Me.Z_Price_Vahed.z_RedOnly = False
        '
        'Z_Bimar
        '
        Me.Z_Bimar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Bimar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bimar.Caption = "بیمار:"
        Me.Z_Bimar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bimar.ID = "0"
        Me.Z_Bimar.IS_NextFocus = True
        Me.Z_Bimar.Location = New System.Drawing.Point(108, 39)
        Me.Z_Bimar.Name = "Z_Bimar"
        Me.Z_Bimar.Name_Code = "Code_M"
        Me.Z_Bimar.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Bimar.Name_Table = "T_Bimaran"
        Me.Z_Bimar.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Bimar
        Me.Z_Bimar.NoeCode = 0
        Me.Z_Bimar.Size = New System.Drawing.Size(348, 36)
        Me.Z_Bimar.SQL = Nothing
        Me.Z_Bimar.TabIndex = 4
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(462, 39)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(167, 36)
        Me.Z_Date1.TabIndex = 3
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Z_SL_Sandogh
        '
        Me.Z_SL_Sandogh.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Sandogh.Caption = "صندوق:"
        Me.Z_SL_Sandogh.Caption_Visible = True
        Me.Z_SL_Sandogh.Code = CType(0, Long)
        Me.Z_SL_Sandogh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Sandogh.ID = CType(141, Long)
        Me.Z_SL_Sandogh.IS_NextFocus = True
        Me.Z_SL_Sandogh.Location = New System.Drawing.Point(342, 94)
        Me.Z_SL_Sandogh.Name = "Z_SL_Sandogh"
        Me.Z_SL_Sandogh.Noe_Form = AltaVia.Z_Select.Noe_SMA.A_Sandogh
        Me.Z_SL_Sandogh.Size = New System.Drawing.Size(275, 36)
        Me.Z_SL_Sandogh.SQL_Filter = Nothing
        Me.Z_SL_Sandogh.TabIndex = 8
        '
        'Z_Sl_Komak
        '
        Me.Z_Sl_Komak.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sl_Komak.Caption = "سرفصل کمک:"
        Me.Z_Sl_Komak.Caption_Visible = True
        Me.Z_Sl_Komak.Code = CType(0, Long)
        Me.Z_Sl_Komak.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Sl_Komak.ID = CType(140, Long)
        Me.Z_Sl_Komak.IS_NextFocus = True
        Me.Z_Sl_Komak.Location = New System.Drawing.Point(340, 262)
        Me.Z_Sl_Komak.Name = "Z_Sl_Komak"
        Me.Z_Sl_Komak.Noe_Form = AltaVia.Z_Select.Noe_SMA.A_Noe_Komak
        Me.Z_Sl_Komak.Size = New System.Drawing.Size(467, 36)
        Me.Z_Sl_Komak.SQL_Filter = Nothing
        Me.Z_Sl_Komak.TabIndex = 10
        '
        'cmdKartex
        '
        Me.cmdKartex.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdKartex.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmdKartex.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdKartex.Location = New System.Drawing.Point(12, 40)
        Me.cmdKartex.Name = "cmdKartex"
        Me.cmdKartex.Size = New System.Drawing.Size(90, 35)
        Me.cmdKartex.TabIndex = 5
        Me.cmdKartex.Text = "کارتکس"
        Me.cmdKartex.UseVisualStyleBackColor = False
        '
        'frm_A_Naghd
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(821, 436)
        Me.Controls.Add(Me.cmdKartex)
        Me.Controls.Add(Me.Z_Sl_Komak)
        Me.Controls.Add(Me.Z_SL_Sandogh)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lblHorof)
        Me.Controls.Add(Me.Z_Price_Vahed)
        Me.Controls.Add(Me.Z_Bimar)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label3)
        Me.Name = "frm_A_Naghd"
        Me.Text = "پرداخت وجه"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Z_Date
    Friend WithEvents Z_Price_Vahed As ESH.Tools.Z_Price
    Friend WithEvents lblHorof As System.Windows.Forms.Label
    Friend WithEvents txtCheck As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtBank As ESH.Tools.Textbox
    Friend WithEvents Z_Date2 As Z_Date
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents xTxtMande As ESH.Tools.Z_Price
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents xtxtAdd As ESH.Tools.Textbox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents xTxtDate As ESH.Tools.Textbox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents xtxtPrice As ESH.Tools.Z_Price
    Friend WithEvents xTXTCode As ESH.Tools.Textbox
    Friend WithEvents Z_Bimar As Z_SH
    Friend WithEvents CheckBox1 As ESH.Tools.Checkbox
    Friend WithEvents Z_SL_Sandogh As Z_Select
    Friend WithEvents Z_Sl_Komak As Z_Select
    Friend WithEvents cmdKartex As System.Windows.Forms.Button
End Class
