Imports System.Data.SqlClient

''' <summary>
''' A store voucher (D_Havale): receipt, issue or consumption by the list kind (Noe_Havale =
''' zen_Noe_Havale In 1, Out -1, Masraf 2), with its item lines (D_Havale_Dtl). The lines are edited
''' in a work table (ID_Kala is the key frm_D_Kala_Dtl edits by; it calls SMA after each line it
''' saves) and copied into D_Havale_Dtl on save.
''' </summary>
Public Class frm_D_Havale

    Dim TableCode As Long
    ''' <summary>
    ''' Set only by L_data when the stored voucher is found; makes S_Data update instead of insert.
    ''' </summary>
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' Work table name, empty until Frm_Load sets it; Frm_Closed drops the table only when it is
    ''' set.
    ''' </summary>
    Dim Name_TMP_Data As String
    ''' <summary>
    ''' Fixed by the constructor from the list kind and saved as its integer value; any kind other
    ''' than In or Out becomes consumption.
    ''' </summary>
    Dim Noe_Havale As zen_Noe_Havale

    Public Sub New(ByVal Noe As Z_SH.Noe_SMA, Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        InitializeComponent()
        MSH.xCon = ESH_Data.Con
        Select Case Noe
            Case Z_SH.Noe_SMA.D_Havale_In
                Noe_Havale = zen_Noe_Havale._In
                Me.Text = "رسید انبار"
            Case Z_SH.Noe_SMA.D_Havale_Out
                Noe_Havale = zen_Noe_Havale._Out
                Me.Text = "حواله انبار"
            Case Else
                Noe_Havale = zen_Noe_Havale._Masraf
                Me.Text = "مصرف کالا"
        End Select
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Today's date as the default; L_data replaces it when editing.
        Z_Date1.Text = MeDate
        Name_TMP_Data = ESH_Public.Get_TMP_Name(Name, True)
        ' A failed create ends the load with nothing loaded, while Frm_Closed still passes the
        ' name to Del_Filde.
        If Not ESH_Data.Sql_Command(Me, "CREATE TABLE " & Name_TMP_Data & " (ID_Kala int IDENTITY(1,1) NOT NULL,Code_Kala int NOT NULL,Value int NULL,Matn_Ka varchar(50) NULL,Price bigint NULL) ON [PRIMARY]", True) Then Exit Sub
        If TableCode > 0 Then
            L_data()
        Else
            ' Proposed code for a new voucher; S_Data rechecks it with New_Find_Code before
            ' inserting.
            txtCode.Text = ESH_Data.Max_Data(Me, "D_Havale", "Code_Havale", 1)
        End If
        SMA()
    End Sub

    Private Sub Frm_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Name_TMP_Data <> "" Then ESH_Data.Sql_Command(Me, "Del_Filde '" & Name_TMP_Data & "'")
    End Sub

    Sub L_data()
        Dim dt As DataTable = Z_Select.Get_Table(Me, "Select * From D_Havale Where Code_Havale = @p0", TableCode)
        ' With no stored row, EditMode stays False and saving inserts a new voucher.
        If dt.Rows.Count = 0 Then Exit Sub
        EditMode = True
        With dt.Rows(0)
            txtCode.Text = .Item("Code_Havale").ToString
            Z_Date1.Text = .Item("Date_Havale").ToString
            txtSerial.Text = .Item("Serial_Havale").ToString
            ' The stored codes go through Val, so a NULL column, read as empty text, selects 0.
            Z_SL_Nurse.ID = Val(.Item("Code_SL_Nurse").ToString)
            Z_SL_Forosh.ID = Val(.Item("Code_SL_Forosh").ToString)
            Z_SL_Anbar.ID = Val(.Item("Code_SL_Anbar").ToString)
            txtMatn.Text = .Item("Matn_Havale").ToString
        End With
        ' Order By ID_Kala makes the new identity values follow the stored line order, so the grid
        ' shows the lines as they were saved.
        Dim Cmd As New SqlCommand("INSERT INTO " & Name_TMP_Data & " (Code_Kala,Value,Matn_Ka,Price) Select Code_Kala,Value,Matn_KA,Price From D_Havale_Dtl Where Code_Havale = @Code Order By ID_Kala", ESH_Data.Con)
        Cmd.Parameters.Add("@Code", SqlDbType.Int).Value = TableCode
        ESH_Data._Save_Command(Me, Cmd)
    End Sub

    ''' <summary>Refills the item grid from the work table.</summary>
    Public Sub SMA()
        ' Each line's total is Value times Price in bigint, e.g. 3 × 250000 gives 750000; a NULL
        ' value or price gives a NULL total.
        MSH.Initialize("Select ID_Kala,Code_Kala as [کد],(Select Name_Kala From D_Kala Where D_Kala.Code_Kala = T.Code_Kala) as [نام کالا],Value as [تعداد],Price as [مبلغ],cast(Value as bigint) * cast(Price as bigint) as [جمع],Matn_Ka as [توضیحات] From " & Name_TMP_Data & " AS T Order By ID_Kala", True, "4,5")
        MSH.Columns("ID_Kala").Visible = False
        MSH.Grid.GroupByBoxVisible = False
    End Sub

    Public Sub CmdSNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSNew.Click
        ' Opens the line editor on the work table for a new line (ID 0); the editor refreshes the
        ' grid after each save.
        MDL_Form_Load(Me, New frm_D_Kala_Dtl(Name_TMP_Data, True, 0), False)
    End Sub

    Public Sub CmdSEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSEdit.Click, MSH.DoubleClick
        If MSH.RowCount = 0 OrElse MSH.CurrentRowIndex < 0 Then Exit Sub
        ' Passes the hidden ID_Kala of the current row, the work-table key the editor loads by.
        MDL_Form_Load(Me, New frm_D_Kala_Dtl(Name_TMP_Data, True, Val(MSH.CurrentDataRow("ID_Kala"))), False)
    End Sub

    Public Sub CmdSDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSDelete.Click
        If MSH.RowCount = 0 OrElse MSH.CurrentRowIndex < 0 Then Exit Sub
        If ESH_Error.MDL_MsgBox("ردیف انتخاب شده حذف شود؟", ESH.Error.ESH_Error.Noe_Msgbox.YesNo, Me.Text, ESH.Error.ESH_Error.Noe_Button._1) <> MsgBoxResult.Yes Then Exit Sub
        ' Deletes from the work table only; D_Havale_Dtl changes on save.
        Dim Cmd As New SqlCommand("Delete From " & Name_TMP_Data & " Where ID_Kala = @ID", ESH_Data.Con)
        Cmd.Parameters.Add("@ID", SqlDbType.Int).Value = Val(MSH.CurrentDataRow("ID_Kala"))
        If ESH_Data._Save_Command(Me, Cmd) Then SMA()
    End Sub

    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Only the code is checked before saving.
        If Not txtCode.Check_Validate() Then Exit Sub
        If S_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    ''' <summary>
    ''' Inserts or updates the voucher, then replaces its item lines (under the old and the new code)
    ''' from the work table.
    ''' </summary>
    Private Function S_Data() As Boolean
        Dim S As String
        If EditMode Then
            ' Matching on @Old lets the voucher's own code be changed in the same update.
            S = "Update D_Havale Set Code_Havale = @Code,Date_Havale = @Date,Serial_Havale = @Serial,Code_SL_Nurse = @Nurse,Code_SL_Forosh = @Forosh,Code_SL_Anbar = @Anbar,Matn_Havale = @Matn,Noe_Havale = @Noe,BGN = 1,Code_User = @User,Date_Edit = GetDate(),Save_Setting = @SS Where Code_Havale = @Old"
        Else
            ' For a new voucher, a True from New_Find_Code stops the save and returns False.
            If ESH_Data.New_Find_Code(Me, txtCode, "D_Havale", "Code_Havale") Then Return False
            S = "Insert Into D_Havale (Code_Havale,Date_Havale,Serial_Havale,Code_SL_Nurse,Code_SL_Forosh,Code_SL_Anbar,Matn_Havale,Noe_Havale,BGN,Code_User,Date_Edit,Save_Setting) Values (@Code,@Date,@Serial,@Nurse,@Forosh,@Anbar,@Matn,@Noe,1,@User,GetDate(),@SS)"
        End If
        ' Deleting under both codes removes the old lines after a code change and any lines
        ' already under the new code; for a new voucher @Old is 0. Inserting in ID_Kala order
        ' keeps the on-screen order.
        S &= "; Delete From D_Havale_Dtl Where Code_Havale IN (@Old,@Code); Insert Into D_Havale_Dtl (Code_Havale,Code_Kala,Value,Price,Matn_KA) Select @Code,Code_Kala,Value,Price,Matn_Ka From " & Name_TMP_Data & " Order By ID_Kala"
        Dim Cmd As New SqlCommand(S, ESH_Data.Con)
        Cmd.Parameters.Add("@Code", SqlDbType.Int).Value = Val(txtCode.Z_Val)
        Cmd.Parameters.Add("@Old", SqlDbType.Int).Value = TableCode
        Cmd.Parameters.Add("@Date", SqlDbType.VarChar).Value = Z_Date1.Text
        ' Val turns an empty serial into 0.
        Cmd.Parameters.Add("@Serial", SqlDbType.Int).Value = Val(txtSerial.Z_Val)
        Cmd.Parameters.Add("@Nurse", SqlDbType.Int).Value = Z_SL_Nurse.Code
        Cmd.Parameters.Add("@Forosh", SqlDbType.Int).Value = Z_SL_Forosh.Code
        Cmd.Parameters.Add("@Anbar", SqlDbType.Int).Value = Z_SL_Anbar.Code
        Cmd.Parameters.Add("@Matn", SqlDbType.VarChar).Value = txtMatn.Text.Trim
        Cmd.Parameters.Add("@Noe", SqlDbType.Int).Value = CInt(Noe_Havale)
        Cmd.Parameters.Add("@User", SqlDbType.Int).Value = ESH_User.z_User.Code_User
        Cmd.Parameters.Add("@SS", SqlDbType.VarChar).Value = Mdls_Amval.Save_Setting
        ' CmdSave sets DialogResult.Yes only when this reports success.
        Return ESH_Data._Save_Command(Me, Cmd)
    End Function

End Class
