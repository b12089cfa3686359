<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_D_Nobat_M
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
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdSave = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Textbox13 = New ESH.Tools.Textbox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Textbox12 = New ESH.Tools.Textbox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Textbox11 = New ESH.Tools.Textbox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Textbox10 = New ESH.Tools.Textbox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Textbox9 = New ESH.Tools.Textbox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Textbox1 = New ESH.Tools.Textbox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Textbox8 = New ESH.Tools.Textbox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Textbox2 = New ESH.Tools.Textbox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Textbox3 = New ESH.Tools.Textbox
        Me.Label7 = New System.Windows.Forms.Label
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TMI_New = New System.Windows.Forms.ToolStripMenuItem
        Me.TMI_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.TMI_Delet = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMatn = New ESH.Tools.Textbox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Checkbox0 = New ESH.Tools.Checkbox
        Me.Checkbox1 = New ESH.Tools.Checkbox
        Me.Checkbox2 = New ESH.Tools.Checkbox
        Me.Checkbox3 = New ESH.Tools.Checkbox
        Me.Checkbox4 = New ESH.Tools.Checkbox
        Me.Checkbox5 = New ESH.Tools.Checkbox
        Me.Checkbox6 = New ESH.Tools.Checkbox
        Me.Panel0 = New System.Windows.Forms.Panel
        Me.ComboBox0 = New ESH.Tools.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Z_Time0 = New ESH.Tools.Z_Time
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ComboBox1 = New ESH.Tools.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Z_Time1 = New ESH.Tools.Z_Time
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ComboBox2 = New ESH.Tools.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Z_Time2 = New ESH.Tools.Z_Time
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ComboBox3 = New ESH.Tools.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Z_Time3 = New ESH.Tools.Z_Time
        Me.Label15 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.ComboBox4 = New ESH.Tools.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Z_Time4 = New ESH.Tools.Z_Time
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.ComboBox5 = New ESH.Tools.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Z_Time5 = New ESH.Tools.Z_Time
        Me.Label25 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.ComboBox6 = New ESH.Tools.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Z_Time6 = New ESH.Tools.Z_Time
        Me.Label27 = New System.Windows.Forms.Label
        Me.txt_Takht = New ESH.Tools.Textbox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Z_Date2 = New Z_Date
        Me.Z_Bimar_T = New Z_SH
        Me.Z_Date1 = New Z_Date
        Me.GroupBox1.SuspendLayout()
        Me.CMS.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel0.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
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
        Me.CmdSave.Location = New System.Drawing.Point(413, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.Text = "ذخیره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي بانك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 550)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(520, 68)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        '
        'Textbox13
        '
        Me.Textbox13.IS_NextFocus = True
        Me.Textbox13.IS_No_Clear = False
        Me.Textbox13.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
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
        Me.Textbox12.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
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
        Me.Textbox11.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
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
        Me.Textbox10.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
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
        Me.Textbox9.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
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
        Me.Textbox1.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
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
        Me.Textbox8.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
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
        Me.Textbox2.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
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
        Me.Textbox3.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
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
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.Z_Bimar_T)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 18)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(515, 74)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = My.MySettings.Default.cmd_BackColor
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(6, 27)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(62, 35)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "نوبتها"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(473, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "از تاریخ:"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(451, 521)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 29)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "توضيحات:"
        '
        'txtMatn
        '
        Me.txtMatn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_No_Clear = False
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(12, 517)
        Me.txtMatn.MaxLength = 200
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(433, 36)
        Me.txtMatn.TabIndex = 18
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 1000
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(208, 116)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 29)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "الی تاریخ:"
        '
        'Checkbox0
        '
        Me.Checkbox0.AutoSize = True
        Me.Checkbox0.BackColor = System.Drawing.Color.Transparent
        Me.Checkbox0.IS_NextFocus = True
        Me.Checkbox0.Location = New System.Drawing.Point(400, 168)
        Me.Checkbox0.Name = "Checkbox0"
        Me.Checkbox0.Size = New System.Drawing.Size(83, 33)
        Me.Checkbox0.TabIndex = 3
        Me.Checkbox0.Text = "شنبه ها:"
        Me.Checkbox0.UseVisualStyleBackColor = False
        '
        'Checkbox1
        '
        Me.Checkbox1.AutoSize = True
        Me.Checkbox1.BackColor = System.Drawing.Color.Transparent
        Me.Checkbox1.IS_NextFocus = True
        Me.Checkbox1.Location = New System.Drawing.Point(387, 212)
        Me.Checkbox1.Name = "Checkbox1"
        Me.Checkbox1.Size = New System.Drawing.Size(96, 33)
        Me.Checkbox1.TabIndex = 5
        Me.Checkbox1.Text = "یکشنبه ها:"
        Me.Checkbox1.UseVisualStyleBackColor = False
        '
        'Checkbox2
        '
        Me.Checkbox2.AutoSize = True
        Me.Checkbox2.BackColor = System.Drawing.Color.Transparent
        Me.Checkbox2.IS_NextFocus = True
        Me.Checkbox2.Location = New System.Drawing.Point(384, 256)
        Me.Checkbox2.Name = "Checkbox2"
        Me.Checkbox2.Size = New System.Drawing.Size(99, 33)
        Me.Checkbox2.TabIndex = 7
        Me.Checkbox2.Text = "دوشنبه ها:"
        Me.Checkbox2.UseVisualStyleBackColor = False
        '
        'Checkbox3
        '
        Me.Checkbox3.AutoSize = True
        Me.Checkbox3.BackColor = System.Drawing.Color.Transparent
        Me.Checkbox3.IS_NextFocus = True
        Me.Checkbox3.Location = New System.Drawing.Point(376, 300)
        Me.Checkbox3.Name = "Checkbox3"
        Me.Checkbox3.Size = New System.Drawing.Size(107, 33)
        Me.Checkbox3.TabIndex = 9
        Me.Checkbox3.Text = "سه شنبه ها:"
        Me.Checkbox3.UseVisualStyleBackColor = False
        '
        'Checkbox4
        '
        Me.Checkbox4.AutoSize = True
        Me.Checkbox4.BackColor = System.Drawing.Color.Transparent
        Me.Checkbox4.IS_NextFocus = True
        Me.Checkbox4.Location = New System.Drawing.Point(373, 344)
        Me.Checkbox4.Name = "Checkbox4"
        Me.Checkbox4.Size = New System.Drawing.Size(110, 33)
        Me.Checkbox4.TabIndex = 11
        Me.Checkbox4.Text = "چهارشنبه ها:"
        Me.Checkbox4.UseVisualStyleBackColor = False
        '
        'Checkbox5
        '
        Me.Checkbox5.AutoSize = True
        Me.Checkbox5.BackColor = System.Drawing.Color.Transparent
        Me.Checkbox5.IS_NextFocus = True
        Me.Checkbox5.Location = New System.Drawing.Point(379, 388)
        Me.Checkbox5.Name = "Checkbox5"
        Me.Checkbox5.Size = New System.Drawing.Size(104, 33)
        Me.Checkbox5.TabIndex = 13
        Me.Checkbox5.Text = "پنجشنبه ها:"
        Me.Checkbox5.UseVisualStyleBackColor = False
        '
        'Checkbox6
        '
        Me.Checkbox6.AutoSize = True
        Me.Checkbox6.BackColor = System.Drawing.Color.Transparent
        Me.Checkbox6.IS_NextFocus = True
        Me.Checkbox6.Location = New System.Drawing.Point(398, 432)
        Me.Checkbox6.Name = "Checkbox6"
        Me.Checkbox6.Size = New System.Drawing.Size(85, 33)
        Me.Checkbox6.TabIndex = 15
        Me.Checkbox6.Text = "جمعه ها:"
        Me.Checkbox6.UseVisualStyleBackColor = False
        '
        'Panel0
        '
        Me.Panel0.Controls.Add(Me.ComboBox0)
        Me.Panel0.Controls.Add(Me.Label9)
        Me.Panel0.Controls.Add(Me.Z_Time0)
        Me.Panel0.Controls.Add(Me.Label11)
        Me.Panel0.Location = New System.Drawing.Point(83, 165)
        Me.Panel0.Name = "Panel0"
        Me.Panel0.Size = New System.Drawing.Size(285, 39)
        Me.Panel0.TabIndex = 4
        Me.Panel0.Visible = False
        '
        'ComboBox0
        '
        Me.ComboBox0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox0.FormattingEnabled = True
        Me.ComboBox0.IS_NextFocus = True
        Me.ComboBox0.Items.AddRange(New Object() {"صبح", "عصر", "شب", "ویژه"})
        Me.ComboBox0.Location = New System.Drawing.Point(124, 1)
        Me.ComboBox0.Name = "ComboBox0"
        Me.ComboBox0.Size = New System.Drawing.Size(102, 37)
        Me.ComboBox0.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(61, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 29)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "ساعت:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Time0
        '
        Me.Z_Time0.BackColor = System.Drawing.Color.White
        Me.Z_Time0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Time0.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Time0.Location = New System.Drawing.Point(3, 2)
        Me.Z_Time0.Name = "Z_Time0"
        Me.Z_Time0.Size = New System.Drawing.Size(56, 35)
        Me.Z_Time0.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(227, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 29)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "شیفت:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Z_Time1)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Location = New System.Drawing.Point(83, 209)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(285, 39)
        Me.Panel1.TabIndex = 6
        Me.Panel1.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.IS_NextFocus = True
        Me.ComboBox1.Items.AddRange(New Object() {"صبح", "عصر", "شب", "ویژه"})
        Me.ComboBox1.Location = New System.Drawing.Point(124, 1)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(102, 37)
        Me.ComboBox1.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(61, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 29)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "ساعت:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Time1
        '
        Me.Z_Time1.BackColor = System.Drawing.Color.White
        Me.Z_Time1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Time1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Time1.Location = New System.Drawing.Point(3, 2)
        Me.Z_Time1.Name = "Z_Time1"
        Me.Z_Time1.Size = New System.Drawing.Size(56, 35)
        Me.Z_Time1.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(227, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 29)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "شیفت:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ComboBox2)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Z_Time2)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Location = New System.Drawing.Point(83, 253)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(285, 39)
        Me.Panel2.TabIndex = 8
        Me.Panel2.Visible = False
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.IS_NextFocus = True
        Me.ComboBox2.Items.AddRange(New Object() {"صبح", "عصر", "شب", "ویژه"})
        Me.ComboBox2.Location = New System.Drawing.Point(124, 1)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(102, 37)
        Me.ComboBox2.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(61, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 29)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "ساعت:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Time2
        '
        Me.Z_Time2.BackColor = System.Drawing.Color.White
        Me.Z_Time2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Time2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Time2.Location = New System.Drawing.Point(3, 2)
        Me.Z_Time2.Name = "Z_Time2"
        Me.Z_Time2.Size = New System.Drawing.Size(56, 35)
        Me.Z_Time2.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(227, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 29)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "شیفت:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ComboBox3)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Z_Time3)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Location = New System.Drawing.Point(83, 297)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(285, 39)
        Me.Panel3.TabIndex = 10
        Me.Panel3.Visible = False
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.IS_NextFocus = True
        Me.ComboBox3.Items.AddRange(New Object() {"صبح", "عصر", "شب", "ویژه"})
        Me.ComboBox3.Location = New System.Drawing.Point(124, 1)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(102, 37)
        Me.ComboBox3.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(61, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 29)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "ساعت:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Time3
        '
        Me.Z_Time3.BackColor = System.Drawing.Color.White
        Me.Z_Time3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Time3.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Time3.Location = New System.Drawing.Point(3, 2)
        Me.Z_Time3.Name = "Z_Time3"
        Me.Z_Time3.Size = New System.Drawing.Size(56, 35)
        Me.Z_Time3.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(227, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 29)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "شیفت:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ComboBox4)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.Z_Time4)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Location = New System.Drawing.Point(83, 341)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(285, 39)
        Me.Panel4.TabIndex = 12
        Me.Panel4.Visible = False
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.IS_NextFocus = True
        Me.ComboBox4.Items.AddRange(New Object() {"صبح", "عصر", "شب", "ویژه"})
        Me.ComboBox4.Location = New System.Drawing.Point(124, 1)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(102, 37)
        Me.ComboBox4.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(61, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 29)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "ساعت:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Time4
        '
        Me.Z_Time4.BackColor = System.Drawing.Color.White
        Me.Z_Time4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Time4.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Time4.Location = New System.Drawing.Point(3, 2)
        Me.Z_Time4.Name = "Z_Time4"
        Me.Z_Time4.Size = New System.Drawing.Size(56, 35)
        Me.Z_Time4.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(227, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 29)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "شیفت:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.ComboBox5)
        Me.Panel5.Controls.Add(Me.Label24)
        Me.Panel5.Controls.Add(Me.Z_Time5)
        Me.Panel5.Controls.Add(Me.Label25)
        Me.Panel5.Location = New System.Drawing.Point(83, 385)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(285, 39)
        Me.Panel5.TabIndex = 14
        Me.Panel5.Visible = False
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.IS_NextFocus = True
        Me.ComboBox5.Items.AddRange(New Object() {"صبح", "عصر", "شب", "ویژه"})
        Me.ComboBox5.Location = New System.Drawing.Point(124, 1)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(102, 37)
        Me.ComboBox5.TabIndex = 3
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(61, 5)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(57, 29)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "ساعت:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Time5
        '
        Me.Z_Time5.BackColor = System.Drawing.Color.White
        Me.Z_Time5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Time5.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Time5.Location = New System.Drawing.Point(3, 2)
        Me.Z_Time5.Name = "Z_Time5"
        Me.Z_Time5.Size = New System.Drawing.Size(56, 35)
        Me.Z_Time5.TabIndex = 1
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(227, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(57, 29)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "شیفت:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.ComboBox6)
        Me.Panel6.Controls.Add(Me.Label26)
        Me.Panel6.Controls.Add(Me.Z_Time6)
        Me.Panel6.Controls.Add(Me.Label27)
        Me.Panel6.Location = New System.Drawing.Point(83, 429)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(285, 39)
        Me.Panel6.TabIndex = 16
        Me.Panel6.Visible = False
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.IS_NextFocus = True
        Me.ComboBox6.Items.AddRange(New Object() {"صبح", "عصر", "شب", "ویژه"})
        Me.ComboBox6.Location = New System.Drawing.Point(124, 1)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(102, 37)
        Me.ComboBox6.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(61, 5)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(57, 29)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "ساعت:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Time6
        '
        Me.Z_Time6.BackColor = System.Drawing.Color.White
        Me.Z_Time6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Time6.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Time6.Location = New System.Drawing.Point(3, 2)
        Me.Z_Time6.Name = "Z_Time6"
        Me.Z_Time6.Size = New System.Drawing.Size(56, 35)
        Me.Z_Time6.TabIndex = 3
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(227, 5)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(57, 29)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "شیفت:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Takht
        '
        Me.txt_Takht.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Takht.IS_NextFocus = True
        Me.txt_Takht.IS_No_Clear = False
        Me.txt_Takht.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
        Me.txt_Takht.IS_Validate = True
        Me.txt_Takht.Location = New System.Drawing.Point(261, 476)
        Me.txt_Takht.MaxLength = 3
        Me.txt_Takht.Name = "txt_Takht"
        Me.txt_Takht.Size = New System.Drawing.Size(108, 36)
        Me.txt_Takht.TabIndex = 17
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(380, 480)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(90, 29)
        Me.Label28.TabIndex = 21
        Me.Label28.Text = "شماره تخت:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Date2
        '
        Me.Z_Date2.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date2.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date2.IS_NextFocus = True
        Me.Z_Date2.Location = New System.Drawing.Point(12, 112)
        Me.Z_Date2.Name = "Z_Date2"
        Me.Z_Date2.Size = New System.Drawing.Size(190, 36)
        Me.Z_Date2.TabIndex = 2
        Me.Z_Date2.Z_IS_No_Roz = False
        Me.Z_Date2.z_IS_No_Sale = True
        '
        'Z_Bimar_T
        '
        Me.Z_Bimar_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Bimar_T.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bimar_T.Caption = "بیمار:"
        Me.Z_Bimar_T.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bimar_T.ID = "0"
        Me.Z_Bimar_T.IS_NextFocus = True
        Me.Z_Bimar_T.Location = New System.Drawing.Point(74, 26)
        Me.Z_Bimar_T.Name = "Z_Bimar_T"
        Me.Z_Bimar_T.Name_Code = "Code_TM"
        Me.Z_Bimar_T.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Bimar_T.Name_Table = "T_Bimar_M"
        Me.Z_Bimar_T.Noe_Form = Z_SH.Noe_SMA.T_S_Bimar
        Me.Z_Bimar_T.NoeCode = 0
        Me.Z_Bimar_T.Size = New System.Drawing.Size(436, 36)
        Me.Z_Bimar_T.SQL = Nothing
        Me.Z_Bimar_T.TabIndex = 0
        '
        'Z_Date1
        '
        Me.Z_Date1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(277, 112)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(190, 36)
        Me.Z_Date1.TabIndex = 1
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'frm_D_Nobat_M
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(541, 622)
        Me.Controls.Add(Me.txt_Takht)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel0)
        Me.Controls.Add(Me.Checkbox6)
        Me.Controls.Add(Me.Checkbox5)
        Me.Controls.Add(Me.Checkbox4)
        Me.Controls.Add(Me.Checkbox3)
        Me.Controls.Add(Me.Checkbox2)
        Me.Controls.Add(Me.Checkbox1)
        Me.Controls.Add(Me.Checkbox0)
        Me.Controls.Add(Me.Z_Date2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Name = "frm_D_Nobat_M"
        Me.Text = "نوبت دهی دیالیز"
        Me.GroupBox1.ResumeLayout(False)
        Me.CMS.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel0.ResumeLayout(False)
        Me.Panel0.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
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
    Friend WithEvents Z_Date1 As Z_Date
    Friend WithEvents Z_Bimar_T As Z_SH
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMatn As ESH.Tools.Textbox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Z_Date2 As Z_Date
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Checkbox0 As ESH.Tools.Checkbox
    Friend WithEvents Checkbox1 As ESH.Tools.Checkbox
    Friend WithEvents Checkbox2 As ESH.Tools.Checkbox
    Friend WithEvents Checkbox3 As ESH.Tools.Checkbox
    Friend WithEvents Checkbox4 As ESH.Tools.Checkbox
    Friend WithEvents Checkbox5 As ESH.Tools.Checkbox
    Friend WithEvents Checkbox6 As ESH.Tools.Checkbox
    Friend WithEvents Panel0 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox0 As ESH.Tools.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Z_Time0 As ESH.Tools.Z_Time
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1 As ESH.Tools.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Z_Time1 As ESH.Tools.Z_Time
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox2 As ESH.Tools.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Z_Time2 As ESH.Tools.Z_Time
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox3 As ESH.Tools.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Z_Time3 As ESH.Tools.Z_Time
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox4 As ESH.Tools.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Z_Time4 As ESH.Tools.Z_Time
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox5 As ESH.Tools.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Z_Time5 As ESH.Tools.Z_Time
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox6 As ESH.Tools.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Z_Time6 As ESH.Tools.Z_Time
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txt_Takht As ESH.Tools.Textbox
    Friend WithEvents Label28 As System.Windows.Forms.Label
End Class
