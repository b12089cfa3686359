''' <summary>
''' Keeps a working list of patients for one record in a temporary SQL table, and lets the user fill
''' it from candidate searches or from a picker form. The constructor binds both grids to the shared
''' connection. Load then calls SMA, which creates the temp table once and, for an existing record,
''' copies its detail rows into it. After that, SMA only rebinds MSH2 to the table joined with
''' T_Bimaran. Cmd_Refresh fills MSH1 with candidates whose GR_Erhash/GR_Blode match the enabled
''' selector's value. The add and delete buttons change the temp table and call SMA again, and
''' CmdExit drops the table through Del_Filde. Any insert or delete needs SMA to have run first,
''' because Name_TMP_Data stays Nothing until it does.
''' </summary>
Public Class frm_C_List_Jasad
    ''' <summary>
    ''' Zero means a new record; a positive value makes SMA seed the temp table from C_Azmayesh_Dtl
    ''' rows whose Code_LP equals it.
    ''' </summary>
    Dim TableCode As Long
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' The temp table name, set once by SMA and built into every later insert, delete, grid query
    ''' and the final drop.
    ''' </summary>
    Dim Name_TMP_Data As String

    Public Sub CmdExit_Click(sender As Object, e As System.EventArgs) Handles CmdExit.Click
        ' Drops this form's temp table by passing its name to the Del_Filde statement.
        ESH_Data.Sql_Command(Me, "Del_Filde '" & Name_TMP_Data & "'")
    End Sub

    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Both grids get the connection before any Initialize call can query through them.
        MSH1.xCon = ESH_Data.Con
        MSH2.xCon = ESH_Data.Con
        ' These fragments start with AND, so they extend the selectors' own conditions and hide
        ' codes already present in C_Peyvand.
        Z_Ehda.SQL = " AND Code_EH Not IN(Select Code_EH From C_Peyvand Where Code_EH IS Not NULL)"
        Z_Jasad.SQL = " AND Code_J Not IN(Select Code_J From C_Peyvand Where Code_J IS Not NULL)"
        MSH1.Find_Visible = False
        MSH2.Find_Visible = False
    End Sub

    Private Sub Frm_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' On first load this creates the temp table and binds MSH2.
        SMA()
        If TableCode > 0 Then
        Else
            txtCode.Text = 0
        End If
    End Sub

    Private Sub MSH_DoubleClick(sender As Object, e As System.EventArgs) Handles MSH2.DoubleClick
        If MSH2.RowCount = 0 Then Exit Sub
    End Sub
    Public Sub CmdSNew_Click(sender As Object, e As System.EventArgs) Handles CmdSNew.Click
        ' Late-bound check: a hidden button does nothing even when its handler is invoked
        ' directly.
        If sender.visible = False Then Exit Sub
        CmdSNew.Focus()
        ' Opens a patient picker limited to rows that pass Get_Blode_Match against the current
        ' selector's value; a positive result is taken as a chosen patient.
        Dim Code_M As Long = Mdls_Amval.MDL_Form_SMA(Me, Z_SH.Noe_SMA.T_Bimar, True, False, " AND dbo.Get_Blode_Match(GR_Erhash+GR_Blode,'" & GR_Blode() & "') = 1")
        If Code_M > 0 Then
            ' Patients picked by hand get Olaviat 1 and Noe 1, while grid adds use the score and
            ' Noe 0.
            ADD_Bimabr(Code_M, 1, 1)
            SMA()
        End If
    End Sub
    Sub SMA()
        MSH2.Grid.GroupByBoxVisible = False
        MSH2._ToolBar.Visible = False
        Dim Qr As String = ""
        Dim Sum As Long = 0
        ''''''''''''''''
        If Name_TMP_Data = Nothing Then
            Name_TMP_Data = ESH_Public.Get_TMP_Name(Name, True)
            ' The IDENTITY column ID_LP gives each row a key, which cmd_Del uses to remove a
            ' single row.
            Dim qr_Temp As String = "CREATE TABLE  " & Name_TMP_Data & " (ID_LP int IDENTITY(1,1) NOT NULL,Code_M int NOT NULL,Olaviat tinyint Not Null,Noe tinyint Not Null) ON [PRIMARY]"
            If ESH_Data.Sql_Command(Me, qr_Temp, True) = False Then Exit Sub
            If TableCode > 0 Then
                ' Rows are copied in ID_LP order, so the new identity values keep the saved order.
                If ESH_Data.Sql_Command(Me, "INSERT INTO " & Name_TMP_Data & "(Code_M,Olaviat,Noe) Select Code_M,Olaviat,Noe From C_Azmayesh_Dtl Where Code_LP =" & Val(TableCode) & " Order By ID_LP") = False Then Exit Sub
            End If
        End If
        '''''''''
        MSH2.Initialize("Select C.Code_M as [کد بیمار],Name_M +' '+ Fame_M as [نام بیمار],C.Olaviat as [اولویت],GR_Blode+GR_Erhash as [گروه خونی] ,ID_LP from " & Name_TMP_Data & " AS C Inner Join T_Bimaran AS B On C.Code_M = B.Code_M ")
        MSH2.Resize_Grid("60,160,50,50")
        ' ID_LP stays in the query for deletes but is hidden from the user.
        MSH2.Columns("ID_LP").Visible = False
        MSH2.Grid.GroupByBoxVisible = False
        MSH2.Grid.FilterMode = Janus.Windows.GridEX.FilterMode.None
    End Sub

    Public Sub L_Data()
        On Error GoTo L0
        '''''''''''''''''''''
        Dim DS As New DataSet
        If Not ESH_Data.Open_Data(Me, DS, "Select * from C_Azmayesh Where Code_CA =" & TableCode, Nothing, "DB") Then Exit Sub
        Dim DS_Dtl As DataTable
        DS_Dtl = DS.Tables("DB")
        ' If no header row matches TableCode, every field keeps its current value.
        If DS_Dtl.Rows.Count = 0 Then Exit Sub
        txtCode.Text = DS_Dtl.Rows(0)("Code_CA").ToString
        Z_Date1.Text = DS_Dtl.Rows(0)("Date_CA").ToString
        Z_SL_Labratovar.ID = DS_Dtl.Rows(0)("Code_SL_Lab")
        txtSN.Text = DS_Dtl.Rows(0)("SN_CA").ToString
        txtSharh.Text = DS_Dtl.Rows(0)("Matn_CA").ToString
        DS_Dtl = Nothing
        Exit Sub
' Any runtime error in the loads above is reported here, tagged with the form caption.
L0:     ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub
    ''' <summary>
    ''' Returns GR_Erhash + GR_Blode of whichever selector the radio buttons enabled; both candidate
    ''' searches pass this string to Get_Blode_Match.
    ''' </summary>
    Private Function GR_Blode() As String
        Dim Blode As String = ""
        If Z_Ehda.Enabled Then
            Blode = ESH_Data.Find_Data(Me, "Select GR_Erhash + GR_Blode from T_Ehda Where Code_EH=" & Z_Ehda.ID)
        Else
            Blode = ESH_Data.Find_Data(Me, "Select GR_Erhash + GR_Blode from T_Jasad Where Code_J=" & Z_Jasad.ID)
        End If
        Return Blode
    End Function
    Private Sub Cmd_Refresh_Click(sender As Object, e As System.EventArgs) Handles Cmd_Refresh.Click
        MSH1.Grid.GroupByBoxVisible = False
        Dim Qr As String = ""
        Dim Sum As Long = 0
        ''''''''''''''''
        Dim SQL_Find As String
        If Z_Ehda.Enabled Then
            ' Top comes from txtSN: "5" gives Top 5, and non-numeric text gives Val 0, which
            ' returns no rows. This branch also needs a positive Get_Jame_Naghd and sorts by
            ' Get_Emtiaz, highest first.
            SQL_Find = "Select Top " & CLng(Val(txtSN.Z_Val)) & " Code_M as [کد بیمار]
            ,Name_M +' '+ Fame_M as [نام بیمار]
            ,Date_M as [تاریخ ثبت نام]
            ,GR_Blode+GR_Erhash as [گروه خونی]
            ,dbo.Get_Emtiaz(Code_M) as [امتیاز]
            ,(Select Min(Date_NP) From N_Naghd Where N_Naghd.Code_M=  T_Bimaran.Code_M) as [اولین واریزی]
            ,(Select Top 1 Price From N_Naghd Where N_Naghd.Code_M=  T_Bimaran.Code_M Order By Date_NP) as [اولین واریز]
            ,(Select SUm(Price) From N_Naghd Where N_Naghd.Code_M=  T_Bimaran.Code_M AND IS_Pardakht = 0) as [جمع واریزی] 
            ,dbo.Get_Jame_Naghd(Code_M,'T_Bimaran') as [مانده] 
            ,(Select Count(*) From T_Ehda Where T_Ehda.Code_M = T_Bimaran.Code_M) as [تعداد اهداء]
                from T_Bimaran Where dbo.Get_Blode_Match(GR_Erhash + GR_Blode,'" & GR_Blode() & "') = 1 AND dbo.Get_Bimar(Code_M,BGN) in ('دیالیز','رد پیوند') AND dbo.Get_Jame_Naghd(Code_M,'T_Bimaran') > 0 
            Order By dbo.Get_Emtiaz(Code_M) Desc "
            MSH1.Initialize(SQL_Find, True, "6,7,8")
            MSH1.Resize_Grid("60,160,80,50,50,80,100,100,100,50")
        Else
            ' The Jasad branch leaves out the balance filter and the ordering but keeps the same
            ' score column alias, which cmd_ADD reads.
            SQL_Find = "Select Top " & CLng(Val(txtSN.Z_Val)) & " Code_M as [کد بیمار],Name_M +' '+ Fame_M as [نام بیمار],Olaviat as [اولویت],Date_M as [تاریخ ثبت نام],GR_Blode+GR_Erhash as [گروه خونی] 
                ,dbo.Get_Emtiaz(Code_M) as [امتیاز]
                ,(Select Min(Date_NP) From N_Naghd Where N_Naghd.Code_M=  T_Bimaran.Code_M) as [اولین واریزی],dbo.Get_Jame_Naghd(Code_M,'T_Bimaran') as [جمع واریز] 
                ,(Select Top 1 (Name_EH + '' + Fame_EH) From T_Ehda Where T_Ehda.Code_M = T_Bimaran.Code_M) as [اهدا کننده]
                from T_Bimaran 
                Where dbo.Get_Blode_Match(GR_Erhash + GR_Blode,'" & GR_Blode() & "') = 1 AND dbo.Get_Bimar(Code_M,BGN) in ('دیالیز','رد پیوند') "
            MSH1.Initialize(SQL_Find)
            MSH1.Resize_Grid("60,160,70,100,50,80,100")
        End If
        MSH1.Grid.GroupByBoxVisible = False
        MSH1.Grid.FilterMode = Janus.Windows.GridEX.FilterMode.None
    End Sub


    Private Sub MSH1_DoubleClick(sender As Object, e As System.EventArgs) Handles MSH1.DoubleClick
        If MSH1.Rows.Length = 0 Then Exit Sub
        If sender.Enabled = False Or sender.Visible = False Then Exit Sub
        ' Column 0 holds Code_M; zero or blank means no patient is under the cursor, so the Kartex
        ' form is not opened.
        If Val(MSH1.CurrentDataRow(0)) = 0 Then Exit Sub
        MDL_Form_Load(Me, New frm_Kartex(Me, CLng(Val(MSH1.CurrentDataRow(0)))), True, True)
    End Sub

    Private Sub MSH2_DoubleClick(sender As Object, e As System.EventArgs) Handles MSH2.DoubleClick
        If MSH2.Rows.Length = 0 Then Exit Sub
        If sender.Enabled = False Or sender.Visible = False Then Exit Sub
        If Val(MSH2.CurrentDataRow(0)) = 0 Then Exit Sub
        MDL_Form_Load(Me, New frm_Kartex(Me, CLng(Val(MSH2.CurrentDataRow(0)))), True, True)
    End Sub

    ''' <summary>
    ''' One handler serves both buttons and tells them apart by control name.
    ''' </summary>
    Private Sub cmd_ADD_Click(sender As Object, e As System.EventArgs) Handles cmd_ADD.Click, cmd_ADDALL.Click
        If sender.Enabled = False Or sender.Visible = False Then Exit Sub
        If MSH1.Rows.Length = 0 Then Exit Sub
        '''
        Dim Code_M As Long()
        Dim Olaviat As Integer()
        If sender.name = cmd_ADD.Name Then
            ReDim Code_M(0), Olaviat(0)
            Code_M(0) = Val(MSH1.CurrentDataRow("کد بیمار"))
            ' The score column becomes the row's Olaviat.
            Olaviat(0) = Val(MSH1.CurrentDataRow("امتیاز"))
        Else
            ' The arrays are sized to the grid's row count, so every listed candidate is added.
            ReDim Code_M(MSH1.Rows.Length - 1), Olaviat(MSH1.Rows.Length - 1)
            For i As Integer = 0 To Code_M.Length - 1
                Code_M(i) = Val(MSH1.Rows(i).Cells("کد بیمار").Value)
                Olaviat(i) = Val(MSH1.Rows(i).Cells("امتیاز").Value)
            Next
        End If
        ''
        For i As Integer = 0 To Code_M.Length - 1
            ADD_Bimabr(Code_M(i), Olaviat(i), 0)
        Next
        SMA()
    End Sub
    Private Sub ADD_Bimabr(ByVal Code_M As Long, ByVal Olaviat As Integer, ByVal Noe As Integer)
        ' INSERT ... SELECT with the NOT IN test skips duplicates: if Code_M 42 is already listed,
        ' no row is inserted. A failed command is ignored.
        If ESH_Data.Sql_Command(Me, "Insert into " & Name_TMP_Data & " (Code_M,Olaviat,Noe) Select " & Code_M & "," & Olaviat & "," & Noe & "  Where " & Code_M & " Not in(Select Code_M from " & Name_TMP_Data & ") ") = False Then
        End If
    End Sub
    Private Sub cmd_Del_Click(sender As Object, e As System.EventArgs) Handles cmd_DellALL.Click, cmd_Del.Click
        If sender.Enabled = False Or sender.Visible = False Then Exit Sub
        If MSH2.Rows.Length = 0 Then Exit Sub
        ' For cmd_DellALL, WheR stays Nothing and concatenates as empty text, so the DELETE clears
        ' the whole temp table.
        Dim WheR As String = Nothing
        If sender.name = cmd_Del.Name Then
            WheR = " Where ID_LP = " & Val(MSH2.CurrentDataRow("ID_LP"))
        End If
        If ESH_Data.Sql_Command(Me, "Delete From " & Name_TMP_Data & WheR) = True Then
            SMA()
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        ' Both selectors are disabled first, then only the checked option's selector is enabled,
        ' so GR_Blode always reads from exactly the selector that matches the checked button.
        Z_Ehda.Enabled = False
        Z_Jasad.Enabled = False
        If RadioButton1.Checked Then Z_Ehda.Enabled = True
        If RadioButton2.Checked Then Z_Jasad.Enabled = True
    End Sub
End Class
