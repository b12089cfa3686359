''' <summary>
''' A dialog for adding or editing one row of T_Hosbital, keyed by the code passed to the
''' constructor. On load, a positive code makes L_data read that row into the controls and set
''' EditMode; otherwise the code box is filled from ESH_Data.Max_Data. Saving checks four controls,
''' then S_Data builds an UPDATE when EditMode is set or an INSERT when it is not. The form returns
''' DialogResult.Yes only when that SQL command reports success.
''' </summary>
Public Class frm_T_Hosbital

    Private TableCode As Long
    ''' <summary>
    ''' Becomes True only when L_data finds the row, so a positive TableCode with no matching row
    ''' still saves as an insert.
    ''' </summary>
    Private EditMode As Boolean = False
    Public Sub New(ByVal TableCode As Long)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If TableCode > 0 Then
            L_data()
        Else
            txtCode.Text = ESH_Data.Max_Data(Me, "T_Hosbital", "Code_HB", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' The first control that fails validation ends the save before any SQL is built.
        If Not txtCode.Check_Validate(Nothing) Then Return
        If Not txtFame.Check_Validate(Nothing) Then Return
        If Not Z_Sl_Takhasos.Check_Validate() Then Return
        If Not Z_SL_City.Check_Validate() Then Return

        If S_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Public Sub L_data()
        ' Any error while reading jumps to L0, and controls filled before the error keep their
        ' values.
        On Error GoTo L0

        Dim db As New DataSet
        If Not ESH_Data.Open_Data(Me, db, "Select * from T_Hosbital Where Code_HB = " & TableCode, Nothing, "DB") Then Exit Sub
        Dim dt As DataTable = db.Tables("DB")
        ' With no row, EditMode stays False and the controls keep their blank values.
        If dt.Rows.Count = 0 Then Exit Sub
        EditMode = True
        txtCode.Text = dt.Rows(0).Item("Code_HB").ToString
        txtFame.Text = dt.Rows(0).Item("Name_HB").ToString

        txtRais.Text = dt.Rows(0).Item("Rais").ToString
        Z_Sl_Takhasos.ID = dt.Rows(0).Item("Code_SL_NoeHB")
        txtEmail.Text = dt.Rows(0).Item("Email").ToString
        txtSite.Text = dt.Rows(0).Item("Site").ToString
        Z_SL_City.ID = dt.Rows(0).Item("Code_SL_City")
        ' The flag columns are assigned straight to Checked, so a database null here raises an
        ' error that is handled at L0.
        CHB_Peyvand.Checked = dt.Rows(0).Item("IS_Peyvand")
        CHB_Dializ.Checked = dt.Rows(0).Item("IS_Dializ")
        txtAdd.Text = dt.Rows(0).Item("ADD_HB").ToString
        txtTel.Text = dt.Rows(0).Item("Tel_HB").ToString
        txtTel2.Text = dt.Rows(0).Item("Tel_Hb2").ToString
        txtFax.Text = dt.Rows(0).Item("Fax_HB").ToString
        dt = Nothing
        ' Ends the normal path so it does not fall through into the handler.
        Exit Sub
L0: ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub

    Private Function Sql_Text(ByVal Value As String) As String
        ' Doubles each single quote so the text stays inside one quoted SQL literal, for example
        ' O'Neil becomes O''Neil.
        Return Value.Replace("'", "''")
    End Function

    Private Function S_Data() As Boolean
        Dim Str_Q As String = ""

        If EditMode Then
            Str_Q = " Update T_Hosbital Set "
            ' The code itself can be changed, while the WHERE clause uses the original TableCode.
            ' Val reads leading digits, so "12a" gives 12 and non-numeric text gives 0.
            Str_Q &= " Code_HB = " & Val(txtCode.Text)
            Str_Q &= ",Name_HB = '" & Sql_Text(txtFame.Text.Trim) & "'"
            Str_Q &= ",Rais = '" & Sql_Text(txtRais.Text.Trim) & "'"
            Str_Q &= ",Code_SL_NoeHB = " & Z_Sl_Takhasos.ID
            Str_Q &= ",Email = '" & Sql_Text(txtEmail.Text.Trim) & "'"
            Str_Q &= ",Site = '" & Sql_Text(txtSite.Text.Trim) & "'"
            Str_Q &= ",Code_SL_City= " & Z_SL_City.ID
            Str_Q &= ",IS_Peyvand = " & CHB_Peyvand.Check_Val()
            Str_Q &= ",IS_Dializ = " & CHB_Dializ.Check_Val()
            Str_Q &= ",ADD_HB = '" & Sql_Text(txtAdd.Text.Trim) & "'"
            Str_Q &= ",Tel_HB = '" & Sql_Text(txtTel.Text.Trim) & "'"
            Str_Q &= ",Tel_Hb2 = '" & Sql_Text(txtTel2.Text.Trim) & "'"
            Str_Q &= ",Fax_HB = '" & Sql_Text(txtFax.Text.Trim) & "'"
            Str_Q &= ",BGN=1"
            Str_Q &= ",Code_User =" & ESH_User.z_User.Code_User
            Str_Q &= ",Date_Update = Getdate()"
            Str_Q &= ",Save_Setting =" & Save_Setting
            Str_Q &= " Where Code_HB =" & TableCode
        Else
            ' There is no column list, so the values go in by position and their order must match
            ' the table's column order.
            Str_Q = "Insert into T_Hosbital values("
            Str_Q &= " " & Val(txtCode.Text)
            Str_Q &= ",'" & Sql_Text(txtFame.Text.Trim) & "'"
            Str_Q &= ",'" & Sql_Text(txtRais.Text.Trim) & "'"
            Str_Q &= ", " & Z_Sl_Takhasos.ID
            Str_Q &= ",'" & Sql_Text(txtEmail.Text.Trim) & "'"
            Str_Q &= ",'" & Sql_Text(txtSite.Text.Trim) & "'"
            Str_Q &= ", " & Z_SL_City.ID
            Str_Q &= ", " & CHB_Peyvand.Check_Val()
            Str_Q &= ", " & CHB_Dializ.Check_Val()
            Str_Q &= ",'" & Sql_Text(txtAdd.Text.Trim) & "'"
            Str_Q &= ",'" & Sql_Text(txtTel.Text.Trim) & "'"
            Str_Q &= ",'" & Sql_Text(txtTel2.Text.Trim) & "'"
            Str_Q &= ",'" & Sql_Text(txtFax.Text.Trim) & "'"
            Str_Q &= ",1"
            Str_Q &= "," & ESH_User.z_User.Code_User
            Str_Q &= ",Getdate()"
            Str_Q &= "," & Save_Setting
            Str_Q &= ")"
        End If

        ' Its Boolean result decides whether CmdSave_Click closes the form with Yes.
        Return ESH_Data.Sql_Command(Me, Str_Q, True, "", Nothing)
    End Function
End Class
