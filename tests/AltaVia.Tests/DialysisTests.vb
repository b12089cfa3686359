Imports System.Linq
Imports System.Reflection
Imports AltaVia

' The menu دیالیز: the dialysis session, appointments, the bulk schedule, the calendar,
' the store vouchers and the consumable items, each opened the way the program opens it (a menu item
' of the main window → MDL_Form_SMA → frm_MSH → New/Edit, or its own menu item / module call).
' Needs the database fixture; a doctor and two dialysis patients are put in first.
<Collection("Database")>
Public Class DialysisTests

    ''' <summary>
    ''' Executes Sql through the program's own command path. Any box is answered OK and collected,
    ''' so an empty list together with a true result means the program reported nothing.
    ''' </summary>
    Private Shared Sub Run(ByVal Sql As String)
        Dim Ok As Boolean
        Assert.Empty(Harness.Boxes("OK", Sub() Ok = MdlsPoblic.ESH_Data.Sql_Command(AltaVia.My.MyProject.Forms.frm_ST_Load, Sql)))
        Assert.True(Ok)
    End Sub

    ''' <summary>
    ''' Shared by every test of the class within one process, so whichever test runs first does the
    ''' inserts.
    ''' </summary>
    Private Shared Seeded As Boolean

    Private Shared Sub Seed()
        ' The guard keeps the fixed-key rows from being inserted a second time in the same
        ' process.
        If Seeded Then Exit Sub
        ' One doctor, two patients and three consumable items. The tests below refer to them by
        ' these codes: 901 for the doctor; 901 and 902 for the patients; 1, 5 and 12 for the
        ' items.
        Run("Insert Into T_Doctor (Code_Dr,Name_Dr,Fame_Dr) Values (901,'Ali','Nefro');" &
            "Insert Into T_Bimar_M (Code_TM,Name_M,Fame_M,Code_SL_Vaziat,BGN) Values (901,'Reza','Amini',1301,1),(902,'Sara','Karimi',1301,1);" &
            "Insert Into D_Kala (Code_Kala,Name_Kala,Code_SL_Vahed,Num_Kala,Price_Kala,Matn_Kala) Values (1,'Set',1923,1,1000,''),(5,'Serum',1921,2,500,''),(12,'Gaz',1922,3,200,'')")
        Seeded = True
    End Sub

    ' Runs Act on the list screen that the menu item opens, then closes it.
    Private Shared Sub From_Menu(ByVal Item As Func(Of MdiMainForm, ToolStripMenuItem), ByVal Act As Action(Of frm_MSH))
        ' Act runs from the tick of the timer that When_Open sets up, not on the test's own call
        ' path. Any exception is therefore kept here and rethrown once the click has returned.
        Dim Failed As Exception = Nothing
        Using Main As New MdiMainForm
            ' Armed before the click, because the click shows the list screen modally; the timer
            ' finds the screen while that call is still running.
            Harness.When_Open(Of frm_MSH)(Sub(L)
                                              Try
                                                  Act(L)
                                              Catch ex As Exception
                                                  Failed = ex
                                              End Try
                                          End Sub)
            ' Returns only after the list screen closes. When_Open closes it if Act leaves it
            ' open.
            Item(Main).PerformClick()
        End Using
        ' Wraps the kept exception, naming the list screen, and keeps the original as the inner
        ' exception.
        If Failed IsNot Nothing Then Throw New Exception("On the list screen: " & Failed.Message, Failed)
    End Sub

    ' Selects the list row whose key is Code.
    Private Shared Sub Go_To(ByVal L As frm_MSH, ByVal Code As Long)
        ' Moves CurrentRowIndex row by row, so on a match the row stays selected for a following
        ' cmdEdit.
        For i As Integer = 0 To L.MSH.RowCount - 1
            L.MSH.CurrentRowIndex = i
            ' Column 0 holds the row's key. Appending an empty string turns a null cell into text;
            ' Val of that gives 0, which matches none of the codes used here.
            If Val(L.MSH.CurrentDataRow(0) & "") = Code Then Exit Sub
        Next
        ' Reached only when no row's key equals Code.
        Throw New Exception("row " & Code & " not in the list")
    End Sub

    ' Runs Act answering every message box Yes (or closing it) and gives back the boxes' texts.
    Private Shared Function Boxes(ByVal Act As Action) As List(Of String)
        ' Harness.Boxes gives title, line feed and text for each box. Keeping what follows the
        ' first line feed leaves just the message text, which is what the tests compare.
        Return Harness.Boxes("Yes", Act).Select(Function(b) b.Substring(b.IndexOf(vbLf) + 1)).ToList
    End Function

    ' A click on a control's private handler, as the control raises it (e.g. a label's DoubleClick).
    Private Shared Sub Raise(ByVal C As Control, ByVal Ev As String)
        ' Looks up Control's non-public On plus Ev method by reflection and invokes it with empty
        ' arguments, so the event's handlers run as if the control had raised it. Ev must name an
        ' On method declared on Control.
        GetType(Control).GetMethod("On" & Ev, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(C, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Dialysis_Sessions_With_Supplies_Nurses_And_Scan_Are_Saved_Reopened_And_Printed()
        Seed()
        ' Rows takes the supply grid's row count at two moments. Back gathers the reopened form's
        ' values as a single pipe-joined string.
        Dim Code, Code2 As Long, Rows As New List(Of Integer), Back As String = ""
        ' The fields a session cannot be saved without (the insurance or free price aside).
        Dim Fill = Sub(d As frm_D_Dializ, Bimar As String)
                       d.Z_Doctor.ID = "901"
                       d.Z_SL_Nurse.ID = 1901
                       d.Z_SL_Nurse_S.ID = 1903
                       d.Z_Bimar.ID = Bimar
                       d.txt_CCC.Text = "12"
                       d.Z_Shift.SelectedIndex = 1
                       d.txtTakht.Text = "3"
                       d.Z_SL_Ragh.ID = 1911
                       d.Z_SL_Safi.ID = 1972
                       d.Z_SL_Mahlol.ID = 1982
                   End Sub
        ' Everything below runs inside one Boxes call. Every box from the list screen, the session
        ' form and the dialogs is answered Yes and collected into Seen in the order shown.
        Dim Seen = Boxes(Sub() From_Menu(Function(m) m.Mt_D_Dializ,
            Sub(L)
                Harness.When_Open(Of frm_D_Dializ)(
                    Sub(d)
                        ' The new session's key is read before saving, so it can be found again in
                        ' the list and in the database.
                        Code = Val(d.txtCode.Text)
                        ' The first default set fills the supplies (items 1 and 5 with their default amounts, …).
                        Rows.Add(d.MSH.RowCount)
                        ' Saved before Fill, so the save is refused with a box. That box is the
                        ' first text expected in Seen.
                        d.CmdSave_Click(d.CmdSave, EventArgs.Empty)
                        Fill(d, "901")
                        ' Checks the list's items at indexes 1 and 2. On reopening, ID_Full must
                        ' read 1902,1903.
                        d.Z_Select_List1.chkList.SetItemChecked(1, True)
                        d.Z_Select_List1.chkList.SetItemChecked(2, True)
                        d.RadioButton3.Checked = True
                        ' A free price. On reopening, z_Price must read back 250000.
                        d.Z_Price_A.z_Price = 250000
                        d.txtBlood_I.Text = "12/8"
                        d.txtVazn_I.Text = "72.5"
                        d.txtMatn.Text = "جلسه اول"
                        ' Supplies: a new line (item 5 × 4), the first line (item 1) edited to 3, the second (item 5) deleted.
                        Harness.When_Open(Of frm_D_Kala_Dtl)(Sub(k)
                                                                  k.Z_Azmayesh_Noe.ID = 5
                                                                  k.txtMin.Text = "4"
                                                                  k.CmdSave_Click(k.CmdSave, EventArgs.Empty)
                                                              End Sub)
                        d.CmdSNew_Click(d.CmdSNew, EventArgs.Empty)
                        ' Row 0 is item 1's default line. The dialog armed next, opened by
                        ' CmdSEdit, sets its amount to 3.
                        d.MSH.CurrentRowIndex = 0
                        Harness.When_Open(Of frm_D_Kala_Dtl)(Sub(k)
                                                                  k.txtMin.Text = "3"
                                                                  k.CmdSave_Click(k.CmdSave, EventArgs.Empty)
                                                              End Sub)
                        d.CmdSEdit_Click(d.CmdSEdit, EventArgs.Empty)
                        d.MSH.CurrentRowIndex = 1
                        ' Deletes row 1, item 5's default line, after a confirmation that Boxes
                        ' answers Yes. One line added and one deleted leave the grid at the
                        ' default count again.
                        d.CmdSDelete_Click(d.CmdSDelete, EventArgs.Empty)
                        Rows.Add(d.MSH.RowCount)
                        ' The insurance sheet comes from the scanner.
                        Harness.When_Open(Of frm_Scan)(Sub(s)
                                                           ' Takes the first scanner listed, scans and saves;
                                                           ' the result fills Z_Pic1's image.
                                                           s.lstDevices.SelectedIndex = 0
                                                           s.chkRemoveBlankPages.Checked = False
                                                           s.cmdScan.PerformClick()
                                                           s.CmdSave_Click(s.CmdSave, EventArgs.Empty)
                                                       End Sub)
                        ' The scan button is found by its text on the first ToolStrip inside the
                        ' picture control. Clicking it opens the scan dialog armed above.
                        d.Z_Pic1.Controls.OfType(Of ToolStrip).First.Items.Cast(Of ToolStripItem).First(Function(b) b.Text = "اسکن").PerformClick()
                        Assert.NotNull(d.Z_Pic1.Image)
                        ' This save passes. It stores the session, its supply lines and the scan,
                        ' which the queries after the list screen check.
                        d.CmdSave_Click(d.CmdSave, EventArgs.Empty)
                    End Sub)
                ' cmdNew shows the session form modally, so the handler armed above runs inside
                ' this call.
                L.cmdNew_Click(L.cmdNew, EventArgs.Empty)

                ' Reopened from the list: the session, its nurses, supplies and scan come back.
                Go_To(L, Code)
                Harness.When_Open(Of frm_D_Dializ)(Sub(d)
                                                       ' Read before anything is changed. The expected
                                                       ' value is 901|1902,1903|250000|72.5|count|True:
                                                       ' patient, nurse codes, price, weight, the default
                                                       ' supply count and a present scan.
                                                       Back = String.Join("|", d.Z_Bimar.ID, d.Z_Select_List1.ID_Full, d.Z_Price_A.z_Price, d.txtVazn_I.Text, d.MSH.RowCount, d.Z_Pic1.Image IsNot Nothing)
                                                       ' The changed note is what the later query of
                                                       ' Matn_Dializ expects.
                                                       d.txtMatn.Text = "اصلاح شد"
                                                       d.CmdSave_Click(d.CmdSave, EventArgs.Empty)
                                                   End Sub)
                ' cmdEdit opens the selected row, which Go_To left on Code.
                L.cmdEdit_Click(L.cmdEdit, EventArgs.Empty)

                ' A second session, by insurance, with the second default set in place of the first.
                Harness.When_Open(Of frm_D_Dializ)(Sub(d)
                                                       Code2 = Val(d.txtCode.Text)
                                                       Fill(d, "902")
                                                       ' Insurance in place of the free price. Code_SL_Bime
                                                       ' and Code_Bime are later read back together as
                                                       ' "1091 55123".
                                                       d.Z_SL_Bime.ID = 1091
                                                       d.Z_SL_Khas.ID = 1961
                                                       d.txtBime.Text = "55123"
                                                       ' This session is expected to hold the second
                                                       ' default set. Its saved supply lines must equal the
                                                       ' Noe = 1 rows of V_Dializ_Kala.
                                                       d.cmbUser.SelectedIndex = 1
                                                       d.CmdSave_Click(d.CmdSave, EventArgs.Empty)
                                                   End Sub)
                L.cmdNew_Click(L.cmdNew, EventArgs.Empty)
            End Sub))
        ' Exactly three box texts in this order. Any further box, such as one from a refused save,
        ' breaks the comparison.
        Assert.Equal({"لطفا پزشک مسئول را وارد كنيد", "ردیف انتخاب شده حذف شود؟", "لیست خالی و پیش فرض پر شود؟"}, Seen)
        Assert.Equal("1091 55123", Harness.Find("Select Ltrim(Code_SL_Bime) + ' ' + Code_Bime From D_Dializ Where Code_Dializ = " & Code2))
        ' The second session stored one line for each Noe = 1 item.
        Assert.Equal(Harness.Find("Select Count(*) From V_Dializ_Kala Where Noe = 1"), Harness.Find("Select Count(*) From D_Kala_Dtl Where Code_Dializ = " & Code2))
        Dim Kalas As Integer = Val(Harness.Find("Select Count(*) From V_Dializ_Kala Where Noe = 0"))
        ' Both snapshots equal the Noe = 0 count: the first on opening, the second after one line
        ' was added and one deleted.
        Assert.Equal({Kalas, Kalas}, Rows)
        Assert.Equal("901|1902,1903|250000|72.5|" & Kalas & "|True", Back)
        Assert.Equal("اصلاح شد 1902,1903", Harness.Find("Select Matn_Dializ + ' ' + Code_SL_Nurse2 From D_Dializ Where Code_Dializ = " & Code))
        ' Sums per item give 3 for item 1 (its line edited to 3) and 4 for item 5 (the deleted
        ' default line gone, the new line of 4 kept).
        Assert.Equal("3,4", Harness.Find("Select Ltrim(Sum(Case Code_Kala When 1 Then Value Else 0 End)) + ',' + Ltrim(Sum(Case Code_Kala When 5 Then Value Else 0 End)) From D_Kala_Dtl Where Code_Dializ = " & Code))
        ' The scan is stored in the Atachment database as one row, keyed by the table name and the
        ' session's code.
        Assert.Equal("1", Harness.Find("Select Count(*) From Atachment.dbo.E_Atach Where Table_Name = 'D_Dializ' AND ID_Data = " & Code))

        ' Print: the session's report with its supplies.
        Dim Pages As Integer
        ' Armed before printing. The report window is picked by its caption, and its page count is
        ' the number of controls in its single FlowLayoutPanel.
        Harness.When_Open(Of Form)(Sub(p) Pages = p.Controls.OfType(Of FlowLayoutPanel).Single.Controls.Count, Function(p) p.Text = "فرم دیالیز")
        ' Printing must show no box. Pages > 0 then proves the report window opened with at least
        ' one page.
        Assert.Empty(Boxes(Sub() Mdls_Report.MDL_Print_Dializ(AltaVia.My.MyProject.Forms.frm_ST_Load, Code)))
        Assert.True(Pages > 0)

        ' A session saved before the assistant-nurse column was added (NULL there) counts its one nurse.
        Run("Update D_Dializ Set Code_SL_Nurse2 = NULL Where Code_Dializ = " & Code2)
        Dim Cells As List(Of String) = Nothing
        ' ReportTests.Printed gathers the cell texts the report window shows.
        Harness.When_Open(Of Form)(Sub(p) Cells = ReportTests.Printed(p), Function(p) p.Text = "فرم دیالیز")
        Assert.Empty(Boxes(Sub() Mdls_Report.MDL_Print_Dializ(AltaVia.My.MyProject.Forms.frm_ST_Load, Code2)))
        Assert.Contains("تعداد پرستار: 1", Cells)
    End Sub

    <Fact>
    Public Sub Appointment_On_A_Taken_Bed_Is_Refused()
        Seed()
        ' Clears the test day, so the clash checks see only the bookings made here.
        Run("Delete From D_Nobat Where Date_Nobat = '1405/02/10'")
        ' Books a patient on the test day, in the shift at index 1, on the given bed, through New
        ' on the list screen.
        Dim Book = Sub(L As frm_MSH, Bimar As String, Takht As String)
                       Harness.When_Open(Of frm_D_Nobat)(Sub(n)
                                                             n.Z_Date1.Text = "1405/02/10"
                                                             n.Z_Shift.SelectedIndex = 1
                                                             n.Z_Bimar_T.ID = Bimar
                                                             n.txt_Takht.Text = Takht
                                                             n.CmdSave_Click(n.CmdSave, EventArgs.Empty)
                                                         End Sub)
                       L.cmdNew_Click(L.cmdNew, EventArgs.Empty)
                   End Sub
        Dim Seen = Boxes(Sub() From_Menu(Function(m) m.Mt_D_Nobat,
                                         Sub(L)
                                             ' No bed number: refused with the first expected box,
                                             ' and nothing is saved.
                                             Book(L, "901", "")
                                             Book(L, "901", "3")
                                             Book(L, "902", "4")
                                             ' Patient 902 on bed 3, which patient 901 already
                                             ' holds that day in the same shift. The save is
                                             ' refused with the second expected box.
                                             Book(L, "902", "3")
                                             ' Reza's booking edited twice: it does not clash with itself, and it
                                             ' opens with its saved time, not the shift's default.
                                             Dim Code As Long = Val(Harness.Find("Select Code_Nobat From D_Nobat Where Date_Nobat = '1405/02/10' AND Code_TM = 901"))
                                             ' The first pass sets the time to 13:40 and saves.
                                             ' The second pass changes nothing but copies the
                                             ' shown time into the note. The note thus proves the
                                             ' form reopened with the saved time, and both saves
                                             ' show that editing a booking raises no clash with
                                             ' itself.
                                             For Each First In {True, False}
                                                 Go_To(L, Code)
                                                 Harness.When_Open(Of frm_D_Nobat)(Sub(n)
                                                                                       If First Then n.Z_Time2.Text = "13:40"
                                                                                       n.txtMatn.Text = n.Z_Time2.Text
                                                                                       n.CmdSave_Click(n.CmdSave, EventArgs.Empty)
                                                                                   End Sub)
                                                 L.cmdEdit_Click(L.cmdEdit, EventArgs.Empty)
                                             Next
                                         End Sub))
        Assert.Equal({"لطفا شماره تخت را وارد كنيد", "در تاریخ انتخابی بیمار Reza Amini برای این تخت نوبت دارد "}, Seen)
        Assert.Equal("13:40 13:40", Harness.Find("Select Matn_Nobat + ' ' + Ltrim(DatePart(hour,Time_Nobat)) + ':' + Ltrim(DatePart(minute,Time_Nobat)) From D_Nobat Where Date_Nobat = '1405/02/10' AND Code_TM = 901"))
        ' Min and Max of the code:bed:hour strings over stored shift 2 give the two bookings that
        ' were kept. Shift index 1 is stored as 2, patient 902's refused booking on bed 3 is
        ' absent, and both bookings keep hour 13.
        Assert.Equal("901:3:13,902:4:13", Harness.Find("Select Min(Ltrim(Code_TM) + ':' + Ltrim(Num_Takht) + ':' + Ltrim(DatePart(hour,Time_Nobat))) + ',' + Max(Ltrim(Code_TM) + ':' + Ltrim(Num_Takht) + ':' + Ltrim(DatePart(hour,Time_Nobat))) From D_Nobat Where Date_Nobat = '1405/02/10' AND Shift = 2"))
    End Sub

    <Fact>
    Public Sub Two_Week_Schedule_On_Saturdays_And_Tuesdays_Makes_Four_Appointments()
        Seed()
        ' Removes every appointment of patient 902, so the result query sees only this schedule.
        Run("Delete From D_Nobat Where Code_TM = 902")
        ' Armed before the menu click that shows the bulk form modally.
        Harness.When_Open(Of frm_D_Nobat_M)(
            Sub(n)
                n.Z_Date1.Text = "1405/01/01"
                n.Z_Date2.Text = "1405/01/14"
                ' Checkbox0 and Checkbox3 choose the two days; the expected dates fall 3 days and
                ' then 4 days apart.
                n.Checkbox0.Checked = True
                n.Checkbox3.Checked = True
                n.ComboBox3.SelectedIndex = 1
                n.txt_Takht.Text = "2"
                ' No patient yet, so this save is refused with the first expected box.
                n.CmdSave_Click(n.CmdSave, EventArgs.Empty)
                n.Z_Bimar_T.ID = "902"
                ' The end is moved far beyond the start, so the save is refused with the second
                ' expected box.
                n.Z_Date2.Text = "1405/03/14"
                n.CmdSave_Click(n.CmdSave, EventArgs.Empty)
                n.Z_Date2.Text = "1405/01/14"
                ' Back to the two-week range. The save asks to confirm issuing 4 appointments,
                ' which Boxes answers Yes.
                n.CmdSave_Click(n.CmdSave, EventArgs.Empty)
            End Sub)
        Dim Seen = Boxes(Sub()
                             Using Main As New MdiMainForm
                                 ' The click shows the bulk form, and the handler armed above runs
                                 ' inside it.
                                 Main.Mt_D_Nobat_M.PerformClick()
                             End Using
                         End Sub)
        Assert.Equal({"لطفا بیمار را وارد كنيد", "برای زمان بیشتر از دوماه نوبت داده نمی شود", "تعداد 4 نوبت برای Sara Karimi صادر شود؟"}, Seen)
        ' Four rows in date order, two weeks times two days, all on bed 2. The first day of each
        ' week has shift 1 at 07:00 and the second has shift 2 at 13:00.
        Assert.Equal("1405/01/01 1 07:00,1405/01/04 2 13:00,1405/01/08 1 07:00,1405/01/11 2 13:00",
                     String.Join(",", Z_Select.Get_Table(AltaVia.My.MyProject.Forms.frm_ST_Load, "Select Date_Nobat,Shift,Time_Nobat From D_Nobat Where Code_TM = 902 AND Num_Takht = 2 Order By Date_Nobat").Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1) & " " & CDate(r(2)).ToString("HH:mm"))))
    End Sub

    <Fact>
    Public Sub Calendar_Counts_The_Shifts_Lists_A_Shift_And_Returns_The_Day()
        Seed()
        ' Three appointments on one day: two in shift 1 and one in shift 3, giving per-shift
        ' counts of 2,0,1,0.
        Run("Delete From D_Nobat Where Date_Nobat = '1405/04/20'; Insert Into D_Nobat (Date_Nobat,Time_Nobat,Shift,Code_TM,Num_Takht,Matn_Nobat,BGN,Code_User,Date_Update,Save_Setting) Select '1405/04/20',GetDate(),Shift,Code_TM,1,'',1,1,GetDate(),'' From (Select 1 as Shift,901 as Code_TM Union All Select 1,902 Union All Select 3,901) AS X")
        Dim Counts As String = "", Listed As Integer = -1, Picked As Object = Nothing
        Harness.When_Open(Of frm_ST_G_Taghvim)(
            Sub(t)
                ' Single fails unless exactly one visible day control carries this date.
                Dim Day As Z_Taghvim = t.PanelDays.Controls.OfType(Of Z_Taghvim).Single(Function(c) c.Visible AndAlso c.z_Date = "1405/04/20")
                ' The day passed to MDL_K_Taghvim opens already selected.
                Assert.True(Day.z_IS_Select)
                Counts = String.Join(",", {Day.Z_T_Shift1, Day.Z_T_Shift2, Day.Z_T_Shift3, Day.Z_T_Shift4}.Select(Function(s) s.Num_Rezerv))
                ' Armed before the click on shift 1's box, which opens a list of that shift's
                ' bookings; it must hold 2 rows.
                Harness.When_Open(Of frm_MSH)(Sub(L) Listed = L.MSH.RowCount)
                Raise(Day.Z_T_Shift1, "Click")
                ' The double-click on the day's label ends the calendar with that day, which
                ' MDL_K_Taghvim then returns.
                Raise(Day.lbl_Fa, "DoubleClick")
            End Sub)
        ' MDL_K_Taghvim shows the calendar modally, and the handler armed above runs inside it.
        Assert.Empty(Boxes(Sub() Picked = Mdls_Amval.MDL_K_Taghvim(AltaVia.My.MyProject.Forms.frm_ST_Load, "1405/04/20")))
        Assert.Equal("1405/04/20", Picked)
        Assert.Equal("2,0,1,0", Counts)
        Assert.Equal(2, Listed)
    End Sub

    <Fact>
    Public Sub Store_Balance_Follows_Receipt_Issue_And_Consumption()
        Seed()
        ' Removes earlier voucher lines for items 1 and 5, so item 1's balance starts from this
        ' test's vouchers.
        Run("Delete From D_Havale_Dtl Where Code_Kala In (1,5)")
        ' Item 1's balance: lines of vouchers with Noe_Havale 1 add, and lines of every other kind
        ' subtract.
        Dim Balance = Function() Harness.Find("Select Ltrim(Sum(Case H.Noe_Havale When 1 Then D.Value Else -D.Value End)) From D_Havale H Inner Join D_Havale_Dtl D On H.Code_Havale = D.Code_Havale Where D.Code_Kala = 1")
        Dim Titles As New List(Of String)
        ' One voucher of the menu item's kind with one line of item 1 (the first try has no item).
        Dim Voucher = Sub(Item As Func(Of MdiMainForm, ToolStripMenuItem), Value As String)
                          From_Menu(Item, Sub(L)
                                              Harness.When_Open(Of frm_D_Havale)(Sub(h)
                                                                                     Titles.Add(h.Text)
                                                                                     h.Z_SL_Nurse.Code = 1901
                                                                                     Harness.When_Open(Of frm_D_Kala_Dtl)(Sub(k)
                                                                                                                              ' Saved before an item is chosen, so it is refused.
                                                                                                                              ' This happens once per voucher, hence three
                                                                                                                              ' identical box texts.
                                                                                                                              k.CmdSave_Click(k.CmdSave, EventArgs.Empty)
                                                                                                                              k.Z_Azmayesh_Noe.ID = 1
                                                                                                                              k.txtMin.Text = Value
                                                                                                                              k.Z_Price.z_Price = 1000
                                                                                                                              k.CmdSave_Click(k.CmdSave, EventArgs.Empty)
                                                                                                                          End Sub)
                                                                                     h.CmdSNew_Click(h.CmdSNew, EventArgs.Empty)
                                                                                     h.CmdSave_Click(h.CmdSave, EventArgs.Empty)
                                                                                 End Sub)
                                              L.cmdNew_Click(L.cmdNew, EventArgs.Empty)
                                          End Sub)
                      End Sub
        Dim B As New List(Of String)
        Dim Seen = Boxes(Sub()
                             Voucher(Function(m) m.Mt_D_Dializ_Anbar, "10")
                             ' A receipt of 10 gives a balance of 10.
                             B.Add(Balance())
                             Voucher(Function(m) m.Mt_D_Dializ_Anbar_Out, "3")
                             Voucher(Function(m) m.Mt_D_Dializ_Anbar_Masraf, "2")
                             ' An issue of 3 and a consumption of 2 both subtract, giving 5.
                             B.Add(Balance())
                         End Sub)
        ' Each menu item opens the same voucher form with its own caption, listed in call order.
        Assert.Equal({"رسید انبار", "حواله انبار", "مصرف کالا"}, Titles)
        Assert.Equal({"10", "5"}, B)
        Assert.Equal(Enumerable.Repeat("لطفا اقلام مصرفی را وارد كنيد", 3), Seen)

        ' The receipt reopened from its list: its line edited to 12 moves the balance to 7.
        Dim Code As String = Harness.Find("Select Max(Code_Havale) From D_Havale Where Noe_Havale = 1")
        Seen = Boxes(Sub() From_Menu(Function(m) m.Mt_D_Dializ_Anbar,
                  Sub(L)
                      Go_To(L, Val(Code))
                      Harness.When_Open(Of frm_D_Havale)(Sub(h)
                                                             ' Row 0 is the receipt's only line. The dialog
                                                             ' opened by CmdSEdit sets its amount to 12.
                                                             h.MSH.CurrentRowIndex = 0
                                                             Harness.When_Open(Of frm_D_Kala_Dtl)(Sub(k)
                                                                                                      k.txtMin.Text = "12"
                                                                                                      k.CmdSave_Click(k.CmdSave, EventArgs.Empty)
                                                                                                  End Sub)
                                                             h.CmdSEdit_Click(h.CmdSEdit, EventArgs.Empty)
                                                             ' Saving with the number cleared is refused with the
                                                             ' one expected box. Putting the number back lets the
                                                             ' next save pass.
                                                             h.txtCode.Text = ""
                                                             h.CmdSave_Click(h.CmdSave, EventArgs.Empty)
                                                             h.txtCode.Text = Code
                                                             h.CmdSave_Click(h.CmdSave, EventArgs.Empty)
                                                         End Sub)
                      L.cmdEdit_Click(L.cmdEdit, EventArgs.Empty)
                  End Sub))
        Assert.Equal({"لطفا شماره را وارد كنيد"}, Seen)
        ' A receipt of 12, minus the issue of 3 and the consumption of 2, gives 7.
        Assert.Equal("7", Balance())
    End Sub

    <Fact>
    Public Sub Consumable_Items_Are_Defined_And_Edited()
        Seed()
        ' Removes items left by earlier runs whose names start with Filter.
        Run("Delete From D_Kala Where Name_Kala Like 'Filter%'")
        Dim Codes As New List(Of Long), Opened As String = ""
        ' Creates one item through New. Its key is read before saving. The first save has no unit
        ' and is refused; once the unit is set, the second save passes.
        Dim Item = Sub(L As frm_MSH, Name As String)
                       Harness.When_Open(Of frm_D_Kala_Noe)(Sub(k)
                                                                Codes.Add(Val(k.txtCode.Text))
                                                                k.txtName.Text = Name
                                                                k.txtMin.Text = "1"
                                                                k.Z_Price1.z_Price = 85000
                                                                k.CmdSave_Click(k.CmdSave, EventArgs.Empty)
                                                                k.Z_SL_Vahed.ID = 1922
                                                                k.CmdSave_Click(k.CmdSave, EventArgs.Empty)
                                                            End Sub)
                       L.cmdNew_Click(L.cmdNew, EventArgs.Empty)
                   End Sub
        Dim Seen = Boxes(Sub()
                             Using Main As New MdiMainForm
                                 ' Armed before MDL_Form_SMA shows the item list screen modally.
                                 Harness.When_Open(Of frm_MSH)(
                                     Sub(L)
                                         Item(L, "Filter R5")
                                         Item(L, "Filter F6")
                                         ' Reopens the first new item from the list and raises its
                                         ' price to 90000.
                                         Go_To(L, Codes(0))
                                         Harness.When_Open(Of frm_D_Kala_Noe)(Sub(k)
                                                                                  Opened = k.txtName.Text
                                                                                  k.Z_Price1.z_Price = 90000
                                                                                  k.CmdSave_Click(k.CmdSave, EventArgs.Empty)
                                                                              End Sub)
                                         L.cmdEdit_Click(L.cmdEdit, EventArgs.Empty)
                                     End Sub)
                                 ' The item list is opened by the module call directly, not
                                 ' through a menu item.
                                 Mdls_Amval.MDL_Form_SMA(Main, Z_SH.Noe_SMA.D_Kala, False, False, Nothing)
                             End Using
                         End Sub)
        ' One refusal for each new item, so two boxes with the same text.
        Assert.Equal(Enumerable.Repeat("لطفا واحد اندازه گیری را وارد كنيد", 2), Seen)
        Assert.Equal("Filter R5", Opened)
        ' The first item as stored: its name, unit 1922, amount 1 and the edited price 90000.
        Assert.Equal("Filter R5 1922 1 90000", Harness.Find("Select Name_Kala + ' ' + Ltrim(Code_SL_Vahed) + ' ' + Ltrim(Num_Kala) + ' ' + Ltrim(Price_Kala) From D_Kala Where Code_Kala = " & Codes(0)))
        Assert.Equal("Filter F6", Harness.Find("Select Name_Kala From D_Kala Where Code_Kala = " & Codes(1)))
    End Sub

End Class
