' Stand-in for ESH.Tools.Checkbox, the library's check box: Check_Val gives "1" or "0" for SQL and Enter
' moves on (IS_NextFocus).
Namespace ESH.Tools

    Public Class Checkbox
        Inherits System.Windows.Forms.CheckBox

        Public Property IS_NextFocus As Boolean = True

        Public Function Check_Val() As String
            Return If(Checked, "1", "0")
        End Function

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.KeyChar = ChrW(13) AndAlso IS_NextFocus Then
                e.Handled = True
                Next_Focus(Me)
            End If
        End Sub
    End Class

End Namespace
