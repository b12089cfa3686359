<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z_Taghvim
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.lbl_Fa = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lbl_En = New System.Windows.Forms.Label()
        Me.lbl_Ar = New System.Windows.Forms.Label()
        Me.lbl_ENMah = New System.Windows.Forms.Label()
        Me.lbl_ARMah = New System.Windows.Forms.Label()
        Me.ToltHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Z_T_Shift4 = New AltaVia.Z_T_Shift()
        Me.Z_T_Shift3 = New AltaVia.Z_T_Shift()
        Me.Z_T_Shift2 = New AltaVia.Z_T_Shift()
        Me.Z_T_Shift1 = New AltaVia.Z_T_Shift()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Fa
        '
        Me.lbl_Fa.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Fa.Font = New System.Drawing.Font("H_Titr", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_Fa.Location = New System.Drawing.Point(75, 0)
        Me.lbl_Fa.Name = "lbl_Fa"
        Me.lbl_Fa.Size = New System.Drawing.Size(45, 30)
        Me.lbl_Fa.TabIndex = 0
        Me.lbl_Fa.Text = "31"
        Me.lbl_Fa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_Fa.UseMnemonic = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(-4, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "________________________________"
        Me.Label2.UseMnemonic = False
        '
        'Lbl_En
        '
        Me.Lbl_En.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_En.Font = New System.Drawing.Font("Impact", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_En.Location = New System.Drawing.Point(0, 0)
        Me.Lbl_En.Name = "Lbl_En"
        Me.Lbl_En.Size = New System.Drawing.Size(28, 17)
        Me.Lbl_En.TabIndex = 2
        Me.Lbl_En.Text = "26"
        Me.Lbl_En.UseMnemonic = False
        '
        'lbl_Ar
        '
        Me.lbl_Ar.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Ar.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_Ar.Location = New System.Drawing.Point(-1, 19)
        Me.lbl_Ar.Name = "lbl_Ar"
        Me.lbl_Ar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Ar.Size = New System.Drawing.Size(35, 16)
        Me.lbl_Ar.TabIndex = 38
        Me.lbl_Ar.Text = "31"
        Me.lbl_Ar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_Ar.UseMnemonic = False
        '
        'lbl_ENMah
        '
        Me.lbl_ENMah.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ENMah.Font = New System.Drawing.Font("Impact", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ENMah.Location = New System.Drawing.Point(23, 3)
        Me.lbl_ENMah.Name = "lbl_ENMah"
        Me.lbl_ENMah.Size = New System.Drawing.Size(60, 17)
        Me.lbl_ENMah.TabIndex = 39
        Me.lbl_ENMah.Text = "September"
        Me.lbl_ENMah.UseMnemonic = False
        '
        'lbl_ARMah
        '
        Me.lbl_ARMah.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ARMah.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ARMah.Location = New System.Drawing.Point(23, 20)
        Me.lbl_ARMah.Name = "lbl_ARMah"
        Me.lbl_ARMah.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_ARMah.Size = New System.Drawing.Size(60, 16)
        Me.lbl_ARMah.TabIndex = 40
        Me.lbl_ARMah.Text = "جمادي الاول"
        Me.lbl_ARMah.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_ARMah.UseMnemonic = False
        '
        'ToltHelp
        '
        Me.ToltHelp.AutoPopDelay = 5000
        Me.ToltHelp.InitialDelay = 1000
        Me.ToltHelp.ReshowDelay = 100
        Me.ToltHelp.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Z_T_Shift4)
        Me.Panel1.Controls.Add(Me.Z_T_Shift3)
        Me.Panel1.Controls.Add(Me.Z_T_Shift2)
        Me.Panel1.Controls.Add(Me.Z_T_Shift1)
        Me.Panel1.Location = New System.Drawing.Point(1, 41)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(115, 62)
        Me.Panel1.TabIndex = 45
        '
        'Z_T_Shift4
        '
        Me.Z_T_Shift4.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Z_T_Shift4.Caption = "ویژه"
        Me.Z_T_Shift4.Location = New System.Drawing.Point(1, 30)
        Me.Z_T_Shift4.Name = "Z_T_Shift4"
        Me.Z_T_Shift4.Num_Rezerv = 0
        Me.Z_T_Shift4.Shift_ID = 4
        Me.Z_T_Shift4.Size = New System.Drawing.Size(55, 29)
        Me.Z_T_Shift4.TabIndex = 44
        '
        'Z_T_Shift3
        '
        Me.Z_T_Shift3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Z_T_Shift3.Caption = "شب"
        Me.Z_T_Shift3.Location = New System.Drawing.Point(57, 30)
        Me.Z_T_Shift3.Name = "Z_T_Shift3"
        Me.Z_T_Shift3.Num_Rezerv = 8
        Me.Z_T_Shift3.Shift_ID = 3
        Me.Z_T_Shift3.Size = New System.Drawing.Size(55, 29)
        Me.Z_T_Shift3.TabIndex = 43
        '
        'Z_T_Shift2
        '
        Me.Z_T_Shift2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Z_T_Shift2.Caption = "عصر"
        Me.Z_T_Shift2.Location = New System.Drawing.Point(1, 0)
        Me.Z_T_Shift2.Name = "Z_T_Shift2"
        Me.Z_T_Shift2.Num_Rezerv = 5
        Me.Z_T_Shift2.Shift_ID = 2
        Me.Z_T_Shift2.Size = New System.Drawing.Size(55, 29)
        Me.Z_T_Shift2.TabIndex = 42
        '
        'Z_T_Shift1
        '
        Me.Z_T_Shift1.BackColor = System.Drawing.Color.LightSlateGray
        Me.Z_T_Shift1.Caption = "صبح"
        Me.Z_T_Shift1.Location = New System.Drawing.Point(57, 0)
        Me.Z_T_Shift1.Name = "Z_T_Shift1"
        Me.Z_T_Shift1.Num_Rezerv = 12
        Me.Z_T_Shift1.Shift_ID = 1
        Me.Z_T_Shift1.Size = New System.Drawing.Size(55, 29)
        Me.Z_T_Shift1.TabIndex = 41
        '
        'Z_Taghvim
        '
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbl_ARMah)
        Me.Controls.Add(Me.lbl_ENMah)
        Me.Controls.Add(Me.lbl_Ar)
        Me.Controls.Add(Me.Lbl_En)
        Me.Controls.Add(Me.lbl_Fa)
        Me.Controls.Add(Me.Label2)
        Me.Name = "Z_Taghvim"
        Me.Size = New System.Drawing.Size(115, 102)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_Fa As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_En As System.Windows.Forms.Label
    Friend WithEvents lbl_Ar As System.Windows.Forms.Label
    Friend WithEvents lbl_ENMah As System.Windows.Forms.Label
    Friend WithEvents lbl_ARMah As System.Windows.Forms.Label
    Friend WithEvents ToltHelp As System.Windows.Forms.ToolTip
    Friend WithEvents Z_T_Shift1 As AltaVia.Z_T_Shift
    Friend WithEvents Z_T_Shift2 As AltaVia.Z_T_Shift
    Friend WithEvents Z_T_Shift3 As AltaVia.Z_T_Shift
    Friend WithEvents Z_T_Shift4 As AltaVia.Z_T_Shift
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

End Class
