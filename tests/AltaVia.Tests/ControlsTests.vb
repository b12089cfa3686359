' NOT YET COMPILED: written by helper "controls" (issue 9) while the program, the ESH stand-in and
' the SQL Server stand-in were still being put together. Compile and run it once frm_T_Doctor and
' frm_C_Madrak are in the build and the stand-in serves db/AltaVia.sql (SUB_Child rows of the
' categories 100 and 101 needed).
Imports System.Linq
Imports AltaVia

''' <summary>The program's own pick controls on its forms, against the database.</summary>
Public Class ControlsTests

    Private Shared Sub Open_Db()
        If ESH_Data.Con IsNot Nothing AndAlso ESH_Data.Con.State = ConnectionState.Open Then Exit Sub
        Assert.True(ESH_Data.Dir_Server)
        Assert.True(ESH_Data.Database_Open(ESH_Data.db_Name, ESH_Data.db_Name, "\"))
        ESH_User.Set_User(1, "test", 1)
    End Sub

    ''' <summary>Closes the message boxes (the empty-field message) while a test waits on them.</summary>
    Private Shared Function Box_Closer() As Timer
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.GetType.Name.Contains("MessageBox") Then f.Close() : Exit For
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>The SUB_Child rows of one category (ID_SC = category followed by the child number).</summary>
    Private Shared Function Category_Rows(ByVal Cat As Long) As List(Of DataRow)
        Dim dt As New DataTable
        Assert.True(ESH_Data.Open_Data(Nothing, dt, "Select ID_SC,Name_SC From SUB_Child Order By ID_SC", True))
        Return dt.Rows.Cast(Of DataRow).Where(Function(r) CStr(r("ID_SC")).StartsWith(CStr(Cat)) AndAlso CLng(r("ID_SC")) <> Cat).ToList
    End Function

    <Fact>
    Public Sub Z_Select_Lists_Its_Category_And_Gives_The_Chosen_ID_SC()
        Open_Db()
        Dim Rows As List(Of DataRow) = Category_Rows(101)
        Assert.NotEmpty(Rows)
        Dim Box As Timer = Box_Closer()
        Using f As New frm_T_Doctor(0)
            f.Show()
            Application.DoEvents()
            Dim Z As Z_Select = f.Z_Sl_Onvan
            Assert.Equal(Rows.Count, Z.cmbList.Items.Count)
            ' Nothing chosen: no code, ID still names the category, and the check refuses.
            Assert.Equal(0L, Z.Code)
            Assert.Equal(101L, Z.ID)
            Assert.False(Z.Check_Validate)
            Z.cmbList.SelectedIndex = Rows.Count - 1
            Assert.Equal(CLng(Rows(Rows.Count - 1)("ID_SC")), Z.Code)
            Assert.Equal(Z.Code, Z.ID)
            Assert.True(Z.Check_Validate)
        End Using
        Box.Stop()
    End Sub

    <Fact>
    Public Sub A_Doctor_Saved_With_Title_And_Specialty_Shows_Both_Again_And_In_Z_SH()
        Open_Db()
        Dim Code As Long, Onvan As Long, Takhasos As Long
        Using f As New frm_T_Doctor(0)
            f.Show()
            Application.DoEvents()
            Code = CLng(Val(f.txtCode.Text))
            f.txtName.Text = "Ali"
            f.txtFame.Text = "Test"
            f.Z_Sl_Onvan.cmbList.SelectedIndex = 0
            f.Z_Sl_Takhasos.cmbList.SelectedIndex = 0
            Onvan = f.Z_Sl_Onvan.ID
            Takhasos = f.Z_Sl_Takhasos.ID
            f.CmdSave_Click(Nothing, EventArgs.Empty)
            Assert.Equal(DialogResult.Yes, f.DialogResult)
        End Using
        Assert.Equal(CStr(Onvan), ESH_Data.Find_Data(Nothing, "Select Code_SL_Onvan From T_Doctor Where Code_Dr = " & Code))

        Using f As New frm_T_Doctor(Code)
            f.Show()
            Application.DoEvents()
            Assert.Equal(Onvan, f.Z_Sl_Onvan.Code)
            Assert.Equal(Takhasos, f.Z_Sl_Takhasos.Code)
            Assert.Equal(ESH_Data.Find_Data(f, "Select Name_SC From SUB_Child Where ID_SC = " & Onvan), f.Z_Sl_Onvan.cmbList.Text)
        End Using

        ' The record picker of another form finds the doctor by code and shows the name.
        Using m As New frm_C_Madrak(Z_SH.Noe_SMA.C_Madarek_Bimar)
            m.Z_Doctor.ID = CStr(Code)
            Assert.Equal("Ali Test", m.Z_Doctor.Text)
            Assert.True(m.Z_Doctor.Check_Validate)
        End Using
    End Sub

End Class
