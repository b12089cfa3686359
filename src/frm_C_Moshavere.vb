Imports System.Data.SqlClient
Public Class frm_C_Moshavere
    Sub CmdExit_Click(sender As System.Object, e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Holds the key of the record to edit, and is converted from the Long constructor argument.
    ''' Zero means a new record. It is compared numerically in Frm_Load and passed through Val in
    ''' both SQL statements.
    ''' </summary>
    Dim TableCode As String
    ''' <summary>
    ''' Only L_data sets this to True, and only after a row is found. S_Data uses it to choose
    ''' between Update and Insert.
    ''' </summary>
    Dim EditMode As Boolean = False
    Dim Noe_Moshavere As Z_SH.Noe_SMA
    ''' <summary>
    ''' Noe_Moshavere picks which form type and caption the Z_Bimar picker gets. Any other value
    ''' leaves Z_Bimar as designed. InitializeComponent must run before the Select, because it
    ''' creates Z_Bimar.
    ''' </summary>
    Sub New(ByVal Noe_Moshavere As Z_SH.Noe_SMA, Optional TableCode As Long = 0)
        MyBase.New()
        Me.TableCode = TableCode
        Me.Noe_Moshavere = Noe_Moshavere
        InitializeComponent()
        Select Case Noe_Moshavere
            Case Z_SH.Noe_SMA.C_Moshavere_Bimar
                Me.Z_Bimar.Noe_Form = Z_SH.Noe_SMA.T_Bimar
                Me.Z_Bimar.Caption = "بیماران"
                Me.Text = "ثبت مشاوره و معاینات بیماران"
            Case Z_SH.Noe_SMA.C_Moshavere_Ehda
                Me.Z_Bimar.Noe_Form = Z_SH.Noe_SMA.T_Ehda
                Me.Z_Bimar.Caption = "اهداءکنندگان"
                Me.Text = "ثبت مشاوره و معاینات اهداءکنندگان"

        End Select
    End Sub

    Private Sub Frm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Z_Date1.Text = MeDate
        ' The end date defaults to the result of Mdl_Date_Add(MeDate, 6). A loaded record
        ' overwrites it.
        Z_Date2.Text = ESH_Date.Mdl_Date_Add(MeDate, 6)
        ' With a key given, the stored row is loaded. Otherwise txtCode is filled from
        ' ESH_Data.Max_Data over Code_MV.
        If TableCode > 0 Then
            L_data()
        Else
            Me.txtCode.Text = CStr(ESH_Data.Max_Data(Me, "C_Moshavere", "Code_MV", 1))
        End If

    End Sub
    Sub CmdSave_Click(sender As System.Object, e As System.EventArgs) Handles CmdSave.Click
        ' The controls are checked in this order, and the first failure stops the save with
        ' nothing written.
        If txtCode.Check_Validate(Nothing) = False Then
            Exit Sub
        End If
        If Z_SL_Noe.Check_Validate() = False Then
            Exit Sub
        End If
        If Z_Sl_Natije.Check_Validate() = False Then
            Exit Sub
        End If
        If Z_Doctor.Check_Validate() = False Then
            Exit Sub
        End If
        If Z_Bimar.Check_Validate() = False Then
            Exit Sub
        End If

        If S_Data() = True Then
            ' DialogResult is set only when the save succeeds, so the caller sees Yes only for
            ' stored data.
            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        End If
    End Sub
    ''' <summary>
    ''' If opening the data fails or no row matches, EditMode stays False and a later save inserts
    ''' instead of updating. Any error while reading is passed to Error_Box.
    ''' </summary>
    Sub L_data()
        On Error GoTo err_

        Dim Ds As New DataSet
        If ESH_Data.Open_Data(Me, Ds, "Select * from C_Moshavere Where Code_MV = " & Val(TableCode), Nothing, "DB") = False Then Exit Sub
        Dim tb As DataTable = Ds.Tables("DB")
        If tb.Rows.Count = 0 Then Exit Sub
        EditMode = True
        Me.txtCode.Text = tb.Rows(0).Item("Code_MV")
        Me.Z_Date1.Text = tb.Rows(0).Item("Date_MV")
        Me.Z_Date2.Text = tb.Rows(0).Item("Date_EXP")
        Me.txtSN.Text = tb.Rows(0).Item("SN_MV")
        Me.Z_Doctor.ID = tb.Rows(0).Item("Code_DR")
        ' The column read is whatever Z_Bimar.Name_Code names, the same name S_Data uses in its
        ' Update.
        Me.Z_Bimar.ID = tb.Rows(0).Item(Z_Bimar.Name_Code)
        Me.Z_Sl_Natije.ID = tb.Rows(0).Item("Code_SL_Natije_MV")
        Me.Z_SL_Noe.ID = tb.Rows(0).Item("Code_SL_Noe_MV")
        Me.txtMatn.Text = tb.Rows(0).Item("Matn_MV")

        tb = Nothing

        Exit Sub
err_:
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
    End Sub
    Private Function S_Data() As Boolean
        ' After an error, control goes to err_ and the function falls off its end returning False.
        On Error GoTo err_
        Dim Strs_sql As String = ""
        If EditMode Then
            Strs_sql = " Update C_Moshavere Set "
            Strs_sql += " Code_MV = " & txtCode.Z_Val
            ' Apostrophes are doubled so text such as O'Neil becomes O''Neil inside the quoted
            ' literal.
            Strs_sql += ", Date_MV ='" & Replace(Z_Date1.Text, "'", "''") & "'"
            Strs_sql += ", SN_MV = " & txtSN.Z_Val
            Strs_sql += ", Code_Dr = " & Z_Doctor.ID
            Strs_sql += ", " & Z_Bimar.Name_Code & " = " & Z_Bimar.ID
            Strs_sql += ", Code_SL_Noe_MV = " & Z_SL_Noe.ID
            Strs_sql += ", Code_SL_Natije_MV = " & Z_Sl_Natije.ID
            Strs_sql += ", Matn_MV ='" & Replace(txtMatn.Text, "'", "''") & "'"
            Strs_sql += ", BGN = 1"
            Strs_sql += ", Code_User = " & ESH_User.z_User.Code_User
            Strs_sql += ", Date_Edit = GetDate()"
            Strs_sql += ", Save_Setting = " & Save_Setting
            Strs_sql += ", Date_EXP ='" & Replace(Z_Date2.Text, "'", "''") & "'"
            ' The row is matched by the original TableCode, so editing txtCode changes the stored
            ' Code_MV.
            Strs_sql += "  Where Code_MV =" & Val(TableCode)


        Else


            ' A True result from New_Find_Code aborts the insert.
            If ESH_Data.New_Find_Code(Me, txtCode, "C_Moshavere", "Code_MV") Then Return False
            ' Values are positional with no column list, so their order must match the column
            ' order of C_Moshavere.
            Strs_sql = "Insert into C_Moshavere values("
            Strs_sql += "  " & txtCode.Z_Val
            Strs_sql += ", '" & Replace(Z_Date1.Text, "'", "''") & "'"
            Strs_sql += ",  " & txtSN.Z_Val
            Strs_sql += ",  " & Z_Doctor.ID

            ' The two columns after Code_Dr take Z_Bimar.ID and Null. For C_Moshavere_Bimar the ID
            ' goes first; for any other type it goes second.
            If Noe_Moshavere = Z_SH.Noe_SMA.C_Moshavere_Bimar Then
                Strs_sql += ", " & Z_Bimar.ID
                Strs_sql += ", Null "
            Else
                Strs_sql += ", Null "
                Strs_sql += ", " & Z_Bimar.ID
            End If
            Strs_sql += ", " & Z_SL_Noe.ID
            Strs_sql += ", " & Z_Sl_Natije.ID
            Strs_sql += ", '" & Replace(txtMatn.Text, "'", "''") & "'"
            Strs_sql += ",1"
            Strs_sql += ", " & ESH_User.z_User.Code_User
            Strs_sql += ", GetDate()"
            Strs_sql += ", " & Save_Setting
            Strs_sql += ", '" & Replace(Z_Date2.Text, "'", "''") & "'"
            Strs_sql += ")"
        End If

        ' True is returned only when Sql_Command reports success.
        If ESH_Data.Sql_Command(Me, Strs_sql, True, "", Nothing) = False Then Return False


        Return True
err_:
        ESH_Error.Error_Box(Err, Me, "S_Data_" & Me.Text, True, "")
    End Function
End Class
