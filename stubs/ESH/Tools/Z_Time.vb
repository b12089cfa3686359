' Stand-in for ESH.Tools.Z_Time, the library's time box: a 'HH:mm' masked box; L_Data shows the time of a
' stored date-time, Save_Data joins a Persian date with the time into a date-time to store, Enter moves
' on (IS_NextFocus) and raises Z_KeyLost.
Imports System.Globalization

Namespace ESH.Tools

    Public Class Z_Time
        Inherits UserControl

        Public Event Z_KeyLost(ByVal sender As Object, ByVal e As KeyPressEventArgs)

        Private WithEvents Box As New MaskedTextBox("00:00")

        Public Sub New()
            Box.BorderStyle = Windows.Forms.BorderStyle.None
            Box.Dock = DockStyle.Fill
            Box.TextAlign = HorizontalAlignment.Center
            Box.RightToLeft = RightToLeft.No
            Box.TextMaskFormat = MaskFormat.IncludePromptAndLiterals
            Box.Text = "00:00"
            Controls.Add(Box)
        End Sub

        Public Property IS_NextFocus As Boolean = True

        ''' <summary>The time as 'HH:mm' (hours above 23 and minutes above 59 are brought into range).</summary>
        Public Overrides Property Text As String
            Get
                Dim p = Box.Text.Replace("_", "0").Replace(" ", "0").Split(":"c)
                Dim h = Math.Min(23, CInt(Val(p(0)))), m = If(p.Length > 1, Math.Min(59, CInt(Val(p(1)))), 0)
                Return h.ToString("00") & ":" & m.ToString("00")
            End Get
            Set(ByVal v As String)
                Box.Text = If(v, "").Trim
            End Set
        End Property

        ''' <summary>Shows the time part of a stored date-time (empty time for NULL).</summary>
        Public Sub L_Data(ByVal Data As Object)
            If Data Is Nothing OrElse IsDBNull(Data) Then
                Text = "00:00"
            ElseIf TypeOf Data Is Date Then
                Text = CDate(Data).ToString("HH:mm", CultureInfo.InvariantCulture)
            Else
                Text = CStr(Data)
            End If
        End Sub

        ''' <summary>The Persian date Date_Text ('yyyy/MM/dd') at this time, as a (Gregorian) date-time; today when the date is not valid.</summary>
        Public Function Save_Data(ByVal Date_Text As String) As Object
            Dim Day As Date = Date.Today
            Dim p = If(Date_Text, "").Split("/"c)
            If p.Length = 3 Then
                Try
                    Day = New PersianCalendar().ToDateTime(CInt(Val(p(0))), CInt(Val(p(1))), CInt(Val(p(2))), 0, 0, 0, 0)
                Catch ex As ArgumentOutOfRangeException
                End Try
            End If
            Dim t = Text.Split(":"c)
            Return Day.AddHours(Val(t(0))).AddMinutes(Val(t(1)))
        End Function

        Private Sub Box_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Box.KeyPress
            If e.KeyChar = ChrW(13) Then
                e.Handled = True
                If IS_NextFocus Then Next_Focus(Me)
                RaiseEvent Z_KeyLost(Me, e)
            Else
                e.KeyChar = Latin_Digits(e.KeyChar.ToString)(0)
            End If
        End Sub

        Private Sub Box_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles Box.Leave
            Box.Text = Text
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            Box.Focus()
        End Sub

        Protected Overrides Sub OnBackColorChanged(ByVal e As EventArgs)
            MyBase.OnBackColorChanged(e)
            If BackColor.A = 255 Then Box.BackColor = BackColor
        End Sub
    End Class

End Namespace
