Partial Public Class MdiMainForm
    Inherits ESH.Tools.Form

#Region "ميانبرها"

    ' The shortcut button last pressed with the right button (the one the context menu is for).
    Private Short_Sel As Control

    ''' <summary>
    ''' Every shortcut button Mdl_GraphicLoad puts on Panel1 opens its screen on a click, has the
    ''' shortcut context menu, and can be dragged while the panel is being edited.
    ''' </summary>
    Private Sub Panel1_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Panel1.ControlAdded
        e.Control.ContextMenuStrip = CMS_Shortcut
        AddHandler e.Control.Click, AddressOf Short_Click
        AddHandler e.Control.MouseDown, AddressOf Short_MouseDown
        AddHandler e.Control.MouseMove, AddressOf Short_MouseMove
        AddHandler e.Control.MouseUp, AddressOf Short_MouseUp
    End Sub

    Private Sub Short_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' While editing, a click only ends a drag.
        If cIS_Edit Then Exit Sub
        Mdl_Short_Open(Me, sender.Tag)
    End Sub

    Private Sub Short_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = MouseButtons.Right Then Short_Sel = sender
        If Not cIS_Edit OrElse e.Button <> MouseButtons.Left Then Exit Sub
        cMouse_Drog = True
        cMouse_x = e.X
        cMouse_y = e.Y
        sender.BringToFront()
    End Sub

    Private Sub Short_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Not cMouse_Drog Then Exit Sub
        sender.Left += e.X - cMouse_x
        sender.Top += e.Y - cMouse_y
    End Sub

    Private Sub Short_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        cMouse_Drog = False
    End Sub

    ''' <summary>
    ''' Edit: the panel slides in and its buttons can be moved, renamed and removed until the
    ''' changes are saved.
    ''' </summary>
    Private Sub TL_Short_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TL_Short_Edit.Click
        cIS_Edit = True
        TL_Short_Save.Enabled = True
        TL_Short_Edit.Enabled = False
        If Panel1.Left < 0 AndAlso Show_Panel.Enabled Then Show_Panel.PerformClick()
    End Sub

    Private Sub TL_Short_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TL_Short_Save.Click
        Mdl_Short_Save(Me, Me.Name)
        cIS_Edit = False
        TL_Short_Save.Enabled = False
        TL_Short_Edit.Enabled = True
    End Sub

    Private Sub TL_Short_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TL_Short_Reset.Click
        Mdl_Short_Reset(Me, Me.Name)
        cIS_Edit = False
        TL_Short_Save.Enabled = False
        TL_Short_Edit.Enabled = True
    End Sub

    Private Sub CmM_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmM_Delete.Click
        Dim B As Control = If(CMS_Shortcut.SourceControl, Short_Sel)
        If B Is Nothing Then Exit Sub
        B.Dispose()
        TL_Short_Save.Enabled = True
    End Sub

    Private Sub CmM_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmM_Edit.Click
        Dim B As Control = If(CMS_Shortcut.SourceControl, Short_Sel)
        If B Is Nothing Then Exit Sub
        Dim Caption As String = InputBox("عنوان ميانبر", CmM_Edit.Text, B.Text)
        If Caption.Trim = "" Then Exit Sub
        B.Text = Caption.Trim
        TL_Short_Save.Enabled = True
    End Sub

#End Region

End Class
