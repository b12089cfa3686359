Imports System.Data.SqlClient

''' <summary>
''' A lab test (C_Azmayesh) of a patient (Code_M), a donor (Code_EH) or a dialysis patient (Code_TM),
''' by the list kind, with its results (C_Azmayesh_Dtl). The results are edited in a work table
''' (ID_CAN is the key frm_C_Azmayesh_Dtl edits by; it calls SMA after each line it saves) and
''' copied into C_Azmayesh_Dtl on save.
''' </summary>
Public Class frm_C_Azmayesh

    Dim TableCode As Long
    ''' <summary>
    ''' Set only by L_data once the stored row is found, and makes S_Data update instead of insert.
    ''' </summary>
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' Name of this form's own work table, empty until Frm_Load sets it; Frm_Closed tests it before
    ''' dropping the table.
    ''' </summary>
    Dim Name_TMP_Data As String

    Public Sub New(ByVal Noe As Z_SH.Noe_SMA, Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        InitializeComponent()
        MSH.xCon = ESH_Data.Con
        ' The kind decides which person list Z_Bimar shows and, through Name_Code, which column of
        ' C_Azmayesh L_data reads and S_Data writes; the plain patient case leaves Z_Bimar as
        ' designed.
        Select Case Noe
            Case Z_SH.Noe_SMA.C_Azmayesh_Ehda
                Z_Bimar.Noe_Form = Z_SH.Noe_SMA.T_Ehda
                Z_Bimar.Caption = "اهداءکننده:"
                Me.Text = "ثبت آزمایشات اهداءکنندگان"
            Case Z_SH.Noe_SMA.C_Azmayesh_Dializ
                Z_Bimar.Name_Table = "T_Bimar_M"
                Z_Bimar.Name_Code = "Code_TM"
                Z_Bimar.Noe_Form = Z_SH.Noe_SMA.T_S_Bimar
                Me.Text = "ثبت آزمایشات بیماران دیالیز"
            Case Else
                Me.Text = "ثبت آزمایشات بیماران"
        End Select
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Defaults for a new test: today's date, and an expiry date from
        ' ESH_Date.Mdl_Date_Add(MeDate, 6); L_data overwrites both when editing.
        Z_Date1.Text = MeDate
        Z_Date2.Text = ESH_Date.Mdl_Date_Add(MeDate, 6)
        Name_TMP_Data = ESH_Public.Get_TMP_Name(Name, True)
        ' If the work table cannot be created, the load stops here and nothing is loaded, but
        ' Name_TMP_Data is already set, so closing still passes it to Del_Filde.
        If Not ESH_Data.Sql_Command(Me, "CREATE TABLE " & Name_TMP_Data & " (ID_CAN int IDENTITY(1,1) NOT NULL,Code_CAN int NOT NULL,Value varchar(50) NULL,Matn_CAND varchar(50) NULL) ON [PRIMARY]", True) Then Exit Sub
        If TableCode > 0 Then
            L_data()
        Else
            ' A new test gets a proposed code from Max_Data over Code_CA; S_Data checks it again
            ' with New_Find_Code before inserting.
            txtCode.Text = ESH_Data.Max_Data(Me, "C_Azmayesh", "Code_CA", 1)
        End If
        ' Runs on both paths, so the grid shows the copied result lines, or an empty table for a
        ' new test.
        SMA()
    End Sub

    Private Sub Frm_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Passes the work table's name to the Del_Filde procedure, so each opened form removes its
        ' own table.
        If Name_TMP_Data <> "" Then ESH_Data.Sql_Command(Me, "Del_Filde '" & Name_TMP_Data & "'")
    End Sub

    Sub L_data()
        Dim dt As DataTable = Z_Select.Get_Table(Me, "Select * From C_Azmayesh Where Code_CA = @p0", TableCode)
        ' With no stored row, EditMode stays False and the fields keep their defaults.
        If dt.Rows.Count = 0 Then Exit Sub
        EditMode = True
        With dt.Rows(0)
            txtCode.Text = .Item("Code_CA").ToString
            Z_Date1.Text = .Item("Date_CA").ToString
            Z_Date2.Text = .Item("Date_EXP").ToString
            txtSN.Text = .Item("SN_CA").ToString
            Z_Doctor.ID = .Item("Code_Dr").ToString
            ' Reads the column the constructor chose for the kind, so that setup has to happen
            ' before this line.
            Z_Bimar.ID = .Item(Z_Bimar.Name_Code).ToString
            Z_SL_Lab.ID = Val(.Item("Code_SL_Lab").ToString)
            Z_SL_Elat.ID = Val(.Item("Code_SL_Elat_CA").ToString)
            txtMatn.Text = .Item("Matn_CA").ToString
        End With
        ' Copies the stored results into the work table; each line gets a fresh ID_CAN, so the
        ' grid's keys are not the stored row keys.
        Dim Cmd As New SqlCommand("INSERT INTO " & Name_TMP_Data & " (Code_CAN,Value,Matn_CAND) Select Code_CAN,Value,Matn_CAND From C_Azmayesh_Dtl Where Code_CA = @Code", ESH_Data.Con)
        Cmd.Parameters.Add("@Code", SqlDbType.Int).Value = TableCode
        ESH_Data._Save_Command(Me, Cmd)
    End Sub

    ''' <summary>Refills the results grid from the work table.</summary>
    Public Sub SMA()
        ' Result names and normal ranges are looked up per row, and ordering by the identity keeps
        ' lines in the order they were added; the hidden ID_CAN is what edit and delete pass on.
        MSH.Initialize("Select ID_CAN,Code_CAN as [کد],(Select Name_CAN From C_Azmayesh_Noe Where C_Azmayesh_Noe.Code_CAN = T.Code_CAN) as [آزمایش],Value as [نتیجه],dbo.Get_Normal_Range(Code_CAN) as [محدوده نرمال],Matn_CAND as [توضیحات] From " & Name_TMP_Data & " AS T Order By ID_CAN")
        MSH.Columns("ID_CAN").Visible = False
        MSH.Grid.GroupByBoxVisible = False
    End Sub

    Public Sub CmdSNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSNew.Click
        ' No refresh here, because the detail form calls SMA after each line it saves.
        MDL_Form_Load(Me, New frm_C_Azmayesh_Dtl(Name_TMP_Data, 0), False)
    End Sub

    Public Sub CmdSEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSEdit.Click, MSH.DoubleClick
        If MSH.RowCount = 0 OrElse MSH.CurrentRowIndex < 0 Then Exit Sub
        MDL_Form_Load(Me, New frm_C_Azmayesh_Dtl(Name_TMP_Data, Val(MSH.CurrentDataRow("ID_CAN"))), False)
    End Sub

    Public Sub CmdSDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSDelete.Click
        If MSH.RowCount = 0 OrElse MSH.CurrentRowIndex < 0 Then Exit Sub
        If ESH_Error.MDL_MsgBox("ردیف انتخاب شده حذف شود؟", ESH.Error.ESH_Error.Noe_Msgbox.YesNo, Me.Text, ESH.Error.ESH_Error.Noe_Button._1) <> MsgBoxResult.Yes Then Exit Sub
        ' Removes the line from the work table only; C_Azmayesh_Dtl changes only when the test is
        ' saved.
        Dim Cmd As New SqlCommand("Delete From " & Name_TMP_Data & " Where ID_CAN = @ID", ESH_Data.Con)
        Cmd.Parameters.Add("@ID", SqlDbType.Int).Value = Val(MSH.CurrentDataRow("ID_CAN"))
        If ESH_Data._Save_Command(Me, Cmd) Then SMA()
    End Sub

    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Checks stop at the first failing field; only the code, the person and the doctor are
        ' required.
        If Not txtCode.Check_Validate() OrElse Not Z_Bimar.Check_Validate() OrElse Not Z_Doctor.Check_Validate() Then Exit Sub
        If S_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    ''' <summary>
    ''' Inserts or updates the header (the person goes in the kind's column, the others stay NULL),
    ''' then replaces its result lines (under the old and the new code) from the work table.
    ''' </summary>
    Private Function S_Data() As Boolean
        ' Column name taken from the kind and written into the SQL text, since a column name
        ' cannot be a parameter.
        Dim P As String = Z_Bimar.Name_Code
        Dim S As String
        If EditMode Then
            S = "Update C_Azmayesh Set Code_CA = @Code,Date_CA = @Date,Code_Dr = @Dr," & P & " = @P,Code_SL_Lab = @Lab,Code_SL_Elat_CA = @Elat,SN_CA = @SN,Matn_CA = @Matn,BGN = 1,Code_User = @User,Date_Edit = GetDate(),Save_Setting = @SS,Date_EXP = @EXP Where Code_CA = @Old"
        Else
            ' For a new test, a True from New_Find_Code stops the save and S_Data returns False.
            If ESH_Data.New_Find_Code(Me, txtCode, "C_Azmayesh", "Code_CA") Then Return False
            S = "Insert Into C_Azmayesh (Code_CA,Date_CA,Code_Dr," & P & ",Code_SL_Lab,Code_SL_Elat_CA,SN_CA,Matn_CA,BGN,Code_User,Date_Edit,Save_Setting,Date_EXP) Values (@Code,@Date,@Dr,@P,@Lab,@Elat,@SN,@Matn,1,@User,GetDate(),@SS,@EXP)"
        End If
        ' The delete covers both codes: editing test 15 to code 20 sends @Old 15 and @Code 20, so
        ' lines under either are removed and the work rows go in under 20; a new test sends @Old
        ' 0.
        S &= "; Delete From C_Azmayesh_Dtl Where Code_CA IN (@Old,@Code); Insert Into C_Azmayesh_Dtl (Code_CA,Code_CAN,Value,Matn_CAND) Select @Code,Code_CAN,Value,Matn_CAND From " & Name_TMP_Data
        Dim Cmd As New SqlCommand(S, ESH_Data.Con)
        ' Val gives 0 for empty or non-numeric text, so an empty serial or missing person is
        ' stored as 0.
        Cmd.Parameters.Add("@Code", SqlDbType.Int).Value = Val(txtCode.Z_Val)
        Cmd.Parameters.Add("@Old", SqlDbType.Int).Value = TableCode
        Cmd.Parameters.Add("@Date", SqlDbType.VarChar).Value = Z_Date1.Text
        Cmd.Parameters.Add("@Dr", SqlDbType.Int).Value = Val(Z_Doctor.ID)
        Cmd.Parameters.Add("@P", SqlDbType.Int).Value = Val(Z_Bimar.ID)
        Cmd.Parameters.Add("@Lab", SqlDbType.Int).Value = Z_SL_Lab.Code
        Cmd.Parameters.Add("@Elat", SqlDbType.Int).Value = Z_SL_Elat.Code
        Cmd.Parameters.Add("@SN", SqlDbType.Int).Value = Val(txtSN.Z_Val)
        Cmd.Parameters.Add("@Matn", SqlDbType.VarChar).Value = txtMatn.Text.Trim
        Cmd.Parameters.Add("@User", SqlDbType.Int).Value = ESH_User.z_User.Code_User
        Cmd.Parameters.Add("@SS", SqlDbType.VarChar).Value = Mdls_Amval.Save_Setting
        Cmd.Parameters.Add("@EXP", SqlDbType.VarChar).Value = Z_Date2.Text
        ' Header and lines go in a single command text; CmdSave returns DialogResult.Yes only when
        ' this reports success.
        Return ESH_Data._Save_Command(Me, Cmd)
    End Function

End Class
