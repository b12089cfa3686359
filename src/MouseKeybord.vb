Module MouseKeybord

    ''' <summary>
    ''' Moves the focus to the control; the text of a text box is selected for overtyping.
    ''' </summary>
    Public Sub Focus_(ByVal Ctl As Control)
        Ctl.Focus()
        If TypeOf Ctl Is TextBoxBase Then CType(Ctl, TextBoxBase).SelectAll()
    End Sub

    ''' <summary>
    ''' KeyDown handler of a form: Escape closes it.
    ''' </summary>
    Public Sub MDL_Hot_key(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then CType(sender, Form).Close()
    End Sub

End Module
