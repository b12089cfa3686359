''' <summary>
''' Edits a single C_Rezayat row in a form, either loading an existing row by its code or preparing
''' a new one. The constructor stores the code. On load, a positive code pulls the row into the
''' controls through L_data, which also switches on EditMode; otherwise the code box is filled from
''' ESH_Data.Max_Data. Saving validates four controls, then S_Data builds an UPDATE or an INSERT
''' from the controls, and only after that statement succeeds is the picture written separately. A
''' successful save sets DialogResult to Yes.
''' </summary>
Public Class frm_T_Rezayat
    ''' <summary>
    ''' Key of the row being edited; zero or less means a new record.
    ''' </summary>
    Dim TableCode As Long
    ''' <summary>
    ''' Becomes True only when L_data actually finds the row, so a positive code with no matching
    ''' row still saves as an insert.
    ''' </summary>
    Private EditMode As Boolean = False
    Public Sub New(ByVal TableCode As Long)

        ' This call is required by the Windows Form Designer.
        Me.TableCode = TableCode
        InitializeComponent()

        ' Must follow InitializeComponent because the control does not exist before it; L_data
        ' overwrites this default for existing rows.
        Z_D_M.Text = MeDate

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If TableCode > 0 Then
            L_data()
        Else
            ' A new record gets its code from Max_Data over the Code_ER column of C_Rezayat.
            txtCode.Text = ESH_Data.Max_Data(Me, "C_Rezayat", "Code_ER", 1)
        End If

    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Checks stop at the first control that fails, and then nothing is saved; the other fields
        ' are not validated here.
        If Not txtCode.Check_Validate Then Exit Sub
        If Not Z_Ehda.Check_Validate Then Exit Sub
        If Not txtFame.Check_Validate Then Exit Sub
        If Not Z_Sl_Rezayat.Check_Validate Then Exit Sub
        ' When S_Data fails the form stays open with its input intact.
        If S_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes

    End Sub
    Public Sub L_data()
        ' Any runtime error while reading or assigning fields jumps to Err and is reported through
        ' Error_Box.
        On Error GoTo Err
        Dim ds As New DataSet
        If Not ESH_Data.Open_Data(Me, ds, "Select * from C_Rezayat Where Code_ER = " & TableCode, Nothing, "DB") Then
            Exit Sub
        End If
        With ds.Tables("DB")
            ' With no matching row EditMode stays False, so a later save inserts instead of
            ' updating.
            If .Rows.Count = 0 Then Exit Sub
            EditMode = True
            txtCode.Text = .Rows(0).Item("Code_ER").ToString
            Z_D_M.Text = .Rows(0).Item("Date_ER").ToString
            Z_Ehda.ID = .Rows(0).Item("Code_EH")
            Z_Sl_Rezayat.ID = .Rows(0).Item("Code_SL_Nesbat")
            txtName.Text = .Rows(0).Item("Name_ER").ToString
            txtFame.Text = .Rows(0).Item("Fame_ER").ToString
            txtFather.Text = .Rows(0).Item("Name_Father").ToString
            txtShenasname.Text = .Rows(0).Item("Code_Shenasname").ToString
            Z_D_Tavalod.Text = .Rows(0).Item("Date_Tavalod").ToString
            txtTavalod.Text = .Rows(0).Item("Mohal_Tavalod").ToString
            txtCodeMeli.Text = .Rows(0).Item("Code_Meli").ToString
            txtMahzar.Text = .Rows(0).Item("Code_Mahzar").ToString
            txtAdd.Text = .Rows(0).Item("ADD_ER").ToString
            txtTel.Text = .Rows(0).Item("Tel_ER").ToString
            txtMobile.Text = .Rows(0).Item("Mobile_ER").ToString
            txtMatn.Text = .Rows(0).Item("Matn_ER").ToString
            Z_Pic1.Image = MDL_Load_Image(.Rows(0).Item("Pic"))

        End With
        ' Keeps a successful load from falling into the error handler.
        Exit Sub
Err:
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True)
    End Sub

    ''' <summary>
    ''' Doubles single quotes so text fits inside a SQL literal, and treats Nothing as empty; for
    ''' example ab'c becomes ab''c.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function

    Private Function S_Data() As Boolean

        Dim SQL As String = ""
        If EditMode Then

            SQL = " Update C_Rezayat Set "
            ' Val turns text that is not numeric into 0 and reads leading digits only, so "12a"
            ' gives 12.
            SQL &= " Code_ER = " & Val(txtCode.Text)
            SQL &= ",Date_ER = '" & SqlText(Z_D_M.Text) & "'"
            SQL &= ",Code_EH = " & Z_Ehda.ID
            SQL &= ",Code_SL_Nesbat = " & Z_Sl_Rezayat.ID
            SQL &= ",Name_ER = '" & SqlText(txtName.Text.Trim) & "'"
            SQL &= ",Fame_ER = '" & SqlText(txtFame.Text.Trim) & "'"
            SQL &= ",Name_Father = '" & SqlText(txtFather.Text.Trim) & "'"
            SQL &= ",Code_Shenasname = '" & SqlText(txtShenasname.Text.Trim) & "'"
            SQL &= ",Date_Tavalod = '" & SqlText(Z_D_Tavalod.Text) & "'"
            SQL &= ",Mohal_Tavalod= '" & SqlText(txtTavalod.Text.Trim) & "'"
            SQL &= ",Code_Meli = '" & SqlText(txtCodeMeli.Text.Trim) & "'"
            SQL &= ",Code_Mahzar = '" & SqlText(txtMahzar.Text.Trim) & "'"
            SQL &= ",ADD_ER = '" & SqlText(txtAdd.Text.Trim) & "'"
            SQL &= ",Tel_ER = '" & SqlText(txtTel.Text.Trim) & "'"
            SQL &= ",Mobile_ER = '" & SqlText(txtMobile.Text.Trim) & "'"
            SQL &= ",Matn_ER = '" & SqlText(txtMatn.Text.Trim) & "'"
            ' The picture is cleared here and written again afterwards only if one is present, so
            ' saving with no image removes the stored one.
            SQL &= ",Pic=Null"
            SQL &= ",BGN=1"
            SQL &= ",Code_User =" & ESH_User.z_User.Code_User

            SQL &= ",Date_Update = Getdate()"
            SQL &= ",Save_Setting =" & Save_Setting

            ' Filters on the loaded key rather than the text box, so the code itself can be
            ' changed by this update.
            SQL &= " Where Code_ER =" & TableCode
        Else
            ' No column list is given, so these values must follow the table's column order
            ' exactly.
            SQL = "Insert into C_Rezayat values("
            SQL &= "  " & Val(txtCode.Text)
            SQL &= ",'" & SqlText(Z_D_M.Text) & "'"
            SQL &= ", " & Z_Ehda.ID
            SQL &= ", " & Z_Sl_Rezayat.ID
            SQL &= ",'" & SqlText(txtName.Text.Trim) & "'"
            SQL &= ",'" & SqlText(txtFame.Text.Trim) & "'"
            SQL &= ",'" & SqlText(txtFather.Text.Trim) & "'"
            SQL &= ",'" & SqlText(txtShenasname.Text.Trim) & "'"
            SQL &= ",'" & SqlText(Z_D_Tavalod.Text) & "'"
            SQL &= ",'" & SqlText(txtTavalod.Text.Trim) & "'"
            SQL &= ",'" & SqlText(txtCodeMeli.Text.Trim) & "'"
            SQL &= ",'" & SqlText(txtMahzar.Text.Trim) & "'"
            SQL &= ",'" & SqlText(txtAdd.Text.Trim) & "'"
            SQL &= ",'" & SqlText(txtTel.Text.Trim) & "'"
            SQL &= ",'" & SqlText(txtMobile.Text.Trim) & "'"
            SQL &= ",'" & SqlText(txtMatn.Text.Trim) & "'"
            SQL &= ",Null"
            SQL &= ",1"
            SQL &= "," & ESH_User.z_User.Code_User

            SQL &= ",Getdate()"
            SQL &= "," & Save_Setting
            SQL &= ")"
        End If
        If ESH_Data.Sql_Command(Me, SQL, True) = False Then
            Return False
        Else
            If Z_Pic1.Image IsNot Nothing Then
                ' Locates the row by the code just written from the text box, which in an update
                ' may differ from TableCode.
                MDL_SaveImage(Me, CInt(Val(txtCode.Text)), Z_Pic1.Image, "C_Rezayat", "Code_ER", "Pic")
            End If
            Return True
        End If

    End Function
End Class
