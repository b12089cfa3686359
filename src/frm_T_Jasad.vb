' Edits one row of table T_Jasad. The constructor stores the row key and sets default dates and
' combo selections. On load, the form either fills its controls from the existing row or puts a
' value from ESH_Data.Max_Data into the code box. Save validates four controls and then builds an
' UPDATE or an INSERT statement, chosen by the shared EditMode flag that only a successful load
' sets. The picture is stored in a separate step after the statement runs, and a successful save
' sets DialogResult to Yes.
Imports ESH
Public Class frm_T_Jasad
    ''' <summary>
    ''' Key of the row to edit; a value of zero or less means a new record.
    ''' </summary>
    Private TableCode As Long
    ''' <summary>
    ''' True only after L_data finds the row; S_Data uses it to choose UPDATE over INSERT.
    ''' </summary>
    Private EditMode As Boolean = False
    Public Sub New(ByVal TableCode As Long)
        Me.TableCode = TableCode
        InitializeComponent()
        ' These defaults apply to new records; L_data overwrites them when a row is loaded.
        Z_D_M.Text = MeDate
        Z_D_Mojavez.Text = MeDate
        Z_C_Jens.SelectedIndex = 0
        Z_C_Blod.SelectedIndex = 0
        Z_C_Erhash.SelectedIndex = 0
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TableCode > 0 Then
            L_data()
        Else
            txtCode.Text = ESH_Data.Max_Data(Me, "T_Jasad", "Code_J", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Each check exits on its first failure, so later checks and the save do not run.
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If txtFame.Check_Validate(Nothing) = False Then Exit Sub
        If Z_Sl_ElatFot.Check_Validate() = False Then Exit Sub
        If Z_SL_Tahol.Check_Validate() = False Then Exit Sub
        ' On failure DialogResult is left unchanged, so the form stays open for correction.
        If S_Data() = True Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_data()
        On Error GoTo Erroe
        Dim dt As New DataSet
        ' L_data reads the result from the table named "DB". If no row comes back, EditMode stays
        ' False, so a later save inserts instead of updating.
        If ESH_Data.Open_Data(Me, dt, "Select * from T_Jasad Where Code_J = " & TableCode) = False Then Exit Sub
        With dt.Tables("DB")
            If .Rows.Count = 0 Then Exit Sub

            ' Set before the field copies, so an error in any later copy still leaves the form in
            ' edit mode.
            EditMode = True
            txtCode.Text = .Rows(0)("Code_J").ToString()
            Z_D_M.Text = .Rows(0)("Date_J").ToString()
            Z_Sl_ElatFot.ID = .Rows(0)("Code_SL_ElatJ")
            txtName.Text = .Rows(0)("Name_J").ToString()
            txtFame.Text = .Rows(0)("Fame_J").ToString()
            Z_D_Tavalod.Text = .Rows(0)("Date_Tavalod").ToString()
            ' Gender is stored as the combo index and S_Data writes SelectedIndex back, so the
            ' item order must match the stored values.
            Z_C_Jens.SelectedIndex = .Rows(0)("Jensiat")
            txtMojavez.Text = .Rows(0)("SN_Mojavez").ToString()
            Z_D_Mojavez.Text = .Rows(0)("Date_Mojavez").ToString()
            txtFather.Text = .Rows(0)("Name_Father").ToString()
            txtTavalod.Text = .Rows(0)("Mohal_Tvalod").ToString()
            Z_SL_Tahol.ID = .Rows(0)("Code_SL_Tahol").ToString()
            ' These two combos round-trip by their text, matching how S_Data writes them.
            Z_C_Blod.Text = .Rows(0)("GR_Blode")
            Z_C_Erhash.Text = .Rows(0)("GR_Erhash")
            txtAdd.Text = .Rows(0)("ADD_J").ToString()
            txtTel.Text = .Rows(0)("Tel_J").ToString()
            txtMobile.Text = .Rows(0)("Mobile_J").ToString()
            txtMatn.Text = .Rows(0)("Matn_J").ToString()
            Z_Pic1.Image = MDL_Load_Image(.Rows(0)("Pic"))

        End With
        Exit Sub
Erroe:
        ' Any error above jumps here and is reported with "L_Data_" plus the form caption.
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub

    Private Function SqlText(ByVal value As String) As String
        ' Doubles single quotes so the value stays inside its quoted literal; for example, O'Neil
        ' becomes O''Neil.
        Return Replace(value, "'", "''")
    End Function

    Private Function S_Data() As Boolean
        Dim Sql As String = ""
        If EditMode = True Then
            Sql = " Update T_Jasad Set "
            ' Val reads leading digits, so "12a" gives 12 and non-numeric text gives 0.
            Sql &= " Code_J = " & Val(txtCode.Text)
            Sql &= ",Date_J = '" & SqlText(Z_D_M.Text) & "'"
            Sql &= ",Code_SL_ElatJ = " & Z_Sl_ElatFot.ID
            Sql &= ",Name_J = '" & SqlText(txtName.Text.Trim) & "'"
            Sql &= ",Fame_J = '" & SqlText(txtFame.Text.Trim) & "'"
            Sql &= ",Date_Tavalod = '" & SqlText(Z_D_Tavalod.Text) & "'"
            Sql &= ",Jensiat=" & Z_C_Jens.SelectedIndex
            Sql &= ",SN_Mojavez= '" & SqlText(txtMojavez.Text.Trim) & "'"
            Sql &= ",Date_Mojavez = '" & SqlText(Z_D_Mojavez.Text) & "'"
            Sql &= ",Name_Father= '" & SqlText(txtFather.Text.Trim) & "'"
            Sql &= ",Mohal_Tvalod= '" & SqlText(txtTavalod.Text.Trim) & "'"
            Sql &= ",Code_SL_Tahol = " & Z_SL_Tahol.ID
            Sql &= ",GR_Blode = '" & SqlText(Z_C_Blod.Text) & "'"
            Sql &= ",GR_Erhash = '" & SqlText(Z_C_Erhash.Text) & "'"
            Sql &= ",ADD_J = '" & SqlText(txtAdd.Text.Trim) & "'"
            Sql &= ",Tel_J = '" & SqlText(txtTel.Text.Trim) & "'"
            Sql &= ",Mobile_J = '" & SqlText(txtMobile.Text.Trim) & "'"
            Sql &= ",Matn_J = '" & SqlText(txtMatn.Text.Trim) & "'"
            ' The statement writes Pic as Null; when the picture box holds an image, it is stored
            ' after the statement succeeds.
            Sql &= ",Pic=Null"
            Sql &= ",BGN=1"
            Sql &= ",Code_User =" & ESH_User.z_User.Code_User
            Sql &= ",Date_Update = Getdate()"
            Sql &= ",Save_Setting =" & Save_Setting
            ' Matches on the key the form was opened with, so editing txtCode changes the row's
            ' key.
            Sql &= " Where Code_J =" & TableCode
        Else
            ' No column list is given, so the values below must follow the table's column order
            ' exactly.
            Sql = "Insert into T_Jasad values("
            Sql &= "  " & Val(txtCode.Text)
            Sql &= ",'" & SqlText(Z_D_M.Text) & "'"
            Sql &= ", " & Z_Sl_ElatFot.ID
            Sql &= ",'" & SqlText(txtName.Text.Trim) & "'"
            Sql &= ",'" & SqlText(txtFame.Text.Trim) & "'"
            Sql &= ",'" & SqlText(Z_D_Tavalod.Text) & "'"
            Sql &= ", " & Z_C_Jens.SelectedIndex
            Sql &= ",'" & SqlText(txtMojavez.Text.Trim) & "'"
            Sql &= ",'" & SqlText(Z_D_Mojavez.Text) & "'"
            Sql &= ",'" & SqlText(txtFather.Text.Trim) & "'"
            Sql &= ",'" & SqlText(txtTavalod.Text.Trim) & "'"
            Sql &= ", " & Z_SL_Tahol.ID
            Sql &= ",'" & SqlText(Z_C_Blod.Text) & "'"
            Sql &= ",'" & SqlText(Z_C_Erhash.Text) & "'"
            Sql &= ",'" & SqlText(txtAdd.Text.Trim) & "'"
            Sql &= ",'" & SqlText(txtTel.Text.Trim) & "'"
            Sql &= ",'" & SqlText(txtMobile.Text.Trim) & "'"
            Sql &= ",'" & SqlText(txtMatn.Text.Trim) & "'"
            Sql &= ",Null"
            Sql &= ",1"
            Sql &= "," & ESH_User.z_User.Code_User
            Sql &= ",Getdate()"
            Sql &= "," & Save_Setting
            Sql &= ")"
        End If
        ' If the command fails, the picture is not saved and the form stays open.
        If ESH_Data.Sql_Command(Me, Sql, True, "", Nothing) = False Then Return False
        ' Uses the same Val-converted code that the statement wrote, so the image lands on that
        ' row.
        If Z_Pic1.Image IsNot Nothing Then MDL_SaveImage(Me, CInt(Val(txtCode.Text)), Z_Pic1.Image, "T_Jasad", "Code_J", "Pic")
        Return True
    End Function
End Class
