' Stands in for the number-to-Persian-words part of the maker's ESH library (used by Z_Price.z_Horof).
Namespace ESH.[Public]

    Public Class Adad_To_Harf

        ' Auto: the words alone; Rial: followed by the currency name.
        Public Enum Exchange
            Auto = 0
            Rial = 1
        End Enum

        Private Shared ReadOnly Yekan() As String = {"", "یک", "دو", "سه", "چهار", "پنج", "شش", "هفت", "هشت", "نه", _
            "ده", "یازده", "دوازده", "سیزده", "چهارده", "پانزده", "شانزده", "هفده", "هجده", "نوزده"}
        Private Shared ReadOnly Dahgan() As String = {"", "", "بیست", "سی", "چهل", "پنجاه", "شصت", "هفتاد", "هشتاد", "نود"}
        Private Shared ReadOnly Sadgan() As String = {"", "صد", "دویست", "سیصد", "چهارصد", "پانصد", "ششصد", "هفتصد", "هشتصد", "نهصد"}
        Private Shared ReadOnly Pele() As String = {"", " هزار", " میلیون", " میلیارد", " تریلیون", " کوادریلیون", _
            " کوینتیلیون", " سکستیلیون", " سپتیلیون", " اکتیلیون"}

        ' 1 to 999 in words.
        Private Shared Function Se_Raghami(ByVal N As Integer) As String
            Dim P As New List(Of String)
            If N >= 100 Then P.Add(Sadgan(N \ 100))
            N = N Mod 100
            If N >= 20 Then
                P.Add(Dahgan(N \ 10))
                If N Mod 10 > 0 Then P.Add(Yekan(N Mod 10))
            ElseIf N > 0 Then
                P.Add(Yekan(N))
            End If
            Return String.Join(" و ", P)
        End Function

        ''' <summary>The whole part of Value in Persian words (e.g. 1250 = "یک هزار و دویست و پنجاه").</summary>
        Public Shared Function Convert(ByVal Value As Decimal, ByVal Ex As Exchange) As String
            Dim N As Decimal = Decimal.Truncate(Math.Abs(Value))
            Dim P As New List(Of String), i As Integer = 0
            Do While N > 0
                Dim G As Integer = CInt(N Mod 1000)
                If G > 0 Then P.Insert(0, Se_Raghami(G) & Pele(i))
                N = Decimal.Truncate(N / 1000)
                i += 1
            Loop
            Dim S As String = If(P.Count = 0, "صفر", String.Join(" و ", P))
            If Decimal.Truncate(Value) < 0 Then S = "منفی " & S
            If Ex = Exchange.Rial Then S &= " ریال"
            Return S
        End Function

    End Class

End Namespace
