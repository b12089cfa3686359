<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_C_List_Jasad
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
        Me.CmdSNew = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtSharh = New ESH.Tools.Textbox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCode = New ESH.Tools.Textbox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSN = New ESH.Tools.Textbox
        Me.MSH2 = New ESH.Tools.ESHDataGridView
        Me.MSH1 = New ESH.Tools.ESHDataGridView
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Cmd_Refresh = New System.Windows.Forms.Button
        Me.cmd_ADD = New System.Windows.Forms.Button
        Me.cmd_Del = New System.Windows.Forms.Button
        Me.cmd_ADDALL = New System.Windows.Forms.Button
        Me.cmd_DellALL = New System.Windows.Forms.Button
        Me.Z_Jasad = New AltaVia.Z_SH
        Me.Z_Ehda = New AltaVia.Z_SH
        Me.Z_SL_Labratovar = New AltaVia.Z_Select
        Me.Z_Date1 = New AltaVia.Z_Date
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Location = New System.Drawing.Point(7, 23)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(100, 35)
        Me.CmdExit.TabIndex = 4
        Me.CmdExit.Text = "خروج"
        Me.ToltHelp.SetToolTip(Me.CmdExit, "(Esc) - (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بستن فرم" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'CmdSNew
        '
        Me.CmdSNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSNew.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdSNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSNew.Location = New System.Drawing.Point(936, 416)
        Me.CmdSNew.Name = "CmdSNew"
        Me.CmdSNew.Size = New System.Drawing.Size(47, 35)
        Me.CmdSNew.TabIndex = 1
        Me.CmdSNew.Text = "+"
        Me.ToltHelp.SetToolTip(Me.CmdSNew, "(Ctrl + N)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اضافه كردن اطلاعات جديد ")
        Me.CmdSNew.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.txtSharh)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 593)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(972, 68)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'txtSharh
        '
        Me.txtSharh.IS_NextFocus = True
        Me.txtSharh.IS_No_Clear = False
        Me.txtSharh.IS_Number = ESH.Tools.Textbox.Noe_Text.YesNormal
        Me.txtSharh.IS_Validate = False
        Me.txtSharh.Location = New System.Drawing.Point(113, 22)
        Me.txtSharh.MaxLength = 100
        Me.txtSharh.Name = "txtSharh"
        Me.txtSharh.Size = New System.Drawing.Size(669, 36)
        Me.txtSharh.TabIndex = 9
        Me.txtSharh.Value = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(782, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(76, 29)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "توضيحات:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(920, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(65, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "کد ثبت:"
        '
        'txtCode
        '
        Me.txtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_No_Clear = False
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.YesNumber
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(850, 26)
        Me.txtCode.MaxLength = 7
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(67, 36)
        Me.txtCode.TabIndex = 1
        Me.txtCode.Text = "0"
        Me.txtCode.Value = CType(0, Long)
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(793, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(47, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "تاريخ:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(109, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label4.Size = New System.Drawing.Size(106, 29)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "تعداد داوطلب:"
        '
        'txtSN
        '
        Me.txtSN.IS_NextFocus = True
        Me.txtSN.IS_No_Clear = False
        Me.txtSN.IS_Number = ESH.Tools.Textbox.Noe_Text.YesNormal
        Me.txtSN.IS_Validate = False
        Me.txtSN.Location = New System.Drawing.Point(11, 26)
        Me.txtSN.MaxLength = 2
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Size = New System.Drawing.Size(92, 36)
        Me.txtSN.TabIndex = 6
        Me.txtSN.Text = "10"
        Me.txtSN.Value = "10"
        '
        'MSH2
        '
        Me.MSH2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MSH2.CurrentRowIndex = -1
        Me.MSH2.Find_text = ""
        Me.MSH2.Find_Visible = False
        Me.MSH2.Location = New System.Drawing.Point(11, 382)
        Me.MSH2.Name = "MSH2"
        Me.MSH2.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.MSH2.SelectedIndex = 0
        Me.MSH2.Size = New System.Drawing.Size(919, 217)
        Me.MSH2.TabIndex = 11
        Me.MSH2.Text = "EshDataGridView1"
        Me.MSH2.Toolbar_Expand = False
        Me.MSH2.Visible_Top_Tools = False
        Me.MSH2.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.MSH2.xCon = Nothing
        '
        'MSH1
        '
        Me.MSH1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MSH1.CurrentRowIndex = -1
        Me.MSH1.Find_text = ""
        Me.MSH1.Find_Visible = False
        Me.MSH1.Location = New System.Drawing.Point(11, 147)
        Me.MSH1.Name = "MSH1"
        Me.MSH1.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.MSH1.SelectedIndex = 0
        Me.MSH1.Size = New System.Drawing.Size(919, 220)
        Me.MSH1.TabIndex = 12
        Me.MSH1.Text = "EshDataGridView1"
        Me.MSH1.Toolbar_Expand = False
        Me.MSH1.Visible_Top_Tools = False
        Me.MSH1.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.MSH1.xCon = Nothing
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.Z_Jasad)
        Me.GroupBox2.Controls.Add(Me.Z_Ehda)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 68)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(972, 73)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "اهدا کننده:"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(404, 27)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(106, 33)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.Text = "مرگ مغزی:"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(897, 27)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(65, 33)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "زنده:"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Cmd_Refresh
        '
        Me.Cmd_Refresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmd_Refresh.BackColor = My.MySettings.Default.cmd_BackColor
        Me.Cmd_Refresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Refresh.Location = New System.Drawing.Point(936, 157)
        Me.Cmd_Refresh.Name = "Cmd_Refresh"
        Me.Cmd_Refresh.Size = New System.Drawing.Size(47, 35)
        Me.Cmd_Refresh.TabIndex = 14
        Me.Cmd_Refresh.Text = "*"
        Me.Cmd_Refresh.UseVisualStyleBackColor = False
        '
        'cmd_ADD
        '
        Me.cmd_ADD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_ADD.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmd_ADD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_ADD.Location = New System.Drawing.Point(936, 206)
        Me.cmd_ADD.Name = "cmd_ADD"
        Me.cmd_ADD.Size = New System.Drawing.Size(47, 35)
        Me.cmd_ADD.TabIndex = 15
        Me.cmd_ADD.Text = ">"
        Me.cmd_ADD.UseVisualStyleBackColor = False
        '
        'cmd_Del
        '
        Me.cmd_Del.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Del.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmd_Del.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Del.Location = New System.Drawing.Point(936, 304)
        Me.cmd_Del.Name = "cmd_Del"
        Me.cmd_Del.Size = New System.Drawing.Size(47, 35)
        Me.cmd_Del.TabIndex = 16
        Me.cmd_Del.Text = "<"
        Me.cmd_Del.UseVisualStyleBackColor = False
        '
        'cmd_ADDALL
        '
        Me.cmd_ADDALL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_ADDALL.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmd_ADDALL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_ADDALL.Location = New System.Drawing.Point(936, 255)
        Me.cmd_ADDALL.Name = "cmd_ADDALL"
        Me.cmd_ADDALL.Size = New System.Drawing.Size(47, 35)
        Me.cmd_ADDALL.TabIndex = 17
        Me.cmd_ADDALL.Text = ">>"
        Me.cmd_ADDALL.UseVisualStyleBackColor = False
        '
        'cmd_DellALL
        '
        Me.cmd_DellALL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_DellALL.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmd_DellALL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_DellALL.Location = New System.Drawing.Point(936, 353)
        Me.cmd_DellALL.Name = "cmd_DellALL"
        Me.cmd_DellALL.Size = New System.Drawing.Size(47, 35)
        Me.cmd_DellALL.TabIndex = 18
        Me.cmd_DellALL.Text = "<<"
        Me.cmd_DellALL.UseVisualStyleBackColor = False
        '
        'Z_Jasad
        '
        Me.Z_Jasad.BackColor = System.Drawing.Color.Transparent
        Me.Z_Jasad.Caption = "متوفی:"
        Me.Z_Jasad.Enabled = False
        Me.Z_Jasad.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Jasad.ID = "0"
        Me.Z_Jasad.IS_NextFocus = True
        Me.Z_Jasad.Location = New System.Drawing.Point(7, 24)
        Me.Z_Jasad.Name = "Z_Jasad"
        Me.Z_Jasad.Name_Code = "Code_J"
        Me.Z_Jasad.Name_Name = "Name_J + ' ' + Fame_J"
        Me.Z_Jasad.Name_Table = "T_Jasad"
        Me.Z_Jasad.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Jasad
        Me.Z_Jasad.NoeCode = 0
        Me.Z_Jasad.Size = New System.Drawing.Size(391, 36)
        Me.Z_Jasad.SQL = Nothing
        Me.Z_Jasad.TabIndex = 3
        Me.Z_Jasad.Value = CType(0, Long)
        '
        'Z_Ehda
        '
        Me.Z_Ehda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Ehda.BackColor = System.Drawing.Color.Transparent
        Me.Z_Ehda.Caption = "اهداءکننده:"
        Me.Z_Ehda.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Ehda.ID = "0"
        Me.Z_Ehda.IS_NextFocus = True
        Me.Z_Ehda.Location = New System.Drawing.Point(551, 24)
        Me.Z_Ehda.Name = "Z_Ehda"
        Me.Z_Ehda.Name_Code = "Code_EH"
        Me.Z_Ehda.Name_Name = "Name_EH + ' ' + Fame_EH"
        Me.Z_Ehda.Name_Table = "T_Ehda"
        Me.Z_Ehda.Noe_Form = AltaVia.Z_SH.Noe_SMA.T_Ehda
        Me.Z_Ehda.NoeCode = 0
        Me.Z_Ehda.Size = New System.Drawing.Size(335, 36)
        Me.Z_Ehda.SQL = Nothing
        Me.Z_Ehda.TabIndex = 1
        Me.Z_Ehda.Value = CType(0, Long)
        '
        'Z_SL_Labratovar
        '
        Me.Z_SL_Labratovar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_SL_Labratovar.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Labratovar.Caption = "وضعیت لیست:"
        Me.Z_SL_Labratovar.Caption_Visible = True
        Me.Z_SL_Labratovar.Code = CType(0, Long)
        Me.Z_SL_Labratovar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Labratovar.ID = CType(180, Long)
        Me.Z_SL_Labratovar.IS_Check = False
        Me.Z_SL_Labratovar.IS_NextFocus = True
        Me.Z_SL_Labratovar.Location = New System.Drawing.Point(221, 26)
        Me.Z_SL_Labratovar.Name = "Z_SL_Labratovar"
        Me.Z_SL_Labratovar.Noe_Form = AltaVia.Z_Select.Noe_SMA.C_List_Noe
        Me.Z_SL_Labratovar.Size = New System.Drawing.Size(385, 36)
        Me.Z_SL_Labratovar.SQL_Filter = Nothing
        Me.Z_SL_Labratovar.TabIndex = 4
        Me.Z_SL_Labratovar.Value = CType(180, Long)
        '
        'Z_Date1
        '
        Me.Z_Date1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(612, 26)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(175, 36)
        Me.Z_Date1.TabIndex = 3
        Me.Z_Date1.Value = "1387/01/01"
        Me.Z_Date1.Z_IS_No_Roz = False
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'frm_C_List_Jasad
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(994, 665)
        Me.Controls.Add(Me.CmdSNew)
        Me.Controls.Add(Me.cmd_DellALL)
        Me.Controls.Add(Me.cmd_ADDALL)
        Me.Controls.Add(Me.cmd_Del)
        Me.Controls.Add(Me.cmd_ADD)
        Me.Controls.Add(Me.Cmd_Refresh)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MSH1)
        Me.Controls.Add(Me.MSH2)
        Me.Controls.Add(Me.Z_SL_Labratovar)
        Me.Controls.Add(Me.txtSN)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCode)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.MaximizeBox = True
        Me.Name = "frm_C_List_Jasad"
        Me.Text = "فرم لیست پیشنهادی پیوند"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdSNew As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As AltaVia.Z_Date
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSharh As ESH.Tools.Textbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSN As ESH.Tools.Textbox
    Friend WithEvents MSH2 As ESH.Tools.ESHDataGridView
    Friend WithEvents MSH1 As ESH.Tools.ESHDataGridView
    Friend WithEvents Z_SL_Labratovar As AltaVia.Z_Select
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Z_Jasad As AltaVia.Z_SH
    Friend WithEvents Z_Ehda As AltaVia.Z_SH
    Friend WithEvents Cmd_Refresh As Button
    Friend WithEvents cmd_ADD As Button
    Friend WithEvents cmd_Del As Button
    Friend WithEvents cmd_ADDALL As Button
    Friend WithEvents cmd_DellALL As Button
End Class
