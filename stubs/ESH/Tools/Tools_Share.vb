' Shared helpers of the library's controls (part of the ESH library stand-in, no counterpart of its own):
' the caption of a box, the empty-field and plain messages, Enter moving on, and parameterised reads
' through Set_New.xData.
Imports System.Data.SqlClient

Namespace ESH.Tools

    Friend Module Tools_Share

        ''' <summary>The label beside a box on its form (same row, nearest), without its colon; else the box's name.</summary>
        Friend Function Caption_Of(ByVal Ctl As Control) As String
            If Ctl.Parent Is Nothing Then Return Ctl.Name
            Dim Best As Label = Nothing, Best_Gap As Integer = Integer.MaxValue
            For Each L In Ctl.Parent.Controls.OfType(Of Label)()
                If L.Bottom <= Ctl.Top OrElse L.Top >= Ctl.Bottom Then Continue For
                Dim Gap = Math.Max(L.Left - Ctl.Right, Ctl.Left - L.Right)
                If Gap < Best_Gap Then Best = L : Best_Gap = Gap
            Next
            If Best Is Nothing OrElse Best.Text.Trim = "" Then Return Ctl.Name
            Return Best.Text.Trim.TrimEnd(":"c, " "c)
        End Function

        ''' <summary>Tells the user the box must be filled in (through the registered error object) and puts the cursor in it.</summary>
        Friend Sub Empty_Message(ByVal Ctl As Control, ByVal Caption As String)
            If Set_New.xError IsNot Nothing Then
                Set_New.xError.EmptyError(Ctl, Caption)
            Else
                MsgBox("لطفا " & Caption & " را وارد كنيد", MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            End If
            If Ctl.CanFocus Then Ctl.Focus()
        End Sub

        Friend Sub Message(ByVal Text As String)
            If Set_New.xError IsNot Nothing Then
                Set_New.xError.MDL_MsgBox(Text)
            Else
                MsgBox(Text, MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            End If
        End Sub

        Friend Sub Show_Error(ByVal ex As Exception)
            If Set_New.xError IsNot Nothing Then
                Set_New.xError.Error_Box(ex)
            Else
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End If
        End Sub

        ''' <summary>Moves the focus to the next control in tab order, as Enter does in the library's boxes.</summary>
        Friend Sub Next_Focus(ByVal Ctl As Control)
            Dim Host As Control = If(CType(Ctl.FindForm(), Control), Ctl.Parent)
            If Host IsNot Nothing Then Host.SelectNextControl(Ctl, True, True, True, True)
        End Sub

        ''' <summary>Rows of Sql on Set_New.xData.Con, with its values as parameters; Nothing (after the error box) on failure.</summary>
        Friend Function Read_Table(ByVal Sql As String, ByVal ParamArray Params() As SqlParameter) As DataTable
            Try
                If Set_New.xData Is Nothing OrElse Set_New.xData.Con Is Nothing Then Throw New InvalidOperationException("No database is open.")
                Using Cmd As New SqlCommand(Sql, Set_New.xData.Con), Da As New SqlDataAdapter(Cmd)
                    Cmd.Parameters.AddRange(Params)
                    Dim Dt As New DataTable
                    Da.Fill(Dt)
                    Cmd.Parameters.Clear()
                    Return Dt
                End Using
            Catch ex As Exception
                Show_Error(ex)
                Return Nothing
            End Try
        End Function

        ''' <summary>The text in Text with Persian and Arabic digits turned into 0-9.</summary>
        Friend Function Latin_Digits(ByVal Text As String) As String
            If Text Is Nothing Then Return ""
            Return String.Concat(Text.Select(Function(c) If(c >= ChrW(&H6F0) AndAlso c <= ChrW(&H6F9), ChrW(AscW(c) - &H6F0 + 48),
                                                          If(c >= ChrW(&H660) AndAlso c <= ChrW(&H669), ChrW(AscW(c) - &H660 + 48), c))))
        End Function

    End Module

End Namespace
