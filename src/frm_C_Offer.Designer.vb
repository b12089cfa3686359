Imports ESH.Tools

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_C_Offer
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
        Me.txtSharh = New ESH.Tools.Textbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSN = New ESH.Tools.Textbox()
        Me.MSH1 = New ESH.Tools.ESHDataGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Z_Ehda = New Z_SH()
        Me.cmd_ADD = New System.Windows.Forms.Button()
        Me.cmd_Del = New System.Windows.Forms.Button()
        Me.Z_Hosbital = New Z_SH()
        Me.Z_Bimar = New Z_SH()
        Me.Z_SL_Labratovar = New Z_Select()
        Me.Z_Date1 = New Z_Date()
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
        Me.CmdExit.TabIndex = 2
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
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(863, 23)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(100, 35)
        Me.CmdSave.TabIndex = 1
        Me.CmdSave.Text = "ذخيره"
        Me.ToltHelp.SetToolTip(Me.CmdSave, "(Ctrl + S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "بعد از تكميل اطلاعات مورد نياز با زدن اين كليد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اطلاعات بر روي ب" & _
        "انك اطلاعاتي ذخيره مي شوند")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmdSave)
        Me.GroupBox1.Controls.Add(Me.CmdExit)
        Me.GroupBox1.Controls.Add(Me.txtSharh)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 393)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(972, 68)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'txtSharh
        '
        Me.txtSharh.IS_NextFocus = True
        Me.txtSharh.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtSharh.IS_Validate = False
        Me.txtSharh.Location = New System.Drawing.Point(113, 22)
        Me.txtSharh.MaxLength = 100
        Me.txtSharh.Name = "txtSharh"
        Me.txtSharh.Size = New System.Drawing.Size(669, 36)
        Me.txtSharh.TabIndex = 0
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
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Number
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(850, 26)
        Me.txtCode.MaxLength = 7
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(67, 36)
        Me.txtCode.TabIndex = 1
        '
        'Label2
        '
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
        Me.txtSN.IS_Number = ESH.Tools.Textbox.Noe_Text.All
        Me.txtSN.IS_Validate = False
        Me.txtSN.Location = New System.Drawing.Point(11, 26)
        Me.txtSN.MaxLength = 2
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Size = New System.Drawing.Size(92, 36)
        Me.txtSN.TabIndex = 6
        Me.txtSN.Text = "10"
        '
        'MSH1
        '
        Me.MSH1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MSH1.CurrentRowIndex = -1
        Me.MSH1.Location = New System.Drawing.Point(11, 147)
        Me.MSH1.Name = "MSH1"
        Me.MSH1.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.MSH1.SelectedIndex = 0
        Me.MSH1.Size = New System.Drawing.Size(971, 192)
        Me.MSH1.TabIndex = 11
        Me.MSH1.Text = "EshDataGridView1"
        Me.MSH1.Toolbar_Expand = False
        Me.MSH1.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.MSH1.xCon = Nothing
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Z_Ehda)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 68)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(972, 73)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "اهدا کننده:"
        '
        'Z_Ehda
        '
        Me.Z_Ehda.BackColor = System.Drawing.Color.Transparent
        Me.Z_Ehda.Caption = "اهداءکننده:"
        Me.Z_Ehda.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Ehda.ID = "0"
        Me.Z_Ehda.IS_NextFocus = True
        Me.Z_Ehda.Location = New System.Drawing.Point(493, 31)
        Me.Z_Ehda.Name = "Z_Ehda"
        Me.Z_Ehda.Name_Code = "Code_EH"
        Me.Z_Ehda.Name_Name = "Name_EH + ' ' + Fame_EH"
        Me.Z_Ehda.Name_Table = "T_Ehda"
        Me.Z_Ehda.Noe_Form = Z_SH.Noe_SMA.T_Ehda
        Me.Z_Ehda.NoeCode = 0
        Me.Z_Ehda.Size = New System.Drawing.Size(470, 36)
        Me.Z_Ehda.SQL = Nothing
        Me.Z_Ehda.TabIndex = 0
        '
        'cmd_ADD
        '
        Me.cmd_ADD.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmd_ADD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_ADD.Location = New System.Drawing.Point(883, 352)
        Me.cmd_ADD.Name = "cmd_ADD"
        Me.cmd_ADD.Size = New System.Drawing.Size(47, 35)
        Me.cmd_ADD.TabIndex = 15
        Me.cmd_ADD.Text = ">"
        Me.cmd_ADD.UseVisualStyleBackColor = False
        '
        'cmd_Del
        '
        Me.cmd_Del.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmd_Del.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Del.Location = New System.Drawing.Point(933, 352)
        Me.cmd_Del.Name = "cmd_Del"
        Me.cmd_Del.Size = New System.Drawing.Size(47, 35)
        Me.cmd_Del.TabIndex = 16
        Me.cmd_Del.Text = "<"
        Me.cmd_Del.UseVisualStyleBackColor = False
        '
        'Z_Hosbital
        '
        Me.Z_Hosbital.BackColor = System.Drawing.Color.Transparent
        Me.Z_Hosbital.Caption = "بیمارستان:"
        Me.Z_Hosbital.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Hosbital.ID = "0"
        Me.Z_Hosbital.IS_NextFocus = True
        Me.Z_Hosbital.Location = New System.Drawing.Point(11, 352)
        Me.Z_Hosbital.Name = "Z_Hosbital"
        Me.Z_Hosbital.Name_Code = "Code_HB"
        Me.Z_Hosbital.Name_Name = "Name_HB + ' - ' + dbo.Get_Child(Code_SL_City)"
        Me.Z_Hosbital.Name_Table = "T_Hosbital"
        Me.Z_Hosbital.Noe_Form = Z_SH.Noe_SMA.T_Hosbital
        Me.Z_Hosbital.NoeCode = 0
        Me.Z_Hosbital.Size = New System.Drawing.Size(418, 36)
        Me.Z_Hosbital.SQL = Nothing
        Me.Z_Hosbital.TabIndex = 9
        '
        'Z_Bimar
        '
        Me.Z_Bimar.BackColor = System.Drawing.Color.Transparent
        Me.Z_Bimar.Caption = "بیمار انتخابی:"
        Me.Z_Bimar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Bimar.ID = "0"
        Me.Z_Bimar.IS_NextFocus = True
        Me.Z_Bimar.Location = New System.Drawing.Point(435, 352)
        Me.Z_Bimar.Name = "Z_Bimar"
        Me.Z_Bimar.Name_Code = "Code_M"
        Me.Z_Bimar.Name_Name = "Name_M + ' ' + Fame_M"
        Me.Z_Bimar.Name_Table = "T_Bimaran"
        Me.Z_Bimar.Noe_Form = Z_SH.Noe_SMA.T_Bimar
        Me.Z_Bimar.NoeCode = 0
        Me.Z_Bimar.Size = New System.Drawing.Size(442, 36)
        Me.Z_Bimar.SQL = Nothing
        Me.Z_Bimar.TabIndex = 8
        '
        'Z_SL_Labratovar
        '
        Me.Z_SL_Labratovar.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Labratovar.Caption = "وضعیت لیست:"
        Me.Z_SL_Labratovar.Caption_Visible = True
        Me.Z_SL_Labratovar.Code = 0
        Me.Z_SL_Labratovar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Labratovar.ID = CType(180, Long)
        Me.Z_SL_Labratovar.IS_NextFocus = True
        Me.Z_SL_Labratovar.Location = New System.Drawing.Point(221, 26)
        Me.Z_SL_Labratovar.Name = "Z_SL_Labratovar"
        Me.Z_SL_Labratovar.Noe_Form = Z_Select.Noe_SMA.C_List_Noe
        Me.Z_SL_Labratovar.Size = New System.Drawing.Size(385, 36)
        Me.Z_SL_Labratovar.SQL_Filter = Nothing
        Me.Z_SL_Labratovar.TabIndex = 4
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(612, 26)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(175, 36)
        Me.Z_Date1.TabIndex = 3
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'frm_C_Offer
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(994, 465)
        Me.Controls.Add(Me.Z_Hosbital)
        Me.Controls.Add(Me.Z_Bimar)
        Me.Controls.Add(Me.cmd_Del)
        Me.Controls.Add(Me.cmd_ADD)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MSH1)
        Me.Controls.Add(Me.Z_SL_Labratovar)
        Me.Controls.Add(Me.txtSN)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Z_Date1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCode)
        Me.DoubleBuffered = True
        Me.Name = "frm_C_Offer"
        Me.Text = "معرفی پیوند به بیمارستان"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Z_Date
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSharh As Textbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSN As Textbox
    Friend WithEvents MSH1 As ESHDataGridView
    Friend WithEvents Z_SL_Labratovar As Z_Select
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_Ehda As Z_SH
    Friend WithEvents cmd_ADD As System.Windows.Forms.Button
    Friend WithEvents cmd_Del As System.Windows.Forms.Button
    Friend WithEvents Z_Hosbital As Z_SH
    Friend WithEvents Z_Bimar As Z_SH
End Class
