<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_D_Nobat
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Textbox13 = New ESH.Tools.Textbox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Textbox12 = New ESH.Tools.Textbox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Textbox11 = New ESH.Tools.Textbox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Textbox10 = New ESH.Tools.Textbox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Textbox9 = New ESH.Tools.Textbox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Textbox1 = New ESH.Tools.Textbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Textbox8 = New ESH.Tools.Textbox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Textbox2 = New ESH.Tools.Textbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Textbox3 = New ESH.Tools.Textbox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TMI_New = New System.Windows.Forms.ToolStripMenuItem()
        Me.TMI_Edit = New System.Windows.Forms.ToolStripMenuItem()
        Me.TMI_Delet = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Z_Shift = New ESH.Tools.ComboBox()
        Me.Z_Time2 = New ESH.Tools.Z_Time()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Z_Date1 = New AltaVia.Z_Date()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Z_Bimar_T = New AltaVia.Z_SH()
        Me.txt_Takht = New ESH.Tools.Textbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.CMS.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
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
        Me.CmdSave.Location = New System.Drawing.Point(519, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي با" & _
        "نك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 212)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(626, 68)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'Textbox13
        '
        Me.Textbox13.IS_NextFocus = True
        Me.Textbox13.IS_No_Clear = False
        Me.Textbox13.IS_Number = ESH.Tools.Textbox.Noe_Text.Double
        Me.Textbox13.IS_Validate = False
        Me.Textbox13.Location = New System.Drawing.Point(577, 23)
        Me.Textbox13.MaxLength = 2
        Me.Textbox13.Name = "Textbox13"
        Me.Textbox13.Size = New System.Drawing.Size(71, 20)
        Me.Textbox13.TabIndex = 7
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(656, 27)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(57, 29)
        Me.Label23.TabIndex = 6
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textbox12
        '
        Me.Textbox12.IS_NextFocus = True
        Me.Textbox12.IS_No_Clear = False
        Me.Textbox12.IS_Number = ESH.Tools.Textbox.Noe_Text.Double
        Me.Textbox12.IS_Validate = False
        Me.Textbox12.Location = New System.Drawing.Point(221, 23)
        Me.Textbox12.MaxLength = 2
        Me.Textbox12.Name = "Textbox12"
        Me.Textbox12.Size = New System.Drawing.Size(50, 20)
        Me.Textbox12.TabIndex = 9
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(273, 27)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 29)
        Me.Label22.TabIndex = 8
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textbox11
        '
        Me.Textbox11.IS_NextFocus = True
        Me.Textbox11.IS_No_Clear = False
        Me.Textbox11.IS_Number = ESH.Tools.Textbox.Noe_Text.Double
        Me.Textbox11.IS_Validate = False
        Me.Textbox11.Location = New System.Drawing.Point(470, 24)
        Me.Textbox11.MaxLength = 2
        Me.Textbox11.Name = "Textbox11"
        Me.Textbox11.Size = New System.Drawing.Size(50, 20)
        Me.Textbox11.TabIndex = 11
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(521, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 29)
        Me.Label21.TabIndex = 10
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textbox10
        '
        Me.Textbox10.IS_NextFocus = True
        Me.Textbox10.IS_No_Clear = False
        Me.Textbox10.IS_Number = ESH.Tools.Textbox.Noe_Text.Double
        Me.Textbox10.IS_Validate = False
        Me.Textbox10.Location = New System.Drawing.Point(110, 24)
        Me.Textbox10.MaxLength = 2
        Me.Textbox10.Name = "Textbox10"
        Me.Textbox10.Size = New System.Drawing.Size(50, 20)
        Me.Textbox10.TabIndex = 13
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(162, 28)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(46, 29)
        Me.Label20.TabIndex = 12
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textbox9
        '
        Me.Textbox9.IS_NextFocus = True
        Me.Textbox9.IS_No_Clear = False
        Me.Textbox9.IS_Number = ESH.Tools.Textbox.Noe_Text.Double
        Me.Textbox9.IS_Validate = False
        Me.Textbox9.Location = New System.Drawing.Point(369, 23)
        Me.Textbox9.MaxLength = 2
        Me.Textbox9.Name = "Textbox9"
        Me.Textbox9.Size = New System.Drawing.Size(50, 20)
        Me.Textbox9.TabIndex = 15
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(421, 27)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 29)
        Me.Label18.TabIndex = 14
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(656, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 29)
        Me.Label4.TabIndex = 6
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textbox1
        '
        Me.Textbox1.IS_NextFocus = True
        Me.Textbox1.IS_No_Clear = False
        Me.Textbox1.IS_Number = ESH.Tools.Textbox.Noe_Text.Double
        Me.Textbox1.IS_Validate = False
        Me.Textbox1.Location = New System.Drawing.Point(221, 23)
        Me.Textbox1.MaxLength = 2
        Me.Textbox1.Name = "Textbox1"
        Me.Textbox1.Size = New System.Drawing.Size(50, 20)
        Me.Textbox1.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(273, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 29)
        Me.Label5.TabIndex = 8
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textbox8
        '
        Me.Textbox8.IS_NextFocus = True
        Me.Textbox8.IS_No_Clear = False
        Me.Textbox8.IS_Number = ESH.Tools.Textbox.Noe_Text.Double
        Me.Textbox8.IS_Validate = False
        Me.Textbox8.Location = New System.Drawing.Point(470, 24)
        Me.Textbox8.MaxLength = 2
        Me.Textbox8.Name = "Textbox8"
        Me.Textbox8.Size = New System.Drawing.Size(50, 20)
        Me.Textbox8.TabIndex = 11
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(521, 28)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 29)
        Me.Label17.TabIndex = 10
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textbox2
        '
        Me.Textbox2.IS_NextFocus = True
        Me.Textbox2.IS_No_Clear = False
        Me.Textbox2.IS_Number = ESH.Tools.Textbox.Noe_Text.Double
        Me.Textbox2.IS_Validate = False
        Me.Textbox2.Location = New System.Drawing.Point(110, 24)
        Me.Textbox2.MaxLength = 2
        Me.Textbox2.Name = "Textbox2"
        Me.Textbox2.Size = New System.Drawing.Size(50, 20)
        Me.Textbox2.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(162, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 29)
        Me.Label6.TabIndex = 12
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textbox3
        '
        Me.Textbox3.IS_NextFocus = True
        Me.Textbox3.IS_No_Clear = False
        Me.Textbox3.IS_Number = ESH.Tools.Textbox.Noe_Text.Double
        Me.Textbox3.IS_Validate = False
        Me.Textbox3.Location = New System.Drawing.Point(369, 23)
        Me.Textbox3.MaxLength = 2
        Me.Textbox3.Name = "Textbox3"
        Me.Textbox3.Size = New System.Drawing.Size(50, 20)
        Me.Textbox3.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(421, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 29)
        Me.Label7.TabIndex = 14
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Z_Shift)
        Me.GroupBox2.Controls.Add(Me.Z_Time2)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtCode)
        Me.GroupBox2.Controls.Add(Me.Z_Date1)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 18)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(621, 74)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Z_Shift
        '
        Me.Z_Shift.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Shift.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Z_Shift.FormattingEnabled = True
        Me.Z_Shift.IS_NextFocus = True
        Me.Z_Shift.Items.AddRange(New Object() {"صبح", "عصر", "شب", "ویژه"})
        Me.Z_Shift.Location = New System.Drawing.Point(125, 26)
        Me.Z_Shift.Name = "Z_Shift"
        Me.Z_Shift.Size = New System.Drawing.Size(79, 37)
        Me.Z_Shift.TabIndex = 2
        '
        'Z_Time2
        '
        Me.Z_Time2.BackColor = System.Drawing.Color.White
        Me.Z_Time2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Time2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Time2.Location = New System.Drawing.Point(7, 27)
        Me.Z_Time2.Name = "Z_Time2"
        Me.Z_Time2.Size = New System.Drawing.Size(56, 35)
        Me.Z_Time2.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(203, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 29)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "شیفت:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(62, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 29)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "ساعت:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCode
        '
        Me.txtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCode.Enabled = False
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Double
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(466, 26)
        Me.txtCode.MaxLength = 6
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(108, 36)
        Me.txtCode.TabIndex = 0
        '
        'Z_Date1
        '
        Me.Z_Date1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(262, 26)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(142, 36)
        Me.Z_Date1.TabIndex = 1
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(580, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(410, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "تاريخ:"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(557, 180)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 29)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.String
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(12, 176)
        Me.txtMatn.MaxLength = 200
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(539, 36)
        Me.txtMatn.TabIndex = 3
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 1000
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Z_Bimar_T
        '
        Me.Z_Bimar_T.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bimar_T.Caption = "بیمار:"
        Me.Z_Bimar_T.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bimar_T.ID = "0"
        Me.Z_Bimar_T.IS_NextFocus = True
        Me.Z_Bimar_T.Location = New System.Drawing.Point(215, 111)
        Me.Z_Bimar_T.Name = "Z_Bimar_T"
        Me.Z_Bimar_T.Name_Code = "Code_TM"
        Me.Z_Bimar_T.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Bimar_T.Name_Table = "T_Bimar_M"
        Me.Z_Bimar_T.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_S_Bimar
        Me.Z_Bimar_T.NoeCode = 0
        Me.Z_Bimar_T.Size = New System.Drawing.Size(418, 36)
        Me.Z_Bimar_T.SQL = Nothing
        Me.Z_Bimar_T.TabIndex = 1
        '
        'txt_Takht
        '
        Me.txt_Takht.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Takht.IS_NextFocus = True
        Me.txt_Takht.IS_No_Clear = False
        Me.txt_Takht.IS_Number = ESH.Tools.Textbox.Noe_Text.Double
        Me.txt_Takht.IS_Validate = True
        Me.txt_Takht.Location = New System.Drawing.Point(12, 111)
        Me.txt_Takht.MaxLength = 3
        Me.txt_Takht.Name = "txt_Takht"
        Me.txt_Takht.Size = New System.Drawing.Size(108, 36)
        Me.txt_Takht.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(123, 115)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 29)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "شماره تخت:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_D_Nobat
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(647, 292)
        Me.Controls.Add(Me.txt_Takht)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.Z_Bimar_T)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_D_Nobat"
        Me.Text = "نوبت دهی دیالیز"
        Me.GroupBox1.ResumeLayout(False)
        Me.CMS.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Textbox13 As ESH.Tools.Textbox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Textbox12 As ESH.Tools.Textbox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Textbox11 As ESH.Tools.Textbox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Textbox10 As ESH.Tools.Textbox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Textbox9 As ESH.Tools.Textbox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Textbox1 As ESH.Tools.Textbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Textbox8 As ESH.Tools.Textbox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Textbox2 As ESH.Tools.Textbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Textbox3 As ESH.Tools.Textbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CMS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TMI_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TMI_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TMI_Delet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Z_Date1 As AltaVia.Z_Date
    Friend WithEvents Z_Bimar_T As AltaVia.Z_SH
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Z_Time2 As ESH.Tools.Z_Time
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Z_Shift As ESH.Tools.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_Takht As ESH.Tools.Textbox
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
