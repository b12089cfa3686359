' T-SQL built-ins and conversions for the SQL Server stand-in (registered as SQLite functions).
Imports System.Globalization
Imports System.Text.RegularExpressions

Module Fx
    ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    ReadOnly DatePat As New Regex("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d(\.\d+)?$")

    Function DStr(d As DateTime) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    Function IsNull(v As Object) As Boolean
        Return v Is Nothing OrElse v Is DBNull.Value
    End Function

    Function Str(v As Object) As String
        If TypeOf v Is Double Then Return CDbl(v).ToString("0.###############", Inv)
        If TypeOf v Is Byte() Then Return Text.Encoding.UTF8.GetString(CType(v, Byte()))
        Return Convert.ToString(v, Inv)
    End Function

    Function ToDbl(v As Object) As Double?
        If IsNull(v) Then Return Nothing
        If TypeOf v Is String Then
            Dim d As Double
            If Double.TryParse(CStr(v).Trim(), NumberStyles.Float, Inv, d) Then Return d
            If CStr(v).Trim() = "" Then Return 0
            Return Nothing
        End If
        If TypeOf v Is Byte() Then Return Nothing
        Return Convert.ToDouble(v, Inv)
    End Function

    Function ToLong(v As Object) As Long?
        Dim d = ToDbl(v)
        If d Is Nothing Then Return Nothing
        Return CLng(Math.Truncate(d.Value))
    End Function

    Function ToDate(v As Object) As DateTime?
        If IsNull(v) Then Return Nothing
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return New DateTime(1900, 1, 1).AddDays(CDbl(v))
        Dim s = Str(v).Trim(), d As DateTime
        If s = "" Then Return New DateTime(1900, 1, 1)
        If DateTime.TryParseExact(s, {"yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd", "yyyyMMdd"}, Inv, DateTimeStyles.None, d) Then Return d
        If DateTime.TryParse(s, Inv, DateTimeStyles.None, d) Then Return d
        Return Nothing
    End Function

    ' CAST / CONVERT / implicit conversion on assignment
    Function Conv(type As String, v As Object, Optional style As Object = Nothing) As Object
        If IsNull(v) Then Return DBNull.Value
        Dim m = Regex.Match(type.ToLowerInvariant(), "^\s*([a-z_]+)\s*(?:\(\s*(-?\d+|max)?)?")
        Dim t = m.Groups(1).Value, n = If(m.Groups(2).Value = "" OrElse m.Groups(2).Value = "max", -1, CInt(If(m.Groups(2).Value, "-1")))
        Select Case t
            Case "int", "bigint", "smallint", "tinyint", "integer"
                If TypeOf v Is String AndAlso DatePat.IsMatch(CStr(v)) Then Return CLng((ToDate(v).Value - New DateTime(1900, 1, 1)).TotalDays)
                Dim d = ToDbl(v)
                If d Is Nothing OrElse (TypeOf v Is String AndAlso CStr(v).Contains("."c)) Then Throw New Exception("Conversion failed when converting the varchar value '" & Str(v) & "' to data type " & t & ".")
                Return CLng(Math.Truncate(d.Value))
            Case "bit"
                If TypeOf v Is String Then
                    Dim s = CStr(v).Trim().ToLowerInvariant()
                    If s = "true" Then Return 1L
                    If s = "false" Then Return 0L
                End If
                Dim d = ToDbl(v)
                If d Is Nothing Then Throw New Exception("Conversion failed when converting the varchar value '" & Str(v) & "' to data type bit.")
                Return If(d.Value <> 0, 1L, 0L)
            Case "money", "smallmoney", "decimal", "numeric", "float", "real"
                Dim d = ToDbl(v)
                If d Is Nothing Then Throw New Exception("Error converting data type varchar to " & t & ".")
                If t.EndsWith("money") Then Return Math.Round(d.Value, 4)
                Return d.Value
            Case "datetime", "smalldatetime", "date", "datetime2"
                Dim d = ToDate(v)
                If d Is Nothing Then Throw New Exception("Conversion failed when converting date and/or time from character string.")
                Dim x As DateTime = d
                If t = "date" Then x = x.Date
                If t = "smalldatetime" Then x = x.Date.AddMinutes(Math.Round(x.TimeOfDay.TotalMinutes))
                Return DStr(x)
            Case "varbinary", "binary", "image"
                Return If(TypeOf v Is Byte(), v, Text.Encoding.UTF8.GetBytes(Str(v)))
            Case Else
                Dim s As String
                If TypeOf v Is String AndAlso DatePat.IsMatch(CStr(v)) AndAlso Not IsNull(style) Then
                    Dim f = New Dictionary(Of Long, String) From {{14, "HH:mm:ss:fff"}, {114, "HH:mm:ss:fff"}, {108, "HH:mm:ss"}, {8, "HH:mm:ss"}, {111, "yyyy/MM/dd"}, {11, "yy/MM/dd"},
                        {120, "yyyy-MM-dd HH:mm:ss"}, {20, "yyyy-MM-dd HH:mm:ss"}, {121, "yyyy-MM-dd HH:mm:ss.fff"}, {21, "yyyy-MM-dd HH:mm:ss.fff"}, {101, "MM/dd/yyyy"},
                        {103, "dd/MM/yyyy"}, {112, "yyyyMMdd"}, {23, "yyyy-MM-dd"}, {102, "yyyy.MM.dd"}, {104, "dd.MM.yyyy"}, {105, "dd-MM-yyyy"}, {110, "MM-dd-yyyy"}}
                    Dim fmt As String = Nothing
                    f.TryGetValue(CLng(style), fmt)
                    s = ToDate(v).Value.ToString(If(fmt, "MMM dd yyyy  h:mmtt"), Inv)
                Else
                    s = Str(v)
                End If
                If n > 0 AndAlso s.Length > n Then s = s.Substring(0, n)
                Return s
        End Select
    End Function

    ' T-SQL "+": concatenation when both sides are text, arithmetic otherwise; NULL when either side is NULL
    Function Add(a As Object, b As Object) As Object
        If IsNull(a) OrElse IsNull(b) Then Return DBNull.Value
        If TypeOf a Is Byte() AndAlso TypeOf b Is Byte() Then Return CType(a, Byte()).Concat(CType(b, Byte())).ToArray()
        Dim sa = TypeOf a Is String, sb = TypeOf b Is String
        If sa AndAlso sb Then Return CStr(a) & CStr(b)
        If sa AndAlso DatePat.IsMatch(CStr(a)) Then Return DStr(ToDate(a).Value.AddDays(ToDbl(b).Value))
        If sb AndAlso DatePat.IsMatch(CStr(b)) Then Return DStr(ToDate(b).Value.AddDays(ToDbl(a).Value))
        If sa OrElse sb Then
            Dim s = If(sa, a, b)
            If ToDbl(s) Is Nothing Then Throw New Exception("Conversion failed when converting the varchar value '" & CStr(s) & "' to data type int.")
        End If
        If (TypeOf a Is Long OrElse sa) AndAlso (TypeOf b Is Long OrElse sb) AndAlso Not (sa AndAlso CStr(a).Contains("."c)) AndAlso Not (sb AndAlso CStr(b).Contains("."c)) Then Return ToLong(a).Value + ToLong(b).Value
        Return ToDbl(a).Value + ToDbl(b).Value
    End Function

    Function Part(p As String) As String
        Select Case p.ToLowerInvariant()
            Case "year", "yy", "yyyy" : Return "y"
            Case "month", "mm", "m" : Return "M"
            Case "day", "dd", "d", "dayofyear", "dy", "y" : Return "d"
            Case "hour", "hh" : Return "h"
            Case "minute", "mi", "n" : Return "n"
            Case "second", "ss", "s" : Return "s"
            Case "week", "wk", "ww" : Return "w"
            Case "weekday", "dw" : Return "dw"
            Case Else : Return "ms"
        End Select
    End Function

    Function DateDiff(p As String, a As Object, b As Object) As Object
        Dim x = ToDate(a), y = ToDate(b)
        If x Is Nothing OrElse y Is Nothing Then Return DBNull.Value
        Dim d1 As DateTime = x, d2 As DateTime = y
        Select Case Part(p)
            Case "y" : Return CLng(d2.Year - d1.Year)
            Case "M" : Return CLng((d2.Year - d1.Year) * 12 + d2.Month - d1.Month)
            Case "d" : Return CLng((d2.Date - d1.Date).TotalDays)
            Case "w" : Return CLng(Math.Floor((d2.Date - d1.Date).TotalDays / 7))
            Case "h" : Return CLng(Math.Floor((d2 - d1.Date).TotalHours) - Math.Floor((d1 - d1.Date).TotalHours))
            Case "n" : Return CLng(Math.Floor((d2 - d1.Date).TotalMinutes) - Math.Floor((d1 - d1.Date).TotalMinutes))
            Case "s" : Return CLng(Math.Floor((d2 - d1.Date).TotalSeconds) - Math.Floor((d1 - d1.Date).TotalSeconds))
            Case Else : Return CLng((d2 - d1).TotalMilliseconds)
        End Select
    End Function

    Function DateAdd(p As String, n As Object, v As Object) As Object
        Dim x = ToDate(v), k = ToDbl(n)
        If x Is Nothing OrElse k Is Nothing Then Return DBNull.Value
        Dim d As DateTime = x, i = CInt(Math.Truncate(k.Value))
        Select Case Part(p)
            Case "y" : d = d.AddYears(i)
            Case "M" : d = d.AddMonths(i)
            Case "d", "dw" : d = d.AddDays(i)
            Case "w" : d = d.AddDays(7 * i)
            Case "h" : d = d.AddHours(i)
            Case "n" : d = d.AddMinutes(i)
            Case "s" : d = d.AddSeconds(i)
            Case Else : d = d.AddMilliseconds(i)
        End Select
        Return DStr(d)
    End Function

    Function DatePart(p As String, v As Object) As Object
        Dim x = ToDate(v)
        If x Is Nothing Then Return DBNull.Value
        Dim d As DateTime = x
        Select Case Part(p)
            Case "y" : Return CLng(d.Year)
            Case "M" : Return CLng(d.Month)
            Case "d" : Return CLng(If(p.ToLowerInvariant().StartsWith("d") AndAlso p.Length > 3, d.DayOfYear, d.Day))
            Case "h" : Return CLng(d.Hour)
            Case "n" : Return CLng(d.Minute)
            Case "s" : Return CLng(d.Second)
            Case "dw" : Return CLng(d.DayOfWeek) + 1
            Case Else : Return CLng(d.Millisecond)
        End Select
    End Function

    Function IsNumeric(v As Object) As Object
        If IsNull(v) Then Return 0L
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return 1L
        Dim d As Double, s = Str(v).Trim()
        Return If(s <> "" AndAlso Double.TryParse(s, NumberStyles.Float Or NumberStyles.AllowThousands Or NumberStyles.AllowCurrencySymbol, Inv, d), 1L, 0L)
    End Function

    Sub Register(c As Microsoft.Data.Sqlite.SqliteConnection)
        c.CreateFunction(Of Object)("T_ADD", Function(a As Object()) Add(a(0), a(1)), True)
        c.CreateFunction(Of Object)("T_CONVERT", Function(a As Object()) Conv(CStr(a(0)), a(1), If(a.Length > 2, a(2), Nothing)), True)
        c.CreateFunction(Of Object)("T_DATEDIFF", Function(a As Object()) DateDiff(CStr(a(0)), a(1), a(2)), True)
        c.CreateFunction(Of Object)("T_DATEADD", Function(a As Object()) DateAdd(CStr(a(0)), a(1), a(2)), True)
        c.CreateFunction(Of Object)("T_DATEPART", Function(a As Object()) DatePart(CStr(a(0)), a(1)), True)
        c.CreateFunction(Of Object)("ISNUMERIC", Function(a As Object()) IsNumeric(a(0)), True)
        c.CreateFunction(Of Object)("LEN", Function(a As Object()) If(IsNull(a(0)), DBNull.Value, If(TypeOf a(0) Is Byte(), CLng(CType(a(0), Byte()).Length), CObj(CLng(Str(a(0)).TrimEnd(" "c).Length)))), True)
        c.CreateFunction(Of Object)("T_LEFT", Function(a As Object()) If(IsNull(a(0)) OrElse IsNull(a(1)), DBNull.Value, CObj(Str(a(0)).Substring(0, CInt(Math.Min(Math.Max(0, ToLong(a(1)).Value), Str(a(0)).Length))))), True)
        c.CreateFunction(Of Object)("T_RIGHT", Function(a As Object())
                                                    If IsNull(a(0)) OrElse IsNull(a(1)) Then Return DBNull.Value
                                                    Dim s = Str(a(0)), n = CInt(Math.Min(Math.Max(0, ToLong(a(1)).Value), s.Length))
                                                    Return s.Substring(s.Length - n)
                                                End Function, True)
        c.CreateFunction(Of Object)("T_CHARINDEX", Function(a As Object())
                                                        If IsNull(a(0)) OrElse IsNull(a(1)) Then Return DBNull.Value
                                                        Dim st = If(a.Length > 2 AndAlso Not IsNull(a(2)), Math.Max(1, CInt(ToLong(a(2)).Value)), 1), s = Str(a(1))
                                                        If st > s.Length Then Return 0L
                                                        Return CLng(s.IndexOf(Str(a(0)), st - 1, StringComparison.OrdinalIgnoreCase) + 1)
                                                    End Function, True)
    End Sub

    ' The TDS type sent for a result column: from the declared type, else from the values.
    Function TdsType(decl As String, rows As List(Of Object()), i As Integer) As String
        Dim d = If(decl, "").ToLowerInvariant()
        If d.Contains("bigint") Then Return "bigint"
        If d.Contains("smallint") Then Return "smallint"
        If d.Contains("tinyint") Then Return "tinyint"
        If d.Contains("int") AndAlso d <> "integer" Then Return "int"
        If d = "bit" Then Return "bit"
        If d.Contains("smallmoney") Then Return "smallmoney"
        If d.Contains("money") OrElse d.Contains("decimal") OrElse d.Contains("numeric") Then Return "money"
        If d.Contains("float") OrElse d.Contains("real") OrElse d = "double" Then Return "float"
        If d.Contains("smalldatetime") Then Return "smalldatetime"
        If d.Contains("date") OrElse d.Contains("time") Then Return "datetime"
        If d.Contains("binary") OrElse d.Contains("image") OrElse d = "blob" Then Return "varbinary"
        Dim txt = d.Contains("char") OrElse d.Contains("text") OrElse d = "xml"
        Dim kind = "", big = False
        For Each r In rows
            Dim v = r(i)
            If IsNull(v) Then Continue For
            If TypeOf v Is String AndAlso CStr(v).Length > 4000 Then big = True
            If txt Then Continue For
            Dim k = If(TypeOf v Is Long, If(CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue, "bigint", "int"), If(TypeOf v Is Double, "float", If(TypeOf v Is Byte(), "varbinary", If(DatePat.IsMatch(CStr(v)), "datetime", "nvarchar"))))
            If kind = "" OrElse (kind = "int" AndAlso k = "bigint") OrElse ((kind = "int" OrElse kind = "bigint") AndAlso k = "float") Then kind = k
            If k = "nvarchar" Then kind = k
        Next
        If txt OrElse kind = "" OrElse kind = "nvarchar" Then Return If(big, "nvarcharmax", "nvarchar")
        Return kind
    End Function
End Module
