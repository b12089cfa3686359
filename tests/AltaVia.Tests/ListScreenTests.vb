Imports System.Linq
Imports AltaVia

' The list screen frm_MSH's own rules, through the doctors' list (Z_SH.Noe_SMA.T_Doctor):
' New and Edit open frm_T_Doctor with code 0 / the current row's code and the list shows the saved
' row, the search text limits the rows shown, select mode returns the row's code through MDL_Form_SMA, Delete asks and removes the row.
' Needs the database fixture: the SQL Server stand-in running, MdlsPoblic.ESH_Data connected to
' AltaVia, a user logged in (ESH_User.z_User), SUB_Child rows of categories 100 and 101.
<Collection("Database")>
Public Class ListScreenTests

    Private Const Fame As String = "ListScreenTest"

    <Fact>
    Public Sub Doctors_List_New_Edit_Select_Delete()
        Dim Data = MdlsPoblic.ESH_Data
        Dim Filter As String = " AND Fame_Dr = '" & Fame & "'"
        Using f As New frm_MSH(Z_SH.Noe_SMA.T_Doctor, False, Filter)
            Data.Sql_Command(f, "Delete From T_Doctor Where Fame_Dr = '" & Fame & "'")
            Dim Onvan As String = Data.Find_Data(f, "Select Min(ID_SC) From SUB_Child Where ID_SC Between 1011 And 1019")
            Dim Takhasos As String = Data.Find_Data(f, "Select Min(ID_SC) From SUB_Child Where ID_SC Between 1001 And 1009")
            f.Show()
            Application.DoEvents()
            Assert.Equal(0, f.MSH.RowCount)

            ' New: frm_T_Doctor opens for a new record (code 0: it proposes the next code).
            Dim Code As Long = 0
            When_Open(Of frm_T_Doctor)(Sub(d)
                                           Code = Val(d.txtCode.Text)
                                           d.txtName.Text = "Ali"
                                           d.txtFame.Text = Fame
                                           d.Z_Sl_Onvan.ID = Onvan
                                           d.Z_Sl_Takhasos.ID = Takhasos
                                           d.CmdSave_Click(d.CmdSave, EventArgs.Empty)
                                       End Sub)
            f.cmdNew_Click(f.cmdNew, EventArgs.Empty)
            Assert.True(Code > 0)
            Assert.Equal("Ali", Data.Find_Data(f, "Select Name_Dr From T_Doctor Where Code_Dr = " & Code))
            Assert.Equal(1, f.MSH.RowCount)

            ' Search: the list shows only the rows holding the text.
            f.txtFind.Text = "Mina"
            Assert.Equal(0, f.MSH.RowCount)
            f.txtFind.Text = "Ali"
            Assert.Equal(1, f.MSH.RowCount)
            f.txtFind.Text = ""

            ' Edit: the current row opens with its code; the saved change reaches the table.
            f.MSH.CurrentRowIndex = 0
            Dim Opened As String = ""
            When_Open(Of frm_T_Doctor)(Sub(d)
                                           Opened = d.txtCode.Text
                                           d.txtName.Text = "Reza"
                                           d.CmdSave_Click(d.CmdSave, EventArgs.Empty)
                                       End Sub)
            f.cmdEdit_Click(f.cmdEdit, EventArgs.Empty)
            Assert.Equal(CStr(Code), Opened)
            Assert.Equal("Reza", Data.Find_Data(f, "Select Name_Dr From T_Doctor Where Code_Dr = " & Code))

            ' Select: the list opened by MDL_Form_SMA in select mode gives back the chosen code.
            When_Open(Of frm_MSH)(Sub(s)
                                      s.MSH.CurrentRowIndex = 0
                                      s.cmdSelect_Click(s.cmdSelect, EventArgs.Empty)
                                  End Sub, Function(s) s IsNot f)
            Assert.Equal(Code, Mdls_Amval.MDL_Form_SMA(f, Z_SH.Noe_SMA.T_Doctor, True, False, Filter))

            ' Delete: after Yes the row leaves the table and the list.
            Harness.Boxes("Yes", Sub() f.cmdDelete_Click(f.cmdDelete, EventArgs.Empty))
            Assert.True(String.IsNullOrEmpty(Data.Find_Data(f, "Select Code_Dr From T_Doctor Where Code_Dr = " & Code)))
            Assert.Equal(0, f.MSH.RowCount)
        End Using
    End Sub

End Class
