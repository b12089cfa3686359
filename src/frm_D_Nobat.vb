''' <summary>
''' Edits one row of the D_Nobat table: it inserts a new row when built with TableCode 0 and updates
''' the row whose Code_Nobat equals TableCode when it is positive. On load, the date is set first,
''' and then either L_data fills the controls from the stored row or the next code is shown. Saving
''' validates three controls, lets Check_Nobat refuse a date, shift and bed already held by another
''' row, and then writes through S_Data. On success the form returns DialogResult Yes. Picking a
''' shift fills Z_Time2 with that shift's start time.
''' </summary>
Public Class frm_D_Nobat
    Private TableCode As Long
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()

    End Sub
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' TableCode is stored before InitializeComponent for the Load handler to read. Setting
    ''' SelectedIndex to 0 afterwards raises SelectedIndexChanged, so a new booking starts with
    ''' "07:00" in Z_Time2.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)
        ' این تماس مورد نیاز طراح است.

        Me.TableCode = TableCode
        InitializeComponent()

        ' بعد از فراخوانی InitializeComponent هر مقداردهی اولیه‌ای را در اینجا قرار دهید.
        Z_Shift.SelectedIndex = 0
    End Sub
    Dim Name_TMP_Data As String

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_Date1.Text = MeDate
        If TableCode > 0 Then
            L_data()
        Else
            ' The code shown here is for display only, because the INSERT in S_Data leaves
            ' Code_Nobat out of its column list.
            txtCode.Text = ESH_Data.Max_Data(Me, "D_Nobat", "Code_Nobat", 1)
        End If

    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click

        If txtCode.Check_Validate = False Then Exit Sub
        If Z_Bimar_T.Check_Validate = False Then Exit Sub
        If txt_Takht.Check_Validate = False Then Exit Sub

        ' Shift is stored 1-based, so combo index 2 is checked and saved as Shift 3.
        If Check_Nobat(Me, Z_Date1.Text, Z_Shift.SelectedIndex + 1, txt_Takht.Z_Val) = False Then Exit Sub

        If S_Data() = True Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
        
    End Sub

    Public Sub L_data()
        On Error GoTo L0
        Dim SQLDataSet As New DataSet
        ' TableCode goes through Val, so only a number reaches the query text. Any error jumps to
        ' L0, and controls filled before the error keep their values.
        If ESH_Data.Open_Data(Me, SQLDataSet, "Select * from D_Nobat Where Code_Nobat = " & Val(TableCode), , "DB") = False Then Exit Sub

        With SQLDataSet.Tables("DB")
            If .Rows.Count = 0 Then Exit Sub
            EditMode = True
            txtCode.Text = .Rows(0).Item("Code_Nobat")
            Z_Date1.Text = .Rows(0).Item("Date_Nobat")
            ' A stored Shift of 3 selects index 2, which sets Z_Time2 to "17:00". The next line
            ' then overwrites that with the saved time, so this order must stay.
            Z_Shift.SelectedIndex = .Rows(0).Item("Shift") - 1
            Z_Time2.L_Data(.Rows(0).Item("Time_Nobat"))
            Z_Bimar_T.ID = .Rows(0).Item("Code_TM")
            txtMatn.Text = .Rows(0).Item("Matn_Nobat")
            ' Only NUM_Takht is passed through Null_Load; every other column is assigned as read.
            txt_Takht.Text = ESH_Public.Null_Load(.Rows(0).Item("NUM_Takht"))
        End With
        Exit Sub
L0:
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub
    Private Function S_Data() As Boolean
        Dim SQLCom As String = Nothing
        ' A positive TableCode updates the row matched by @STID, and zero inserts a new row. @STID
        ' is added in both cases, but the INSERT text never refers to it.
        Select Case TableCode
            Case Is > 0
                SQLCom = "UPDATE D_Nobat SET " &
              "Date_Nobat = @Date_Nobat " &
              ",Time_Nobat = @Time_Nobat " &
              ",Shift = @Shift " &
              ",Code_TM = @Code_TM " &
              ",NUM_Takht=@NUM_Takht" &
              ",Matn_Nobat = @Matn_Nobat " &
              ",BGN = @BGN " &
              ",Code_User = @Code_User " &
              ",Date_Update = @Date_Update " &
              ",Save_Setting = @Save_Setting " &
              "WHERE Code_Nobat = @STID "
            Case Is = 0
                SQLCom = "INSERT INTO D_Nobat("

                SQLCom = SQLCom & "Date_Nobat ,Time_Nobat ,Shift ,Code_TM ,NUM_Takht ,Matn_Nobat ,BGN ,Code_User ,Date_Update ,Save_Setting "
                SQLCom = SQLCom & ") Values ("
                SQLCom = SQLCom & "@Date_Nobat ,@Time_Nobat ,@Shift ,@Code_TM ,@NUM_Takht ,@Matn_Nobat ,@BGN ,@Code_User ,@Date_Update ,@Save_Setting "
                SQLCom = SQLCom & ")"

        End Select
        Dim params As New ESH.Data.Databank.ESH_ParametrCollection
        params.Add("@STID", SqlDbType.Int, TableCode)
        params.Add("@Date_Nobat", SqlDbType.VarChar, Z_Date1.Text)
        params.Add("@Time_Nobat", SqlDbType.SmallDateTime, Z_Time2.Save_Data(Z_Date1.Text))
        params.Add("@Shift", SqlDbType.TinyInt, Z_Shift.SelectedIndex + 1)
        params.Add("@Code_TM", SqlDbType.Int, Z_Bimar_T.ID)
        params.Add("@NUM_Takht", SqlDbType.TinyInt, txt_Takht.Z_Val)
        params.Add("@Matn_Nobat", SqlDbType.VarChar, txtMatn.Text)
        ' BGN is written as 1 on every save, and Date_Update takes the local clock.
        params.Add("@BGN", SqlDbType.TinyInt, 1)
        params.Add("@Code_User", SqlDbType.Int, ESH_User.z_User.Code_User)
        params.Add("@Date_Update", SqlDbType.SmallDateTime, Now)
        params.Add("@Save_Setting", SqlDbType.VarChar, Save_Setting)

        ' If the command fails, this returns False, so CmdSave leaves DialogResult unset and the
        ' form stays open.
        If ESH_Data.ExecuteNonquery(Me, SQLCom, CommandType.Text, params.Params) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub Z_Shift_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Z_Shift.SelectedIndexChanged
        ' Indices above 3 leave Z_Time2 unchanged.
        Select Case Z_Shift.SelectedIndex
            Case 0
                Z_Time2.Text = "07:00"
            Case 1
                Z_Time2.Text = "13:00"
            Case 2
                Z_Time2.Text = "17:00"
            Case 3
                Z_Time2.Text = "21:00"
        End Select
    End Sub

    ''' <summary>
    ''' When Z_Time2 raises Z_KeyLost, input moves straight on to Z_Bimar_T.
    ''' </summary>
    Private Sub Z_Time2_Z_KeyLost(sender As Object, e As KeyPressEventArgs) Handles Z_Time2.Z_KeyLost
        Z_Bimar_T.Focus()
    End Sub

    Function Check_Nobat(ByVal MeForm As System.Windows.Forms.Form, ByVal Date_Nobat As String, ByVal Shift As Integer, ByVal Num_Takht As Integer) As Boolean
        ' Quotes in the date are doubled before it is put into the query text; shift and bed are
        ' integers. The booking being edited (TableCode) does not clash with itself.
        Dim Name_Bimar As String = ESH_Data.Find_Data(MeForm, "Select dbo.Get_Name_Bimar_T(Code_TM) From D_Nobat Where Date_Nobat ='" & Replace(Date_Nobat, "'", "''") & "' AND Shift=" & Shift & " AND Num_Takht = " & Num_Takht & " AND Code_Nobat <> " & Val(TableCode))

        ' In Visual Basic, both Nothing and an empty string equal Nothing here, so either result
        ' means no other row holds this date, shift and bed.
        If Name_Bimar = Nothing Then
            Return True
        Else
            ' The message names the holder returned by the query and uses the calling form's
            ' title, so saving is refused.
            ESH_Error.MDL_MsgBox("در تاریخ انتخابی بیمار " & Name_Bimar & " برای این تخت نوبت دارد ", ESH.Error.ESH_Error.Noe_Msgbox.info, MeForm.Text, 0)
            Return False
        End If

    End Function

End Class
