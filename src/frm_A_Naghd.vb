''' <summary>
''' Records an N_Komak row (amount, fund account, cheque details, text) for one entity picked in
''' Z_Bimar. It works in one of two Noe_SMA modes, A_Naghd_Bimar or A_Naghd_Ehda, fixed in the
''' constructor. That mode decides which lookup table Z_Bimar uses and whether the ID is saved in
''' Code_M or Code_EH. On load, a positive TableCode makes L_data read the row and set EditMode.
''' CmdSave validates the inputs, then S_Data builds an UPDATE or an INSERT depending on EditMode.
''' Changing Z_Bimar refreshes the read-only summary boxes.
''' </summary>
Public Class frm_A_Naghd
    Dim TableCode As String
    Dim Noe_Naghd As Z_SH.Noe_SMA
    Dim EditMode As Boolean = False

    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' TableCode defaults to 0, meaning a new row. InitializeComponent must run before the Select
    ''' Case, because the cases configure Z_Bimar and the caption. Any other Noe_SMA value leaves
    ''' Z_Bimar unconfigured.
    ''' </summary>
    Sub New(ByVal Noe_Naghd As Z_SH.Noe_SMA, Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        Me.Noe_Naghd = Noe_Naghd
        InitializeComponent()
        Select Case Noe_Naghd
            Case Z_SH.Noe_SMA.A_Naghd_Bimar
                Z_Bimar.Noe_Form = Z_SH.Noe_SMA.T_Bimar
                Z_Bimar.Caption = "بیمار"
                Text = "ثبت کمکها به بیماران"
            Case Z_SH.Noe_SMA.A_Naghd_Ehda
                Z_Bimar.Noe_Form = Z_SH.Noe_SMA.T_Ehda
                Z_Bimar.Caption = "اهداءکننده"
                Text = "ثبت کمکها به اهداءکنندگان"

        End Select
    End Sub
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_Date1.Text = MeDate
        Z_Date2.Text = MeDate
        ' A positive TableCode means an existing row is edited. Otherwise Max_Data supplies the
        ' code for a new row from column Code_NK of N_Komak.
        If TableCode > 0 Then
            L_data()
        Else
            txtCode.Text = ESH_Data.Max_Data(Me, "N_Komak", "Code_NK", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If Z_SL_Sandogh.Check_Validate() = False Then Exit Sub
        ' Validation order matters: code, fund account, a non-zero amount, then the Z_Bimar
        ' selection. The first failure stops the save.
        If Z_Price_Vahed.z_Price = 0 Then ESH_Error.EmptyError(Z_Price_Vahed, Label3.Text, "") : Exit Sub
        If Z_Bimar.Check_Validate() = False Then Exit Sub
        ' The caller sees DialogResult.Yes only when the SQL command reports success. On any
        ' failure the form stays as it is.
        If S_Data() = True Then Me.DialogResult = Windows.Forms.DialogResult.Yes Else Exit Sub
    End Sub

    Private Sub Price_Vahed_Z_Change(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Z_Price_Vahed.Z_Change
        If Sender.name = Z_Price_Vahed.Name Then lblHorof.Text = Z_Price_Vahed.z_Horof
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The cheque number, bank and cheque date can be edited only while CheckBox1 is ticked.
        Dim Ch_Enabled As Boolean = CheckBox1.Checked
        txtCheck.Enabled = Ch_Enabled
        txtBank.Enabled = Ch_Enabled
        Z_Date2.Enabled = Ch_Enabled
    End Sub

    Sub L_data()
        On Error GoTo L0
        Dim Ds As New DataSet
        If ESH_Data.Open_Data(Me, Ds, "Select * from N_Komak Where Code_NK = " & Val(TableCode), , "DB") = False Then Exit Sub
        Dim Dt As DataTable = Ds.Tables("DB")
        With Dt

            ' With no matching row, EditMode stays False, so a later save inserts instead of
            ' updating.
            If .Rows.Count = 0 Then Exit Sub
            EditMode = True
            txtCode.Text = .Rows(0)!Code_NK
            Z_Date1.Text = .Rows(0)!Date_NK
            Z_Price_Vahed.z_Price = .Rows(0)!Price
            Z_SL_Sandogh.ID = .Rows(0)!Code_SL_Sandogh
            ' S_Data always writes Null to one of Code_M and Code_EH. The sum therefore combines
            ' the ID in the other column with whatever Null_Load returns for the null one.
            Z_Bimar.ID = (ESH_Public.Null_Load(.Rows(0)!Code_M)) + (ESH_Public.Null_Load(.Rows(0)!Code_EH))
            txtCheck.Text = .Rows(0)!Code_Check.ToString
            txtBank.Text = .Rows(0)!Bank_Check.ToString
            Z_Date2.Text = .Rows(0)!Date_Check.ToString
            Z_Sl_Komak.ID = .Rows(0)!Code_SL_Komak
            txtMatn.Text = .Rows(0)!Matn_NK.ToString
            CheckBox1.Checked = .Rows(0)!IS_Check

        End With
        Exit Sub
L0:
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Text)
    End Sub
    Private Function S_Data() As Boolean
        On Error GoTo L0
        Dim Sql As String = ""
        If EditMode Then
            Sql = " Update N_Komak Set "
            Sql &= " Code_NK = " & Val(txtCode.Text)
            Sql &= ", Date_NK ='" & Z_Date1.Text.Replace("'", "''") & "'"
            Sql &= ", Price = " & Val(Z_Price_Vahed.z_Price)
            Sql &= ", Code_SL_Sandogh = " & Z_SL_Sandogh.ID
            ' The mode chosen in the constructor decides which column receives the ID; the other
            ' column is set to Null.
            If Noe_Naghd = Z_SH.Noe_SMA.A_Naghd_Bimar Then Sql &= ", Code_M = " & Z_Bimar.ID : Sql &= ", Code_EH = Null" Else Sql &= ", Code_M = Null" : Sql &= ", Code_EH =" & Z_Bimar.ID
            ' The CheckState enum is concatenated as its number, so Checked is stored as 1 and
            ' Unchecked as 0.
            Sql &= ", IS_Check = " & CheckBox1.CheckState
            Sql &= ", Code_Check ='" & txtCheck.Text.Trim.Replace("'", "''") & "'"
            Sql &= ", Bank_Check ='" & txtBank.Text.Trim.Replace("'", "''") & "'"
            Sql &= ", Date_Check ='" & Z_Date2.Text.Replace("'", "''") & "'"
            Sql &= ", Code_SL_Komak = " & Z_Sl_Komak.ID
            Sql &= ", Matn_NK ='" & txtMatn.Text.Trim.Replace("'", "''") & "'"
            Sql &= ", BGN = 1"
            Sql &= ", Code_User = " & ESH_User.z_User.Code_User
            Sql &= ", Date_Edit = GetDate()"
            Sql &= ", Save_Setting = " & Save_Setting
            ' The WHERE clause uses the loaded TableCode, not txtCode. Editing the code therefore
            ' renumbers the existing row.
            Sql &= "  Where Code_NK =" & Val(TableCode)
        Else
            ' If New_Find_Code returns True, the function exits with its default False, so nothing
            ' is inserted.
            If ESH_Data.New_Find_Code(Me, txtCode, "N_Komak", "Code_NK") Then Exit Function
            ' The INSERT has no column list. The values must follow the table's column order:
            ' Code_NK, Date_NK, Price, Code_SL_Sandogh, Code_M, Code_EH, IS_Check, cheque code,
            ' bank, cheque date, Code_SL_Komak, Matn_NK, BGN, user, edit date, Save_Setting.
            Sql = "Insert into N_Komak values("
            Sql &= "  " & Val(txtCode.Text)
            Sql &= ", '" & Z_Date1.Text.Replace("'", "''") & "'"
            Sql &= ", " & Val(Z_Price_Vahed.z_Price)
            Sql &= ", " & Z_SL_Sandogh.ID
            If Noe_Naghd = Z_SH.Noe_SMA.A_Naghd_Bimar Then Sql &= ", " & Z_Bimar.ID : Sql &= ", Null" Else Sql &= ", Null" : Sql &= ", " & Z_Bimar.ID
            Sql &= ", " & CheckBox1.CheckState
            Sql &= ", '" & txtCheck.Text.Trim.Replace("'", "''") & "'"
            Sql &= ", '" & txtBank.Text.Trim.Replace("'", "''") & "'"
            Sql &= ", '" & Z_Date2.Text.Replace("'", "''") & "'"
            Sql &= ", " & Z_Sl_Komak.ID
            Sql &= ", '" & txtMatn.Text.Trim.Replace("'", "''") & "'"
            Sql &= ", 1"
            Sql &= ", " & ESH_User.z_User.Code_User
            Sql &= ", GetDate()"
            Sql &= ", " & Save_Setting
            Sql &= ")"
        End If
        Return ESH_Data.Sql_Command(Me, Sql)
' A runtime error jumps here and shows the error box. The function then returns its default False.
L0:
        ESH_Error.Error_Box(Err, Me, "S_Data_" & Text)
    End Function

    Private Sub Z_S_Hesab_Z_Change(ByVal sender As System.Object) Handles Z_Bimar.Z_Change
        Dim Date_NK As String = Nothing, Price As Double
        Dim T_Bimar As Double
        ' The table and key column come from Z_Bimar, so the same query serves both modes. T_Bimar
        ' is passed for the second selected column and is shown in xTxtMande below.
        xtxtAdd.Text = ESH_Data.Find_Dual_Data(Me, "Select Name_Father,dbo.Get_Jame_Komak(" + Z_Bimar.Name_Code + ",'" + Z_Bimar.Name_Table + "') From " + Z_Bimar.Name_Table + " Where " + Z_Bimar.Name_Code + " = " & Val(Z_Bimar.ID), T_Bimar)
        ' Only the newest N_Komak row for this ID, ordered by Date_NK descending, fills the
        ' last-entry boxes.
        xTXTCode.Text = ESH_Data.Find_Dual_Data(Me, "Select Top 1 Code_NK,Date_NK,Price From N_Komak Where " + Z_Bimar.Name_Code + " =" & Val(Z_Bimar.ID) & " Order By Date_NK Desc", Date_NK, Price)
        xTxtDate.Text = Date_NK
        xTxtMande.z_Price = (T_Bimar)
        xtxtPrice.z_Price = Price
    End Sub

    ''' <summary>
    ''' Focus moves from the amount to the fund account, following Z_Bimar to amount.
    ''' </summary>
    Private Sub Z_Price_Vahed_Z_KeyLost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Price_Vahed.Z_KeyLost
        Z_SL_Sandogh.Focus()
    End Sub

    Private Sub cmdKartex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKartex.Click
        ' An ID of 0 means nothing is selected, so no frm_Kartex is opened.
        If Z_Bimar.ID = 0 Then Exit Sub
        Call subMain.MDL_Form_Load(Me, New frm_Kartex(Me, Z_Bimar.ID), True, True)
    End Sub

    Private Sub Z_Bimar_Z_KeyLost(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Bimar.Z_KeyLost
        Z_Price_Vahed.Focus()
    End Sub
End Class
