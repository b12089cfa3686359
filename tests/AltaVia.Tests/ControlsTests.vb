Imports System.Linq
Imports AltaVia

''' <summary>The program's own pick controls on its forms, against the database.</summary>
<Collection("Database")>
Public Class ControlsTests

    ''' <summary>The SUB_Child rows of one category (ID_SC = category followed by the child number).</summary>
    Private Shared Function Category_Rows(ByVal Cat As Long) As List(Of DataRow)
        Dim dt As New DataTable
        Assert.True(ESH_Data.Open_Data(Nothing, dt, "Select ID_SC,Name_SC From SUB_Child Order By ID_SC", True))
        ' A row belongs to Cat when its ID_SC text starts with Cat's digits and it is not the
        ' category's own row; for Cat 101, a row 10105 is kept and 101 is dropped.
        Return dt.Rows.Cast(Of DataRow).Where(Function(r) CStr(r("ID_SC")).StartsWith(CStr(Cat)) AndAlso CLng(r("ID_SC")) <> Cat).ToList
    End Function

    <Fact>
    Public Sub Z_Select_Lists_Its_Category_And_Gives_The_Chosen_ID_SC()
        Dim Rows As List(Of DataRow) = Category_Rows(101)
        Assert.NotEmpty(Rows)
        ' A code of 0 opens a new doctor; Show followed by DoEvents lets the form's load fill its
        ' pick lists before the test reads them.
        Using f As New frm_T_Doctor(0)
            f.Show()
            Application.DoEvents()
            Dim Z As Z_Select = f.Z_Sl_Onvan
            ' The title picker lists exactly the category's child rows, so its item count must
            ' equal the rows found here.
            Assert.Equal(Rows.Count, Z.cmbList.Items.Count)
            ' Nothing chosen: no code, ID still names the category, and the check refuses.
            Assert.Equal(0L, Z.Code)
            Assert.Equal(101L, Z.ID)
            ' With nothing chosen, Check_Validate shows a box. Boxes answers it OK and returns its
            ' text, so a non-empty list proves the box appeared.
            Assert.NotEmpty(Harness.Boxes("OK", Sub() Assert.False(Z.Check_Validate)))
            ' Choosing the last item makes both Code and ID equal that row's ID_SC.
            Z.cmbList.SelectedIndex = Rows.Count - 1
            Assert.Equal(CLng(Rows(Rows.Count - 1)("ID_SC")), Z.Code)
            Assert.Equal(Z.Code, Z.ID)
            Assert.True(Z.Check_Validate)
        End Using
    End Sub

    <Fact>
    Public Sub A_Doctor_Saved_With_Title_And_Specialty_Shows_Both_Again_And_In_Z_SH()
        Dim Code As Long, Onvan As Long, Takhasos As Long
        Using f As New frm_T_Doctor(0)
            f.Show()
            Application.DoEvents()
            ' txtCode already holds the key the new doctor will be saved under. It is read before
            ' saving so the record can be queried and reopened.
            Code = CLng(Val(f.txtCode.Text))
            f.txtName.Text = "Ali"
            f.txtFame.Text = "Test"
            f.Z_Sl_Onvan.cmbList.SelectedIndex = 0
            f.Z_Sl_Takhasos.cmbList.SelectedIndex = 0
            Onvan = f.Z_Sl_Onvan.ID
            Takhasos = f.Z_Sl_Takhasos.ID
            ' The click handler is called directly. The form reports a successful save by setting
            ' DialogResult to Yes.
            f.CmdSave_Click(Nothing, EventArgs.Empty)
            Assert.Equal(DialogResult.Yes, f.DialogResult)
        End Using
        ' Compared as text, because Find_Data gives back the first cell as a string.
        Assert.Equal(CStr(Onvan), ESH_Data.Find_Data(Nothing, "Select Code_SL_Onvan From T_Doctor Where Code_Dr = " & Code))

        ' Opening with the saved code loads the record. Each picker's Code must come back as the
        ' ID chosen before the save.
        Using f As New frm_T_Doctor(Code)
            f.Show()
            Application.DoEvents()
            Assert.Equal(Onvan, f.Z_Sl_Onvan.Code)
            Assert.Equal(Takhasos, f.Z_Sl_Takhasos.Code)
            Assert.Equal(ESH_Data.Find_Data(f, "Select Name_SC From SUB_Child Where ID_SC = " & Onvan), f.Z_Sl_Onvan.cmbList.Text)
        End Using

        ' The record picker of another form finds the doctor by code and shows the name.
        Using m As New frm_C_Madrak(Z_SH.Noe_SMA.C_Madarek_Bimar)
            ' Setting ID to the code text makes the picker look the doctor up. Its Text is then
            ' the first name and family name joined by a space.
            m.Z_Doctor.ID = CStr(Code)
            Assert.Equal("Ali Test", m.Z_Doctor.Text)
            Assert.True(m.Z_Doctor.Check_Validate)
        End Using
    End Sub

End Class
