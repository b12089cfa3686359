' Builds and inserts a batch of weekly rows into D_Nobat, one for each chosen weekday in each week
' from Z_Date1 to Z_Date2. CmdSave_Click first checks that the range is no longer than 60 days.
' S_Data then asks Date_Time_Load to build one SELECT per occurrence and joins them into a single
' UNION statement. That statement is wrapped in a temporary view, counted and confirmed by the
' user, copied into D_Nobat in date order, and the view is dropped. Each weekday has a checkbox, a
' shift combo and a time box; the combo presets the time through Time_Set.
Imports System.Data.SqlClient
Imports ESH.Public
Public Class frm_D_Nobat_M
    ''' <summary>
    ''' Closes the form without setting DialogResult, so a caller waiting on the dialog gets no Yes
    ''' result.
    ''' </summary>
    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Setting index 0 raises each combo's SelectedIndexChanged, so every Z_Time box starts at
        ' 07:00 through Time_Set.
        ComboBox0.SelectedIndex = 0
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 0
        ComboBox3.SelectedIndex = 0
        ComboBox4.SelectedIndex = 0
        ComboBox5.SelectedIndex = 0
        ComboBox6.SelectedIndex = 0
        Z_Date1.Text = MeDate
        ' The default end date sits exactly at the 60-day limit that CmdSave_Click enforces.
        Z_Date2.Text = ESH_Date.Mdl_Date_Add(MeDate, 60L)
    End Sub
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
    End Sub
    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdSave.Click
        If Z_Bimar_T.Check_Validate Then
            Dim DD As String = ESH_Date.Mdl_Date_Add(Z_Date1.Text, 60L)
            ' Compares the dates as text, so the order is right only when both strings share the
            ' same fixed-width date format.
            If DD < Z_Date2.Text Then
                ESH_Error.MDL_MsgBox("برای زمان بیشتر از دوماه نوبت داده نمی شود") : Exit Sub
            End If
            If S_Data() Then
                ' Setting DialogResult to Yes closes the modal form and tells the caller that rows
                ' were inserted.
                Me.DialogResult = DialogResult.Yes
            End If
        End If
    End Sub
    Private Function S_Data() As Boolean
        Dim SQL_Str As String = Nothing

        ' Shift is stored 1-based: combo index 0 gives shift 1 and index 3 gives shift 4.
        If Checkbox0.Checked Then SQL_Str &= Date_Time_Load(DayOfWeek.Saturday, Z_Time0.Text, ComboBox0.SelectedIndex + 1)
        If Checkbox1.Checked Then SQL_Str &= Date_Time_Load(DayOfWeek.Sunday, Z_Time1.Text, ComboBox1.SelectedIndex + 1)
        If Checkbox2.Checked Then SQL_Str &= Date_Time_Load(DayOfWeek.Monday, Z_Time2.Text, ComboBox2.SelectedIndex + 1)
        If Checkbox3.Checked Then SQL_Str &= Date_Time_Load(DayOfWeek.Tuesday, Z_Time3.Text, ComboBox3.SelectedIndex + 1)
        If Checkbox4.Checked Then SQL_Str &= Date_Time_Load(DayOfWeek.Wednesday, Z_Time4.Text, ComboBox4.SelectedIndex + 1)
        If Checkbox5.Checked Then SQL_Str &= Date_Time_Load(DayOfWeek.Thursday, Z_Time5.Text, ComboBox5.SelectedIndex + 1)
        If Checkbox6.Checked Then SQL_Str &= Date_Time_Load(DayOfWeek.Friday, Z_Time6.Text, ComboBox6.SelectedIndex + 1)
        ' Each fragment begins with " Union Select "; dropping the first six characters removes
        ' the leading " Union" so the text starts with " Select".
        SQL_Str = Mid(SQL_Str, 7)


        Dim TMP_Name As String = ESH_Public.Get_TMP_Name(Me.Name)
        ' Goes on only when at least one weekday produced a SELECT.
        If SQL_Str.Length > 10 Then
            ' The view lets the same UNION be counted and then inserted without building it twice.
            If ESH_Data.Sql_Command(Me, "Create View " & TMP_Name & " as " & SQL_Str) Then
                Dim CN As Long = ESH_Data.Find_Data(Me, "Select Count(*) From " & TMP_Name)
                If ESH_Error.MDL_MsgBox("تعداد " & CN & " نوبت برای " & Z_Bimar_T.Text & " صادر شود؟", ESH_Error.Noe_Msgbox.MsgBox_YesNo, Me.Text) = MsgBoxResult.Yes Then
                    If ESH_Data.Sql_Command(Me, "INSERT INTO D_Nobat(Date_Nobat ,Time_Nobat ,Shift ,Code_TM ,NUM_Takht ,Matn_Nobat ,BGN ,Code_User ,Date_Update ,Save_Setting) Select * From " & TMP_Name & " Order By Date_Nobat") Then
                        ' Returns True only when both the insert and the view drop succeed.
                        Return ESH_Data.Sql_Command(Me, "Drop View " & TMP_Name)
                    End If
                End If
                ' Reached when the user declines or the insert fails; the view is dropped and the
                ' method returns False.
                ESH_Data.Sql_Command(Me, "Drop View " & TMP_Name)
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Returns one " Union Select ..." fragment for each week in range; UNION also merges rows that
    ''' are exactly the same.
    ''' </summary>
    Function Date_Time_Load(ByVal _DayOfWeek As System.DayOfWeek, ByVal Time_Text As String, ByVal Shift As Integer) As String
        Dim SQL_Str As String = Nothing
        Dim Me_Date As Date = ESH_Date.Mdl_Date_To_Miladi(Z_Date1.Text, "00:00:00")
        Dim Me_Date2 As Date = ESH_Date.Mdl_Date_To_Miladi(Z_Date2.Text, "00:00:00")
        ' Moves to the first chosen weekday on or after the start date (never before it). For
        ' example, a Saturday (6) start and Tuesday (2) target gives RR = -3, three days later.
        Dim RR As Integer = -((_DayOfWeek - Me_Date.DayOfWeek + 7) Mod 7)
        Dim Me_Date_New As Date = Me_Date.AddDays(-RR)
        ' The Weekday interval counts whole weeks; for example, a first date 20 days before
        ' Z_Date2 gives kk = 2, so the loop yields dates at +0, +7 and +14 days.
        Dim kk As Long = DateDiff(DateInterval.Weekday, Me_Date_New, Me_Date2)
        For K1 As Long = 0 To kk
            ' Adds K1 weeks to the first matching date and turns the result back into the form's
            ' date text.
            Dim DTS As String = ESH_Date.Mdl_Date_Load(DateAdd(DateInterval.WeekOfYear, K1, Me_Date_New))
            ' Joins that date with the day's time text, in the M/d/yyyy HH:mm format that the
            ' smalldatetime cast below parses.
            Dim Times As String = Format(ESH_Date.Mdl_Date_To_Miladi(DTS, Time_Text), "M/d/yyyy HH:mm")
            SQL_Str &= " Union Select "
            SQL_Str &= " '" & DTS & "' as Date_Nobat"
            SQL_Str &= ", Cast('" & Times & "' as smalldatetime) as Time_Nobat"
            SQL_Str &= ", " & Shift & " AS Shift"
            SQL_Str &= ", " & Z_Bimar_T.ID & " AS Code_TM"
            SQL_Str &= ", " & txt_Takht.Z_Val & " AS NUM_Takht"
            ' Doubles each single quote so free text cannot end the SQL string literal early.
            SQL_Str &= ",'" & Replace(txtMatn.Text, "'", "''") & "' as Matn_Nobat"
            SQL_Str &= ",1 as BGN"
            SQL_Str &= ", " & ESH_User.z_User.Code_User & " AS Code_User"
            ' The update time comes from the database server's clock, not the client's.
            SQL_Str &= ",GetDate() as Date_Update "
            SQL_Str &= "," & Save_Setting & " AS Save_Setting"
        Next
        Return SQL_Str
    End Function
    ''' <summary>
    ''' Maps combo indexes 0 to 3 to fixed start times; any other index leaves the time box
    ''' unchanged.
    ''' </summary>
    Sub Time_Set(ByVal Index As Integer, ByVal Time_Object As ESH.Tools.Z_Time)
        Select Case Index
            Case 0
                Time_Object.Text = "07:00"
            Case 1
                Time_Object.Text = "13:00"
            Case 2
                Time_Object.Text = "17:00"
            Case 3
                Time_Object.Text = "21:00"
        End Select
    End Sub
    Private Sub Z_Time2_Z_KeyLost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Z_Bimar_T.Focus()
    End Sub
    Private Sub Checkbox0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox0.CheckedChanged
        ' Shows the weekday's time panel only while its checkbox is ticked; sender is read
        ' late-bound as the checkbox.
        Panel0.Visible = sender.Checked
    End Sub
    Private Sub Checkbox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox1.CheckedChanged
        Panel1.Visible = sender.Checked
    End Sub
    Private Sub Checkbox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox2.CheckedChanged
        Panel2.Visible = sender.Checked
    End Sub
    Private Sub Checkbox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox3.CheckedChanged
        Panel3.Visible = sender.Checked
    End Sub
    Private Sub Checkbox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox4.CheckedChanged
        Panel4.Visible = sender.Checked
    End Sub
    Private Sub Checkbox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox5.CheckedChanged
        Panel5.Visible = sender.Checked
    End Sub
    Private Sub Checkbox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox6.CheckedChanged
        Panel6.Visible = sender.Checked
    End Sub
    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        Time_Set(sender.SelectedIndex, Z_Time0)
    End Sub
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        Time_Set(sender.SelectedIndex, Z_Time3)
    End Sub
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        Time_Set(sender.SelectedIndex, Z_Time4)
    End Sub
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        Time_Set(sender.SelectedIndex, Z_Time5)
    End Sub
    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        Time_Set(sender.SelectedIndex, Z_Time6)
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Time_Set(sender.SelectedIndex, Z_Time2)
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Time_Set(sender.SelectedIndex, Z_Time1)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Z_Bimar_T.Check_Validate Then
            ' Runs only after Z_Bimar_T validates, and passes an extra WHERE fragment that limits
            ' the view to its Code_TM.
            MDL_Form_SMA(Me, Z_SH.Noe_SMA.D_Nobat, False, False, " AND Code_TM = " & Z_Bimar_T.ID)
        End If
    End Sub
End Class
