<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Event_Show
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblSubject = New System.Windows.Forms.TextBox()
        Me.cmdContact = New System.Windows.Forms.Button()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdParafs = New System.Windows.Forms.Button()
        Me.cmdErja = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbldate = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblTitr = New System.Windows.Forms.Label()
        Me.cmdBGN = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblCaption = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblSubject)
        Me.Panel1.Controls.Add(Me.cmdContact)
        Me.Panel1.Controls.Add(Me.lblCode)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.cmdParafs)
        Me.Panel1.Controls.Add(Me.cmdErja)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lbldate)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lblTitr)
        Me.Panel1.Controls.Add(Me.cmdBGN)
        Me.Panel1.Controls.Add(Me.cmdExit)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(1, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(416, 264)
        Me.Panel1.TabIndex = 0
        '
        'lblSubject
        '
        Me.lblSubject.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSubject.Font = New System.Drawing.Font("Traffic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSubject.Location = New System.Drawing.Point(6, 87)
        Me.lblSubject.Multiline = True
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.ReadOnly = True
        Me.lblSubject.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.lblSubject.Size = New System.Drawing.Size(400, 143)
        Me.lblSubject.TabIndex = 20
        Me.lblSubject.Text = "متن شسیشسی"
        Me.lblSubject.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdContact
        '
        Me.cmdContact.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmdContact.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdContact.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmdContact.Location = New System.Drawing.Point(6, 58)
        Me.cmdContact.Name = "cmdContact"
        Me.cmdContact.Size = New System.Drawing.Size(29, 23)
        Me.cmdContact.TabIndex = 19
        Me.cmdContact.Text = "..."
        Me.cmdContact.UseVisualStyleBackColor = False
        '
        'lblCode
        '
        Me.lblCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCode.BackColor = System.Drawing.Color.LightGray
        Me.lblCode.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCode.Location = New System.Drawing.Point(38, 59)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(88, 21)
        Me.lblCode.TabIndex = 18
        Me.lblCode.Text = "hc:"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font("B Titr", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.Location = New System.Drawing.Point(130, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label5.Size = New System.Drawing.Size(28, 21)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "کد:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmdParafs
        '
        Me.cmdParafs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdParafs.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmdParafs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdParafs.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmdParafs.Location = New System.Drawing.Point(87, 236)
        Me.cmdParafs.Name = "cmdParafs"
        Me.cmdParafs.Size = New System.Drawing.Size(77, 23)
        Me.cmdParafs.TabIndex = 14
        Me.cmdParafs.Text = "پارافها"
        Me.cmdParafs.UseVisualStyleBackColor = False
        Me.cmdParafs.Visible = False
        '
        'cmdErja
        '
        Me.cmdErja.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdErja.BackColor = My.MySettings.Default.cmd_BackColor
        Me.cmdErja.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdErja.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmdErja.Location = New System.Drawing.Point(307, 236)
        Me.cmdErja.Name = "cmdErja"
        Me.cmdErja.Size = New System.Drawing.Size(100, 23)
        Me.cmdErja.TabIndex = 13
        Me.cmdErja.Text = "پاراف و ارجاع"
        Me.cmdErja.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("B Titr", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.Location = New System.Drawing.Point(356, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(53, 21)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "تاریخ:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbldate
        '
        Me.lbldate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbldate.BackColor = System.Drawing.Color.LightGray
        Me.lbldate.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbldate.Location = New System.Drawing.Point(163, 59)
        Me.lbldate.Name = "lbldate"
        Me.lbldate.Size = New System.Drawing.Size(187, 21)
        Me.lbldate.TabIndex = 8
        Me.lbldate.Text = "hc:"
        Me.lbldate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("B Titr", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(356, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(53, 21)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "موضوع:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTitr
        '
        Me.lblTitr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitr.BackColor = System.Drawing.Color.LightGray
        Me.lblTitr.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTitr.Location = New System.Drawing.Point(6, 29)
        Me.lblTitr.Name = "lblTitr"
        Me.lblTitr.Size = New System.Drawing.Size(344, 21)
        Me.lblTitr.TabIndex = 6
        Me.lblTitr.Text = "hc:"
        Me.lblTitr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdBGN
        '
        Me.cmdBGN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBGN.BackColor = System.Drawing.Color.Thistle
        Me.cmdBGN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBGN.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cmdBGN.Location = New System.Drawing.Point(226, 236)
        Me.cmdBGN.Name = "cmdBGN"
        Me.cmdBGN.Size = New System.Drawing.Size(77, 23)
        Me.cmdBGN.TabIndex = 5
        Me.cmdBGN.Text = "بایگانی پیام"
        Me.cmdBGN.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(6, 236)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(77, 23)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.Text = "خروج"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblCaption)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Location = New System.Drawing.Point(1, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(412, 22)
        Me.Panel2.TabIndex = 0
        '
        'lblCaption
        '
        Me.lblCaption.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCaption.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCaption.ForeColor = System.Drawing.Color.White
        Me.lblCaption.Location = New System.Drawing.Point(2, -2)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(383, 21)
        Me.lblCaption.TabIndex = 1
        Me.lblCaption.Text = "دریافت ایمیل"
        Me.lblCaption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = My.Resources.Resources._1
        Me.PictureBox1.Location = New System.Drawing.Point(391, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 20
        '
        'frm_Event_Show
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(418, 267)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Event_Show"
        Me.Opacity = 0.8R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frm_Event"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdBGN As System.Windows.Forms.Button
    Friend WithEvents lblTitr As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbldate As System.Windows.Forms.Label
    Friend WithEvents cmdErja As System.Windows.Forms.Button
    Friend WithEvents cmdParafs As System.Windows.Forms.Button
    Friend WithEvents cmdContact As System.Windows.Forms.Button
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

    Friend WithEvents lblSubject As System.Windows.Forms.TextBox
End Class
