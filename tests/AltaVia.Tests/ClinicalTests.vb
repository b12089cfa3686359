Imports System.Linq
Imports AltaVia

' The menu آزمایشات و مشاوره ها: each screen opened as its menu item (or shortcut) opens it,
' Mdls_Amval.MDL_Form_SMA → frm_MSH → New/Edit → the kind's form, filled and saved, then the table read.
<Collection("Database")>
Public Class ClinicalTests

    ''' <summary>
    ''' The form passed to Sql_Command as its first argument when seeding.
    ''' </summary>
    Friend Shared ReadOnly Owner As Form = AltaVia.My.MyProject.Forms.frm_ST_Load

    ' Doctor 1701, patients 1701-1702, donor 1701, dialysis patient 1701, lab tests 1701 (number,
    ' 15-45 mg/dL) and 1702 (negative/positive, normal negative).
    Friend Shared Sub People()
        ' Doctor 1701 goes in the same batch as the other rows, so its presence means the seed has
        ' run; every test calls People.
        If Harness.Find("Select Count(*) From T_Doctor Where Code_Dr = 1701") <> "0" Then Exit Sub
        ' Urea is kind 2 with the 15-45 range that the detail dialog must show. HBsAg is kind 0,
        ' with zero bounds.
        Assert.True(MdlsPoblic.ESH_Data.Sql_Command(Owner, "Insert Into T_Doctor (Code_Dr,Name_Dr,Fame_Dr,BGN) Values (1701,'Sara','Labi',1);" &
            "Insert Into T_Bimaran (Code_M,Name_M,Fame_M,BGN,IS_Sadat) Values (1701,'Ali','One',1,0);Insert Into T_Bimaran (Code_M,Name_M,Fame_M,BGN,IS_Sadat) Values (1702,'Reza','Two',1,0);" &
            "Insert Into T_Ehda (Code_EH,Name_EH,Fame_EH) Values (1701,'Mina','Donor');Insert Into T_Bimar_M (Code_TM,Name_M,Fame_M,BGN,Code_SL_Vaziat) Values (1701,'Hadi','Dializ',1,1301);" &
            "Insert Into C_Azmayesh_Noe (Code_CAN,Name_CAN,Noe_CAN,Code_SL_Vahed,Min_Can,Max_Can,Normal_Can,BGN) Values (1701,'Urea',2,1751,15,45,'',1);" &
            "Insert Into C_Azmayesh_Noe (Code_CAN,Name_CAN,Noe_CAN,Code_SL_Vahed,Min_Can,Max_Can,Normal_Can,BGN) Values (1702,'HBsAg',0,1751,0,0,'',1)"))
    End Sub

    ' Acts on the list once MDL_Form_SMA (or a shortcut) has opened it: New (Code 0) or Edit of the
    ' row Code opens the kind's form T, where Fill acts.
    Friend Shared Sub Arm(Of T As Form)(ByVal Code As Long, ByVal Fill As Action(Of T))
        ' Unlike CashTests.Open, this only arms the handlers and keeps no form. The caller clicks
        ' the menu item or shortcut afterwards, and the T handler is armed before New or Edit
        ' opens T.
        Harness.When_Open(Of frm_MSH)(Sub(m)
            Harness.When_Open(Of T)(Fill)
            If Code = 0 Then m.cmdNew_Click(m.cmdNew, EventArgs.Empty) : Exit Sub
            ' If no row has Code, the last row stays current and Edit opens it.
            For i As Integer = 0 To m.MSH.RowCount - 1
                m.MSH.CurrentRowIndex = i
                If Val(m.MSH.CurrentDataRow(0)) = Code Then Exit For
            Next
            m.cmdEdit_Click(m.cmdEdit, EventArgs.Empty)
        End Sub)
    End Sub

    ' The messages of the boxes Harness.Boxes saw, without their titles.
    Friend Shared Function Texts(ByVal Seen As List(Of String)) As String()
        ' Text after the first line feed; with none, the whole string is kept.
        Return Seen.Select(Function(s) s.Substring(s.IndexOf(vbLf) + 1)).ToArray
    End Function

    ' The main window (opened once, behind the lock): its menu items and shortcuts open the screens.
    Private Shared Main_Form As MdiMainForm
    Friend Shared Function Main() As MdiMainForm
        ' Created and shown on first use, then shared by every test in this class; DoEvents lets
        ' Show finish before any click.
        If Main_Form Is Nothing Then Main_Form = New MdiMainForm : Main_Form.Show() : Application.DoEvents()
        Return Main_Form
    End Function

    <Fact>
    Public Sub Lab_Test_Types_From_The_Shortcut()
        Dim Codes As New List(Of Long)
        Dim Seen = Harness.Boxes("OK", Sub()
            ' A number test with its range (refused first without a unit), then a
            ' negative/positive one whose normal result is Positive.
            For Each Noe As Integer In {2, 0}
                Arm(Of frm_C_Azmayesh_Noe)(0, Sub(f)
                    Codes.Add(Val(f.txtCode.Text))
                    f.txtName.Text = "Test" & Noe
                    ' The kind is chosen by index, so the 2 and the 0 are also the Noe_CAN values
                    ' checked at the end.
                    f.Z_C_Noe.SelectedIndex = Noe
                    f.txtMin.Text = "1.5"
                    f.txtMax.Text = "3"
                    f.Z_C_Neghative.SelectedIndex = 1
                    ' Only the numeric kind is saved before a unit is chosen, giving the single
                    ' expected box.
                    If Noe = 2 Then f.CmdSave_Click(f.CmdSave, EventArgs.Empty)
                    f.Z_SL_Vahed.ID = 1751
                    f.CmdSave_Click(f.CmdSave, EventArgs.Empty)
                End Sub)
                ' The shortcut button is found in Panel1 by the name "Short_" plus the kind's
                ' number in Z_SH.Noe_SMA. Its click opens the list armed above.
                CType(Main.Panel1.Controls("Short_" & CInt(Z_SH.Noe_SMA.C_Azmayesh_Noe)), Button).PerformClick()
            Next
        End Sub)
        Assert.Equal({"لطفا واحد اندازه گیری را وارد كنيد"}, Texts(Seen))
        ' Get_Normal_Range formats the stored bounds 1.5 and 3 as "1.5 - 3".
        Assert.Equal("2 1.5 - 3", Harness.Find("Select LTrim(Noe_CAN) + ' ' + dbo.Get_Normal_Range(Code_CAN) From C_Azmayesh_Noe Where Code_CAN = " & Codes(0)))
        ' For the negative/positive kind, Min_Can stores 1, the Z_C_Neghative index chosen, and
        ' not the 1.5 typed.
        Assert.Equal("0 1", Harness.Find("Select LTrim(Noe_CAN) + ' ' + LTrim(Min_Can) From C_Azmayesh_Noe Where Code_CAN = " & Codes(1)))
    End Sub

    <Fact>
    Public Sub Lab_Results_Of_Patients_Donors_And_Dialysis_Patients()
        Dim Codes As New List(Of Long)
        Dim Shown As New List(Of String)
        Dim Seen = Harness.Boxes("OK", Sub()
            People()
            Dim Items = {Main.Mt_C_Azmayesh_Bimar, Main.Mt_C_Azmayesh_Ehda, Main.Mt_C_Azmayesh_Dializ}
            For Each Item In Items
                Arm(Of frm_C_Azmayesh)(0, Sub(f)
                    Codes.Add(Val(f.txtCode.Text))
                    f.Z_Doctor.ID = "1701"
                    ' Urea 60 (its range is 15-45) and HBsAg Positive (normal Negative).
                    Harness.When_Open(Of frm_C_Azmayesh_Dtl)(Sub(d)
                        ' Saving before a test is chosen gives the first box of each pass.
                        d.CmdSave_Click(d.CmdSave, EventArgs.Empty)
                        d.Z_Azmayesh_Noe.ID = "1701"
                        ' Choosing test 1701 (a number test) hides the negative/positive choice
                        ' and fills its unit and its 15-45 range.
                        Assert.False(d.Z_C_Neghative.Visible)
                        Assert.Equal("mg/dL 15 - 45", d.lblVahed.Text & " " & d.lblNormal.Text)
                        d.txtMin.Text = "60"
                        d.CmdSave_Click(d.CmdSave, EventArgs.Empty)
                        d.Z_Azmayesh_Noe.ID = "1702"
                        Assert.True(d.Z_C_Neghative.Visible)
                        d.Z_C_Neghative.SelectedIndex = 1
                        d.CmdSave_Click(d.CmdSave, EventArgs.Empty)
                    End Sub)
                    f.CmdSNew_Click(f.CmdSNew, EventArgs.Empty)
                    ' Two rows per pass, so Shown holds six grid rows before the Edit adds its
                    ' two. The first pass shows Urea 60 with its range, and HBsAg with result 1
                    ' and no range.
                    For Each R As DataGridViewRow In f.MSH.Rows
                        Shown.Add(R.Cells("آزمایش").Value & " " & R.Cells("نتیجه").Value & " " & R.Cells("محدوده نرمال").Value)
                    Next
                    ' Saving before the person is chosen gives the second box of each pass; its
                    ' wording depends on the menu.
                    f.CmdSave_Click(f.CmdSave, EventArgs.Empty)
                    ' Z_Bimar serves all three menus. The column it fills depends on the kind,
                    ' which the ISNULL sum below checks.
                    f.Z_Bimar.ID = "1701"
                    f.CmdSave_Click(f.CmdSave, EventArgs.Empty)
                End Sub)
                Item.PerformClick()
            Next
            ' Edit: the saved results come back into the form, HBsAg's as Positive.
            Arm(Of frm_C_Azmayesh)(Codes(0), Sub(f)
                Shown.Add(f.Z_Bimar.Text & " " & f.MSH.RowCount)
                Harness.When_Open(Of frm_C_Azmayesh_Dtl)(Sub(d) Shown.Add(d.Z_C_Neghative.Text))
                ' The HBsAg row is made current by its test name, so the detail dialog opens on
                ' that result and Shown gets its combo text.
                f.MSH.CurrentRowIndex = f.MSH.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("آزمایش").Value = "HBsAg").Index
                f.CmdSEdit_Click(f.CmdSEdit, EventArgs.Empty)
            End Sub)
            Items(0).PerformClick()
        End Sub)
        Assert.Equal({"لطفا آزمایش را وارد كنيد", "لطفا بیمار را وارد كنيد", "لطفا آزمایش را وارد كنيد", "لطفا اهداءکننده را وارد كنيد", "لطفا آزمایش را وارد كنيد", "لطفا بیمار را وارد كنيد"}, Texts(Seen))
        Assert.Equal({"Urea 60 15 - 45", "HBsAg 1 "}, Shown.Take(2))
        Assert.Equal({"Ali One 2", "Posetive"}, Shown.Skip(6))
        For i As Integer = 0 To 2
            ' Exactly one of the three person columns holds 1701 and the others are null;
            ' otherwise the sum differs.
            Assert.Equal("1701", Harness.Find("Select ISNULL(Code_M,0) + ISNULL(Code_EH,0) + ISNULL(Code_TM,0) From C_Azmayesh Where Code_CA = " & Codes(i)))
            ' The two stored results of each record, HBsAg's 1 and Urea's 60, are its minimum and
            ' maximum.
            Assert.Equal("1,60", Harness.Find("Select Min(Value) + ',' + Max(Value) From C_Azmayesh_Dtl Where Code_CA = " & Codes(i)))
        Next
    End Sub

    <Fact>
    Public Sub Medical_Documents_Need_A_Picture_And_Expire()
        Dim Codes As New List(Of Long)
        Dim Seen = Harness.Boxes("OK", Sub()
            People()
            For Each Item In {Main.Mt_C_Madarek_M, Main.Mt_C_Madarek_EH}
                Arm(Of frm_C_Madrak)(0, Sub(f)
                    Codes.Add(Val(f.txtCode.Text))
                    f.Z_Bimar.ID = "1701"
                    f.Z_Doctor.ID = "1701"
                    f.Z_Sl_Noe.ID = 1703
                    f.Z_SL_Mohal.ID = 1711
                    ' The first save has no picture, giving one box per menu, two in all.
                    f.CmdSave_Click(f.CmdSave, EventArgs.Empty)
                    f.Z_Pic1.Image = New Drawing.Bitmap(8, 8)
                    f.CmdSave_Click(f.CmdSave, EventArgs.Empty)
                End Sub)
                Item.PerformClick()
            Next
        End Sub)
        Assert.Equal({"لطفا تصویر را وارد کنید", "لطفا تصویر را وارد کنید"}, Texts(Seen))
        ' Both menus set Z_Bimar, but the patient menu stores it in Code_M and the donor menu in
        ' Code_EH.
        Assert.Equal("1701", Harness.Find("Select Code_M From C_Madarek Where Code_EH IS NULL AND Code_MD = " & Codes(0)))
        Assert.Equal("1701", Harness.Find("Select Code_EH From C_Madarek Where Code_M IS NULL AND Code_MD = " & Codes(1)))
        For Each Code In Codes
            ' No expiry date is entered, yet one is stored later than the document date.
            Assert.Equal("1", Harness.Find("Select Count(*) From C_Madarek Where Date_EXP > Date_MD AND Code_MD = " & Code))
            ' The picture is stored in the Atachment database's E_Atach, keyed by table name and
            ' record code.
            Assert.Equal("1", Harness.Find("Select Count(*) From Atachment.dbo.E_Atach Where Table_Name = 'C_Madarek' AND ID_Data = " & Code))
        Next
    End Sub

    <Fact>
    Public Sub Consultations_Of_Patients_And_Donors()
        Dim Codes As New List(Of Long)
        Dim Seen = Harness.Boxes("OK", Sub()
            People()
            For Each Item In {Main.Mt_C_Moshaver_M, Main.Mt_C_Moshaver_Eh}
                Arm(Of frm_C_Moshavere)(0, Sub(f)
                    Codes.Add(Val(f.txtCode.Text))
                    f.Z_Bimar.ID = "1701"
                    f.Z_Doctor.ID = "1701"
                    f.Z_Sl_Natije.ID = 1631
                    ' Saving before a consultation type is chosen gives one box per menu.
                    f.CmdSave_Click(f.CmdSave, EventArgs.Empty)
                    f.Z_SL_Noe.ID = 1623
                    ' The text is the menu item's Name, so each record's text differs.
                    f.txtMatn.Text = Item.Name
                    f.CmdSave_Click(f.CmdSave, EventArgs.Empty)
                End Sub)
                Item.PerformClick()
            Next
        End Sub)
        Assert.Equal({"لطفا نوع مشاوره را وارد كنيد", "لطفا نوع مشاوره را وارد كنيد"}, Texts(Seen))
        Assert.Equal("1701", Harness.Find("Select Code_M From C_Moshavere Where Code_EH IS NULL AND Code_SL_Noe_MV = 1623 AND Code_MV = " & Codes(0)))
        Assert.Equal("1701", Harness.Find("Select Code_EH From C_Moshavere Where Code_M IS NULL AND Code_SL_Natije_MV = 1631 AND Code_MV = " & Codes(1)))
    End Sub

End Class
