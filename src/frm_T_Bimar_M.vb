Imports ESH.Data
Public Class frm_T_Bimar_M
    ''' <summary>
    ''' Key of the record being edited. Zero or less means a new record. It stays the Where key of
    ''' the Update even if txtCode is changed.
    ''' </summary>
    Private TableCode As Long
    ''' <summary>
    ''' True only after L_data has found a row, so S_Data chooses Update over Insert. A TableCode
    ''' with no matching row still ends in an Insert.
    ''' </summary>
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' The defaults are set after InitializeComponent because the combo boxes and check box exist
    ''' only once it has run. For a new record CHB_BGN starts checked and each combo shows its first
    ''' item, and L_data overwrites all of these when a record is loaded.
    ''' </summary>
    Public Sub New(ByVal TableCode As Long)
        Me.TableCode = TableCode
        InitializeComponent()
        Z_C_Blod.SelectedIndex = 0
        Z_C_Erhash.SelectedIndex = 0
        Z_C_Jens.SelectedIndex = 0
        CHB_BGN.Checked = True
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Z_D_M is first given MeDate. For an existing record L_data then replaces it with the
        ' stored Date_M.
        Z_D_M.Text = MeDate
        If TableCode > 0 Then
            L_data()
        Else
            ' For a new record the code box is filled from ESH_Data.Max_Data over Code_TM of
            ' T_Bimar_M, with 1 passed as its last argument.
            txtCode.Text = ESH_Data.Max_Data(Me, "T_Bimar_M", "Code_TM", 1)
        End If
        txtCode.Focus()
    End Sub

    ''' <summary>
    ''' One handler serves the Z_KeyLost event of four controls and moves focus to the field that
    ''' follows each of them, comparing sender.Name through late binding.
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_SL_City.Z_KeyLost, txtTavalod.Z_Keylost, txt_EN_Name.Z_Keylost, txtMatn.Z_Keylost
        Select Case sender.Name
            Case Z_SL_City.Name : txtCodeMeli.Focus()
            Case txtTavalod.Name : Z_D_Tavalod.Focus()
            Case txt_EN_Name.Name : txt_EN_Father.Focus()
            ' txtMatn ends the first page, so focus passes to the TP_Pezeshk tab and its first
            ' lookup, Z_SL_Elat.
            Case txtMatn.Name
                TabControl1.SelectedTab = TP_Pezeshk
                Z_SL_Elat.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order and stop at the first failing control, switching to the tab
    ''' that holds it: TP_1 for the personal and insurance fields, TP_Pezeshk for the rest. S_Data
    ''' runs only when every check passes. Setting DialogResult to Yes then closes a form shown with
    ''' ShowDialog, while a failed save leaves it open.
    ''' </summary>
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not txtCode.Check_Validate(Nothing) Then
            TP_Select(TP_1)
        ElseIf Not txtName.Check_Validate(Nothing) Then
            TP_Select(TP_1)
        ElseIf Not txtFame.Check_Validate(Nothing) Then
            TP_Select(TP_1)
        ElseIf Not Z_C_Jens.Check_Validate(Nothing) Then
            TP_Select(TP_1)
        ElseIf Not Z_SL_Meliat.Check_Validate() Then
            TP_Select(TP_1)
        ElseIf Not Z_SL_City.Check_Validate() Then
            TP_Select(TP_1)
        ElseIf Not Z_SL_Bime.Check_Validate() Then
            TP_Select(TP_1)
        ElseIf Not Z_SL_Bime_Takmili.Check_Validate() Then
            TP_Select(TP_1)

        ElseIf Not Z_SL_Elat.Check_Validate() Then
            TP_Select(TP_Pezeshk)
        ElseIf Not Z_SL_Dializ.Check_Validate() Then
            TP_Select(TP_Pezeshk)
        ElseIf Not Z_SL_City_Dializ.Check_Validate() Then
            TP_Select(TP_Pezeshk)
        ElseIf Not Z_Hosbital.Check_Validate() Then
            TP_Select(TP_Pezeshk)
        ElseIf Not Z_Doctor.Check_Validate() Then
            TP_Select(TP_Pezeshk)
        ElseIf Not Z_C_Blod.Check_Validate(Nothing) Then
            TP_Select(TP_Pezeshk)
        ElseIf Not Z_C_Erhash.Check_Validate(Nothing) Then
            TP_Select(TP_Pezeshk)
        ElseIf Not Z_SL_Other.Check_Validate() Then
            TP_Select(TP_Pezeshk)
        ElseIf Not Z_SL_Hepatit.Check_Validate() Then
            TP_Select(TP_Pezeshk)
        ElseIf Not Z_SL_Vaziat.Check_Validate() Then
            TP_Select(TP_Pezeshk)

        ElseIf S_Data() Then
            DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub
    Private Sub TP_Select(ByVal xTab As TabPage)
        TabControl1.SelectedTab = xTab
    End Sub
    Public Sub L_data()
        ' Any error in the block, such as a column value that cannot be converted for its control,
        ' jumps to L0 and is reported through ESH_Error.Error_Box with the form's caption.
        On Error GoTo L0
        Dim Ds As New DataSet
        Dim cmd As SqlClient.SqlDataAdapter = Nothing
        ' With TableCode 12 the query reads "Select * from T_Bimar_M Where Code_TM= 12". A failed
        ' open ends the load with EditMode still False.
        If Not ESH_Data.Open_Data(Me, Ds, "Select * from T_Bimar_M Where Code_TM= " & TableCode, cmd, "DB") Then Exit Sub
        Dim dt As DataTable = Ds.Tables("DB")
        ' No row for the key leaves the form in insert mode, showing the constructor defaults and
        ' MeDate.
        If dt.Rows.Count = 0 Then
            Exit Sub
        End If
        ' EditMode is set before the fields are copied, so an error part way through still leaves
        ' the form saving by Update.
        EditMode = True

        txtCode.Text = dt.Rows(0)("Code_TM")
        txtName.Text = dt.Rows(0)("Name_M")
        txtFame.Text = dt.Rows(0)("Fame_M")
        Z_D_M.Text = dt.Rows(0)("Date_M")
        ' Jensiat holds the combo index directly, matching S_Data, which writes back
        ' SelectedIndex. The two group combos, Z_C_Blod and Z_C_Erhash, are stored by Text
        ' instead.
        Z_C_Jens.SelectedIndex = dt.Rows(0)("Jensiat")
        Z_SL_Meliat.ID = dt.Rows(0)("Code_SL_Meliat")
        Z_SL_City.ID = dt.Rows(0)("Code_SL_City")
        txtCodeMeli.Text = dt.Rows(0)("Code_Meli")
        txtFather.Text = dt.Rows(0)("Name_Father")
        txtShenasname.Text = dt.Rows(0)("Code_Shenasname")
        txtTavalod.Text = dt.Rows(0)("Mohal_Tavalod")
        Z_D_Tavalod.Text = dt.Rows(0)("Date_Tavalod")
        txtTel.Text = dt.Rows(0)("Tel_Home")
        txtMobile.Text = dt.Rows(0)("Mobile")
        txtMatn.Text = dt.Rows(0)("Matn")

        txt_EN_Name.Text = dt.Rows(0)("EN_Name")
        txt_EN_Father.Text = dt.Rows(0)("EN_Father")
        Z_SL_Bime.ID = dt.Rows(0)("Code_SL_Bime")
        txtBime.Text = dt.Rows(0)("Code_Bime")
        Z_SL_Bime_Takmili.ID = dt.Rows(0)("Code_SL_BimeTakmili")

        Z_SL_Elat.ID = dt.Rows(0)("Code_SL_Elat")
        Z_SL_Dializ.ID = dt.Rows(0)("Code_SL_Dializ")
        Z_D_Start.Text = dt.Rows(0)("Date_Start")
        Z_D_Dializ.Text = dt.Rows(0)("Date_Dializ")
        txtNumDializ.Text = dt.Rows(0)("Num_Dializ")
        Z_SL_City_Dializ.ID = dt.Rows(0)("Code_SL_City_Dializ")
        Z_Hosbital.ID = dt.Rows(0)("Code_HB")
        Z_Doctor.ID = dt.Rows(0)("Code_Dr")
        Z_C_Blod.Text = dt.Rows(0)("GR_Blode")
        Z_C_Erhash.Text = dt.Rows(0)("GR_Erhash")
        Z_SL_Hepatit.ID = dt.Rows(0)("Code_SL_Hepatit")
        Z_SL_Other.ID = dt.Rows(0)("Code_SL_Other")
        CHB_HIV.Checked = dt.Rows(0)("HIV")
        Z_List_Daro.ID = dt.Rows(0)("Code_List_Daro")
        Z_SL_Vaziat.ID = dt.Rows(0)("Code_SL_Vaziat")
        CHB_BGN.Checked = dt.Rows(0)("BGN")
        txt_Vazn.Text = dt.Rows(0)("Vazn_Bimar")

        dt = Nothing
        ' Exit Sub keeps the normal path from falling into the error handler at L0.
        Exit Sub
L0:
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub
    ''' <summary>
    ''' Doubles each single quote so the value stays inside its quoted literal, for example O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function Sql_Text(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function
    ''' <summary>
    ''' Builds one SQL statement as text and runs it through ESH_Data.Sql_Command, returning False
    ''' when that call reports failure. Text fields are trimmed and quoted. Numeric fields go
    ''' through Val, so "12a" gives 12 and an empty box gives 0.
    ''' </summary>
    Private Function S_Data() As Boolean
        Dim strSql As String = ""
        If EditMode Then
            strSql = " Update T_Bimar_M Set "

            ' Code_TM is set from txtCode while the Where clause uses TableCode, so changing the
            ' code box changes the stored key.
            strSql += "Code_TM= " & Val(txtCode.Text)
            strSql += ",Name_M='" & Sql_Text(txtName.Text.Trim) & "'"
            strSql += ",Fame_M='" & Sql_Text(txtFame.Text.Trim) & "'"
            strSql += ",Date_M='" & Sql_Text(Z_D_M.Text.Trim) & "'"
            strSql += ",Jensiat=" & Z_C_Jens.SelectedIndex
            strSql += ",Code_SL_Meliat=" & Z_SL_Meliat.ID
            strSql += ",Code_SL_City=" & Z_SL_City.ID
            strSql += ",Code_Meli='" & Sql_Text(txtCodeMeli.Text.Trim) & "'"
            strSql += ",Name_Father='" & Sql_Text(txtFather.Text.Trim) & "'"
            strSql += ",Code_Shenasname='" & Sql_Text(txtShenasname.Text.Trim) & "'"
            strSql += ",Mohal_Tavalod='" & Sql_Text(txtTavalod.Text.Trim) & "'"
            strSql += ",Date_Tavalod='" & Sql_Text(Z_D_Tavalod.Text.Trim) & "'"
            strSql += ",Tel_Home='" & Sql_Text(txtTel.Text.Trim) & "'"
            strSql += ",Mobile='" & Sql_Text(txtMobile.Text.Trim) & "'"
            strSql += ",Matn='" & Sql_Text(txtMatn.Text.Trim) & "'"

            strSql += ",EN_Name='" & Sql_Text(txt_EN_Name.Text.Trim) & "'"
            strSql += ",EN_Father='" & Sql_Text(txt_EN_Father.Text.Trim) & "'"
            strSql += ",Code_SL_Bime=" & Z_SL_Bime.ID
            ' txtBime, Z_C_Blod and Z_C_Erhash are written without Trim, unlike the other text
            ' fields.
            strSql += ",Code_Bime='" & Sql_Text(txtBime.Text) & "'"
            strSql += ",Code_SL_BimeTakmili=" & Z_SL_Bime_Takmili.ID
            strSql += ",Code_SL_Elat=" & Z_SL_Elat.ID
            strSql += ",Code_SL_Dializ=" & Z_SL_Dializ.ID
            strSql += ",Date_Start='" & Sql_Text(Z_D_Start.Text.Trim) & "'"
            strSql += ",Date_Dializ='" & Sql_Text(Z_D_Dializ.Text.Trim) & "'"
            strSql += ",Num_Dializ=" & Val(txtNumDializ.Text)
            strSql += ",Code_SL_City_Dializ=" & Z_SL_City_Dializ.ID
            strSql += ",Code_HB=" & Z_Hosbital.ID
            strSql += ",Code_Dr=" & Z_Doctor.ID
            strSql += ",GR_Blode='" & Sql_Text(Z_C_Blod.Text) & "'"
            strSql += ",GR_Erhash='" & Sql_Text(Z_C_Erhash.Text) & "'"
            strSql += ",Code_SL_Hepatit=" & Z_SL_Hepatit.ID
            strSql += ",Code_SL_Other=" & Z_SL_Other.ID
            ' Z_List_Daro.ID is written quoted, while the other ID values are written bare.
            strSql += ",Code_List_Daro='" & Sql_Text(Z_List_Daro.ID) & "'"
            strSql += ",HIV=" & CHB_HIV.Check_Val()
            strSql += ",Code_SL_Vaziat=" & Z_SL_Vaziat.ID
            strSql += ",BGN=" & CHB_BGN.Check_Val()
            ' Every save stamps the current user's code, the server time from Getdate() and
            ' Save_Setting. The Insert branch writes the same three values.
            strSql += ",Code_User =" & ESH_User.z_User.Code_User
            strSql += ",Date_Update = Getdate()"
            strSql += ",Save_Setting =" & Save_Setting
            strSql += ",Vazn_Bimar=" & Val(txt_Vazn.Text)


            strSql += " Where Code_TM=" & TableCode
        Else
            ' The Insert lists no column names, so the values must follow the table's column order
            ' exactly. That order differs from the Update: HIV comes before Code_List_Daro, and
            ' Code_SL_Vaziat follows the user, time and Save_Setting values.
            strSql = "Insert into T_Bimar_M values("
            strSql += " " & Val(txtCode.Text)
            strSql += ",'" & Sql_Text(txtName.Text.Trim) & "'"
            strSql += ",'" & Sql_Text(txtFame.Text.Trim) & "'"
            strSql += ",'" & Sql_Text(Z_D_M.Text.Trim) & "'"
            strSql += "," & Z_C_Jens.SelectedIndex
            strSql += "," & Z_SL_Meliat.ID
            strSql += "," & Z_SL_City.ID
            strSql += ",'" & Sql_Text(txtCodeMeli.Text.Trim) & "'"
            strSql += ",'" & Sql_Text(txtFather.Text.Trim) & "'"
            strSql += ",'" & Sql_Text(txtShenasname.Text.Trim) & "'"
            strSql += ",'" & Sql_Text(txtTavalod.Text.Trim) & "'"
            strSql += ",'" & Sql_Text(Z_D_Tavalod.Text.Trim) & "'"
            strSql += ",'" & Sql_Text(txtTel.Text.Trim) & "'"
            strSql += ",'" & Sql_Text(txtMobile.Text.Trim) & "'"
            strSql += ",'" & Sql_Text(txtMatn.Text.Trim) & "'"

            strSql += ",'" & Sql_Text(txt_EN_Name.Text.Trim) & "'"
            strSql += ",'" & Sql_Text(txt_EN_Father.Text.Trim) & "'"
            strSql += "," & Z_SL_Bime.ID
            strSql += ",'" & Sql_Text(txtBime.Text) & "'"
            strSql += "," & Z_SL_Bime_Takmili.ID
            strSql += "," & Z_SL_Elat.ID
            strSql += "," & Z_SL_Dializ.ID
            strSql += ",'" & Sql_Text(Z_D_Start.Text.Trim) & "'"
            strSql += ",'" & Sql_Text(Z_D_Dializ.Text.Trim) & "'"
            strSql += "," & Val(txtNumDializ.Text)
            strSql += "," & Z_SL_City_Dializ.ID
            strSql += "," & Z_Hosbital.ID
            strSql += "," & Z_Doctor.ID
            strSql += ",'" & Sql_Text(Z_C_Blod.Text) & "'"
            strSql += ",'" & Sql_Text(Z_C_Erhash.Text) & "'"
            strSql += "," & Z_SL_Hepatit.ID
            strSql += "," & Z_SL_Other.ID
            strSql += "," & CHB_HIV.Check_Val()
            strSql += ",'" & Sql_Text(Z_List_Daro.ID) & "'"
            strSql += "," & CHB_BGN.Check_Val()

            strSql += "," & ESH_User.z_User.Code_User
            strSql += ",Getdate()"
            strSql += "," & Save_Setting
            strSql += "," & Z_SL_Vaziat.ID

            strSql += "," & Val(txt_Vazn.Text)
            ' The last two columns are written as Null on insert, and the Update never sets them.
            strSql += ",Null"
            strSql += ",Null"


            strSql += ")"
        End If
        ' Only the Boolean result of Sql_Command decides what S_Data returns. The other arguments
        ' are passed as given.
        If Not ESH_Data.Sql_Command(Me, strSql, True, "", Nothing) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' When this box raises Z_Keylost, its CheckCode_Meli runs before focus moves on to txtFather.
    ''' </summary>
    Private Sub txtCodeMeli_Z_Keylost(ByVal Sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodeMeli.Z_Keylost
        txtCodeMeli.CheckCode_Meli()
        txtFather.Focus()
    End Sub
End Class
