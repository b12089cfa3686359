' Stand-in for ESH.Tools.Textbox, the library's text box: IS_Number limits what may be typed (free text,
' whole numbers, decimals, national code with its checksum, Persian letters ...), IS_Validate with
' Check_Validate refuses an empty box, Z_Val gives the number for SQL, Enter moves on (IS_NextFocus)
' and raises Z_KeyLost.
Imports System.Globalization

Namespace ESH.Tools

    Public Class Textbox
        Inherits System.Windows.Forms.TextBox

        ''' <summary>What the box accepts. Names of one kind share a value (the designers also store 0, 1, 2).</summary>
        Public Enum Noe_Text
            ' 0: any text
            Text = 0 : All = 0 : Any = 0 : Char_ = 0 : Matn = 0 : Mixed = 0 : None = 0 : Normal = 0 : ntText = 0
            PrintText = 0 : Str = 0 : [String] = 0 : T_All = 0 : TextBox = 0 : txt = 0 : YesNormal = 0
            ' 1: whole numbers (digits only)
            Number = 1 : Num = 1 : Numric = 1 : Adad = 1 : [Integer] = 1 : Integer_ = 1 : Integer_Number = 1
            Just_Number = 1 : Lng = 1 : Tamam_Adad = 1 : ntNumber = 1 : YesNumber = 1 : English_Number = 1
            Obed = 1 : Number_Tabe = 1 : D_Int = 1
            ' 2: decimal numbers
            [Double] = 2 : Dec = 2
            ' 3: Iranian national code (ten digits with a check digit)
            Code_Meli = 3 : Code_Melli = 3 : Checksum = 3
            ' 4: Persian letters and spaces
            Horof_Farsi = 4 : Persian = 4
            ' 5: decimal numbers that may be negative
            Number_Dot_MinusNumber = 5
            ' 6: text without digits
            No_Num = 6
        End Enum

        Public Event Z_KeyLost(ByVal sender As Object, ByVal e As KeyPressEventArgs)

        Public Property IS_Number As Noe_Text = Noe_Text.Text
        Public Property IS_Validate As Boolean
        Public Property IS_NextFocus As Boolean = True
        ''' <summary>Clear leaves a box marked so as it is.</summary>
        Public Property IS_No_Clear As Boolean

        Private ReadOnly Property Is_Numeric As Boolean
            Get
                Return IS_Number = Noe_Text.Number OrElse IS_Number = Noe_Text.Double OrElse IS_Number = Noe_Text.Number_Dot_MinusNumber OrElse IS_Number = Noe_Text.Code_Meli
            End Get
        End Property

        ''' <summary>The box's value: its number in the number and national-code kinds, else its text.</summary>
        Public Property Value As Object
            Get
                If Is_Numeric Then Return Val(Latin_Digits(Text).Replace(",", ""))
                Return Text
            End Get
            Set(ByVal v As Object)
                Dim s = If(v Is Nothing OrElse IsDBNull(v), "", CStr(v))
                If CStr(Value) <> s Then Text = s
            End Set
        End Property

        ''' <summary>The number in the box, written for SQL (invariant decimal point, 0 when empty).</summary>
        Public Function Z_Val() As String
            Return Val(Latin_Digits(Text).Replace(",", "")).ToString(CultureInfo.InvariantCulture)
        End Function

        Public Shadows Sub Clear()
            If Not IS_No_Clear Then MyBase.Clear()
        End Sub

        ''' <summary>False (after telling the user) when a required box is empty or a national code fails its checksum.</summary>
        Public Function Check_Validate(Optional ByVal Caption As Object = Nothing) As Boolean
            Dim Cap As String = If(Caption Is Nothing, Caption_Of(Me), CStr(Caption))
            If IS_Validate AndAlso Text.Trim = "" Then
                Empty_Message(Me, Cap)
                Return False
            End If
            If IS_Number = Noe_Text.Code_Meli AndAlso Text.Trim <> "" AndAlso Not Code_Meli_OK(Text) Then
                Message(Cap & " : كد ملی وارد شده صحيح نيست")
                Focus()
                Return False
            End If
            Return True
        End Function

        ''' <summary>Tells the user when the national code in the box fails its check digit.</summary>
        Public Sub CheckCode_Meli()
            If Text.Trim <> "" AndAlso Not Code_Meli_OK(Text) Then Message("كد ملی وارد شده صحيح نيست")
        End Sub

        ''' <summary>
        ''' Iranian national code: ten digits (shorter codes are padded with leading zeros), not all the same; the
        ''' sum of the first nine digits times 10..2, mod 11, gives the last digit (r &lt; 2: r, else 11 - r).
        ''' </summary>
        Friend Shared Function Code_Meli_OK(ByVal Code As String) As Boolean
            Code = Latin_Digits(Code).Trim.Replace("-", "")
            If Code.Length < 8 OrElse Code.Length > 10 OrElse Not Code.All(Function(c) Char.IsDigit(c)) Then Return False
            Code = Code.PadLeft(10, "0"c)
            If Code.Distinct.Count = 1 Then Return False
            Dim Sum = 0
            For i = 0 To 8
                Sum += (AscW(Code(i)) - 48) * (10 - i)
            Next
            Dim r = Sum Mod 11, Check = AscW(Code(9)) - 48
            Return If(r < 2, Check = r, Check = 11 - r)
        End Function

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            Dim c = Latin_Digits(e.KeyChar.ToString)(0)
            If c >= " "c Then
                Dim Digit = Char.IsDigit(c)
                Select Case IS_Number
                    Case Noe_Text.Number, Noe_Text.Code_Meli
                        e.Handled = Not Digit
                    Case Noe_Text.Double
                        e.Handled = Not (Digit OrElse (c = "."c AndAlso Not Text.Contains(".")))
                    Case Noe_Text.Number_Dot_MinusNumber
                        e.Handled = Not (Digit OrElse (c = "."c AndAlso Not Text.Contains(".")) OrElse (c = "-"c AndAlso SelectionStart = 0 AndAlso Not Text.Contains("-")))
                    Case Noe_Text.Persian
                        e.Handled = Not (c = " "c OrElse c = ChrW(&H200C) OrElse (c >= ChrW(&H600) AndAlso c <= ChrW(&H6FF) AndAlso Not Char.IsDigit(c)))
                    Case Noe_Text.No_Num
                        e.Handled = Digit
                End Select
                If Digit AndAlso IS_Number <> Noe_Text.Text Then e.KeyChar = c
            End If
            MyBase.OnKeyPress(e)
            If e.KeyChar = ChrW(13) AndAlso Not (Multiline AndAlso AcceptsReturn) Then
                e.Handled = True
                If IS_NextFocus Then Next_Focus(Me)
                RaiseEvent Z_KeyLost(Me, e)
            End If
        End Sub

    End Class

End Namespace
