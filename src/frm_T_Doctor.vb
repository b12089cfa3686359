' Loads one T_Doctor row into the form's input controls when the form is built with a positive
' code, and writes the controls back as an UPDATE or an INSERT. The constructor stores the code
' before InitializeComponent runs. Load then either reads the row through L_data, which sets
' EditMode, or fills txtCode from ESH_Data.Max_Data. On save, four controls are checked in order,
' S_Data chooses UPDATE or INSERT from EditMode, and a successful command closes the dialog with
' Yes.
Imports ESH.Data

Public Class frm_T_Doctor
    ''' <summary>
    ''' Zero or below means a new record. The UPDATE's Where clause also uses this code, so editing
    ''' txtCode in edit mode renames the row stored under the old code.
    ''' </summary>
    Dim TableCode As Long

    ''' <summary>
    ''' Only L_data sets this, and only when the row is found; a positive code with no matching row
    ''' leaves it False, so saving inserts instead.
    ''' </summary>
    Dim EditMode As Boolean = False

    Public Sub New(ByVal TableCode As Long)
        Me.TableCode = TableCode
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TableCode > 0 Then
            L_data()
        Else
            ' For a new record, the code box gets whatever ESH_Data.Max_Data returns for the
            ' Code_Dr column.
            Me.txtCode.Text = ESH_Data.Max_Data(Me, "T_Doctor", "Code_Dr", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' The first control that fails its check stops the save.
        If Not txtCode.Check_Validate Then Exit Sub
        If Not txtFame.Check_Validate Then Exit Sub

        If Not Z_Sl_Onvan.Check_Validate Then Exit Sub
        If Not Z_Sl_Takhasos.Check_Validate Then Exit Sub


        ' DialogResult is set only when the command reports success; otherwise the form stays open
        ' for correction.
        If S_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Sub L_data()
        On Error GoTo L0
        Dim ds As New DataSet
        ' If the query fails or finds no row, the controls keep their designer defaults.
        If Not ESH_Data.Open_Data(Me, ds, "Select * from T_Doctor Where Code_Dr = " & Me.TableCode, , "DB") Then Exit Sub
        Dim dt As DataTable = ds.Tables("DB")
        If dt.Rows.Count = 0 Then Exit Sub

        EditMode = True

        With dt.Rows(0)
            Me.txtCode.Text = .Item("Code_Dr").ToString
            Me.txtName.Text = .Item("Name_Dr").ToString
            Me.txtFame.Text = .Item("Fame_Dr").ToString
            Me.txtNezam.Text = .Item("Nezam").ToString

            Me.Z_Sl_Onvan.ID = .Item("Code_SL_Onvan").ToString
            Me.Z_Sl_Takhasos.ID = .Item("Code_SL_Takhasos").ToString

            Me.txtMobile.Text = .Item("Mobile").ToString
            Me.txtEmail.Text = .Item("Email").ToString
            Me.txtAdd.Text = .Item("ADD_Dr").ToString
            Me.txtTel.Text = .Item("Tel_Dr").ToString

            Me.txtBimarestan.Text = .Item("Hosbital").ToString
            Me.txtTel2.Text = .Item("Tel_Hb").ToString

            Me.txtMatn.Text = .Item("Matn").ToString
        End With
        dt = Nothing
        Exit Sub
' Any runtime error in the load jumps here and is reported with the form's caption as context.
L0:
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub

    Private Function S_Data() As Boolean
        Dim cmd As String = ""

        ' Every text value is trimmed and has single quotes doubled before it is wrapped in
        ' quotes; Val turns a non-numeric code into 0.
        If EditMode Then
            cmd = " Update T_Doctor Set "
            cmd &= " Code_Dr = " & Val(Me.txtCode.Text)
            cmd &= ",Name_Dr = '" & Me.txtName.Text.Trim.Replace("'", "''") & "'"
            cmd &= ",Fame_Dr = '" & Me.txtFame.Text.Trim.Replace("'", "''") & "'"
            cmd &= ",Nezam = '" & Me.txtNezam.Text.Trim.Replace("'", "''") & "'"

            cmd &= ",Code_SL_Onvan = " & Z_Sl_Onvan.ID
            cmd &= ",Code_SL_Takhasos = " & Z_Sl_Takhasos.ID

            cmd &= ",Mobile = '" & Me.txtMobile.Text.Trim.Replace("'", "''") & "'"
            cmd &= ",Email = '" & Me.txtEmail.Text.Trim.Replace("'", "''") & "'"
            cmd &= ",ADD_Dr = '" & Me.txtAdd.Text.Trim.Replace("'", "''") & "'"
            cmd &= ",Tel_Dr = '" & Me.txtTel.Text.Trim.Replace("'", "''") & "'"

            cmd &= ",Hosbital = '" & Me.txtBimarestan.Text.Trim.Replace("'", "''") & "'"
            cmd &= ",Tel_Hb = '" & Me.txtTel2.Text.Trim.Replace("'", "''") & "'"

            cmd &= ",Matn = '" & Me.txtMatn.Text.Trim.Replace("'", "''") & "'"

            cmd &= ",BGN=1"
            cmd &= ",Code_User =" & ESH_User.z_User.Code_User
            cmd &= ",Date_Update = Getdate()"
            cmd &= ",Save_Setting =" & Save_Setting
            cmd &= " Where Code_Dr =" & TableCode

        Else
            ' The INSERT names no columns, so values must follow the table's column order:
            ' Code_Dr, Name_Dr, Fame_Dr, Nezam, Code_SL_Onvan, Code_SL_Takhasos, Mobile, Email,
            ' ADD_Dr, Tel_Dr, Hosbital, Tel_Hb, Matn, then the BGN flag, user, date and
            ' Save_Setting.
            cmd = "Insert into T_Doctor values("
            cmd &= " " & Val(Me.txtCode.Text)
            cmd &= ",'" & Me.txtName.Text.Trim.Replace("'", "''") & "'"
            cmd &= ",'" & Me.txtFame.Text.Trim.Replace("'", "''") & "'"
            cmd &= ",'" & Me.txtNezam.Text.Trim.Replace("'", "''") & "'"

            cmd &= ", " & Z_Sl_Onvan.ID & ""
            cmd &= ", " & Z_Sl_Takhasos.ID

            cmd &= ",'" & Me.txtMobile.Text.Trim.Replace("'", "''") & "'"
            cmd &= ",'" & Me.txtEmail.Text.Trim.Replace("'", "''") & "'"
            cmd &= ",'" & Me.txtAdd.Text.Trim.Replace("'", "''") & "'"
            cmd &= ",'" & Me.txtTel.Text.Trim.Replace("'", "''") & "'"

            cmd &= ",'" & Me.txtBimarestan.Text.Trim.Replace("'", "''") & "'"
            cmd &= ",'" & Me.txtTel2.Text.Trim.Replace("'", "''") & "'"
            cmd &= ",'" & Me.txtMatn.Text.Trim.Replace("'", "''") & "'"

            cmd &= ",1"
            cmd &= "," & ESH_User.z_User.Code_User
            cmd &= ",Getdate()"
            cmd &= "," & Save_Setting
            cmd &= ")"
        End If
        Return ESH_Data.Sql_Command(Me, cmd)
    End Function

End Class
