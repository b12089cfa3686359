<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ST_Load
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ST_Load))
        Me.txt_PR_Nobat = New ESH.Tools.Textbox()
        Me.txt_Get_List_Full = New ESH.Tools.Textbox()
        Me.txt_Get_List = New ESH.Tools.Textbox()
        Me.TextBox4 = New ESH.Tools.Textbox()
        Me.TextBox5 = New ESH.Tools.Textbox()
        Me.TextBox6 = New ESH.Tools.Textbox()
        Me.SuspendLayout()
        '
        'txt_PR_Nobat
        '
        Me.txt_PR_Nobat.IS_NextFocus = True
        Me.txt_PR_Nobat.IS_No_Clear = True
        Me.txt_PR_Nobat.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txt_PR_Nobat.IS_Validate = False
        Me.txt_PR_Nobat.Location = New System.Drawing.Point(12, 27)
        Me.txt_PR_Nobat.Multiline = True
        Me.txt_PR_Nobat.Name = "txt_PR_Nobat"
        Me.txt_PR_Nobat.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_PR_Nobat.Size = New System.Drawing.Size(485, 21)
        Me.txt_PR_Nobat.TabIndex = 0
        Me.txt_PR_Nobat.Text = resources.GetString("txt_PR_Nobat.Text")
        Me.txt_PR_Nobat.Value = resources.GetString("txt_PR_Nobat.Value")
        '
        'txt_Get_List_Full
        '
        Me.txt_Get_List_Full.IS_NextFocus = True
        Me.txt_Get_List_Full.IS_No_Clear = True
        Me.txt_Get_List_Full.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txt_Get_List_Full.IS_Validate = False
        Me.txt_Get_List_Full.Location = New System.Drawing.Point(12, 54)
        Me.txt_Get_List_Full.Multiline = True
        Me.txt_Get_List_Full.Name = "txt_Get_List_Full"
        Me.txt_Get_List_Full.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_Get_List_Full.Size = New System.Drawing.Size(485, 21)
        Me.txt_Get_List_Full.TabIndex = 1
        Me.txt_Get_List_Full.Text = resources.GetString("txt_Get_List_Full.Text")
        Me.txt_Get_List_Full.Value = resources.GetString("txt_Get_List_Full.Value")
        '
        'txt_Get_List
        '
        Me.txt_Get_List.IS_NextFocus = True
        Me.txt_Get_List.IS_No_Clear = True
        Me.txt_Get_List.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.txt_Get_List.IS_Validate = False
        Me.txt_Get_List.Location = New System.Drawing.Point(12, 81)
        Me.txt_Get_List.Multiline = True
        Me.txt_Get_List.Name = "txt_Get_List"
        Me.txt_Get_List.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_Get_List.Size = New System.Drawing.Size(485, 21)
        Me.txt_Get_List.TabIndex = 2
        Me.txt_Get_List.Text = resources.GetString("txt_Get_List.Text")
        Me.txt_Get_List.Value = resources.GetString("txt_Get_List.Value")
        '
        'TextBox4
        '
        Me.TextBox4.IS_NextFocus = True
        Me.TextBox4.IS_No_Clear = True
        Me.TextBox4.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.TextBox4.IS_Validate = False
        Me.TextBox4.Location = New System.Drawing.Point(12, 108)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.TextBox4.Size = New System.Drawing.Size(485, 21)
        Me.TextBox4.TabIndex = 3
        Me.TextBox4.Value = ""
        '
        'TextBox5
        '
        Me.TextBox5.IS_NextFocus = True
        Me.TextBox5.IS_No_Clear = True
        Me.TextBox5.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.TextBox5.IS_Validate = False
        Me.TextBox5.Location = New System.Drawing.Point(12, 135)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.TextBox5.Size = New System.Drawing.Size(485, 21)
        Me.TextBox5.TabIndex = 4
        Me.TextBox5.Value = ""
        '
        'TextBox6
        '
        Me.TextBox6.IS_NextFocus = True
        Me.TextBox6.IS_No_Clear = True
        Me.TextBox6.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
        Me.TextBox6.IS_Validate = False
        Me.TextBox6.Location = New System.Drawing.Point(12, 162)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.TextBox6.Size = New System.Drawing.Size(485, 21)
        Me.TextBox6.TabIndex = 5
        Me.TextBox6.Value = ""
        '
        'frm_ST_Load
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 29.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(531, 226)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.txt_Get_List)
        Me.Controls.Add(Me.txt_Get_List_Full)
        Me.Controls.Add(Me.txt_PR_Nobat)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_ST_Load"
        Me.Text = "frmLoad"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_PR_Nobat As ESH.Tools.Textbox
    Friend WithEvents txt_Get_List_Full As ESH.Tools.Textbox
    Friend WithEvents txt_Get_List As ESH.Tools.Textbox
    Friend WithEvents TextBox4 As ESH.Tools.Textbox
    Friend WithEvents TextBox5 As ESH.Tools.Textbox
    Friend WithEvents TextBox6 As ESH.Tools.Textbox
End Class
