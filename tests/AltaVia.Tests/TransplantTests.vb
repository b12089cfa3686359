Imports System.Linq
Imports AltaVia

' The menu پیوند: permits, transplants and rejections through their lists (MDL_Form_SMA →
' frm_MSH → New), the offer of a donor to a hospital and the proposed list of candidates.
<Collection("Database")>
Public Class TransplantTests

    ''' <summary>
    ''' Taken from ClinicalTests, whose form is passed as the owner of the direct SQL command that
    ''' inserts this class's rows.
    ''' </summary>
    Private Shared ReadOnly Owner As Form = ClinicalTests.Owner

    ' Besides ClinicalTests.People: hospital 1801, the deceased 1801 (O+), donor 1801 (A+) and three
    ' dialysis patients with deposits: 1801 A+ 1,000,000 in 1400, 1802 AB- 3,000,000 in 1402 (the higher
    ' score, months × millions), 1803 B+ 5,000,000 in 1401 (no match for an A donor).
    Private Shared Sub Donors()
        ' ClinicalTests.People runs on every call, before the guard below. So doctor 1701,
        ' patients 1701 and 1702 and the other shared rows exist even when this class's rows are
        ' already in place.
        ClinicalTests.People()
        ' Hospital 1801 goes in the same batch as every other row here. Finding it means the whole
        ' set exists, so each test can call Donors without inserting duplicate keys.
        If Harness.Find("Select Count(*) From T_Hosbital Where Code_HB = 1801") <> "0" Then Exit Sub
        Dim S As String = "Insert Into T_Hosbital (Code_HB,Name_HB,BGN) Values (1801,'Imam',1);" &
            "Insert Into T_Jasad (Code_J,Name_J,Fame_J,GR_Blode,GR_Erhash) Values (1801,'Jasad','One','O','+');" &
            "Insert Into T_Ehda (Code_EH,Name_EH,Fame_EH,GR_Blode,GR_Erhash) Values (1801,'Nima','Ehda','A','+');"
        ' Each entry is code, blood group, Rh, date and deposit, split on commas; the group, Rh
        ' and date keep their quotes and go straight into the SQL. For
        ' "1802,'AB','-','1402/01/01',3000000", patient 1802 is AB- and gets unpaid deposit 1802
        ' of 3,000,000, dated like the patient's record.
        For Each P In {"1801,'A','+','1400/01/01',1000000", "1802,'AB','-','1402/01/01',3000000", "1803,'B','+','1401/01/01',5000000"}
            Dim V() As String = P.Split(","c)
            S &= "Insert Into T_Bimaran (Code_M,Name_M,Fame_M,BGN,IS_Sadat,GR_Blode,GR_Erhash,Date_M) Values (" & V(0) & ",'P" & V(0) & "','Fame',1,0," & V(1) & "," & V(2) & "," & V(3) & ");" &
                "Insert Into N_Naghd (Code_NP,Date_NP,Price,Code_M,IS_Pardakht,BGN) Values (" & V(0) & "," & V(3) & "," & V(4) & "," & V(0) & ",0,1);"
        Next
        ' All the inserts run as one batch, and the test fails here if the command reports
        ' failure.
        Assert.True(MdlsPoblic.ESH_Data.Sql_Command(Owner, S))
    End Sub

    ' The patients (of this class, 1801-1803) a candidates' grid shows, in its order.
    Private Shared Function Candidates(ByVal G As ESH.Tools.ESHDataGridView) As String
        ' Like "180#" keeps only 180 followed by one digit, so patients of other classes in the
        ' same grid drop out. The result is empty when none of 1801-1803 is listed.
        Return String.Join(" ", G.Rows.Select(Function(r) CStr(r.Cells("کد بیمار").Value)).Where(Function(c) c Like "180#"))
    End Function

    <Fact>
    Public Sub Transplant_Permits_For_Living_And_Brain_Dead_Donors()
        ' Codes gets each new record's number as the form shows it before saving, for the queries
        ' at the end. Picker gets whether the donor picker is enabled.
        Dim Codes As New List(Of Long), Picker As New List(Of Boolean)
        ' Every message box is answered OK and its text collected, so each refused save shows up
        ' in Seen.
        Dim Seen = Harness.Boxes("OK", Sub()
            Donors()
            For Each Living In {True, False}
                ' The menu click at the end of each pass opens the permits' list, and the action
                ' works on the new permit form.
                ClinicalTests.Arm(Of frm_C_Mojavez_P)(0, Sub(f)
                    Codes.Add(Val(f.txtCode.Text))
                    ' Back to a living donor with no named donor ticked: the donor picker stays off.
                    f.RadioButton2.Checked = True
                    f.RadioButton1.Checked = True
                    ' Expected False on both passes.
                    Picker.Add(f.Z_Ehda.Enabled)
                    ' The first save has a patient but no doctor, so it is refused with the doctor
                    ' message once per pass.
                    f.Z_Bimar.ID = If(Living, "1801", "1802")
                    f.CmdSave_Click(f.CmdSave, EventArgs.Empty)
                    f.Z_Doctor.ID = "1701"
                    ' The second save is the one stored: living gives kind 1 with named donor
                    ' 1801, brain-dead gives kind 3 with no named donor.
                    f.RadioButton1.Checked = Living
                    f.RadioButton2.Checked = Not Living
                    f.CHB_Ehda.Checked = Living
                    f.Z_Ehda.ID = "1801"
                    ' Index 9 is stored as priority 10, that is index plus one; the rejection test
                    ' shows index 4 stored as 5.
                    f.Z_C_Foriat.SelectedIndex = 9
                    f.CmdSave_Click(f.CmdSave, EventArgs.Empty)
                End Sub)
                ClinicalTests.Main.Mt_P_Mojavez.PerformClick()
            Next
        End Sub)
        Assert.Equal({"لطفا پزشک را وارد كنيد", "لطفا پزشک را وارد كنيد"}, ClinicalTests.Texts(Seen))
        Assert.Equal({False, False}, Picker)
        ' LTrim turns the numbers into text. A NULL column would make the whole concatenation
        ' NULL, so the brain-dead check tests Code_EH IS NULL in its Where instead.
        Assert.Equal("1801 1 1801 10", Harness.Find("Select LTrim(Code_M) + ' ' + LTrim(Noe_MP) + ' ' + LTrim(Code_EH) + ' ' + LTrim(Olaveiat_MP) From C_Mojavez Where Code_MP = " & Codes(0)))
        Assert.Equal("1802 3 10", Harness.Find("Select LTrim(Code_M) + ' ' + LTrim(Noe_MP) + ' ' + LTrim(Olaveiat_MP) From C_Mojavez Where Code_EH IS NULL AND Code_MP = " & Codes(1)))
    End Sub

    <Fact>
    Public Sub Transplant_Records_With_Their_Drug_List()
        Dim Codes As New List(Of Long)
        Dim Seen = Harness.Boxes("OK", Sub()
            Donors()
            For Each Living In {True, False}
                ClinicalTests.Arm(Of frm_C_Peyvand)(0, Sub(f)
                    Codes.Add(Val(f.txtCode.Text))
                    ' Patients 1701 and 1702 and donor 1701 come from ClinicalTests.People; the
                    ' deceased 1801 comes from Donors.
                    f.Z_Bimar.ID = If(Living, "1701", "1702")
                    f.Z_Doctor.ID = "1701"
                    f.Z_Sl_Peyvand.ID = 1601
                    f.RadioButton1.Checked = Living
                    f.RadioButton2.Checked = Not Living
                    ' Each pass gives both a living donor and a deceased. The saved row keeps only
                    ' the one that matches the kind, as the Code_EH and Code_J checks at the end
                    ' show.
                    f.Z_Ehda.ID = "1701"
                    f.Z_Jasad.ID = "1801"
                    f.Z_List_Daro.ID = "1271,1274"
                    ' No hospital is set yet, so this save is refused with the hospital message;
                    ' setting hospital 1801 lets the next save store the row.
                    f.CmdSave_Click(f.CmdSave, EventArgs.Empty)
                    f.Z_Hosbital.ID = "1801"
                    f.CmdSave_Click(f.CmdSave, EventArgs.Empty)
                End Sub)
                ClinicalTests.Main.Mt_P_Peyvand.PerformClick()
            Next
            ' Edit: the donor kind and the drugs come back.
            ClinicalTests.Arm(Of frm_C_Peyvand)(Codes(1), Sub(f) Assert.Equal("True 1801 1271,1274", f.RadioButton2.Checked & " " & f.Z_Jasad.ID & " " & f.Z_List_Daro.ID))
            ClinicalTests.Main.Mt_P_Peyvand.PerformClick()
        End Sub)
        Assert.Equal({"لطفا بیمارستان را وارد كنيد", "لطفا بیمارستان را وارد كنيد"}, ClinicalTests.Texts(Seen))
        ' The drug list is stored as the text given to the picker. No permit is linked, so Code_MP
        ' is NULL.
        Assert.Equal("1701 1701 1801 1271,1274", Harness.Find("Select LTrim(Code_M) + ' ' + LTrim(Code_EH) + ' ' + LTrim(Code_HB) + ' ' + Code_List_Daro From C_Peyvand Where Code_J IS NULL AND Code_MP IS NULL AND Code_PV = " & Codes(0)))
        Assert.Equal("1702 1801", Harness.Find("Select LTrim(Code_M) + ' ' + LTrim(Code_J) From C_Peyvand Where Code_EH IS NULL AND Code_PV = " & Codes(1)))
    End Sub

    <Fact>
    Public Sub Rejections_With_And_Without_Relisting()
        Dim Codes As New List(Of Long)
        Dim Seen = Harness.Boxes("OK", Sub()
            Donors()
            For Each Relist In {True, False}
                ClinicalTests.Arm(Of frm_C_Reject)(0, Sub(f)
                    Codes.Add(Val(f.txtCode.Text))
                    ' The relisting pass uses patient 1702, and the other pass uses 1701.
                    f.Z_Bimar.ID = If(Relist, "1702", "1701")
                    f.Z_Doctor.ID = "1701"
                    ' The reason 1781 is not set yet, so this save gets the rejection-reason
                    ' message.
                    f.CmdSave_Click(f.CmdSave, EventArgs.Empty)
                    f.Z_SL_Noe.ID = 1781
                    f.CHB_Bimar.Checked = Relist
                    ' Index 4 is saved as priority 5 when relisting; without relisting Olaviat_RJ
                    ' stays NULL, as asserted.
                    f.Z_C_Olaviat.SelectedIndex = 4
                    f.CmdSave_Click(f.CmdSave, EventArgs.Empty)
                End Sub)
                ClinicalTests.Main.Mt_P_Reject.PerformClick()
            Next
        End Sub)
        Assert.Equal({"لطفا علت رد پیوند را وارد كنيد", "لطفا علت رد پیوند را وارد كنيد"}, ClinicalTests.Texts(Seen))
        Assert.Equal("1702 1 5", Harness.Find("Select LTrim(Code_M) + ' ' + LTrim(IS_RJ) + ' ' + LTrim(Olaviat_RJ) From C_Reject Where Code_SL_Noe_RJ = 1781 AND Code_RJ = " & Codes(0)))
        Assert.Equal("1701 0", Harness.Find("Select LTrim(Code_M) + ' ' + LTrim(IS_RJ) From C_Reject Where Olaviat_RJ IS NULL AND Code_RJ = " & Codes(1)))
    End Sub

    <Fact>
    Public Sub Offer_Lists_Matching_Paying_Patients_Up_To_N()
        Dim Codes As New List(Of Long)
        Dim Lists As New List(Of String)
        Dim Seen = Harness.Boxes("OK", Sub()
            Donors()
            ' Top 1, the first candidate offered; then top 10, the second.
            For Row As Integer = 0 To 1
                ClinicalTests.Arm(Of frm_C_Offer)(0, Sub(f)
                    Codes.Add(Val(f.txtCode.Text))
                    ' The list is read after the donor is set. With N = 1 it holds only 1801, and
                    ' with N = 10 it holds both matching patients.
                    f.txtSN.Text = If(Row = 0, "1", "10")
                    f.Z_Ehda.ID = "1801"
                    Lists.Add(Candidates(f.MSH1))
                    ' Row 0 offers the first candidate, 1801. Row 1 offers the second, 1802, which
                    ' the last assertion checks.
                    f.MSH1.CurrentRowIndex = Row
                    f.cmd_ADD.PerformClick()
                    ' The laboratory 1802 is stored as Code_SL_List.
                    f.Z_SL_Labratovar.ID = 1802
                    f.CmdSave_Click(f.CmdSave, EventArgs.Empty)
                    f.Z_Hosbital.ID = "1801"
                    f.CmdSave_Click(f.CmdSave, EventArgs.Empty)
                End Sub)
                ClinicalTests.Main.Mt_P_List.PerformClick()
            Next
        End Sub)
        Assert.Equal({"لطفا بیمارستان را وارد كنيد", "لطفا بیمارستان را وارد كنيد"}, ClinicalTests.Texts(Seen))
        ' A+ donor: A+ and AB- patients match, by their last deposit first; B+ does not.
        Assert.Equal({"1801", "1801 1802"}, Lists)
        Assert.Equal("1801 1801 1801", Harness.Find("Select LTrim(Code_EH) + ' ' + LTrim(Code_M) + ' ' + LTrim(Code_HB) From C_Offer Where Code_SL_List = 1802 AND Code_Offer = " & Codes(0)))
        Assert.Equal("1802", Harness.Find("Select Code_M From C_Offer Where Code_Offer = " & Codes(1)))
    End Sub

    <Fact>
    Public Sub Proposed_List_Ranks_By_Score_And_Drops_Its_Table()
        Dim Shown As New List(Of String)
        ' Counts the work tables the proposed list creates: one while the form is open and none
        ' after it closes.
        Dim Work As String = "Select Count(*) From sys.tables Where name Like 'frm_C_List_JasadT_%'"
        Dim Seen = Harness.Boxes("OK", Sub()
            Donors()
            Harness.When_Open(Of frm_C_List_Jasad)(Sub(f)
                f.Z_Ehda.ID = "1801"
                ' Refresh fills MSH1 ranked by score, with 1802 before 1801.
                f.Cmd_Refresh.PerformClick()
                Shown.Add(Candidates(f.MSH1))
                ' Add moves the current first row, 1802. Add all then brings in 1801 after it
                ' without repeating 1802.
                f.cmd_ADD.PerformClick()
                Shown.Add(Candidates(f.MSH2))
                f.cmd_ADDALL.PerformClick()
                Shown.Add(Candidates(f.MSH2))
                f.MSH2.CurrentRowIndex = 0
                ' Deleting row 0 leaves 1801. Deleting all leaves no rows while the work table
                ' still exists, which gives "0 1".
                f.cmd_Del.PerformClick()
                Shown.Add(Candidates(f.MSH2))
                f.cmd_DellALL.PerformClick()
                Shown.Add(f.MSH2.RowCount & " " & Harness.Find(Work))
                ' "+": the patients' list, only those who match, picks one.
                Harness.When_Open(Of frm_MSH)(Sub(m)
                    ' The patients' list shows 1801 and 1802 but not the B+ 1803, and IndexOf
                    ' finds 1801's row for the pick.
                    Dim L = m.MSH.Rows.Select(Function(r) CStr(r.Cells(0).Value)).ToList
                    Shown.Add(String.Join(" ", L.Where(Function(c) c Like "180#")))
                    m.MSH.CurrentRowIndex = L.IndexOf("1801")
                    m.cmdSelect_Click(m.cmdSelect, EventArgs.Empty)
                End Sub)
                ' The handler above is registered before this press opens the patients' list; the
                ' picked 1801 lands in MSH2.
                f.CmdSNew_Click(f.CmdSNew, EventArgs.Empty)
                Shown.Add(Candidates(f.MSH2))
                ' Closing the form drops its work table, which the final count checks.
                f.CmdExit.PerformClick()
            End Sub)
            ClinicalTests.Main.Mt_P_List_Jasad.PerformClick()
        End Sub)
        ' No message box at all is expected on this path.
        Assert.Empty(Seen)
        ' Score: months since each deposit × its millions; the B+ patient does not match.
        Assert.Equal({"1802 1801", "1802", "1802 1801", "1801", "0 1", "1801 1802", "1801"}, Shown)
        Assert.Equal("0", Harness.Find(Work))
    End Sub

End Class
