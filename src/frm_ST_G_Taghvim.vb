''' <summary>
''' The appointment calendar: a month of Z_Taghvim day cells, Saturday first (each cell colours its
''' holiday from ST_Taghvim, counts the bookings per shift from D_Nobat, and opens that day's and
''' shift's D_Nobat list when a shift is clicked). Double-clicking a day hands it to
''' Mdls_Amval.MDL_K_Taghvim through K_Date_TG and closes.
''' </summary>
Public Class frm_ST_G_Taghvim

    Private Shared ReadOnly Mah() As String = {"فروردين", "ارديبهشت", "خرداد", "تير", "مرداد", "شهريور", "مهر", "آبان", "آذر", "دي", "بهمن", "اسفند"}
    Private Shared ReadOnly Rooz() As String = {"شنبه", "يكشنبه", "دوشنبه", "سه شنبه", "چهارشنبه", "پنجشنبه", "جمعه"}
    Private xDate As String
    Private xYear, xMonth As Integer
    Private Cells(41) As Z_Taghvim

    ''' <summary>x: as the callers pass it (0). Date_V: the day shown selected ('yyyy/mm/dd'; empty: today). Both are optional for the shortcut panel.</summary>
    Public Sub New(Optional ByVal x As Integer = 0, Optional ByVal Date_V As String = "")
        InitializeComponent()
        xDate = If(Date_V = "", MeDate, Date_V)
        xYear = Val(Mid(xDate, 1, 4))
        xMonth = Val(Mid(xDate, 6, 2))
        For i As Integer = 0 To 6
            PanelDays.Controls.Add(New Label With {.Text = Rooz(i), .TextAlign = ContentAlignment.MiddleCenter, .Size = New Size(115, 24), .Location = New Point((6 - i) * 117, 0)})
        Next
        For i As Integer = 0 To 41
            Cells(i) = New Z_Taghvim With {.Location = New Point((6 - i Mod 7) * 117, 26 + (i \ 7) * 104)}
            AddHandler Cells(i).Z_DoubleClick, AddressOf Cell_DoubleClick
            PanelDays.Controls.Add(Cells(i))
        Next
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Show_Month()
    End Sub

    Private Sub Show_Month()
        Dim Start As Integer = (ESH_Date.Pdate.ToDateTime(xYear, xMonth, 1, 0, 0, 0, 0).DayOfWeek + 1) Mod 7
        Dim Days As Integer = ESH_Date.Pdate.GetDaysInMonth(xYear, xMonth)
        lblMah.Text = Mah(xMonth - 1) & " " & xYear
        For i As Integer = 0 To 41
            Dim D As Integer = i - Start + 1
            Cells(i).Visible = D >= 1 AndAlso D <= Days
            If Not Cells(i).Visible Then Continue For
            Cells(i).z_Date = xYear.ToString("0000") & "/" & xMonth.ToString("00") & "/" & D.ToString("00")
            Cells(i).z_IS_Select = (Cells(i).z_Date = xDate)
        Next
    End Sub

    Public Sub CmdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdNext.Click, CmdBack.Click
        Dim M As Integer = xYear * 12 + xMonth - 1 + If(sender Is CmdNext, 1, -1)
        xYear = M \ 12
        xMonth = M Mod 12 + 1
        Show_Month()
    End Sub

    Private Sub Cell_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        K_Date_TG = DirectCast(sender, Z_Taghvim).z_Date
        Me.Close()
    End Sub

    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

End Class
