Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports AltaVia

' Jobs 6-15, the registers of the menu تعاریف: each opened the way the program opens it (the main
' window's menu item → Mdls_Amval.MDL_Form_SMA → frm_MSH → New/Edit → the edit form). A person first
' presses ذخیره on the empty form (refused with the program's message), then fills every box of every
' tab and saves; two records each; the first reopens with every box as typed, and a changed code
' renames its row. Needs the database fixture.
<Collection("Database")>
Public Class RegisterTests

    Private Shared ReadOnly Main As New MdiMainForm

    ' The boxes of a form that a person fills, tab pages and group boxes included.
    Private Shared Function Boxes_Of(ByVal C As Control) As IEnumerable(Of Control)
        Return C.Controls.Cast(Of Control).SelectMany(Function(x) If(TypeOf x Is UserControl OrElse TypeOf x Is ESH.Tools.Textbox OrElse TypeOf x Is ESH.Tools.ComboBox OrElse TypeOf x Is CheckBox OrElse TypeOf x Is RadioButton, {x}, Boxes_Of(x)))
    End Function

    ' What each box shows, one "name=value" a line.
    Private Shared Function Snap(ByVal F As Form) As String
        Return String.Join(vbLf, Boxes_Of(F).Select(Function(x) x.Name & "=" & CStr(If(TypeOf x Is CheckBox, CObj(x).Checked, If(TypeOf x Is RadioButton, CObj(x).Checked,
            If(TypeOf x Is Z_Select, CObj(x).Code, If(TypeOf x Is Z_SH OrElse TypeOf x Is ESH.Tools.Z_List OrElse TypeOf x Is ESH.Tools.Z_ACC, CObj(x).ID,
            If(TypeOf x Is ESH.Tools.Z_Price, CObj(x).z_Price, If(TypeOf x Is ESH.Tools.Z_Pic, CObj(x).Image IsNot Nothing, x.Text)))))))))
    End Function

    ' Types into every box a person can reach (ticks first, as they enable other boxes): text Seed
    ' marks, a valid national code, item Seed of each list, a date, a record of each picker.
    Private Shared Sub Fill(ByVal F As Form, ByVal Seed As Integer)
        Show_Tabs(F)
        For Each C As CheckBox In Boxes_Of(F).OfType(Of CheckBox).Concat(Boxes_Of(F).OfType(Of CheckBox)).Where(Function(x) x.Enabled)
            C.Checked = Seed Mod 2 = 1
        Next
        Dim Meli As String = Seed & "23456789"
        Dim S As Integer = Enumerable.Range(0, 9).Sum(Function(i) Val(Meli(i)) * (10 - i)) Mod 11
        Meli &= If(S < 2, S, 11 - S)
        For Each X As Control In Boxes_Of(F).Where(Function(b) b.Enabled AndAlso b.Name <> "txtCode")
            Select Case True
                Case TypeOf X Is ESH.Tools.Textbox
                    Dim T As ESH.Tools.Textbox = X
                    If T.ReadOnly Then Continue For
                    Select Case T.IS_Number
                        Case ESH.Tools.Textbox.Noe_Text.Text : T.Text = "ی" & Seed & X.Name
                        Case ESH.Tools.Textbox.Noe_Text.Code_Meli : T.Text = Meli
                        Case ESH.Tools.Textbox.Noe_Text.Persian : T.Text = "علی"
                        Case Else : T.Text = Seed & "23456789"
                    End Select
                    If T.MaxLength > 0 AndAlso T.Text.Length > T.MaxLength Then T.Text = T.Text.Substring(0, T.MaxLength)
                Case TypeOf X Is ESH.Tools.ComboBox
                    Dim B As ESH.Tools.ComboBox = X
                    B.SelectedIndex = Seed Mod B.Items.Count
                Case TypeOf X Is Z_Select
                    Dim Z As Z_Select = X
                    If Z.cmbList.Items.Count > 0 Then Z.cmbList.SelectedIndex = Seed Mod Z.cmbList.Items.Count
                Case TypeOf X Is Z_Date
                    X.Text = "1402/0" & Seed & "/1" & Seed
                Case TypeOf X Is Z_SH
                    Dim Z As Z_SH = X
                    Z.ID = Harness.Find("Select Max(" & Z.Name_Code & ") From " & Z.Name_Table)
                Case TypeOf X Is ESH.Tools.Z_Price
                    CObj(X).z_Price = Seed * 1000
                Case TypeOf X Is ESH.Tools.Z_List
                    CObj(X).ID = Seed & ",3"
                Case TypeOf X Is ESH.Tools.Z_ACC
                    CObj(X).ID = "10" & Seed
                Case TypeOf X Is ESH.Tools.Z_Pic
                    CObj(X).Image = New Bitmap(4 + Seed, 4)
            End Select
        Next
    End Sub

    ' Each tab page brought up once (its boxes load their lists), the first last.
    Private Shared Sub Show_Tabs(ByVal F As Form)
        For Each Tc As TabControl In All(F).OfType(Of TabControl)
            For i As Integer = Tc.TabCount - 1 To 0 Step -1
                Tc.SelectedIndex = i
                Application.DoEvents()
            Next
        Next
    End Sub

    Private Shared Function All(ByVal C As Control) As IEnumerable(Of Control)
        Return C.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    Private Shared Function Box(ByVal F As Form, ByVal Name As String) As Control
        Return All(F).First(Function(x) x.Name = Name)
    End Function

    ' Presses ذخیره; gives back the messages shown.
    Private Shared Function Save(ByVal F As Form) As List(Of String)
        Return Harness.Boxes("OK", Sub() CObj(F).CmdSave_Click(Nothing, EventArgs.Empty))
    End Function

    ' Act on the form T once Go opens it; a failure in Act closes the form and fails the test after Go.
    Private Shared Sub Run(Of T As Form)(ByVal Act As Action(Of T), ByVal Go As Action, Optional ByVal Which As Func(Of T, Boolean) = Nothing)
        Dim Ex As Exception = Nothing, Done As Boolean
        Harness.When_Open(Of T)(Sub(F)
                                    Done = True
                                    Try
                                        Act(F)
                                    Catch E As Exception
                                        Ex = E
                                    End Try
                                End Sub, Which)
        Go()
        If Ex IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Ex).Throw()
        Assert.True(Done, GetType(T).Name & " did not open")
    End Sub

    ' The main window's menu item opens its list; Act runs on it.
    Private Shared Sub Menu(ByVal Item As ToolStripMenuItem, ByVal Act As Action(Of frm_MSH))
        Run(Act, Sub() Item.PerformClick())
    End Sub

    ' New (Code 0) or Edit of the list's row Code opens the edit form T; Act runs on it.
    Private Shared Sub Open(Of T As Form)(ByVal L As frm_MSH, ByVal Code As Long, ByVal Act As Action(Of T))
        Run(Act, Sub()
                     If Code = 0 Then
                         L.cmdNew_Click(L.cmdNew, EventArgs.Empty)
                     Else
                         L.MSH.CurrentRowIndex = Array.FindIndex(L.MSH.Rows, Function(r) Val(r.Cells(0).Value) = Code)
                         L.cmdEdit_Click(L.cmdEdit, EventArgs.Empty)
                     End If
                 End Sub)
    End Sub

    ' In the list: New, ذخیره on the empty form (refused), Fill (and Extra), ذخیره; gives the code and
    ' what the boxes showed.
    Private Shared Function Add(Of T As Form)(ByVal L As frm_MSH, ByVal Seed As Integer, Optional ByVal Extra As Action(Of T) = Nothing) As Tuple(Of Long, String)
        Dim R As Tuple(Of Long, String) = Nothing
        Open(Of T)(L, 0, Sub(F)
                             Assert.Contains(Save(F), Function(m) m.Contains("را وارد كنيد"))
                             Assert.NotEqual(DialogResult.Yes, F.DialogResult)
                             Fill(F, Seed)
                             If Extra IsNot Nothing Then Extra(F)
                             R = Tuple.Create(CLng(Val(Box(F, "txtCode").Text)), Snap(F))
                             Assert.Empty(Save(F))
                             Assert.Equal(DialogResult.Yes, F.DialogResult)
                         End Sub)
        Assert.NotNull(R)
        Return R
    End Function

    ' Through the menu item's list: two records (Extra1/Extra2 run after filling); the first reopens
    ' showing every box as saved, and its code changed to a free one renames its row.
    Private Shared Sub Register(Of T As Form)(ByVal Item As ToolStripMenuItem, ByVal Table As String, ByVal Key As String,
                                              Optional ByVal Extra1 As Action(Of T) = Nothing, Optional ByVal Extra2 As Action(Of T) = Nothing)
        Menu(Item, Sub(L)
                       Dim A = Add(L, 1, Extra1)
                       Add(L, 2, Extra2)
                       Dim Code As Long = Val(Harness.Find("Select Max(" & Key & ") From " & Table)) + 10
                       Dim Seen As String = Nothing
                       Open(Of T)(L, A.Item1, Sub(F)
                                                  Seen = Snap(F)
                                                  Box(F, "txtCode").Text = Code
                                                  Assert.Empty(Save(F))
                                              End Sub)
                       Assert.Equal(A.Item2, Seen)
                       Assert.Equal("0", Harness.Find("Select Count(*) From " & Table & " Where " & Key & " = " & A.Item1))
                       Assert.Equal("1", Harness.Find("Select Count(*) From " & Table & " Where " & Key & " = " & Code))
                       Assert.Contains(L.MSH.Rows, Function(r) Val(r.Cells(0).Value) = Code)
                   End Sub)
    End Sub

    ' A record made through its own edit form (for a form that picks one); gives its code.
    Private Shared Function Made(ByVal F As Form) As Long
        Using F
            F.Show()
            Fill(F, 3)
            Dim Code As Long = Val(Box(F, "txtCode").Text)
            Assert.Empty(Save(F))
            Return Code
        End Using
    End Function

    ' Enter pressed in a box, as the keyboard does.
    Private Shared Sub Enter(ByVal C As Control)
        C.GetType.GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(C, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    <Fact>
    Public Sub Doctors()
        Register(Of frm_T_Doctor)(Main.Mt_T_Doctor, "T_Doctor", "Code_Dr")
    End Sub

    <Fact>
    Public Sub Hospitals()
        Register(Of frm_T_Hosbital)(Main.Mt_T_Hosbital, "T_Hosbital", "Code_HB")
    End Sub

    ' Deceased (with date, cause, note; the photo scanned through the photo box's scan button) and
    ' transferred; the number of family members is a number. An empty box on the medical tab brings
    ' that tab up with the message.
    <Fact>
    Public Sub Kidney_Patients()
        Made(New frm_T_Doctor(0))
        Made(New frm_T_Hosbital(0))
        Register(Of frm_T_Bimar)(Main.Mt_T_Bimar, "T_Bimaran", "Code_M",
            Sub(F)
                F.Z_Doctor.ID = "0"
                Assert.Contains(Save(F), Function(m) m.Contains("را وارد كنيد"))
                Assert.Same(F.TP_Pezeshk, F.TabControl1.SelectedTab)
                F.Radio_Fote.Checked = True
                Fill(F, 1)
                F.txtAele.Text = "4"
                F.Z_Pic1.Image = Nothing
                Run(Of frm_Scan)(Sub(S)
                                     S.lstDevices.SelectedIndex = 0
                                     S.cmdScan.PerformClick()
                                     S.CmdSave_Click(S.CmdSave, EventArgs.Empty)
                                 End Sub, Sub() All(F.Z_Pic1).OfType(Of ToolStrip).First.Items(1).PerformClick())
                Assert.NotNull(F.Z_Pic1.Image)
            End Sub,
            Sub(F)
                F.Radi_Ente.Checked = True
                Fill(F, 2)
                F.txtAele.Text = "5"
            End Sub)
    End Sub

    ' With a linked patient and every history box ticked, and without.
    <Fact>
    Public Sub Donors()
        Made(New frm_T_Doctor(0))
        Made(New frm_T_Hosbital(0))
        Made(New frm_T_Bimar(0))
        Register(Of frm_T_Ehda)(Main.Mt_T_Ehda, "T_Ehda", "Code_EH")
    End Sub

    <Fact>
    Public Sub Consent_Letters()
        Made(New frm_T_Doctor(0))
        Made(New frm_T_Ehda(0))
        Register(Of frm_T_Rezayat)(Main.Mt_T_Rezayat, "C_Rezayat", "Code_ER")
    End Sub

    <Fact>
    Public Sub Brain_Dead_Donors()
        Register(Of frm_T_Jasad)(Main.Mt_P_Jasad, "T_Jasad", "Code_J")
    End Sub

    ' Enter in the national-code box: a wrong code is told, a right one is not. The patient type box
    ' (نوع بیمار) is left empty: no column of T_Bimar_M holds it.
    <Fact>
    Public Sub Outpatients()
        Made(New frm_T_Doctor(0))
        Made(New frm_T_Hosbital(0))
        Register(Of frm_T_Bimar_M)(Main.Mt_P_Bimar_M, "T_Bimar_M", "Code_TM",
            Sub(F)
                F.Z_Select1.Code = 0
                Dim Right As String = F.txtCodeMeli.Text
                F.txtCodeMeli.Text = "1234567890"
                Assert.Contains(Harness.Boxes("OK", Sub() Enter(F.txtCodeMeli)), Function(m) m.Contains("كد ملی وارد شده صحيح نيست"))
                F.txtCodeMeli.Text = Right
                Assert.Empty(Harness.Boxes("OK", Sub() Enter(F.txtCodeMeli)))
            End Sub,
            Sub(F) F.Z_Select1.Code = 0)
    End Sub

    ' In the outpatients' list: the archive item on a row, ذخیره without a reason (refused), with a
    ' reason and a note; the row leaves the list.
    <Fact>
    Public Sub Archive_With_Reason()
        Made(New frm_T_Doctor(0))
        Made(New frm_T_Hosbital(0))
        Dim Codes = {Made(New frm_T_Bimar_M(0)), Made(New frm_T_Bimar_M(0))}
        Menu(Main.Mt_P_Bimar_M,
            Sub(L)
                For Each Code In Codes
                    L.MSH.CurrentRowIndex = Array.FindIndex(L.MSH.Rows, Function(r) Val(r.Cells(0).Value) = Code)
                    Dim Reason As Long
                    Run(Of frm_BGN)(
                        Sub(F)
                            Assert.Contains(Save(F), Function(m) m.Contains("را وارد كنيد"))
                            F.Z_SL_Elat.cmbList.SelectedIndex = Code Mod F.Z_SL_Elat.cmbList.Items.Count
                            Reason = F.Z_SL_Elat.Code
                            F.txtMatn.Text = "ی" & Code
                            Assert.Empty(Save(F))
                        End Sub, Sub() L.cmdBGN_Click(L.cmdBGN, EventArgs.Empty))
                    Assert.Equal("2," & Reason & ",ی" & Code, Harness.Find("Select ltrim(BGN) + ',' + ltrim(Code_SL_BGN) + ',' + Matn_BGN From T_Bimar_M Where Code_TM = " & Code))
                    Assert.DoesNotContain(L.MSH.Rows, Function(r) Val(r.Cells(0).Value) = Code)
                Next
            End Sub)
    End Sub

    ' From the cash-aid form's کارتکس button: the card of a patient with an aid, drug, cash, sent and
    ' received letter, lab, transplant, counselling and donor row shows each on its tab and prints the
    ' drugs, cash and transplant tabs; a patient without rows shows empty tabs and prints nothing.
    <Fact>
    Public Sub Kardex()
        Made(New frm_T_Doctor(0))
        Made(New frm_T_Hosbital(0))
        Dim Q As Long = Made(New frm_T_Bimar(0)), P As Long = Made(New frm_T_Bimar(0)), E As Long = Made(New frm_T_Ehda(0))
        For Each T In {"N_Komak,Code_NK,Price", "N_Daro,Code_DV,Price", "N_Naghd,Code_NP,IS_Pardakht", "AN_Send,Code_ANS,Code_TC", "AN_Recive,Code_ANR,Code_TC",
                       "C_Azmayesh,Code_CA,Date_EXP", "C_Peyvand,Code_PV,Code_EH", "C_Moshavere,Code_MV,Date_EXP"}
            Dim K = T.Split(","c)
            Assert.True(MdlsPoblic.ESH_Data.Sql_Command(Nothing, "Insert into " & K(0) & " (" & K(1) & ",Code_M," & K(2) & ") Select isnull(Max(" & K(1) & "),0)+1," & P & "," & If(K(2) = "Code_EH", E, 1) & " From " & K(0)))
        Next
        Assert.True(MdlsPoblic.ESH_Data.Sql_Command(Nothing, "Update N_Daro Set Price_D = 7, Price_M = 8 Where Code_M = " & P))
        Dim Cells As New List(Of String)
        Using N As New frm_A_Naghd(Z_SH.Noe_SMA.A_Naghd_Bimar)
            N.Show()
            For Each M In {P, Q}
                N.Z_Bimar.ID = M
                Run(Of frm_Kartex)(
                    Sub(K)
                        ' The card's boxes show what the patient's register form shows.
                        Show_Tabs(K)
                        Dim Card = Snap(K).Split(vbLf(0)), Reg As String()
                        Using B As New frm_T_Bimar(M)
                            B.Show()
                            Show_Tabs(B)
                            Reg = Snap(B).Split(vbLf(0))
                        End Using
                        Dim Common = Function(X As String(), Y As String()) X.Where(Function(a) Y.Any(Function(b) b.Split("="c)(0) = a.Split("="c)(0))).OrderBy(Function(a) a)
                        Assert.Equal(Common(Reg, Card), Common(Card, Reg))
                        Dim Printed As Integer = 0
                        Dim Preview As Action(Of Form) = Sub(R)
                                                             Printed += 1
                                                             Assert.NotEmpty(All(R).OfType(Of PictureBox))
                                                             Cells.AddRange(ReportTests.Printed(R))
                                                         End Sub
                        For Each Tp As TabPage In K.TabControl1.TabPages
                            K.TabControl1.SelectedTab = Tp
                            Application.DoEvents()
                            Dim G = All(Tp).OfType(Of ESH.Tools.ESHDataGridView).FirstOrDefault
                            If G IsNot Nothing Then Assert.Equal(If(M = Q, 0, If(Tp Is K.TP_Andikator, 2, 1)), G.RowCount)
                            If K.cmdPrint.Visible AndAlso M = P Then Run(Preview, Sub() K.cmdPrint.PerformClick(), Function(R) R.Owner Is K)
                            If K.cmdPrint.Visible AndAlso M = Q Then Harness.When_Open(Preview, Function(R) R.Owner Is K) : K.cmdPrint.PerformClick()
                        Next
                        Assert.Equal(If(M = Q, 0, 3), Printed)
                    End Sub, Sub() N.cmdKartex.PerformClick())
            Next
        End Using
        ' The drug vouchers print each share in its own column.
        Assert.Contains("مبلغ داروخانه: 7", Cells)
        Assert.Contains("مبلغ مددکاری: 8", Cells)
    End Sub

    ' A new patient or donor under a taken code, or one whose code is changed to a taken one, is
    ' refused with the program's message; the rows stay as they were.
    <Fact>
    Public Sub Taken_Codes_Are_Refused()
        Made(New frm_T_Doctor(0))
        Made(New frm_T_Hosbital(0))
        For Each T In {"T_Bimaran Where Code_M", "T_Ehda Where Code_EH"}
            Dim Make As Func(Of Long, Form) = Function(c) If(T.StartsWith("T_Bimaran"), CType(New frm_T_Bimar(c), Form), New frm_T_Ehda(c))
            Dim A As Long = Made(Make(0)), B As Long = Made(Make(0))
            For Each Code In {0, B}
                Using F = Make(Code)
                    F.Show()
                    Fill(F, 3)
                    Box(F, "txtCode").Text = A
                    Assert.Contains(Save(F), Function(m) m.Contains("اين كد قبلا ثبت شده است"))
                    Assert.NotEqual(DialogResult.Yes, F.DialogResult)
                End Using
            Next
            Assert.Equal("2", Harness.Find("Select Count(*) From " & T & " In (" & A & "," & B & ")"))
        Next
    End Sub

    ' Every pick list of the registers offers the SUB_Child values of its category, in order.
    <Fact>
    Public Sub Pick_Lists()
        For Each F As Form In {New frm_T_Doctor(0), New frm_T_Hosbital(0), New frm_T_Bimar(0), New frm_T_Ehda(0), New frm_T_Rezayat(0),
                               New frm_T_Jasad(0), New frm_T_Bimar_M(0), New frm_BGN("T_Bimar_M", "Code_TM", 0, "")}
            Using F
                F.Show()
                Show_Tabs(F)
                For Each Z In Boxes_Of(F).OfType(Of Z_Select)
                    Dim Dt As New DataTable
                    Assert.True(MdlsPoblic.ESH_Data.Open_Data(F, Dt, "Select Name_SC From SUB_Child Where Noe_SC = " & Z.Value & " Order By ID_SC"))
                    Assert.NotEmpty(Z.cmbList.Items)
                    Assert.Equal(Dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))), Z.cmbList.Items.Cast(Of String))
                Next
            End Using
        Next
    End Sub

End Class
