''' <summary>
''' Edits a single C_Offer record; a TableCode of zero means a new record is being created. On load,
''' the form either reads the existing record through L_Data or fills in a proposed code. Changing
''' the Z_Ehda selection runs SMA, which fills grid MSH1 with T_Bimaran rows filtered through SQL
''' functions. The user can copy a grid row into Z_Bimar with cmd_ADD, or double-click the row to
''' open frm_Kartex. Saving checks the inputs in a fixed order, then S_Data builds a parameterized
''' INSERT or UPDATE, and the form closes with DialogResult.Yes on success.
''' </summary>
Public Class frm_C_Offer
    ''' <summary>
    ''' TableCode is the key of the record being edited; zero selects insert mode in both Frm_Load
    ''' and S_Data.
    ''' </summary>
    Private TableCode As Long, EditMode As Boolean = False
    Public Sub New(Optional ByVal TableCode As Long = 0)
        ' This call is required by the Windows Form Designer.
        Me.TableCode = TableCode
        Call InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.MSH1.xCon = ESH_Data.Con
        ' This filter is appended to the Z_Ehda lookup so that any Code_EH already referenced in
        ' C_Peyvand is left out of the choices.
        Me.Z_Ehda.SQL = " AND Code_EH Not IN(Select Code_EH From C_Peyvand Where Code_EH IS Not NULL)"
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '------------------------------
        If TableCode > 0 Then
            Call L_Data()
        Else
            ' A new record gets a proposed code from Max_Data over Code_Offer instead of loading
            ' data.
            txtCode.Text = ESH_Data.Max_Data(Me, "C_Offer", "Code_Offer", 1)
        End If
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' The method is Public and can be called without a click, so a hidden button still blocks
        ' saving.
        If Not Me.CmdSave.Visible Then Exit Sub
        '============
        If Not Me.txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not Me.Z_SL_Labratovar.Check_Validate Then Exit Sub
        If Not Me.Z_Ehda.Check_Validate Then Exit Sub
        If Not Me.Z_Bimar.Check_Validate Then Exit Sub
        If Not Me.Z_Hosbital.Check_Validate Then Exit Sub
        '---------------------------------------------------------
        If S_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub
    Private Sub SMA(ByVal Code_Ehda As Long)
        Me.MSH1.Grid.GroupByBoxVisible = False
        Me.MSH1._ToolBar.Visible = False

        ' The selected Code_EH's two group columns are joined in GR_Erhash + GR_Blode order, the
        ' same order used for the patient side in the match below.
        Dim Blode As String = ESH_Data.Find_Data(Me, "Select GR_Erhash + GR_Blode from T_Ehda Where Code_EH=" & Code_Ehda)
        ' The TOP count is taken from txtSN.Z_Val and placed straight into the query text.
        Dim Query As String = "Select Top " & Me.txtSN.Z_Val & " Code_M as [کد بیمار],Name_M +' '+ Fame_M as [نام بیمار],Olaviat as [اولویت],Date_M as [تاریخ ثبت نام],GR_Blode+GR_Erhash as [گروه خونی],dbo.Get_Child(Code_SL_Dializ) as [نوع دیالیز],dbo.Get_Bimar(Code_M,BGN) as [وضعیت],dbo.Get_Jame_Naghd(Code_M,'T_Bimaran') as [واریزی] "
        Query += ",(Select Min(Date_NP) From N_Naghd Where N_Naghd.Code_M=  T_Bimaran.Code_M) as [اولین واریزی] "
        ' Single quotes are doubled so the value stays inside its SQL literal; for example O'x
        ' becomes O''x.
        Query += " from T_Bimaran Where dbo.Get_Blode_Match(GR_Erhash + GR_Blode,'" & Replace(Blode, "'", "''") & "') = 1 "
        Query += " AND dbo.Get_Bimar(Code_M,BGN) in ('دیالیز','رد پیوند') "
        Query += " AND dbo.Get_Jame_Naghd(Code_M,'T_Bimaran') > 0 "
        ' Ascending order by the latest N_Naghd date puts patients whose most recent payment is
        ' oldest first.
        Query += " Order By (Select Max(Date_NP) From N_Naghd Where N_Naghd.Code_M= T_Bimaran.Code_M) "
        '-------------------------------------------------
        Me.MSH1.Initialize(Query, False, "7", "", "", -1, Nothing, "")
        ' Nine widths are given, one for each of the nine selected columns, in order.
        Me.MSH1.Resize_Grid("60,160,50,100,50,150,100,100,100", "")
        Me.MSH1.Grid.GroupByBoxVisible = False
        Me.MSH1.Grid.FilterMode = Janus.Windows.GridEX.FilterMode.None
    End Sub
    Private Sub MSH1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSH1.DoubleClick
        If sender.Enabled = False Or sender.Visible = False Then Exit Sub
        '-------------------------------------------------------------
        If Not Val(Me.MSH1.CurrentDataRow(0)) = 0 Then
            subMain.MDL_Form_Load(Me, New frm_Kartex(Me, CLng(Val(Me.MSH1.CurrentDataRow(0)))), True, True)
        End If
    End Sub

    Private Sub cmd_Del_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_Del.Click
        Me.Z_Bimar.Clear()
    End Sub

    Private Sub Z_Ehda_Z_Change(ByVal sender As Object) Handles Z_Ehda.Z_Change
        SMA(Z_Ehda.ID)
    End Sub

    Private Sub cmd_ADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ADD.Click
        ' With an empty grid there is no current row to read, so nothing is copied.
        If MSH1.Rows.Length = 0 Then Exit Sub
        '------------------------------------
        Z_Bimar.ID = Val(Me.MSH1.CurrentDataRow(0))
    End Sub
    Public Sub L_Data()
        On Error GoTo L0
        Dim Dt As New DataSet
        ' If opening the data fails or no row matches, the controls keep their current contents.
        If Not ESH_Data.Open_Data(Me, Dt, "Select * from C_Offer Where Code_Offer =" & TableCode, Nothing, "DB") Then Exit Sub
        With Dt.Tables("DB")
            If .Rows.Count = 0 Then Exit Sub
            Me.txtCode.Text = .Rows(0).Item("Code_Offer").ToString
            Me.Z_Date1.Text = .Rows(0).Item("Date_Offer").ToString
            Me.Z_SL_Labratovar.ID = .Rows(0)("Code_SL_List")
            Me.Z_Ehda.ID = .Rows(0)("Code_EH")
            Me.Z_Bimar.ID = .Rows(0)("Code_M")
            Me.Z_Hosbital.ID = .Rows(0)("Code_HB")
            Me.txtSharh.Text = .Rows(0).Item("Matn_Offer").ToString
        End With
        Exit Sub
' Any runtime error in loading jumps here and is reported with the form's title as context.
L0:
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
    End Sub
    Public Function S_Data() As Boolean
        Dim Sql As String = ""
        If TableCode = 0 Then
            ' When New_Find_Code returns True, the insert is abandoned before any SQL is built.
            If ESH_Data.New_Find_Code(Me, Me.txtCode, "C_Offer", "Code_Offer") Then Return False
            Sql = "INSERT INTO C_Offer("
            Sql += "Code_Offer ,Date_Offer ,Code_SL_List ,Code_EH ,Code_M ,Code_HB ,Matn_Offer ,BGN ,Code_User ,Date_Edit ,Save_Setting"
            Sql += ") Values ("
            Sql += "@Code_Offer ,@Date_Offer ,@Code_SL_List ,@Code_EH ,@Code_M ,@Code_HB ,@Matn_Offer ,@BGN ,@Code_User ,@Date_Edit ,@Save_Setting"
            Sql += ")"
        Else
            ' The WHERE clause uses @STID, the code the record was loaded with, so Code_Offer
            ' itself can be changed.
            Sql = "UPDATE C_Offer SET Code_Offer = @Code_Offer ,Date_Offer = @Date_Offer ,Code_SL_List = @Code_SL_List ,Code_EH = @Code_EH ,Code_M = @Code_M ,Code_HB = @Code_HB ,Matn_Offer = @Matn_Offer ,BGN = @BGN ,Code_User = @Code_User ,Date_Edit = @Date_Edit ,Save_Setting = @Save_Setting" & " " & " WHERE Code_Offer = @STID"
        End If

        Dim MyCom As New SqlClient.SqlCommand(Sql, ESH_Data.Con)
        ' @STID is added for both commands, but only the UPDATE text refers to it.
        MyCom.Parameters.Add("@STID", SqlDbType.Int).Value = Val(TableCode)

        MyCom.Parameters.Add("@Code_Offer", SqlDbType.Int).Value = Me.txtCode.Z_Val
        MyCom.Parameters.Add("@Date_Offer", SqlDbType.VarChar).Value = Me.Z_Date1.Text
        MyCom.Parameters.Add("@Code_SL_List", SqlDbType.Int).Value = Me.Z_SL_Labratovar.ID
        MyCom.Parameters.Add("@Code_EH", SqlDbType.Int).Value = Me.Z_Ehda.ID
        MyCom.Parameters.Add("@Code_M", SqlDbType.Int).Value = Me.Z_Bimar.ID
        MyCom.Parameters.Add("@Code_HB", SqlDbType.Int).Value = Me.Z_Hosbital.ID
        MyCom.Parameters.Add("@Matn_Offer", SqlDbType.VarChar).Value = Me.txtSharh.Text
        ' BGN is written as 1 on every insert and update.
        MyCom.Parameters.Add("@BGN", SqlDbType.TinyInt).Value = 1
        MyCom.Parameters.Add("@Code_User", SqlDbType.Int).Value = ESH_User.z_User.Code_User
        ' SmallDateTime stores the edit time rounded to the minute.
        MyCom.Parameters.Add("@Date_Edit", SqlDbType.SmallDateTime).Value = Now
        MyCom.Parameters.Add("@Save_Setting", SqlDbType.VarChar).Value = Save_Setting
        '---------------------------------
        Return ESH_Data._Save_Command(Me, MyCom)
    End Function
End Class
