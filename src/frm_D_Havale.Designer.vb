<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_D_Havale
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
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCode = New ESH.Tools.Textbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Z_Date1 = New Z_Date()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSerial = New ESH.Tools.Textbox()
        Me.Z_SL_Anbar = New Z_Select()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Z_SL_Nurse = New Z_Select()
        Me.Z_SL_Forosh = New Z_Select()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CmdSNew = New System.Windows.Forms.Button()
        Me.CmdSEdit = New System.Windows.Forms.Button()
        Me.CmdSDelete = New System.Windows.Forms.Button()
        Me.MSH = New ESH.Tools.ESHDataGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtMatn = New ESH.Tools.Textbox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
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
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.Location = New System.Drawing.Point(779, 24)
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
        Me.GroupBox1.Location = New System.Drawing.Point(14, 534)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(886, 68)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtCode)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Z_Date1)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.txtSerial)
        Me.GroupBox3.Controls.Add(Me.Z_SL_Anbar)
        Me.GroupBox3.Location = New System.Drawing.Point(14, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(886, 78)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(825, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "شماره:"
        '
        'txtCode
        '
        Me.txtCode.IS_NextFocus = True
        Me.txtCode.IS_Number = ESH.Tools.Textbox.Noe_Text.Lng
        Me.txtCode.IS_Validate = True
        Me.txtCode.Location = New System.Drawing.Point(742, 29)
        Me.txtCode.MaxLength = 6
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(71, 36)
        Me.txtCode.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(688, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "تاريخ:"
        '
        'Z_Date1
        '
        Me.Z_Date1.BackColor = System.Drawing.SystemColors.Window
        Me.Z_Date1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Z_Date1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Z_Date1.IS_NextFocus = True
        Me.Z_Date1.Location = New System.Drawing.Point(524, 29)
        Me.Z_Date1.Name = "Z_Date1"
        Me.Z_Date1.Size = New System.Drawing.Size(163, 36)
        Me.Z_Date1.TabIndex = 1
        Me.Z_Date1.z_IS_No_Sale = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(460, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "سریال:"
        '
        'txtSerial
        '
        Me.txtSerial.IS_NextFocus = True
        Me.txtSerial.IS_Number = ESH.Tools.Textbox.Noe_Text.Lng
        Me.txtSerial.IS_Validate = False
        Me.txtSerial.Location = New System.Drawing.Point(324, 29)
        Me.txtSerial.MaxLength = 9
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.Size = New System.Drawing.Size(130, 36)
        Me.txtSerial.TabIndex = 2
        '
        'Z_SL_Anbar
        '
        Me.Z_SL_Anbar.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Anbar.Caption = "انباردار:"
        Me.Z_SL_Anbar.Caption_Visible = True
        Me.Z_SL_Anbar.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Anbar.ID = CType(195, Long)
        Me.Z_SL_Anbar.IS_NextFocus = True
        Me.Z_SL_Anbar.Location = New System.Drawing.Point(7, 29)
        Me.Z_SL_Anbar.Name = "Z_SL_Anbar"
        Me.Z_SL_Anbar.Size = New System.Drawing.Size(311, 36)
        Me.Z_SL_Anbar.TabIndex = 3
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Z_SL_Nurse)
        Me.GroupBox4.Controls.Add(Me.Z_SL_Forosh)
        Me.GroupBox4.Location = New System.Drawing.Point(14, 96)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(886, 70)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "طرفین حواله"
        '
        'Z_SL_Nurse
        '
        Me.Z_SL_Nurse.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Nurse.Caption = "تحویل گیرنده:"
        Me.Z_SL_Nurse.Caption_Visible = True
        Me.Z_SL_Nurse.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Nurse.ID = CType(190, Long)
        Me.Z_SL_Nurse.IS_NextFocus = True
        Me.Z_SL_Nurse.Location = New System.Drawing.Point(459, 24)
        Me.Z_SL_Nurse.Name = "Z_SL_Nurse"
        Me.Z_SL_Nurse.Noe_Form = Z_Select.Noe_SMA.D_Nurse
        Me.Z_SL_Nurse.Size = New System.Drawing.Size(416, 36)
        Me.Z_SL_Nurse.TabIndex = 0
        '
        'Z_SL_Forosh
        '
        Me.Z_SL_Forosh.BackColor = System.Drawing.Color.Transparent
        Me.Z_SL_Forosh.Caption = "فروشنده:"
        Me.Z_SL_Forosh.Caption_Visible = True
        Me.Z_SL_Forosh.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Z_SL_Forosh.ID = CType(194, Long)
        Me.Z_SL_Forosh.IS_NextFocus = True
        Me.Z_SL_Forosh.Location = New System.Drawing.Point(6, 24)
        Me.Z_SL_Forosh.Name = "Z_SL_Forosh"
        Me.Z_SL_Forosh.Size = New System.Drawing.Size(447, 36)
        Me.Z_SL_Forosh.TabIndex = 1
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.CmdSNew)
        Me.GroupBox6.Controls.Add(Me.CmdSEdit)
        Me.GroupBox6.Controls.Add(Me.CmdSDelete)
        Me.GroupBox6.Controls.Add(Me.MSH)
        Me.GroupBox6.Location = New System.Drawing.Point(14, 172)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(886, 250)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "اقلام حواله:"
        '
        'CmdSNew
        '
        Me.CmdSNew.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdSNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSNew.Location = New System.Drawing.Point(12, 29)
        Me.CmdSNew.Name = "CmdSNew"
        Me.CmdSNew.Size = New System.Drawing.Size(102, 35)
        Me.CmdSNew.TabIndex = 1
        Me.CmdSNew.Text = "ثبت جديد"
        Me.CmdSNew.UseVisualStyleBackColor = False
        '
        'CmdSEdit
        '
        Me.CmdSEdit.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdSEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSEdit.Location = New System.Drawing.Point(12, 70)
        Me.CmdSEdit.Name = "CmdSEdit"
        Me.CmdSEdit.Size = New System.Drawing.Size(102, 35)
        Me.CmdSEdit.TabIndex = 2
        Me.CmdSEdit.Text = "اصلاح ثبت"
        Me.CmdSEdit.UseVisualStyleBackColor = False
        '
        'CmdSDelete
        '
        Me.CmdSDelete.BackColor = My.MySettings.Default.cmd_BackColor
        Me.CmdSDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSDelete.Location = New System.Drawing.Point(12, 111)
        Me.CmdSDelete.Name = "CmdSDelete"
        Me.CmdSDelete.Size = New System.Drawing.Size(102, 35)
        Me.CmdSDelete.TabIndex = 3
        Me.CmdSDelete.Text = "حذف ثبت"
        Me.CmdSDelete.UseVisualStyleBackColor = False
        '
        'MSH
        '
        Me.MSH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MSH.Find_Visible = False
        Me.MSH.Location = New System.Drawing.Point(120, 29)
        Me.MSH.Name = "MSH"
        Me.MSH.Size = New System.Drawing.Size(760, 215)
        Me.MSH.TabIndex = 0
        Me.MSH.Toolbar_Expand = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.txtMatn)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 428)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(886, 100)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "شرح"
        '
        'txtMatn
        '
        Me.txtMatn.IS_NextFocus = True
        Me.txtMatn.IS_Number = ESH.Tools.Textbox.Noe_Text.Str
        Me.txtMatn.IS_Validate = False
        Me.txtMatn.Location = New System.Drawing.Point(7, 29)
        Me.txtMatn.MaxLength = 500
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.Size = New System.Drawing.Size(873, 65)
        Me.txtMatn.TabIndex = 0
        '
        'frm_D_Havale
        '
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(912, 614)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_D_Havale"
        Me.Text = "حواله انبار"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As ESH.Tools.Textbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Z_Date1 As Z_Date
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSerial As ESH.Tools.Textbox
    Friend WithEvents Z_SL_Anbar As Z_Select
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_SL_Nurse As Z_Select
    Friend WithEvents Z_SL_Forosh As Z_Select
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdSNew As System.Windows.Forms.Button
    Friend WithEvents CmdSEdit As System.Windows.Forms.Button
    Friend WithEvents CmdSDelete As System.Windows.Forms.Button
    Friend WithEvents MSH As ESH.Tools.ESHDataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMatn As ESH.Tools.Textbox
End Class
