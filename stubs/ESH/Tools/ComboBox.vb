' Stand-in for ESH.Tools.ComboBox, the library's list box: Value is the chosen item's index, Check_Validate
' refuses a box with nothing chosen and Enter moves on (IS_NextFocus).
Namespace ESH.Tools

    Public Class ComboBox
        Inherits System.Windows.Forms.ComboBox

        Public Property IS_NextFocus As Boolean = True

        Public Property Value As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal v As Integer)
                If v >= -1 AndAlso v < Items.Count Then SelectedIndex = v
            End Set
        End Property

        Public Function Check_Validate(Optional ByVal Caption As Object = Nothing) As Boolean
            If SelectedIndex >= 0 OrElse (DropDownStyle <> ComboBoxStyle.DropDownList AndAlso Text.Trim <> "") Then Return True
            Empty_Message(Me, If(Caption Is Nothing, Caption_Of(Me), CStr(Caption)))
            Return False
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
