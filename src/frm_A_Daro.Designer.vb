<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_A_Daro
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblHorof1 = New System.Windows.Forms.Label()
        Me.Z_Price_Anjoman = New ESH.Tools.Z_Price()
        Me.Z_Bimar = New AltaVia.Z_SH()
        Me.Z_Date1 = New AltaVia.Z_Date()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblHorof3 = New System.Windows.Forms.Label()
        Me.Z_Price_Madad = New ESH.Tools.Z_Price()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblHorof2 = New System.Windows.Forms.Label()
        Me.Z_Price_Daro = New ESH.Tools.Z_Price()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Z_SL_DrugStore = New AltaVia.Z_Select()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cmdKartex = New System.Windows.Forms.Button()
        Me.Z_Sl_Komak = New AltaVia.Z_Select()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.xTXTCode = New ESH.Tools.Textbox()
        Me.xtxtPrice = New ESH.Tools.Z_Price()
        Me.xTxtDate = New ESH.Tools.Textbox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.xTxtMande = New ESH.Tools.Z_Price()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Z_Pic1 = New ESH.Tools.Z_Pic()
        Me.Label5 = New System.Windows.Forms.Label()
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
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطل" & _
                "اعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Number_Dot_MinusNumber
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(481, 29)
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
        Me.GroupBox1.Location = New System.Drawing.Point(12, 530)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(619, 68)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(501, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 29)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "مبلغ تعهد انجمن:"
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
        'lblHorof1
        '
        Me.lblHorof1.BackColor = System.Drawing.Color.Transparent
        Me.lblHorof1.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblHorof1.Location = New System.Drawing.Point(12, 33)
        Me.lblHorof1.Name = "lblHorof1"
        Me.lblHorof1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHorof1.Size = New System.Drawing.Size(326, 29)
        Me.lblHorof1.TabIndex = 2
        Me.lblHorof1.Text = "يكصد و بيست و پنج ريال معدل پنج هزار تومان"
        Me.lblHorof1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Price_Anjoman
        '
        Me.Z_Price_Anjoman.BackColor = System.Drawing.Color.White
        Me.Z_Price_Anjoman.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_Anjoman.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_Anjoman.IS_NextFocus = True
        Me.Z_Price_Anjoman.Location = New System.Drawing.Point(339, 29)
        Me.Z_Price_Anjoman.Name = "Z_Price_Anjoman"
        Me.Z_Price_Anjoman.Size = New System.Drawing.Size(136, 36)
        Me.Z_Price_Anjoman.TabIndex = 1
        Me.Z_Price_Anjoman.z_Price = 0R
        Me.Z_Price_Anjoman.z_RedOnly = False
        '
        'Z_Bimar
        '
        Me.Z_Bimar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bimar.Caption = "بیمار:"
        Me.Z_Bimar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bimar.ID = "0"
        Me.Z_Bimar.IS_NextFocus = True
        Me.Z_Bimar.Location = New System.Drawing.Point(6, 24)
        Me.Z_Bimar.Name = "Z_Bimar"
        Me.Z_Bimar.Name_Code = "Code_M"
        Me.Z_Bimar.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Bimar.Name_Table = "T_Bimaran"
        Me.Z_Bimar.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Bimar
        Me.Z_Bimar.NoeCode = 0
        Me.Z_Bimar.Size = New System.Drawing.Size(356, 36)
        Me.Z_Bimar.SQL = Nothing
        Me.Z_Bimar.TabIndex = 0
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
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblHorof3)
        Me.GroupBox2.Controls.Add(Me.Z_Price_Madad)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.lblHorof2)
        Me.GroupBox2.Controls.Add(Me.Z_Price_Daro)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.lblHorof1)
        Me.GroupBox2.Controls.Add(Me.Z_Price_Anjoman)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 218)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(619, 164)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'lblHorof3
        '
        Me.lblHorof3.BackColor = System.Drawing.Color.Transparent
        Me.lblHorof3.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblHorof3.Location = New System.Drawing.Point(12, 126)
        Me.lblHorof3.Name = "lblHorof3"
        Me.lblHorof3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHorof3.Size = New System.Drawing.Size(326, 29)
        Me.lblHorof3.TabIndex = 8
        Me.lblHorof3.Text = "يكصد و بيست و پنج ريال معدل پنج هزار تومان"
        Me.lblHorof3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Price_Madad
        '
        Me.Z_Price_Madad.BackColor = System.Drawing.Color.White
        Me.Z_Price_Madad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_Madad.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_Madad.IS_NextFocus = True
        Me.Z_Price_Madad.Location = New System.Drawing.Point(339, 122)
        Me.Z_Price_Madad.Name = "Z_Price_Madad"
        Me.Z_Price_Madad.Size = New System.Drawing.Size(136, 36)
        Me.Z_Price_Madad.TabIndex = 7
        Me.Z_Price_Madad.z_Price = 0R
        Me.Z_Price_Madad.z_RedOnly = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(473, 126)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(137, 29)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "مبلغ تعهد مددکاری:"
        '
        'lblHorof2
        '
        Me.lblHorof2.BackColor = System.Drawing.Color.Transparent
        Me.lblHorof2.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblHorof2.Location = New System.Drawing.Point(12, 81)
        Me.lblHorof2.Name = "lblHorof2"
        Me.lblHorof2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHorof2.Size = New System.Drawing.Size(326, 29)
        Me.lblHorof2.TabIndex = 5
        Me.lblHorof2.Text = "يكصد و بيست و پنج ريال معدل پنج هزار تومان"
        Me.lblHorof2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Price_Daro
        '
        Me.Z_Price_Daro.BackColor = System.Drawing.Color.White
        Me.Z_Price_Daro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Price_Daro.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Price_Daro.IS_NextFocus = True
        Me.Z_Price_Daro.Location = New System.Drawing.Point(339, 77)
        Me.Z_Price_Daro.Name = "Z_Price_Daro"
        Me.Z_Price_Daro.Size = New System.Drawing.Size(136, 36)
        Me.Z_Price_Daro.TabIndex = 4
        Me.Z_Price_Daro.z_Price = 0R
        Me.Z_Price_Daro.z_RedOnly = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(473, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 29)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "مبلغ تخفیف داروخانه:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Z_SL_DrugStore)
        Me.GroupBox3.Controls.Add(Me.Z_Date1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtCode)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(619, 78)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'Z_SL_DrugStore
        '
        Me.Z_SL_DrugStore.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_DrugStore.Caption = "داروخانه:"
        Me.Z_SL_DrugStore.Caption_Visible = True
        Me.Z_SL_DrugStore.Code = CType(0, Long)
        Me.Z_SL_DrugStore.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_DrugStore.ID = CType(142, Long)
        Me.Z_SL_DrugStore.IS_NextFocus = True
        Me.Z_SL_DrugStore.Location = New System.Drawing.Point(6, 29)
        Me.Z_SL_DrugStore.Name = "Z_SL_DrugStore"
        Me.Z_SL_DrugStore.Noe_Form = AltaVia.Z_Select.Noe_SMA.A_DrugStore
        Me.Z_SL_DrugStore.Size = New System.Drawing.Size(279, 36)
        Me.Z_SL_DrugStore.SQL_Filter = Nothing
        Me.Z_SL_DrugStore.TabIndex = 4
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmdKartex)
        Me.GroupBox4.Controls.Add(Me.Z_Sl_Komak)
        Me.GroupBox4.Controls.Add(Me.Z_Bimar)
        Me.GroupBox4.Location = New System.Drawing.Point(261, 96)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(370, 116)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "مراجعه کننده"
        '
        'cmdKartex
        '
        Me.cmdKartex.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdKartex.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmdKartex.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdKartex.Location = New System.Drawing.Point(6, 72)
        Me.cmdKartex.Name = "cmdKartex"
        Me.cmdKartex.Size = New System.Drawing.Size(90, 35)
        Me.cmdKartex.TabIndex = 2
        Me.cmdKartex.Text = "کارتکس"
        Me.cmdKartex.UseVisualStyleBackColor = False
        '
        'Z_Sl_Komak
        '
        Me.Z_Sl_Komak.BackColor = System.Drawing.Color.Transparent
        Me.Z_Sl_Komak.Caption = "سرفصل:"
        Me.Z_Sl_Komak.Caption_Visible = True
        Me.Z_Sl_Komak.Code = CType(0, Long)
        Me.Z_Sl_Komak.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_Sl_Komak.ID = CType(145, Long)
        Me.Z_Sl_Komak.IS_NextFocus = True
        Me.Z_Sl_Komak.Location = New System.Drawing.Point(102, 71)
        Me.Z_Sl_Komak.Name = "Z_Sl_Komak"
        Me.Z_Sl_Komak.Noe_Form = AltaVia.Z_Select.Noe_SMA.A_Daro_Noe
        Me.Z_Sl_Komak.Size = New System.Drawing.Size(258, 36)
        Me.Z_Sl_Komak.SQL_Filter = Nothing
        Me.Z_Sl_Komak.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(552, 399)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 29)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(253, 431)
        Me.txtMatn.MaxLength = 200
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(374, 106)
        Me.txtMatn.TabIndex = 4
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.xTXTCode)
        Me.GroupBox5.Controls.Add(Me.xtxtPrice)
        Me.GroupBox5.Controls.Add(Me.xTxtDate)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.xTxtMande)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 96)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(249, 116)
        Me.GroupBox5.TabIndex = 21
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "آخرین حواله:"
        '
        'xTXTCode
        '
        Me.xTXTCode.BackColor = System.Drawing.Color.LightGray
        Me.xTXTCode.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xTXTCode.IS_NextFocus = True
        Me.xTXTCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.xTXTCode.IS_Validate = False
        Me.xTXTCode.Location = New System.Drawing.Point(172, 32)
        Me.xTXTCode.MaxLength = 200
        Me.xTXTCode.Name = "xTXTCode"
        Me.xTXTCode.ReadOnly = True
        Me.xTXTCode.Size = New System.Drawing.Size(41, 31)
        Me.xTXTCode.TabIndex = 58
        '
        'xtxtPrice
        '
        Me.xtxtPrice.BackColor = System.Drawing.Color.LightGray
        Me.xtxtPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xtxtPrice.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xtxtPrice.IS_NextFocus = True
        Me.xtxtPrice.Location = New System.Drawing.Point(7, 32)
        Me.xtxtPrice.Name = "xtxtPrice"
        Me.xtxtPrice.Size = New System.Drawing.Size(87, 29)
        Me.xtxtPrice.TabIndex = 57
        Me.xtxtPrice.z_Price = 0R
        Me.xtxtPrice.z_RedOnly = True
        '
        'xTxtDate
        '
        Me.xTxtDate.BackColor = System.Drawing.Color.LightGray
        Me.xTxtDate.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xTxtDate.IS_NextFocus = True
        Me.xTxtDate.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.xTxtDate.IS_Validate = False
        Me.xTxtDate.Location = New System.Drawing.Point(93, 32)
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
        Me.Label17.Location = New System.Drawing.Point(210, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(0, 29)
        Me.Label17.TabIndex = 54
        '
        'xTxtMande
        '
        Me.xTxtMande.BackColor = System.Drawing.Color.LightGray
        Me.xTxtMande.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xTxtMande.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.xTxtMande.IS_NextFocus = True
        Me.xTxtMande.Location = New System.Drawing.Point(7, 67)
        Me.xTxtMande.Name = "xTxtMande"
        Me.xTxtMande.Size = New System.Drawing.Size(127, 29)
        Me.xTxtMande.TabIndex = 49
        Me.xTxtMande.z_Price = 0R
        Me.xTxtMande.z_RedOnly = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Location = New System.Drawing.Point(132, 67)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 29)
        Me.Label14.TabIndex = 48
        Me.Label14.Text = "جمع کمکها:"
        '
        'Z_Pic1
        '
        Me.Z_Pic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Pic1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Z_Pic1.Image = Nothing
        Me.Z_Pic1.Location = New System.Drawing.Point(12, 399)
        Me.Z_Pic1.Margin = New System.Windows.Forms.Padding(24, 36, 24, 36)
        Me.Z_Pic1.Name = "Z_Pic1"
        Me.Z_Pic1.Scan_Visible = True
        Me.Z_Pic1.Size = New System.Drawing.Size(234, 138)
        Me.Z_Pic1.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(253, 399)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 29)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "اسکن نسخه:"
        '
        'frm_A_Daro
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(639, 610)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Z_Pic1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_A_Daro"
        Me.Text = "حواله دارو"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Z_Date
    Friend WithEvents Z_Price_Anjoman As ESH.Tools.Z_Price
    Friend WithEvents lblHorof1 As System.Windows.Forms.Label
    Friend WithEvents Z_Bimar As Z_SH
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_SL_DrugStore As Z_Select
    Friend WithEvents lblHorof2 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_Daro As ESH.Tools.Z_Price
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Z_Sl_Komak As Z_Select
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents xTXTCode As ESH.Tools.Textbox
    Friend WithEvents xtxtPrice As ESH.Tools.Z_Price
    Friend WithEvents xTxtDate As ESH.Tools.Textbox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents xTxtMande As ESH.Tools.Z_Price
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmdKartex As System.Windows.Forms.Button
    Friend WithEvents Z_Pic1 As ESH.Tools.Z_Pic
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblHorof3 As System.Windows.Forms.Label
    Friend WithEvents Z_Price_Madad As ESH.Tools.Z_Price
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
