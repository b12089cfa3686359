<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z_Atach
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Z_Atach))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.lbl = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdWord = New System.Windows.Forms.PictureBox()
        Me.cmdScan = New System.Windows.Forms.PictureBox()
        Me.cmdDelete = New System.Windows.Forms.PictureBox()
        Me.cmdNew = New System.Windows.Forms.PictureBox()
        CType(Me.cmdWord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdScan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListView1
        '
        resources.ApplyResources(Me.ListView1, "ListView1")
        Me.ListView1.Name = "ListView1"
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.SmallIcon
        '
        'lbl
        '
        resources.ApplyResources(Me.lbl, "lbl")
        Me.lbl.BackColor = System.Drawing.Color.Transparent
        Me.lbl.Name = "lbl"
        '
        'cmdWord
        '
        Me.cmdWord.BackgroundImage = My.Resources.Resources.file_text
        resources.ApplyResources(Me.cmdWord, "cmdWord")
        Me.cmdWord.Name = "cmdWord"
        Me.cmdWord.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdWord, resources.GetString("cmdWord.ToolTip"))
        '
        'cmdScan
        '
        Me.cmdScan.BackgroundImage = My.Resources.Resources.camera
        resources.ApplyResources(Me.cmdScan, "cmdScan")
        Me.cmdScan.Name = "cmdScan"
        Me.cmdScan.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdScan, resources.GetString("cmdScan.ToolTip"))
        '
        'cmdDelete
        '
        Me.cmdDelete.BackgroundImage = My.Resources.Resources.delete
        resources.ApplyResources(Me.cmdDelete, "cmdDelete")
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdDelete, resources.GetString("cmdDelete.ToolTip"))
        '
        'cmdNew
        '
        Me.cmdNew.BackgroundImage = My.Resources.Resources.paper_clip
        resources.ApplyResources(Me.cmdNew, "cmdNew")
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdNew, resources.GetString("cmdNew.ToolTip"))
        '
        'Z_Atach
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.cmdWord)
        Me.Controls.Add(Me.cmdScan)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.lbl)
        resources.ApplyResources(Me, "$this")
        Me.Name = "Z_Atach"
        CType(Me.cmdWord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdScan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents lbl As System.Windows.Forms.Label
    Friend WithEvents cmdNew As System.Windows.Forms.PictureBox
    Friend WithEvents cmdDelete As System.Windows.Forms.PictureBox
    Friend WithEvents cmdScan As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdWord As System.Windows.Forms.PictureBox

End Class
