Imports System.Linq
Imports System.Reflection
Imports AltaVia

' The Reports menu: each report opened as the program opens it (main menu, the patients
' report's buttons), its filters over rows entered here, the list in frm_Prv, the print preview, the
' chart, and no work view left behind. Needs the database fixture.
<Collection("Database")>
Public Class ReportTests

    Private Shared ReadOnly Today As String = MdlsDate.MeDate
    Private Shared Main As MdiMainForm
    ' The first failure inside a dialog (raised there it would stop in the dialog's message loop).
    Private Failure As Exception

    ''' <summary>
    ''' Runs before every test, because xUnit builds a new instance for each one. Each table's test
    ''' code range is cleared first and then refilled, so every test starts from the same rows
    ''' whatever an earlier run left behind. Voucher details are deleted before the vouchers and
    ''' goods they name. Rows dated Today are the ones the tests expect a ticked date box to keep.
    ''' Rows dated 1390/01/01 are the old ones it must drop.
    ''' </summary>
    Public Sub New()
        For Each Q In {"Delete From T_Bimaran Where Code_M Between 9101 And 9199", "Delete From C_Peyvand Where Code_PV Between 9201 And 9299",
                       "Delete From N_Komak Where Code_NK Between 9301 And 9349", "Delete From N_Daro Where Code_DV Between 9351 And 9399", "Delete From N_Naghd Where Code_NP Between 9501 And 9599",
                       "Delete From User_Opr Where Code_SU Between 9401 And 9499", "Delete From D_Dializ Where Code_Dializ Between 9601 And 9699",
                       "Delete From D_Havale_Dtl Where Code_Havale Between 9701 And 9899", "Delete From D_Havale Where Code_Havale Between 9701 And 9899",
                       "Delete From D_Kala Where Code_Kala Between 9701 And 9899",
                       "Insert Into T_Bimaran (Code_M,Name_M,Fame_M,Date_M,GR_Blode,GR_Erhash,Mobile,BGN,IS_Sadat) Values (9101,'Ali','Rahimi','" & Today & "','O','+','09120009101',0,0),(9102,'Reza','Karimi','" & Today & "','O','-','09120009102',0,0),(9103,'Sara','Ahmadi','" & Today & "','A','+','09120009103',0,0)",
                       "Update T_Bimaran Set Code_SL_Meliat=0,Code_SL_City=0,Name_Father='',Tel_Home='',Tel_Jop='',Matn='',Code_SL_Poshesh=0,Code_SL_Jop=0,Code_SL_Tahsilat=0,Code_SL_Maskan=0,Code_SL_Tahol=0,Num_Afrad=0,Code_SL_Bime=0,Code_Bime='',Code_SL_BimeTakmili=0,Code_SL_Jop_P=0,Code_SL_Jop_H=0,Code_SL_Tahsilat_H=0,ADD_Home='',ADD_Jop='',Matn_Madad='',Code_SL_Elat=0,Code_SL_Dializ=0,Date_Start='',Date_Dializ='',Num_Dializ=0,Code_SL_City_Dializ=0,Code_HB=0,Code_Dr=0,Code_SL_Hepatit=0,Code_SL_Jesmi=0,Code_SL_Rejim=0,Code_SL_Other=0,Other_Bimari='',HIV=0,Code_List_Daro='',Code_List_Sabeghe='',Mant_Pezeshk='',Code_SL_Vaziat=0 Where Code_M Between 9101 And 9199",
                       "Insert Into C_Peyvand (Code_PV,Date_PV,NUM_PV,Code_M) Values (9201,'" & Today & "',1,9101),(9202,'" & Today & "',1,9102),(9203,'1390/01/01',1,9103)",
                       "Insert Into N_Komak (Code_NK,Date_NK,Price,Code_M) Values (9301,'" & Today & "',1000,9101),(9302,'" & Today & "',2000,9103),(9303,'1390/01/01',3000,9102)",
                       "Insert Into N_Daro (Code_DV,Date_DV,Price,Price_D,Price_M,Code_M) Values (9351,'" & Today & "',500,0,0,9102),(9352,'1390/01/01',700,0,0,9101),(9353,'" & Today & "',900,90,9,9103)",
                       "Insert Into N_Naghd (Code_NP,Date_NP,Price,Code_M,IS_Pardakht) Values (9501,'" & Today & "',100,9101,0),(9502,'" & Today & "',100,9103,0),(9503,'" & Today & "',100,9102,1)",
                       "Insert Into User_Opr (Code_User,DTF,Name_Com,Noe_SU,Time_SU,Code_SU,Matn_SU) Values (1,'" & Today & "','PC',3,getdate(),9401,'T'),(1,'" & Today & "','PC',3,getdate(),9402,'T'),(1,'1390/01/01','PC',3,getdate(),9403,'T')",
                       "Insert Into D_Dializ (Code_Dializ,Date_Dializ,Code_TM,Price,Time_1,Blode_1,Blode_2,PB_1,PB_2,PB_3,PB_4,PB_5,Price_D,Shift,Australian_AG,Code_SL_Safi,Code_SL_Mahlol,Vazn_1,Vazn_2,Dama_1,Dama_2) Values (9601,'" & Today & "',9601,100,'08:00','','','','','','','',0,0,0,1971,1981,0,0,0,0),(9602,'" & Today & "',9602,200,'09:00','','','','','','','',0,0,0,1971,1981,0,0,0,0),(9603,'1390/01/01',9601,300,'10:00','','','','','','','',0,0,0,1971,1981,0,0,0,0)",
                       "Insert Into D_Kala (Code_Kala,Name_Kala) Values (9701,'Filter'),(9801,'Needle')",
                       "Insert Into D_Havale (Code_Havale,Date_Havale,Noe_Havale) Values (9701,'1301/01/01',1),(9702,'1301/01/02',-1),(9703,'1301/02/01',1),(9801,'1301/03/01',1),(9802,'1301/03/05',-1),(9803,'1301/03/06',1)",
                       "Insert Into D_Havale_Dtl (Code_Havale,Code_Kala,Value,Price) Values (9701,9701,4,10),(9702,9701,1,10),(9703,9701,2,10),(9801,9801,10,1),(9802,9801,3,1),(9803,9801,5,1)"}
            ' Each statement runs through the program's own command path, with frm_ST_Load as the
            ' owning form. Any message box is answered OK, and Assert.Empty fails the test if one
            ' came up.
            Assert.Empty(Harness.Boxes("OK", Sub() MdlsPoblic.ESH_Data.Sql_Command(AltaVia.My.MyProject.Forms.frm_ST_Load, Q)))
        Next
        ' Main is shared, so the main window is created and shown once for the whole run rather
        ' than once per test. Any message shown at startup is answered No, and that answer is not
        ' checked.
        If Main Is Nothing Then
            Main = AltaVia.My.MyProject.Forms.MdiMainForm
            Harness.Boxes("No", Sub() Main.Show())
        End If
    End Sub

    ' Acts on the dialog T once it opens; a failure is kept for Done.
    Private Sub Open(Of T As Form)(ByVal Act As Action(Of T), Optional ByVal Which As Func(Of T, Boolean) = Nothing)
        ' The handler is registered before the click that opens the dialog, since the dialog runs
        ' its own loop inside that click. Only the first exception is kept, so a later one cannot
        ' hide its cause. Which, when given, picks the window among those of type T.
        When_Open(Of T)(Sub(f)
                            Try
                                Act(f)
                            Catch ex As Exception
                                If Failure Is Nothing Then Failure = ex
                            End Try
                        End Sub, Which)
    End Sub

    ' The patients report from the main menu, limited to this test's patients (codes 9101-9199).
    Private Sub Patients(ByVal Act As Action(Of frm_G_Bimar))
        ' Ticking CHB_Bimar limits the report to IDs 9101 to 9199, so rows from other data never
        ' reach the lists the tests compare.
        Open(Of frm_G_Bimar)(Sub(b)
                                 b.CHB_Bimar.Checked = True
                                 b.Z_Bimar.ID = 9101
                                 b.Z_Bimar2.ID = 9199
                                 Act(b)
                             End Sub)
        ' The handler above is already registered, so the patients dialog is handled while this
        ' click is still running.
        Menu(Main.Mt_G_C_Report)
    End Sub

    ' Clicks, and gives column Col of the rows that the opened frm_Prv lists (sorted), then whether its
    ' print button (چاپ) showed the preview pages; Extra acts on the list before it prints. The list's
    ' and the preview's titles and the printed cells are kept in Titles and Cells.
    Private Function Listed(ByVal Click As Action, Optional ByVal Col As Integer = 0, Optional ByVal Extra As Action(Of frm_Prv) = Nothing) As List(Of String)
        ' L ends with the sorted column values plus one marker, "Preview" or "No preview". Sorting
        ' is by string, so the values 10, 7 and 12 come out as "10", "12", "7".
        Dim L As New List(Of String)
        Open(Of frm_Prv)(Sub(p)
                             ' The grid's empty new-row placeholder is skipped, so only real
                             ' report rows are counted.
                             L.AddRange(p.MSH.Rows.Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(Col).Value)).OrderBy(Function(x) x))
                             If Extra IsNot Nothing Then Extra(p)
                             Dim Pages As Integer = 0
                             Titles = p.Text
                             ' This is registered before cmdPrint_Click, because the preview opens
                             ' inside that call. The filter accepts only a window whose type is
                             ' exactly Form and that has a button with the print caption. Pages
                             ' counts the page images in the window's first flow panel.
                             Open(Of Form)(Sub(v)
                                               Pages = v.Controls.OfType(Of FlowLayoutPanel).First.Controls.OfType(Of PictureBox).Count
                                               Titles &= "|" & v.Text
                                               Cells = Printed(v)
                                           End Sub,
                                           Function(v) v.GetType Is GetType(Form) AndAlso v.Controls.OfType(Of Button).Any(Function(c) c.Text = "چاپ"))
                             p.cmdPrint_Click(p.cmdPrint, EventArgs.Empty)
                             ' If no matching preview window opened, Pages stays 0 and the marker
                             ' is "No preview".
                             L.Add(If(Pages > 0, "Preview", "No preview"))
                         End Sub)
        Click()
        Return L
    End Function

    ''' <summary>
    ''' Titles holds the list window's caption, then "|", then the preview's caption. Cells holds
    ''' the printed strings, and both are overwritten by each Listed call.
    ''' </summary>
    Private Titles As String, Cells As List(Of String)

    ' The cells that the preview window v prints: the lines its print document's page handler draws.
    Friend Shared Function Printed(ByVal v As Form) As List(Of String)
        ' Control's private static ClickEvent key indexes the button's private Events list. The
        ' click handler found there has a closure that holds the PrintDocument. That document's
        ' private PrintPage delegate has a closure that holds the page lines. Each line is a
        ' string array, and the arrays are flattened into one list.
        Dim Key = GetType(Control).GetField("ClickEvent", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Dim Handlers = CType(GetType(ComponentModel.Component).GetProperty("Events", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(v.Controls.OfType(Of Button).First), ComponentModel.EventHandlerList)
        Dim Doc = Captured(Of Drawing.Printing.PrintDocument)(Handlers(Key).Target)
        Dim Page = CType(GetType(Drawing.Printing.PrintDocument).GetField("PrintPage", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Doc), [Delegate])
        Return Captured(Of List(Of Tuple(Of String(), Boolean)))(Page.Target).SelectMany(Function(l) l.Item1).ToList
    End Function

    ' The variable of type T that a handler's closure captured.
    Private Shared Function Captured(Of T)(ByVal Closure As Object) As T
        ' Only public fields are searched, and the first one whose declared type is exactly T is
        ' taken. First throws if no field matches.
        Return CType(Closure.GetType.GetFields.First(Function(f) f.FieldType Is GetType(T)).GetValue(Closure), T)
    End Function

    ' Clicks the main window's menu item, with no message shown.
    Private Shared Sub Menu(ByVal Item As ToolStripMenuItem)
        Assert.Empty(Harness.Boxes("OK", Sub() Item.PerformClick()))
    End Sub

    ' The chart window opened by Click.
    Private Function Charted(ByVal Click As Action) As Boolean
        ' Seen becomes True only when a window with that caption opens and contains at least one
        ' PictureBox. If no chart window opens, Seen stays False.
        Dim Seen As Boolean = False
        Open(Of Form)(Sub(c) Seen = c.Controls.OfType(Of PictureBox).Any, Function(c) c.Text = "گزارش آماری")
        Click()
        Return Seen
    End Function

    ' A control that the open library window Form_Type keeps in a private field; the window is closed.
    Private Shared Function Private_Field(ByVal Form_Type As String, ByVal Name As String) As Object
        ' Last throws if no window of that type name is open. The Finally block closes the window
        ' after its field is read, and also if the lookup fails, so no send window stays open for
        ' later tests.
        Dim F As Form = Application.OpenForms.OfType(Of Form).Last(Function(x) x.GetType.Name = Form_Type)
        Try
            Return F.GetType.GetField(Name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(F)
        Finally
            F.Close()
        End Try
    End Function

    ' No failure in a dialog and no work view of a report left.
    Private Sub Done()
        ' The kept failure is rethrown here on the test's own thread, wrapped so that the original
        ' exception and its stack trace remain as the inner exception.
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
        ' A report must remove the database views it builds while it runs. A count other than zero
        ' means one was left behind.
        Assert.Equal("0", Find("Select Count(*) From sys.views Where name Like '%Rpt_%'"))
    End Sub

    <Fact>
    Public Sub Patients_Report_Filters_Lists_And_Opens_The_Kardex()
        Dim Rows As List(Of String) = Nothing, Kardex As String = "", Enabled As Boolean, Lists As New List(Of String)
        Patients(Sub(b)
                     b.CHB_C_Blod.Checked = True
                     ' Enabled is read right after the box is ticked. It records whether ticking
                     ' the box enables the blood-group choice.
                     Enabled = b.Z_C_Blod.Enabled
                     ' With index 3 selected, the test expects only 9101 and 9102, the two
                     ' patients with blood group 'O', to pass. Patient 9103 has group 'A'.
                     b.Z_C_Blod.SelectedIndex = 3
                     ' دريافت وجه and قبوض: the trust receipts from and payments to the selected patients.
                     For Each Cmd In {b.CmdReport_Daryaft, b.CmdReport_Ghabz}
                         ' A fresh handler is registered for each button before its click. Each
                         ' opened list adds one comma-joined entry to Lists. The expected
                         ' {"9501","9503"} holds 9501 (patient 9101, IS_Pardakht 0) and 9503
                         ' (patient 9102, IS_Pardakht 1). Receipt 9502 belongs to 9103, whom the
                         ' blood filter drops.
                         Open(Of frm_MSH)(Sub(m) Lists.Add(String.Join(",", m.MSH.Rows.Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)))))
                         b.CmdReport_Click(Cmd, EventArgs.Empty)
                     Next
                     ' Registered before Listed, because the kardex opens from cmdSelect inside
                     ' the Extra action below.
                     Open(Of frm_Kartex)(Sub(k) Kardex = k.txtCode.Text)
                     Rows = Listed(Sub() b.CmdReport_Click(b.CmdReport, EventArgs.Empty), 0,
                                   Sub(p)
                                       ' The row whose first cell is 9102 is made current, so the
                                       ' kardex should open for 9102. First throws if that row is
                                       ' missing.
                                       p.MSH.CurrentRowIndex = p.MSH.Rows.First(Function(r) CStr(r.Cells(0).Value) = "9102").Index
                                       p.cmdSelect_Click(p.cmdSelect, EventArgs.Empty)
                                   End Sub)
                 End Sub)
        Done()
        Assert.True(Enabled)
        Assert.Equal({"9101", "9102", "Preview"}, Rows)
        Assert.Equal("9102", Kardex)
        Assert.Equal({"9501", "9503"}, Lists)
    End Sub

    <Fact>
    Public Sub Transplant_Report_Lists_Charts_And_Sends()
        Dim Rows As List(Of String) = Nothing, Chart As Boolean, Mobiles As String = "", Attached As String = ""
        Patients(Sub(b)
                     Open(Of frm_G_Peyvand)(Sub(g)
                                                g.CHB_Date.Checked = True
                                                ' With the date box ticked, 9201 and 9202 (dated
                                                ' Today) pass. Transplant 9203, dated 1390/01/01, is
                                                ' left out.
                                                Rows = Listed(Sub() g.CmdReport_Click(g.CmdReport, EventArgs.Empty))
                                                Chart = Charted(Sub() g.CmdReport_Click(g.Cmd_Chart, EventArgs.Empty))
                                                g.CmdReport_Click(g.cmdSMS, EventArgs.Empty)
                                                ' The SMS window's mobile box should hold the
                                                ' numbers of 9101 and 9102, the patients of the two
                                                ' listed transplants. Private_Field closes the
                                                ' window once the box has been read.
                                                Mobiles = Private_Field("frm_SMS_Send", "txtMobile").Text
                                                g.CmdReport_Click(g.cmdEmail, EventArgs.Empty)
                                                ' The email window's attachment list is joined with
                                                ' ";". Only its last entry is checked, and it must
                                                ' end in .csv.
                                                Attached = String.Join(";", CType(Private_Field("frm_Email_Send", "lstFile"), ListBox).Items.Cast(Of Object))
                                            End Sub)
                     b.CmdReport_Click(b.CmdReport_Peyvand, EventArgs.Empty)
                 End Sub)
        Done()
        Assert.Equal({"9201", "9202", "Preview"}, Rows)
        Assert.True(Chart)
        Assert.Equal({"09120009101", "09120009102"}, Mobiles.Split(","c).OrderBy(Function(x) x))
        Assert.EndsWith(".csv", Attached)
    End Sub

    <Fact>
    Public Sub All_Aid_Report_Lists_Cash_And_Drug_Aid()
        Dim Rows As List(Of String) = Nothing, Chart As Boolean, Mobiles As String = ""
        Patients(Sub(b)
                     Open(Of frm_G_Komak)(Sub(g)
                                              g.CHB_Date.Checked = True
                                              ' The aid report joins cash aid and drug vouchers.
                                              ' Dated Today are 9301 and 9302 (cash) and 9351 and
                                              ' 9353 (drug). Rows 9303 and 9352 are old and drop
                                              ' out.
                                              Rows = Listed(Sub() g.CmdReport_Click(g.CmdReport, EventArgs.Empty))
                                              Chart = Charted(Sub() g.CmdReport_Click(g.Cmd_Chart, EventArgs.Empty))
                                              g.CmdReport_Click(g.cmdSMS, EventArgs.Empty)
                                              ' Patients 9101 and 9103 come from cash aid and 9102
                                              ' from voucher 9351, so all three mobiles are
                                              ' expected.
                                              Mobiles = Private_Field("frm_SMS_Send", "txtMobile").Text
                                          End Sub)
                     b.CmdReport_Click(b.CmdReport_Komak, EventArgs.Empty)
                 End Sub)
        ' From its shortcut, with no patient filter and no box ticked: every aid, old ones too.
        Dim All As List(Of String) = Nothing
        ' Registered before the shortcut click below. Here neither the patient range nor any box
        ' is set, so old aid 9303 must appear.
        Open(Of frm_G_Komak)(Sub(g) All = Listed(Sub() g.CmdReport_Click(g.CmdReport, EventArgs.Empty)))
        ' The shortcut button's name is "Short_" followed by the enum's integer value.
        CType(Main.Panel1.Controls("Short_" & CInt(Z_SH.Noe_SMA.G_Komak)), Button).PerformClick()
        Done()
        Assert.Equal({"9301", "9302", "9351", "9353", "Preview"}, Rows)
        Assert.Contains("9303", All)
        Assert.True(Chart)
        Assert.Equal({"09120009101", "09120009102", "09120009103"}, Mobiles.Split(","c).OrderBy(Function(x) x))
    End Sub

    <Fact>
    Public Sub Cash_Aid_Report()
        Dim Rows As List(Of String) = Nothing
        Patients(Sub(b)
                     b.CHB_C_Blod.Checked = True
                     ' The blood filter keeps patients 9101 and 9102, and the date box keeps
                     ' Today. Of the cash rows, 9302 belongs to 9103 and 9303 is old, which leaves
                     ' only 9301.
                     b.Z_C_Blod.SelectedIndex = 3
                     Open(Of frm_G_Naghd)(Sub(g)
                                              g.CHB_Date.Checked = True
                                              Rows = Listed(Sub() g.CmdReport_Click(g.CmdReport, EventArgs.Empty))
                                          End Sub)
                     b.CmdReport_Click(b.CmdReport_Naghd, EventArgs.Empty)
                 End Sub)
        Done()
        Assert.Equal({"9301", "Preview"}, Rows)
    End Sub

    <Fact>
    Public Sub Drug_Voucher_Report()
        Dim Rows As List(Of String) = Nothing
        Patients(Sub(b)
                     Open(Of frm_G_Daro)(Sub(g)
                                             g.CHB_Date.Checked = True
                                             ' Vouchers 9351 and 9353 are dated Today. Voucher
                                             ' 9352 is old and drops out.
                                             Rows = Listed(Sub() g.CmdReport_Click(g.CmdReport, EventArgs.Empty))
                                         End Sub)
                     b.CmdReport_Click(b.cmdReport_Daro, EventArgs.Empty)
                 End Sub)
        Done()
        Assert.Equal({"9351", "9353", "Preview"}, Rows)
        ' 90 and 9 are the Price_D and Price_M of voucher 9353, read from the cells the preview
        ' prints.
        Assert.Contains("مبلغ داروخانه: 90", Cells)
        Assert.Contains("مبلغ مددکاری: 9", Cells)
    End Sub

    <Fact>
    Public Sub Dialysis_Report()
        Dim Rows As List(Of String) = Nothing
        Open(Of frm_G_Dializ)(Sub(g)
                                  g.CHB_Contact.Checked = True
                                  ' The ID range 9601 to 9699 covers the Code_TM values of all
                                  ' three sessions. Session 9603, dated 1390/01/01, is dropped by
                                  ' the date box.
                                  g.Z_Bimar1.ID = 9601
                                  g.Z_Bimar2.ID = 9699
                                  g.CHB_Date.Checked = True
                                  Rows = Listed(Sub() g.CmdReport_Click(g.CmdReport, EventArgs.Empty))
                              End Sub)
        Menu(Main.Mt_G_Dializ)
        Done()
        Assert.Equal({"9601", "9602", "Preview"}, Rows)
    End Sub

    <Fact>
    Public Sub Store_Report()
        Dim Rows As List(Of String) = Nothing
        Open(Of frm_G_Anbar)(Sub(g)
                                 g.CHB_Date.Checked = True
                                 ' Vouchers 9701 and 9702 (1301/01/01 and 1301/01/02) fall inside
                                 ' the range. Voucher 9703 is dated 1301/02/01 and the 98xx
                                 ' vouchers are in month 3, so they fall outside.
                                 g.Z_Date1.Text = "1301/01/01"
                                 g.Z_Date2.Text = "1301/01/31"
                                 Rows = Listed(Sub() g.CmdReport_Click(g.CmdReport, EventArgs.Empty))
                             End Sub)
        Menu(Main.Mt_G_Anbar)
        Done()
        Assert.Equal({"9701", "9702", "Preview"}, Rows)
    End Sub

    <Fact>
    Public Sub Dialysis_Store_Report_Carries_The_Balance()
        Dim Rows As List(Of String) = Nothing
        Open(Of frm_G_Anbar_Dializ)(Sub(g)
                                        g.CHB_Date.Checked = True
                                        ' Voucher 9801 (+10, dated 1301/03/01) comes before the
                                        ' range, so its 10 carries in as the opening balance.
                                        ' Voucher 9802 (type -1, value 3) leaves 10 - 3 = 7, and
                                        ' 9803 (+5) gives 7 + 5 = 12. Column 9 therefore holds 10,
                                        ' 7 and 12, which sort to "10", "12", "7".
                                        g.Z_Date1.Text = "1301/03/05"
                                        g.Z_Date2.Text = "1301/03/31"
                                        g.CHB_Kala.Checked = True
                                        g.Z_Kala.ID = 9801
                                        Rows = Listed(Sub() g.CmdReport_Click(g.CmdReport, EventArgs.Empty), 9)
                                    End Sub)
        Menu(Main.Mt_G_Anbar_Dializ)
        Done()
        Assert.Equal({"10", "12", "7", "Preview"}, Rows)
    End Sub

    <Fact>
    Public Sub User_Activity_Report()
        Dim Rows As List(Of String) = Nothing
        Open(Of frm_ST_G_User)(Sub(g)
                                   ' With the code range 9401 to 9499 and the date box ticked,
                                   ' 9401 and 9402 pass. Entry 9403, dated 1390/01/01, does not.
                                   ' Column 6 holds the entry code.
                                   g.CHB_Delete.Checked = True
                                   g.TxTCode1.Text = "9401"
                                   g.TxTCode2.Text = "9499"
                                   g.CHB_Date.Checked = True
                                   Rows = Listed(Sub() g.CmdReport_Click(g.CmdReport, EventArgs.Empty), 6)
                               End Sub)
        Menu(Main.Mt_ST_U_Report)
        Done()
        Assert.Equal({"9401", "9402", "Preview"}, Rows)
        ' The list window and its preview are expected to carry the same caption.
        Assert.Equal("گزارش كاربران|گزارش كاربران", Titles)
    End Sub

    <Fact>
    Public Sub Print_Preview_And_Chart_Log_The_Report()
        ' The count of Noe_SU = 2 entries is taken before the reports run. The preview and the
        ' chart must each leave it higher than this.
        Dim Before As String = Find("Select Count(*) From User_Opr Where Noe_SU = 2")
        Dim Rows As List(Of String) = Nothing, Chart As Boolean
        Patients(Sub(b)
                     ' No blood or date filter is set here, so all three patients are listed.
                     Rows = Listed(Sub() b.CmdReport_Click(b.CmdReport, EventArgs.Empty))
                     Chart = Charted(Sub() b.CmdReport_Click(b.Cmd_Chart, EventArgs.Empty))
                 End Sub)
        Done()
        Assert.Equal({"9101", "9102", "9103", "Preview"}, Rows)
        Assert.True(Chart)
        Assert.True(Val(Find("Select Count(*) From User_Opr Where Noe_SU = 2")) > Val(Before))
    End Sub

    <Fact>
    Public Sub Patient_List_Exports_To_Csv()
        Dim File As String = IO.Path.Combine(IO.Path.GetTempPath, "ReportTests.csv")
        ' File.Delete does not throw when the file is absent. Removing the file first means a CSV
        ' left by an earlier run cannot pass this test.
        IO.File.Delete(File)
        Open(Of frm_MSH)(Sub(m)
                             ' "09120009" is the start of all three test patients' mobile numbers,
                             ' so the search keeps them.
                             m.txtFind.Text = "09120009"
                             Open(Of Form)(Sub(d)
                                               ' The file dialog's window is reached through its
                                               ' private owner field. Its file-name box and save
                                               ' button sit in private fields of the owner's base
                                               ' type, so they are set and clicked through
                                               ' reflection.
                                               Dim Owner As Object = d.GetType.GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(d)
                                               Dim Field = Function(n As String) Owner.GetType.BaseType.GetField(n, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Owner)
                                               CType(Field("fileNameComboBox"), ComboBox).Text = File
                                               CType(Field("openSaveButton"), Button).PerformClick()
                                           End Sub, Function(d) d.GetType.Name = "DialogForm")
                             m.cmdExcel_Click(m.cmdExcel, EventArgs.Empty)
                         End Sub)
        Menu(Main.Mt_T_Bimar)
        Dim Lines = IO.File.ReadAllLines(File)
        Done()
        ' Four lines are expected: one line ahead of the three matching patients, with 9102 on the
        ' third line.
        Assert.Equal(4, Lines.Length)
        Assert.Contains("""9102"",""Reza Karimi""", Lines(2))
    End Sub

End Class
