' Runs a dialog for adding or editing one row of the C_Reject table. A nonzero code passed to the
' constructor loads that row on Load and switches saving to an update. Otherwise the form shows
' the next free code. CmdSave validates the lookup controls and calls S_Data, which builds and
' runs one SQL Insert or Update. It then returns DialogResult Yes to the caller.
Imports ESH.Tools
Imports System.Data.SqlClient

Public Class frm_C_Reject
    Inherits ESH.Tools.Form

    Private TableCode As String

    Private EditMode As Boolean = False

    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' A code of 0 means a new record. Selecting index 0 gives the priority list a value before any
    ''' row is loaded.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Z_C_Olaviat.SelectedIndex = 0
    End Sub

    Private Sub Frm_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' The date is set before L_data runs, so a loaded row's date replaces this default.
        Z_Date1.Text = MeDate

        If TableCode > 0 Then
            L_data()
        Else
            txtCode.Text = ESH_Data.Max_Data(Me, "C_Reject", "Code_RJ", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If Z_SL_Noe.Check_Validate = False Then Exit Sub
        If Z_Doctor.Check_Validate = False Then Exit Sub
        If Z_Bimar.Check_Validate = False Then Exit Sub

        If S_Data() = False Then Exit Sub

        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Public Sub L_data()
        On Error GoTo ErrL_Data

        Dim Data As New DataSet
        If ESH_Data.Open_Data(Me, Data, "Select * from C_Reject Where Code_RJ = " & Val(TableCode), Nothing, "DB") = False Then Exit Sub

        With Data.Tables("DB")
            If .Rows.Count = 0 Then Exit Sub

            ' EditMode is set only when the row exists. If no row is found, the form stays in
            ' insert mode and the code box stays empty.
            EditMode = True
            txtCode.Text = .Rows(0).Item("Code_RJ")
            Z_Date1.Text = .Rows(0).Item("Date_RJ")
            Z_Bimar.ID = .Rows(0).Item(Z_Bimar.Name_Code)
            Z_Doctor.ID = .Rows(0).Item("Code_DR")
            Z_SL_Noe.ID = .Rows(0).Item("Code_SL_Noe_RJ")
            CHB_Bimar.Checked = .Rows(0).Item("IS_RJ")
            If CHB_Bimar.Checked = True Then
                ' Priority is stored one-based. A stored 3 selects index 2. It is read only when
                ' IS_RJ is set, because otherwise it is saved as Null.
                Z_C_Olaviat.SelectedIndex = .Rows(0).Item("Olaviat_RJ") - 1
            End If
            txtMatn.Text = .Rows(0).Item("Matn_RJ")

        End With

        Exit Sub

ErrL_Data:
        Call ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
    End Sub

    ''' <summary>
    ''' Returns False on every early exit and after an error, because only the final Return gives
    ''' True.
    ''' </summary>
    Private Function S_Data() As Boolean
        On Error GoTo Errs_Data

        Dim SQL As String = ""
        If EditMode = True Then
            SQL = " Update C_Reject Set "
            SQL &= " Code_RJ = " & txtCode.Z_Val
            SQL &= ", Date_RJ ='" & Replace(Z_Date1.Text, "'", "''") & "'"
            SQL &= ", Code_M = " & CLng(Z_Bimar.ID)
            SQL &= ", Code_Dr = " & CLng(Z_Doctor.ID)
            SQL &= ", Code_SL_Noe_RJ = " & Z_SL_Noe.ID
            SQL &= ", IS_RJ = " & CHB_Bimar.Check_Val
            If CHB_Bimar.Checked = True Then
                SQL &= ", Olaviat_RJ = " & (Z_C_Olaviat.SelectedIndex + 1)
            Else
                SQL &= ", Olaviat_RJ = Null"

            End If

            SQL &= ", Matn_RJ ='" & Replace(txtMatn.Text, "'", "''") & "'"
            SQL &= ", BGN = 1"
            SQL &= ", Code_User = " & ESH_User.z_User.Code_User
            SQL &= ", Date_Edit = GetDate()"
            SQL &= ", Save_Setting = " & Save_Setting

            ' The row is found by the original TableCode, so editing txtCode renumbers the
            ' existing row.
            SQL &= "  Where Code_RJ =" & Val(TableCode)
        Else
            ' When this check returns True, nothing is saved and the dialog stays open.
            If ESH_Data.New_Find_Code(Me, txtCode, "C_Reject", "Code_RJ") = True Then Exit Function

            ' The values are positional, so their order must match the table's column order
            ' exactly.
            SQL = "Insert into C_Reject values("
            SQL &= "  " & txtCode.Z_Val
            SQL &= ",'" & Replace(Z_Date1.Text, "'", "''") & "'"
            SQL &= ", " & CLng(Z_Bimar.ID)
            SQL &= ", " & CLng(Z_Doctor.ID)
            SQL &= ", " & Z_SL_Noe.ID
            SQL &= ", " & CHB_Bimar.Check_Val
            If CHB_Bimar.Checked = True Then
                ' Selected index 0 is written as 1, matching the minus one applied in L_data.
                SQL &= ", " & (Z_C_Olaviat.SelectedIndex + 1)
            Else
                SQL &= ", Null"
            End If


            SQL &= ",'" & Replace(txtMatn.Text, "'", "''") & "'"
            SQL &= ",1"
            SQL &= ", " & ESH_User.z_User.Code_User
            SQL &= ", GetDate()"
            SQL &= ", " & Save_Setting
            SQL &= ")"
        End If

        If ESH_Data.Sql_Command(Me, SQL, True, "", Nothing) = False Then Exit Function

        Return True

Errs_Data:
        Call ESH_Error.Error_Box(Err, Me, "S_Data_" & Me.Text, True, "")
        Return S_Data
    End Function

    Private Sub CHB_Bimar_CheckedChanged(sender As System.Object, e As EventArgs) Handles CHB_Bimar.CheckedChanged
        ' The priority controls are usable only while the box is checked, which matches saving
        ' Null when it is unchecked.
        lblOlaviat.Enabled = CHB_Bimar.Checked
        Z_C_Olaviat.Enabled = CHB_Bimar.Checked
    End Sub
End Class
