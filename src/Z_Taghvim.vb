' A calendar day cell: setting z_Date with a slash-separated date fills the labels with day
' numbers from the input, its Gregorian date and Mdl_Date_Load, colours the cell by weekday and by
' matching ST_Taghvim rows, then loads per-shift reservation counts into four shift child
' controls. Hover, leave and selection all write BackColor, and Def_BackColor is what they fall
' back to. Double-clicks are raised again as Z_DoubleClick, and clicking a shift opens a D_Nobat
' form filtered to that shift and date.
Imports System.Drawing.Drawing2D
Imports ESH.public_class
Imports System.Data.SqlClient
<System.Drawing.ToolboxBitmap("ico.ico")> _
Public Class Z_Taghvim
    Private xxDate As String
    Dim xIS_Select As Boolean = False
    ''' <summary>
    ''' Remembered resting colour; MouseLeave and clearing z_IS_Select restore it, so it must be
    ''' changed through zBackColor rather than BackColor.
    ''' </summary>
    Dim Def_BackColor As System.Drawing.Color = Taghvim_BackColor
    Public Event Z_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
    Public zTooltTip, Tool_Tatil As String
    ''' <summary>
    ''' One handler serves the cell and its labels; the tooltip is attached to whichever control the
    ''' mouse entered, and only once z_Date has found a ST_Taghvim match.
    ''' </summary>
    Private Sub Z_K_Taghvim_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, lbl_Fa.MouseEnter, lbl_Ar.MouseEnter, Lbl_En.MouseEnter, Label2.MouseEnter, lbl_ARMah.MouseEnter, lbl_ENMah.MouseEnter
        If zTooltTip <> "" Then
            ToltHelp.ToolTipTitle = Tool_Tatil
            ToltHelp.SetToolTip(sender, "-------------------------" + vbCrLf + zTooltTip)
        End If
        Me.BackColor = Drawing.Color.LightSlateGray
    End Sub
    Private Sub Z_K_Taghvim_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, lbl_Fa.MouseLeave, lbl_Ar.MouseLeave, Lbl_En.MouseLeave, Label2.MouseLeave, lbl_ARMah.MouseLeave, lbl_ENMah.MouseLeave
        Me.BackColor = Def_BackColor
        ' Selection wins over the resting colour after hover ends.
        If xIS_Select Then Me.BackColor = System.Drawing.Color.DarkSlateGray
    End Sub
    ''' <summary>
    ''' Setting this updates both the resting colour and the visible colour, so later hover and
    ''' selection changes return to the new value.
    ''' </summary>
    Public Property zBackColor() As Drawing.Color
        Get
            Return Def_BackColor
        End Get
        Set(ByVal Value As Drawing.Color)
            Def_BackColor = Value
            Me.BackColor = Value
        End Set
    End Property
    Public Property z_IS_Select() As Boolean
        Get
            Return xIS_Select
        End Get
        Set(ByVal value As Boolean)
            xIS_Select = value
            If xIS_Select Then

                Me.BackColor = System.Drawing.Color.DarkSlateGray
            Else
                Me.BackColor = Def_BackColor
            End If
        End Set
    End Property
    Public Property z_Date() As String
        Get
            Return xxDate
        End Get
        Set(ByVal value As String)
            ' An empty value is ignored and the previous date and display stay as they were.
            If value = "" Then Exit Property
            xxDate = value
            Dim sPDate() As String = Split(value, "/")

            Dim xxDateTime As Date
            Dim D As String()
            ' The value needs at least three slash-separated parts, read as year, month and day,
            ' or the indexing below throws.
            If sPDate.Length > 0 Then
                xxDateTime = ESH_Date.Pdate.ToDateTime(sPDate(0), sPDate(1), sPDate(2), 1, 1, 1, 1)

                lbl_Fa.Text = sPDate(2)
                Lbl_En.Text = xxDateTime.Day

                D = Split(ESH_Date.Mdl_Date_Load(xxDateTime, ESH_Date.HijriAdjustment), "/")
                lbl_Ar.Text = D(2)
                lbl_ARMah.Text = ESH_Date.Mdl_Date_Mah(D(1))
                lbl_ENMah.Text = MonthName(xxDateTime.Month)
                ' Fridays get maroon; a ST_Taghvim match below can still override this.
                If xxDateTime.DayOfWeek = DayOfWeek.Friday Then
                    zBackColor = System.Drawing.Color.Maroon
                Else
                    zBackColor = Taghvim_BackColor
                End If
                zTooltTip = ""
                Dim tmp_Istatil As String
                Dim Noe_Tatil, STG_Noe_Tatil As Integer
                ' AND binds tighter than OR, so a row matches by the input month/day with Noe_STG
                ' 0, or by the Mdl_Date_Load month/day with Noe_STG 1; quotes are doubled before
                ' concatenation.
                tmp_Istatil = ESH_Data.Find_Dual_Data(Me.FindForm, "Select Matn,Noe_STG,Noe_Tatil From ST_Taghvim Where Date_STG ='" & Replace(sPDate(1), "'", "''") & "/" & Replace(sPDate(2), "'", "''") & "' AND Noe_STG = 0  Or Date_STG ='" & Replace(D(1), "'", "''") & "/" & Replace(D(2), "'", "''") & "' AND Noe_STG = 1 ", Noe_Tatil, STG_Noe_Tatil)
                If tmp_Istatil <> Nothing Then
                    zTooltTip = tmp_Istatil
                    ' Only values 0 and 1 change the colour and title; any other value keeps the
                    ' weekday colour and the previous Tool_Tatil.
                    Select Case STG_Noe_Tatil
                        Case 0
                            zBackColor = System.Drawing.Color.Crimson
                            Tool_Tatil = "تعطيل رسمي"
                        Case 1
                            zBackColor = System.Drawing.Color.CadetBlue
                            Tool_Tatil = "مناسبت ويژه"
                    End Select
                End If
                ' Counts are loaded last, after all colouring is done.
                L_Data(xxDate)
            End If

        End Set
    End Property
    Private Sub L_Data(ByVal xxDate)
        ' Val turns the returned count text into a number, so an empty result gives 0.
        Z_T_Shift1.Num_Rezerv = Val(ESH_Data.Find_Data(Me.FindForm, "Select Count(*) From D_Nobat Where BGN = 1 AND Shift = 1 AND Date_Nobat = '" & Replace(xxDate, "'", "''") & "'"))
        Z_T_Shift2.Num_Rezerv = Val(ESH_Data.Find_Data(Me.FindForm, "Select Count(*) From D_Nobat Where BGN = 1 AND Shift = 2 AND Date_Nobat = '" & Replace(xxDate, "'", "''") & "'"))
        Z_T_Shift3.Num_Rezerv = Val(ESH_Data.Find_Data(Me.FindForm, "Select Count(*) From D_Nobat Where BGN = 1 AND Shift = 3 AND Date_Nobat = '" & Replace(xxDate, "'", "''") & "'"))
        Z_T_Shift4.Num_Rezerv = Val(ESH_Data.Find_Data(Me.FindForm, "Select Count(*) From D_Nobat Where BGN = 1 AND Shift = 4 AND Date_Nobat = '" & Replace(xxDate, "'", "''") & "'"))
    End Sub
    Private Sub lbl_Fa_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick, lbl_Fa.DoubleClick, Lbl_En.DoubleClick, Label2.DoubleClick

        RaiseEvent Z_DoubleClick(Me, e)
    End Sub

    Private Sub Z_T_Shift1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Z_T_Shift3.Click, Z_T_Shift2.Click, Z_T_Shift1.Click, Z_T_Shift4.Click
        ' Shift_ID is read late-bound from whichever shift control was clicked, and is combined
        ' with the current date into the extra filter text.
        MDL_Form_SMA(Me.ParentForm, Z_SH.Noe_SMA.D_Nobat, False, False, " AND Shift =  " & sender.Shift_ID & " AND Date_Nobat = '" & Replace(xxDate, "'", "''") & "'")
    End Sub

End Class
