Imports System.Drawing
Imports System.Linq
Imports AltaVia

' The menu عملیات: each screen opened by its menu item of the main window
' (MDL_Form_SMA → frm_MSH → New/Edit → the kind's form), filled, saved, read back; the totals and
' balances the forms show are taken from a later New of the same person.
<Collection("Database")>
Public Class CashTests

    ' A main window (the caller disposes it); once, patients, donors and dialysis patients
    ' 1516-1517 and doctor 1516.
    Friend Shared Function Menu() As MdiMainForm
        ' Logs in as admin only when another user is current. Assert.True makes a refused login
        ' fail the test here rather than later, when the menu clicks would run under that other
        ' user.
        If MdlsPoblic.ESH_User.z_User.Name_User <> "admin" Then Assert.True(MdlUser.Mdl_UserCheck(Nothing, "admin", "1234"))
        ' Doctor 1516 is inserted last, after every person row, so a count of "0" (Harness.Find
        ' returns text) means no seeding has run yet. Each test calls Menu, but the inserts run
        ' only once per database, and repeating them would fail on the existing codes.
        If Harness.Find("Select Count(*) From T_Doctor Where Code_Dr = 1516") = "0" Then
            ' Harness.Boxes answers each box with OK and returns the texts it saw. Assert.Empty
            ' makes a box raised during seeding fail the test.
            Assert.Empty(Harness.Boxes("OK", Sub()
                                                 ' Each code gets a patient, a donor and a dialysis
                                                 ' patient with that same code, so 1516 is valid in
                                                 ' every menu. The fathers Hasan and Reza are what
                                                 ' the patient and donor forms later show in xtxtAdd.
                                                 For Each C In {1516, 1517}
                                                     ' Three inserts go in one command string built from
                                                     ' the integer C, so the surnames are P1516, D1516,
                                                     ' T1516 and so on.
                                                     MdlsPoblic.ESH_Data.Sql_Command(Nothing, "Insert Into T_Bimaran (Code_M,Name_M,Fame_M,Name_Father,IS_Sadat,BGN) Values (" & C & ",'Ali','P" & C & "','Hasan',0,1);" &
                                                         "Insert Into T_Ehda (Code_EH,Name_EH,Fame_EH,Name_Father) Values (" & C & ",'Mina','D" & C & "','Reza');" &
                                                         "Insert Into T_Bimar_M (Code_TM,Name_M,Fame_M,Code_SL_Vaziat,BGN) Values (" & C & ",'Hadi','T" & C & "',1302,1)")
                                                 Next
                                                 MdlsPoblic.ESH_Data.Sql_Command(Nothing, "Insert Into T_Doctor (Code_Dr,Name_Dr,Fame_Dr,BGN) Values (1516,'Sara','Visit',1)")
                                             End Sub))
        End If
        ' The handler is added before Show, so disposing this window (the tests' Using blocks)
        ' also disposes every dialog collected in Left.
        Dim Main As New MdiMainForm
        AddHandler Main.Disposed, Sub()
                                      For Each F In Left
                                          F.Dispose()
                                      Next
                                      ' Left is Shared, so it is cleared here; otherwise the next
                                      ' test's window would dispose these forms a second time and
                                      ' the list would keep growing.
                                      Left.Clear()
                                  End Sub
        Main.Show()
        ' Lets the queued messages of Show run before the first menu click.
        Application.DoEvents()
        Return Main
    End Function

    ' The program's dialogs a test met: the program closes but does not dispose some of them (the
    ' garbage collector would, and Mono's finalizers of forms can crash the runner at its exit), so
    ' they are disposed with the test's main window.
    Private Shared ReadOnly Left As New List(Of Form)

    ' Harness.When_Open, keeping the form for disposal.
    Friend Shared Sub On_Open(Of T As Form)(ByVal Fill As Action(Of T))
        Harness.When_Open(Of T)(Sub(x)
                                    ' The form is listed before Fill runs, so it is still disposed
                                    ' with the main window when an assertion inside Fill throws.
                                    Left.Add(x)
                                    Fill(x)
                                End Sub)
    End Sub

    ' Makes the row Code the list's current row.
    Private Shared Sub Pick(ByVal m As frm_MSH, ByVal Code As Long)
        ' A linear search over the list's rows, comparing the first column through Val. If no row
        ' has Code, the loop ends with the last row current.
        For i As Integer = 0 To m.MSH.RowCount - 1
            m.MSH.CurrentRowIndex = i
            If Val(m.MSH.CurrentDataRow(0)) = Code Then Exit For
        Next
    End Sub

    ' Clicks Item (a menu item or shortcut); in the list it opens, New (Code 0) or Edit of the row
    ' Code opens T, where Fill acts.
    Friend Shared Sub Open(Of T As Form)(ByVal Item As Object, ByVal Code As Long, ByVal Fill As Action(Of T))
        ' The list form is kept for disposal. The handler for T is registered before New or Edit
        ' is clicked, so it is in place when that click opens T.
        On_Open(Of frm_MSH)(Sub(m)
                                Harness.When_Open(Of T)(Fill)
                                ' Code 0 means New. Exit Sub leaves only this lambda and skips the
                                ' row search.
                                If Code = 0 Then m.cmdNew_Click(m.cmdNew, EventArgs.Empty) : Exit Sub
                                Pick(m, Code)
                                m.cmdEdit_Click(m.cmdEdit, EventArgs.Empty)
                            End Sub)
        ' Item is typed Object, so PerformClick is late bound: a ToolStripItem menu entry and a
        ' shortcut Button both work. The handlers above fire while this click opens the list.
        Item.PerformClick()
    End Sub

    ' Clicks Item and, in the list it opens, حذف on the row Code (the caller's Harness.Boxes answers).
    Friend Shared Sub Delete(ByVal Item As Object, ByVal Code As Long)
        ' Same flow as Open, except that no T handler is armed and the selected row is deleted;
        ' the confirmation box is answered by the caller's Harness.Boxes.
        On_Open(Of frm_MSH)(Sub(m)
                                Pick(m, Code)
                                m.cmdDelete_Click(m.cmdDelete, EventArgs.Empty)
                            End Sub)
        Item.PerformClick()
    End Sub

    ' The messages of the boxes Harness.Boxes saw, without their titles.
    Friend Shared Function Texts(ByVal Seen As List(Of String)) As String()
        ' Keeps the text after the first line feed. For "Title" & vbLf & "Msg" the result is
        ' "Msg". With no line feed, IndexOf gives -1, so the whole string is kept.
        Return Seen.Select(Function(s) s.Substring(s.IndexOf(vbLf) + 1)).ToArray
    End Function

    ' Presses the form's ذخیره (its CmdSave_Click, as the button does).
    Friend Shared Sub Save(ByVal f As Object)
        ' Late bound like Open. Controls.Find searches all child controls, so a CmdSave nested in
        ' a panel is found and passed as the sender. With no such control, (0) throws.
        f.CmdSave_Click(CType(f, Form).Controls.Find("CmdSave", True)(0), EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub Cash_Aid_Words_Total_And_Last_Payment()
        Using M = Menu()
            ' The same steps run once through the patient menu and once through the donor menu.
            ' Both open frm_A_Naghd, and only the column checked at the end differs.
            For Each Item In {M.Mt_A_Naghd, M.Mt_A_Naghd_Ehda}
                Dim Codes As New List(Of Long), Shown As New List(Of String), Words As String = ""
                ' Seen collects the boxes of the whole sequence: two News, one Edit and one
                ' read-only New.
                Dim Seen = Harness.Boxes("OK", Sub()
                                                   For Each Price In {500000, 200000}
                                                       Open(Of frm_A_Naghd)(Item, 0, Sub(f)
                                                                                         ' The new record's code is read before anything is
                                                                                         ' filled, so Codes(0) and Codes(1) are the 500000
                                                                                         ' and 200000 records.
                                                                                         Codes.Add(Val(f.txtCode.Text))
                                                                                         ' Choosing person 1516 fills the info fields. Shown
                                                                                         ' records the father, the balance (xTxtMande), the
                                                                                         ' last payment and its code: "Hasan 0 0 " before any
                                                                                         ' payment, then the first record's 500000 on the
                                                                                         ' second New.
                                                                                         f.Z_Bimar.ID = "1516"
                                                                                         Shown.Add(f.xtxtAdd.Text & " " & f.xTxtMande.z_Price & " " & f.xtxtPrice.z_Price & " " & f.xTXTCode.Text)
                                                                                         f.Z_SL_Sandogh.ID = 1411
                                                                                         f.Z_Sl_Komak.ID = 1401
                                                                                         ' Only the first record is saved before an amount is
                                                                                         ' entered. That produces the single box the test
                                                                                         ' expects, and the second record goes straight to
                                                                                         ' its amount.
                                                                                         If Price = 500000 Then Save(f)
                                                                                         f.Z_Price_Vahed.z_Price = Price
                                                                                         ' Words is overwritten on each pass, so it ends with
                                                                                         ' the text of the second amount, 200000.
                                                                                         Words = f.lblHorof.Text
                                                                                         Save(f)
                                                                                     End Sub)
                                                   Next
                                                   ' Edit: the first row opens with its amount, lowered to 400000.
                                                   Open(Of frm_A_Naghd)(Item, Codes(0), Sub(f)
                                                                                            ' The edited record must come back with its 500000
                                                                                            ' and person 1516.
                                                                                            Shown.Add(f.Z_Price_Vahed.z_Price & " " & f.Z_Bimar.ID)
                                                                                            f.Z_Price_Vahed.z_Price = 400000
                                                                                            Save(f)
                                                                                        End Sub)
                                                   ' This New is never saved; it only reads the balance
                                                   ' after the edit. 400000 + 200000 gives 600000,
                                                   ' whereas 700000 would mean the edit had added a row
                                                   ' instead of replacing the amount.
                                                   Open(Of frm_A_Naghd)(Item, 0, Sub(f)
                                                                                     f.Z_Bimar.ID = "1516"
                                                                                     Shown.Add(f.xTxtMande.z_Price.ToString)
                                                                                 End Sub)
                                               End Sub)
                Assert.Equal({"لطفا مبلغ را وارد كنيد"}, Texts(Seen))
                Assert.Equal("دویست هزار ریال", Words)
                ' Donors' father is Reza (seeded in Menu), so the expected strings swap Hasan for
                ' Reza on the donor pass.
                Assert.Equal({"Hasan 0 0 ", "Hasan 500000 500000 " & Codes(0), "500000 1516", "600000"}.Select(Function(s) s.Replace("Hasan", If(Item Is M.Mt_A_Naghd, "Hasan", "Reza"))), Shown)
                Dim Col As String = If(Item Is M.Mt_A_Naghd, "Code_M", "Code_EH")
                ' Restricting the sum to the two codes of this pass keeps rows saved by earlier
                ' runs out of it: 400000 + 200000 = 600000.
                Assert.Equal("600000", Harness.Find("Select Sum(Price) From N_Komak Where " & Col & " = 1516 AND Code_SL_Komak = 1401 AND Code_NK In (" & Codes(0) & "," & Codes(1) & ")"))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Drug_Vouchers_Three_Amounts_And_Image()
        Using M = Menu()
            For Each Item In {M.Mt_A_Daro_B, M.Mt_A_Daro_Ehda}
                Dim Code As Long, Shown As New List(Of String)
                Dim Seen = Harness.Boxes("OK", Sub()
                                                   Open(Of frm_A_Daro)(Item, 0, Sub(f)
                                                                                    Code = Val(f.txtCode.Text)
                                                                                    f.Z_Bimar.ID = "1516"
                                                                                    ' Saving before a drugstore is chosen gives the one
                                                                                    ' expected box; the three amounts are entered
                                                                                    ' afterwards.
                                                                                    f.Z_Sl_Komak.ID = 1451
                                                                                    Save(f)
                                                                                    f.Z_SL_DrugStore.ID = 1421
                                                                                    f.Z_Price_Anjoman.z_Price = 300000
                                                                                    f.Z_Price_Daro.z_Price = 50000
                                                                                    f.Z_Price_Madad.z_Price = 20000
                                                                                    ' Each of the three amount fields has its own words
                                                                                    ' label: lblHorof1 for Price_Anjoman, 2 for
                                                                                    ' Price_Daro, 3 for Price_Madad.
                                                                                    Shown.Add(f.lblHorof1.Text & "|" & f.lblHorof2.Text & "|" & f.lblHorof3.Text)
                                                                                    ' The 40x30 image is saved with the record. Its
                                                                                    ' width, read back on Edit, shows that the picture
                                                                                    ' was both stored and loaded.
                                                                                    f.Z_Pic1.Image = New Bitmap(40, 30)
                                                                                    Save(f)
                                                                                End Sub)
                                                   Open(Of frm_A_Daro)(Item, 0, Sub(f)
                                                                                    f.Z_Bimar.ID = "1516"
                                                                                    ' The next New shows 300000 as both balance and last
                                                                                    ' payment, so only Price_Anjoman counts toward them,
                                                                                    ' not the 50000 or the 20000.
                                                                                    Shown.Add(f.xTxtMande.z_Price & " " & f.xtxtPrice.z_Price & " " & f.xTXTCode.Text)
                                                                                End Sub)
                                                   Open(Of frm_A_Daro)(Item, Code, Sub(f) Shown.Add(f.Z_Bimar.ID & " " & f.Z_Price_Daro.z_Price & " " & f.Z_Pic1.Image.Width))
                                               End Sub)
                Assert.Equal({"لطفا داروخانه را وارد كنيد"}, Texts(Seen))
                Assert.Equal({"سیصد هزار ریال|پنجاه هزار ریال|بیست هزار ریال", "300000 300000 " & Code, "1516 50000 40"}, Shown)
                Dim Col As String = If(Item Is M.Mt_A_Daro_B, "Code_M", "Code_EH")
                ' LTrim turns each number into text so the three columns can be joined and checked
                ' with a single Find.
                Assert.Equal("300000,50000,20000", Harness.Find("Select LTrim(Price) + ',' + LTrim(Price_D) + ',' + LTrim(Price_M) From N_Daro Where " & Col & " = 1516 AND Code_DV = " & Code))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Visit_Fees_From_The_Four_Payer_Kinds()
        Using M = Menu()
            Dim Codes As New List(Of Long), Shown As String = ""
            Dim Seen = Harness.Boxes("OK", Sub()
                                               ' One record is saved for each payer kind, selected
                                               ' through RadioButton1 to RadioButton4.
                                               For k As Integer = 1 To 4
                                                   ' K1 is a per-pass copy of k, so the lambda uses
                                                   ' this pass's value whenever it runs.
                                                   Dim K1 As Integer = k
                                                   Open(Of frm_A_Visit)(M.Mt_A_Visit, 0, Sub(f)
                                                                                             Codes.Add(Val(f.txtCode.Text))
                                                                                             f.Z_SL_Sandogh.ID = 1411
                                                                                             f.Z_SL_Visit.ID = 1812
                                                                                             ' The price 100000 × K1 ties each stored row to its
                                                                                             ' kind in the final check; for example, kind 3
                                                                                             ' stores 300000.
                                                                                             f.Z_Price_Vahed.z_Price = 100000 * K1
                                                                                             CType(f.Controls.Find("RadioButton" & K1, True)(0), RadioButton).Checked = True
                                                                                             Select Case K1
                                                                                                 ' Kind 1 is saved before a doctor is chosen, giving
                                                                                                 ' the first expected box. Kind 2 is saved with a
                                                                                                 ' doctor but no donor, giving the second; the donor
                                                                                                 ' is set afterwards. Kinds 3 and 4 raise no box.
                                                                                                 Case 1 : f.Z_Bimar.ID = "1516" : Save(f)
                                                                                                 Case 2 : f.Z_Doctor.ID = "1516" : Save(f) : f.Z_Ehda.ID = "1516"
                                                                                                 Case 3 : f.txtAzad.Text = "Walker"
                                                                                                 Case 4 : f.Z_Bimar_T.ID = "1516"
                                                                                             End Select
                                                                                             ' Every kind gets doctor 1516 before the final save,
                                                                                             ' including kind 2, which already had one.
                                                                                             f.Z_Doctor.ID = "1516"
                                                                                             Save(f)
                                                                                         End Sub)
                                               Next
                                               ' The free-text payer (the third record) must reopen
                                               ' with its radio button, name, price and doctor.
                                               Open(Of frm_A_Visit)(M.Mt_A_Visit, Codes(2), Sub(f) Shown = f.RadioButton3.Checked & " " & f.txtAzad.Text & " " & f.Z_Price_Vahed.z_Price & " " & f.Z_Doctor.ID)
                                           End Sub)
            Assert.Equal({"لطفا پزشک را وارد كنيد", "لطفا  را وارد كنيد"}, Texts(Seen))
            Assert.Equal("True Walker 300000 1516", Shown)
            ' The IsNull defaults turn the unused payer columns into 0 or an empty string, so each
            ' row reads as kind, patient, donor, free name, dialysis patient, price.
            Dim Payer = "Select LTrim(IS_Madad) + ',' + LTrim(IsNull(Code_M,0)) + ',' + LTrim(IsNull(Code_EH,0)) + ',' + IsNull(Azad,'') + ',' + LTrim(IsNull(Code_TM,0)) + ',' + LTrim(Price) From N_Visit Where Code_NV = "
            Assert.Equal({"1,1516,0,,0,100000", "2,0,1516,,0,200000", "3,0,0,Walker,0,300000", "4,0,0,,1516,400000"}, Codes.Select(Function(c) Harness.Find(Payer & c)))
        End Using
    End Sub

    <Fact>
    Public Sub Trust_Receipts_And_Payments_Move_The_Balance()
        Using M = Menu()
            ' Each pair is a receipt menu and a payment menu, first for patients and then for
            ' donors. All of them open frm_N_Naghd.
            For Each Items In {New ToolStripItem() {M.Mt_A_Daryaft_B, M.Mt_A_Pardakht_B}, New ToolStripItem() {M.Mt_A_Daryaft_E, M.Mt_A_Pardakht_E}}
                Dim Codes As New List(Of Long), Shown As New List(Of String)
                Dim Seen = Harness.Boxes("OK", Sub()
                                                   ' 1000000 is a receipt and 300000 a payment; 0 is a
                                                   ' third New that is never saved and only reads the
                                                   ' balances.
                                                   For Each Price In {1000000, 300000, 0}
                                                       Open(Of frm_N_Naghd)(Items(If(Price = 1000000, 0, 1)), 0, Sub(f)
                                                                                                                      Codes.Add(Val(f.txtCode.Text))
                                                                                                                      f.Z_Bimar.ID = "1516"
                                                                                                                      ' Shown records balance, total received and total
                                                                                                                      ' paid. After the receipt: 1000000, 1000000, 0.
                                                                                                                      ' After the payment: 1000000 − 300000 = 700000,
                                                                                                                      ' 1000000, 300000.
                                                                                                                      Shown.Add(f.xTxtMande.z_Price & " " & f.xtxtPrice2.z_Price & " " & f.xtxtPrice.z_Price)
                                                                                                                      If Price = 0 Then Exit Sub
                                                                                                                      f.Z_SL_Sandogh.ID = 1411
                                                                                                                      f.Z_Sl_Komak.ID = 1431
                                                                                                                      ' Only the receipt is saved once before its amount,
                                                                                                                      ' giving the one expected box.
                                                                                                                      If Price = 1000000 Then Save(f)
                                                                                                                      ' Checkbox2 is ticked only on the payment. The Edit
                                                                                                                      ' below reads it back as True, with benefactor 1441.
                                                                                                                      f.Checkbox2.Checked = (Price = 300000)
                                                                                                                      f.Z_SL_Khayer.ID = 1441
                                                                                                                      f.Z_Price_Vahed.z_Price = Price
                                                                                                                      f.Z_Pic1.Image = New Bitmap(40, 30)
                                                                                                                      Save(f)
                                                                                                                  End Sub)
                                                   Next
                                                   ' Image?.Width yields Nothing instead of throwing
                                                   ' when no picture loads, so a missing image fails
                                                   ' the comparison rather than the lambda.
                                                   Open(Of frm_N_Naghd)(Items(1), Codes(1), Sub(f) Shown.Add(f.Checkbox2.Checked & " " & f.Z_SL_Khayer.ID & " " & f.Z_Price_Vahed.z_Price & " " & f.Z_Pic1.Image?.Width))
                                               End Sub)
                Assert.Equal({"لطفا مبلغ را وارد كنيد"}, Texts(Seen))
                Assert.Equal({"0 0 0", "1000000 1000000 0", "700000 1000000 300000", "True 1441 300000 40"}, Shown)
                Dim Col As String = If(Items(0) Is M.Mt_A_Daryaft_B, "Code_M", "Code_EH")
                ' A minimum of 0 and a maximum of 1 show that rows of both directions, receipt and
                ' payment, exist for this person.
                Assert.Equal("0,1", Harness.Find("Select LTrim(Min(IS_Pardakht)) + ',' + LTrim(Max(IS_Pardakht)) From N_Naghd Where " & Col & " = 1516"))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Social_Work_Aid_With_And_Without_Benefactor()
        Using M = Menu()
            For Each Item In {M.Mt_A_Madad_B, M.Mt_A_Madad_E}
                Dim Codes As New List(Of Long), Shown As New List(Of String)
                Dim Seen = Harness.Boxes("OK", Sub()
                                                   ' 250000 is saved without a benefactor and 150000
                                                   ' with one; 0 only reads the balance.
                                                   For Each Price In {250000, 150000, 0}
                                                       Open(Of frm_M_Naghd)(Item, 0, Sub(f)
                                                                                         Codes.Add(Val(f.txtCode.Text))
                                                                                         f.Z_Bimar.ID = "1516"
                                                                                         ' On the read-only pass the last amount is left out,
                                                                                         ' so the entry is father plus balance: 250000 +
                                                                                         ' 150000 = 400000.
                                                                                         Shown.Add(f.xtxtAdd.Text & " " & f.xTxtMande.z_Price & If(Price = 0, "", " " & f.xtxtPrice.z_Price))
                                                                                         If Price = 0 Then Exit Sub
                                                                                         f.Z_Sl_Komak.ID = 1431
                                                                                         f.Z_Price_Vahed.z_Price = Price
                                                                                         ' The first record is saved before a social worker
                                                                                         ' is chosen, which gives the first expected box.
                                                                                         If Price = 250000 Then Save(f)
                                                                                         f.Z_SL_Madad.ID = 1461
                                                                                         f.Checkbox2.Checked = (Price = 150000)
                                                                                         ' The second record is saved while ticked but before
                                                                                         ' a benefactor is chosen, which gives the second
                                                                                         ' box.
                                                                                         If f.Checkbox2.Checked Then Save(f)
                                                                                         ' Both records get benefactor 1442, yet the final
                                                                                         ' count expects exactly one row without a
                                                                                         ' benefactor: the unticked first record is stored
                                                                                         ' with none.
                                                                                         f.Z_SL_Khayer.ID = 1442
                                                                                         Save(f)
                                                                                     End Sub)
                                                   Next
                                                   Open(Of frm_M_Naghd)(Item, Codes(1), Sub(f) Shown.Add(f.Checkbox2.Checked & " " & f.Z_SL_Khayer.ID & " " & f.Z_Price_Vahed.z_Price))
                                               End Sub)
                Dim Father As String = If(Item Is M.Mt_A_Madad_B, "Hasan", "Reza")
                Assert.Equal({"لطفا مددکار را وارد كنيد", "لطفا نام خیر را وارد كنيد"}, Texts(Seen))
                Assert.Equal({Father & " 0 0", Father & " 250000 250000", Father & " 400000", "True 1442 150000"}, Shown)
                Dim Col As String = If(Item Is M.Mt_A_Madad_B, "Code_M", "Code_EH")
                Assert.Equal("1", Harness.Find("Select Count(*) From M_Naghd Where " & Col & " = 1516 AND Code_SL_Khayer Is Null"))
            Next
        End Using
    End Sub

End Class
