' A form that creates or edits one T_Contact row. A positive code passed to the constructor makes
' Load call L_data, which fills the controls and sets EditMode when the row exists; otherwise the
' code box gets a value from ESH_Data.Max_Data. Save checks three fields, then S_Data builds an
' UPDATE or an INSERT, depending on EditMode, and runs it. EditMode is the state that links
' loading to saving.
Imports System.Data.SqlClient
Public Class frm_AN_Contact
    Private TableCode As Long
    ''' <summary>
    ''' Stays False unless L_data finds the row, so a positive code with no matching row is saved as
    ''' an insert.
    ''' </summary>
    Private EditMode As Boolean = False
    Public Sub New(ByVal TableCode As Long)
        Me.TableCode = TableCode
        InitializeComponent()
    End Sub
    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If TableCode > 0 Then
            L_data()
        Else
            txtCode.Text = ESH_Data.Max_Data(Me, "T_Contact", "Code_TC", 1)
        End If
    End Sub
    Public Sub CmdSave_Click(sender As Object, e As EventArgs) Handles CmdSave.Click
        ' Checks stop at the first field that fails, and nothing is saved unless all three pass.
        If Not txtCode.Check_Validate() Then Exit Sub
        If Not txtFame.Check_Validate() Then Exit Sub
        If Not Z_Sl_Takhasos.Check_Validate() Then Exit Sub
        ' DialogResult is set only when the command succeeds; on failure it stays unchanged.
        If S_Data() Then Me.DialogResult = DialogResult.Yes
    End Sub
    Public Sub L_data()
        ' Any load error jumps to L0 and is reported there; fields filled before the error keep
        ' their values.
        On Error GoTo L0
        Dim DT As New DataSet
        If Not ESH_Data.Open_Data(Me, DT, "Select * from T_Contact Where Code_TC = " & TableCode, , "DB") Then Exit Sub
        With DT.Tables("DB")
            If .Rows.Count = 0 Then Exit Sub
            EditMode = True
            txtCode.Text = .Rows(0).Item("Code_TC").ToString
            txtFame.Text = .Rows(0).Item("Name_TC").ToString
            txtRais.Text = .Rows(0).Item("Rais").ToString
            ' A null type leaves the selector unset, so the remaining fields still load.
            If Not IsDBNull(.Rows(0).Item("Code_SL_NoeHB")) Then Z_Sl_Takhasos.ID = CLng(.Rows(0).Item("Code_SL_NoeHB").ToString)
            txtEmail.Text = .Rows(0).Item("Email").ToString
            txtSite.Text = .Rows(0).Item("Site").ToString
            txtAdd.Text = .Rows(0).Item("ADD_TC").ToString
            txtTel.Text = .Rows(0).Item("Tel_TC").ToString
            txtTel2.Text = .Rows(0).Item("Tel_TC2").ToString
            txtFax.Text = .Rows(0).Item("Fax_TC").ToString
        End With
        Exit Sub
L0:     ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub
    Private Function SqlText(ByVal Value As String) As String
        ' Trims the text and doubles single quotes so it can sit inside a quoted SQL literal, e.g.
        ' O'Neil becomes O''Neil.
        Return Value.Trim.Replace("'", "''")
    End Function
    Private Function S_Data() As Boolean
        Dim SQL_Str As String = ""
        If EditMode Then
            sql_Str = " Update T_Contact Set "
            ' Val reads the leading number, so "12a" gives 12 and non-numeric text gives 0.
            sql_Str &= " Code_TC = " & Val(txtCode.Text)
            sql_Str &= ",Name_TC = '" & SqlText(txtFame.Text) & "'"
            sql_Str &= ",Rais = '" & SqlText(txtRais.Text) & "'"
            sql_Str &= ",Code_SL_NoeHB = " & Z_Sl_Takhasos.ID
            sql_Str &= ",Email = '" & SqlText(txtEmail.Text) & "'"
            sql_Str &= ",Site = '" & SqlText(txtSite.Text) & "'"
            sql_Str &= ",ADD_TC = '" & SqlText(txtAdd.Text) & "'"
            sql_Str &= ",Tel_TC = '" & SqlText(txtTel.Text) & "'"
            sql_Str &= ",Tel_TC2 = '" & SqlText(txtTel2.Text) & "'"
            sql_Str &= ",Fax_TC = '" & SqlText(txtFax.Text) & "'"
            sql_Str &= ",BGN=1"
            sql_Str &= ",Code_User =" & ESH_User.z_User.Code_User
            sql_Str &= ",Date_Update = Getdate()"
            sql_Str &= ",Save_Setting =" & Save_Setting
            ' Matches on the code the form was opened with, so editing the code box renumbers the
            ' row.
            sql_Str &= " Where Code_TC =" & TableCode
        Else
            ' With no column list, values must follow the table's column order: code, name, Rais,
            ' type, email, site, address, two phones, fax, flag, user, time, Save_Setting.
            sql_Str = "Insert into T_Contact values("
            sql_Str &= " " & Val(txtCode.Text)
            sql_Str &= ",'" & SqlText(txtFame.Text) & "'"
            sql_Str &= ",'" & SqlText(txtRais.Text) & "'"
            sql_Str &= ", " & Z_Sl_Takhasos.ID
            sql_Str &= ",'" & SqlText(txtEmail.Text) & "'"
            sql_Str &= ",'" & SqlText(txtSite.Text) & "'"
            sql_Str &= ",'" & SqlText(txtAdd.Text) & "'"
            sql_Str &= ",'" & SqlText(txtTel.Text) & "'"
            sql_Str &= ",'" & SqlText(txtTel2.Text) & "'"
            sql_Str &= ",'" & SqlText(txtFax.Text) & "'"
            sql_Str &= ",1" '=bgn
            sql_Str &= "," & ESH_User.z_User.Code_User
            sql_Str &= ",Getdate()"
            sql_Str &= "," & Save_Setting
            sql_Str &= ")"
        End If
        ' The result becomes the success flag that CmdSave_Click checks.
        Return ESH_Data.Sql_Command(Me, sql_Str)
    End Function
  
End Class
