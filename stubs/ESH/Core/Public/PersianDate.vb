' Stands in for the date part of the maker's ESH library (the ESH_Date object): solar hijri dates as
' 'yyyy/MM/dd' text through System.Globalization.PersianCalendar, lunar hijri dates through HijriCalendar.
Imports System.Globalization

Namespace ESH.[Public]

    Public Class PersianDate
        Private ReadOnly xPdate As New PersianCalendar
        Private ReadOnly xHijri As New HijriCalendar
        Private Shared ReadOnly Mah() As String = {"فروردين", "ارديبهشت", "خرداد", "تير", "مرداد", "شهريور", "مهر", "آبان", "آذر", "دي", "بهمن", "اسفند"}
        Private Shared ReadOnly Mah_Ghamari() As String = {"محرم", "صفر", "ربيع الاول", "ربيع الثاني", "جمادي الاول", "جمادي الثاني", _
                                                          "رجب", "شعبان", "رمضان", "شوال", "ذيقعده", "ذيحجه"}
        Private Shared ReadOnly Rooz() As String = {"يكشنبه", "دوشنبه", "سه شنبه", "چهارشنبه", "پنجشنبه", "جمعه", "شنبه"}

        Public ReadOnly Property Pdate As PersianCalendar
            Get
                Return xPdate
            End Get
        End Property

        Public ReadOnly Property HijriAdjustment As Integer
            Get
                Return xHijri.HijriAdjustment
            End Get
        End Property

        ''' <summary>
        ''' Value (a Date or date text) as a solar hijri 'yyyy/MM/dd'; with Hijri_Adjustment, as a lunar
        ''' hijri date moved by that many days. Nothing or DBNull gives "".
        ''' </summary>
        Public Function Mdl_Date_Load(ByVal Value As Object, Optional ByVal Hijri_Adjustment As Object = Nothing) As String
            If Value Is Nothing OrElse IsDBNull(Value) Then Return ""
            Dim D As Date = CDate(Value)
            Dim C As Calendar = xPdate
            If Hijri_Adjustment IsNot Nothing Then C = New HijriCalendar With {.HijriAdjustment = CInt(Hijri_Adjustment)}
            Return C.GetYear(D).ToString("0000") & "/" & C.GetMonth(D).ToString("00") & "/" & C.GetDayOfMonth(D).ToString("00")
        End Function

        ''' <summary>The Date of the solar hijri 'yyyy/MM/dd' text at Time ('HH:mm' or 'HH:mm:ss').</summary>
        Public Function Mdl_Date_To_Miladi(ByVal PDate As String, ByVal Time As String) As Date
            Dim P() As String = Split(PDate, "/"), T() As String = Split(If(Time, "") & "::", ":")
            Return xPdate.ToDateTime(CInt(P(0)), CInt(P(1)), CInt(P(2)), CInt(Val(T(0))), CInt(Val(T(1))), CInt(Val(T(2))), 0)
        End Function

        ''' <summary>PDate moved by Days days.</summary>
        Public Function Mdl_Date_Add(ByVal PDate As String, ByVal Days As Long) As String
            Return Mdl_Date_Load(Mdl_Date_To_Miladi(PDate, "").AddDays(Days))
        End Function

        ''' <summary>Name of the lunar hijri month Month (1-12).</summary>
        Public Function Mdl_Date_Mah(ByVal Month As String) As String
            Return Mah_Ghamari(CInt(Val(Month)) - 1)
        End Function

        ''' <summary>The long form, e.g. 'سه شنبه 25 آذر 1405', of a Date or solar hijri text, followed by S.</summary>
        Public Function Mdl_Date_sale(ByVal Value As Object, ByVal S As String) As String
            Dim D As Date = If(TypeOf Value Is Date, CDate(Value), Mdl_Date_To_Miladi(CStr(Value), ""))
            Return Rooz(D.DayOfWeek) & " " & xPdate.GetDayOfMonth(D) & " " & Mah(xPdate.GetMonth(D) - 1) & " " & xPdate.GetYear(D) & S
        End Function

    End Class

End Namespace
