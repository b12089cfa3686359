' Stand-in for ESH.Tools.Z_Price, the library's money box: digits only, shown with thousands separators,
' z_Price the amount, z_Horof the amount in Persian words, Z_Change when the amount changes and
' Z_KeyLost (after moving on when IS_NextFocus) on Enter.
Imports System.Globalization

Namespace ESH.Tools

    Public Class Z_Price
        Inherits UserControl

        Public Event Z_Change(ByVal sender As Object, ByVal e As EventArgs)
        Public Event Z_KeyLost(ByVal sender As Object, ByVal e As KeyPressEventArgs)

        Private WithEvents Box As New System.Windows.Forms.TextBox
        Private Busy As Boolean
        Private Last As Double

        Public Sub New()
            Box.BorderStyle = Windows.Forms.BorderStyle.None
            Box.Dock = DockStyle.Fill
            Box.TextAlign = HorizontalAlignment.Center
            Box.Text = "0"
            Controls.Add(Box)
        End Sub

        Public Property IS_NextFocus As Boolean = True
        ''' <summary>True: the separators are shown while typing; False: only once the box is left.</summary>
        Public Property IS_Focus_Format As Boolean = True
        ''' <summary>Allows up to 15 digits instead of 12.</summary>
        Public Property IS_Big_Price As Boolean

        Public Property z_RedOnly As Boolean
            Get
                Return Box.ReadOnly
            End Get
            Set(ByVal v As Boolean)
                Box.ReadOnly = v
            End Set
        End Property

        ''' <summary>The amount (a Double; a NULL read from the database, or the empty text Null_Load gives for it, sets 0).</summary>
        Public Property z_Price As Object
            Get
                Return Val(Digits(Box.Text))
            End Get
            Set(ByVal v As Object)
                Dim d As Double = If(v Is Nothing OrElse IsDBNull(v) OrElse CStr(v) = "", 0, Math.Round(CDbl(v)))
                Box.Text = d.ToString("0", CultureInfo.InvariantCulture)
            End Set
        End Property

        Public Property Value As Double
            Get
                Return z_Price
            End Get
            Set(ByVal v As Double)
                Me.z_Price = v
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Box.Text
            End Get
            Set(ByVal v As String)
                Box.Text = v
            End Set
        End Property

        ''' <summary>The amount in Persian words, with the currency named by Noe.</summary>
        Public Function z_Horof(Optional ByVal Noe As ESH.[Public].Adad_To_Harf.Exchange = ESH.[Public].Adad_To_Harf.Exchange.Rial) As String
            Return ESH.[Public].Adad_To_Harf.Convert(CDec(z_Price), Noe)
        End Function

        Public ReadOnly Property get_z_Horof As String
            Get
                Return z_Horof()
            End Get
        End Property

        Public Function Check_Validate() As Boolean
            If z_Price <> 0 Then Return True
            Empty_Message(Me, Caption_Of(Me))
            Return False
        End Function

        Public Sub Clear()
            z_Price = 0
        End Sub

        Private Shared Function Digits(ByVal s As String) As String
            Return New String(Latin_Digits(s).Where(Function(c) c >= "0"c AndAlso c <= "9"c).ToArray)
        End Function

        Private Sub Show_Text(ByVal Format As Boolean)
            Busy = True
            Dim From_End = Box.Text.Length - Box.SelectionStart
            Dim d = Digits(Box.Text).TrimStart("0"c)
            If d = "" Then d = "0"
            Box.Text = If(Format, Decimal.Parse(d).ToString("#,0", CultureInfo.InvariantCulture), d)
            Box.SelectionStart = Math.Max(0, Box.Text.Length - From_End)
            Busy = False
        End Sub

        Private Sub Box_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Box.TextChanged
            If Busy Then Return
            Show_Text(IS_Focus_Format OrElse Not Box.Focused)
            If z_Price <> Last Then
                Last = z_Price
                RaiseEvent Z_Change(Me, EventArgs.Empty)
            End If
        End Sub

        Private Sub Box_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles Box.Leave
            Show_Text(True)
        End Sub

        Private Sub Box_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Box.KeyPress
            Dim c = Latin_Digits(e.KeyChar.ToString)(0)
            If c = ChrW(13) Then
                e.Handled = True
                If IS_NextFocus Then Next_Focus(Me)
                RaiseEvent Z_KeyLost(Me, e)
            ElseIf c >= " "c Then
                e.Handled = Not Char.IsDigit(c) OrElse (Digits(Box.Text).TrimStart("0"c).Length >= If(IS_Big_Price, 15, 12) AndAlso Box.SelectionLength = 0)
                If Not e.Handled Then e.KeyChar = c
            End If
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
