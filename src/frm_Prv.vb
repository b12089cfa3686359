' Shows a grid of rows read from a table whose name is given to the constructor and can send the
' same data to a printed report. The integer report kind, cast to Mdls_Amval.Zen_Noe_Prv, picks
' the query in every path. On load, SMA runs with an empty filter and dispatches to one SMA_
' builder, which builds a SELECT over that table and passes it to MSH.Initialize. cmdSelect (also
' reached by double-click or Enter) acts on the current grid row. cmdPrint loads a DataSet for the
' same kind and hands it to Mdl_Reprot_Load. The table name and kind are set once in the
' constructor and read by every query.
Imports Janus.Windows.GridEX
Imports ESH.Tools
Imports ESH.Data
Imports System.IO.File
Imports ESH.Error
Imports System.Data.SqlClient

Public Class frm_Prv

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The integer kind is cast without checking; a value matching no enum member reaches no case
    ''' in SMA or cmdSelect_Click and hits Case Else in cmdPrint_Click. MSH.xCon is set here so the
    ''' grid's queries run on the shared ESH_Data.Con connection.
    ''' </summary>
    Sub New(ByVal Name_tmp_Report As String, ByVal Noe_Report As Integer, ByVal zCaption As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Noe_Report = CType(Noe_Report, Mdls_Amval.Zen_Noe_Prv)
        Me.Text = zCaption
        Name_tmp_G_Report = Name_tmp_Report
        MSH.BGN.Visible = False
        MSH.xCon = ESH_Data.Con
    End Sub
    Private MainName As String
    ''' <summary>
    ''' Spliced as raw text into the FROM clause of every grid and print query.
    ''' </summary>
    Private Name_tmp_G_Report As String
    Private Noe_Report As Mdls_Amval.Zen_Noe_Prv

    ''' <summary>
    ''' The empty filter makes the first grid query return every row that passes the builder's fixed
    ''' key condition.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lbl_Error.Text = ""
        SMA("")
    End Sub

    Private Sub MSH_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSH.DoubleClick
        cmdSelect_Click(cmdSelect, Nothing)
    End Sub

    ''' <summary>
    ''' Ctrl+Enter calls cmdSelect_Click even when the button is hidden, but that handler exits at
    ''' once when cmdSelect is not visible, so both keys end the same way.
    ''' </summary>
    Private Sub DGW_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MSH.KeyDown
        If e.KeyCode = Keys.Enter Then
            If e.Control Then
                cmdSelect_Click(cmdSelect, Nothing)
            Else
                If cmdSelect.Visible Then
                    cmdSelect_Click(cmdSelect, Nothing)
                Else

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sql_str is appended directly after a fixed "Where &lt;key&gt; &gt; 0" condition by most
    ''' builders, so callers must start it with a connector such as " And ..."; an empty string adds
    ''' nothing.
    ''' </summary>
    Public Sub SMA(ByVal Sql_str As String)
        ' Each builder hides the button again, and only SMA_Bimar shows it, so after this call the
        ' button stays visible only for the Bimar kind or a kind matching no case.
        cmdSelect.Visible = True
        On Error GoTo L0
        Select Case Noe_Report
            Case Mdls_Amval.Zen_Noe_Prv.Users : SMA_Users(Sql_str)
            Case Mdls_Amval.Zen_Noe_Prv.Bimar : SMA_Bimar(Sql_str)
            Case Mdls_Amval.Zen_Noe_Prv.Peyvand : SMA_Peyvand(Sql_str)
            Case Mdls_Amval.Zen_Noe_Prv.KomakKol : SMA_KomakKol(Sql_str)
            Case Mdls_Amval.Zen_Noe_Prv.Daro : SMA_Daro(Sql_str)
            Case Mdls_Amval.Zen_Noe_Prv.Dializ : SMA_Dializ(Sql_str)
            Case Mdls_Amval.Zen_Noe_Prv.Anbar : SMA_Anbar(Sql_str)
            Case Mdls_Amval.Zen_Noe_Prv.Anbar_Dializ : SMA_Anbar_Dializ(Sql_str)
            Case Mdls_Amval.Zen_Noe_Prv.Anbar_Dializ_K : SMA_Anbar_Dializ_K(Sql_str)
        End Select

        ' Keeps the normal path from falling into the L0 handler, which reports any error raised
        ' by a builder with "SMA_" plus the form caption.
        Exit Sub

L0:
        ESH_Error.Error_Box(Err, Me, "SMA_" + Me.Text, True, "")
    End Sub


    ''' <summary>
    ''' Runs only when the button is visible and the first cell of the current row has a Val of at
    ''' least 1. For example, "42" opens frm_Kartex for 42, while "abc" gives 0 and exits. Only the
    ''' Bimar kind has an action; Users does nothing.
    ''' </summary>
    Public Sub cmdSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        Dim Active_Code As String = ""
        If cmdSelect.Visible = False Then Exit Sub

        If Val(MSH.CurrentDataRow(0)) < 1 Then Exit Sub
        Active_Code = MSH.CurrentDataRow(0)

        Select Case Noe_Report
            Case Mdls_Amval.Zen_Noe_Prv.Users

            Case Mdls_Amval.Zen_Noe_Prv.Bimar

                If Val(MSH.CurrentDataRow(0)) = 0 Then Exit Sub
                MDL_Form_Load(Me, New frm_Kartex(Me, Val(MSH.CurrentDataRow(0))), True, True)

        End Select
    End Sub

    ''' <summary>
    ''' Mah and the Gro_ values start at "-1", and Tbl_Gheymat starts at "T_Bimaran". Each case
    ''' replaces some of them and sets str_Sarfasl, and all of them go to Mdl_Reprot_Load after the
    ''' Try block.
    ''' </summary>
    Public Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        Dim Cmd As New SqlDataAdapter
        Dim Ds0 As New DataSet
        Dim str_Sarfasl As String = Nothing
        Dim Mah As String = "-1"
        Dim Tbl_Gheymat As String = "T_Bimaran"
        Dim Gro_Com As String = "-1"
        Dim Gro_Mas As String = "-1"
        Dim Gro_Gro As String = "-1"
        Dim Gro_GroP As String = "-1"
        Dim Gro_SGro As String = "-1"

        Try
            Select Case Noe_Report

                Case Mdls_Amval.Zen_Noe_Prv.Users
                    If Not ESH_Data.Open_Data(Me, Ds0, "SELECT ID_SU AS [كد عمليات], Code_User AS [كد كاربر], DTF AS تاريخ, Name_Com AS [نام كامپيوتر], Noe_SU AS نوع,dbo.Get_User_OP(Noe_SU) as [نوع عمليات], Time_SU AS [تاريخ و ساعت], Code_SU AS [كد حذفي], Matn_SU AS توضيحات FROM " + Name_tmp_G_Report, Nothing, "عمليات كاربران") Then Exit Sub
                    str_Sarfasl = "C_User_OP"

                ' No DataSet is loaded for this kind, so Ds0 stays empty and the source table name
                ' replaces the default Tbl_Gheymat instead.
                Case Mdls_Amval.Zen_Noe_Prv.Bimar
                    Tbl_Gheymat = Name_tmp_G_Report
                    Mah = "0"
                    Gro_Mas = "0"
                    Gro_Gro = "0"
                    str_Sarfasl = "T_Bimar"

                Case Mdls_Amval.Zen_Noe_Prv.Peyvand
                    If Not ESH_Data.Open_Data(Me, Ds0, "SELECT Code_PV as [شماره],Date_PV as [تاریخ],NUM_PV as [نوبت پیوند],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Noe) as [وضعیت],Code_M as [کد بیمار],Code_MP as [کد مجوز],Code_EH as [کد اهداءکننده],Code_J as [کد مرگ مغزی],Code_HB as [کد بیمارستان],Code_DR as [کد پزشک],dbo.Get_List(Code_List_Daro," & 127 & ") as [لیست دارو],Matn_PV as [توضیحات],Code_User as [کد کاربر],Date_Edit as [آخرین تغییر]  FROM " + Name_tmp_G_Report, Nothing, "پیوند") Then Exit Sub
                    str_Sarfasl = "C_Peyvand"
                    Mah = "0"
                    Gro_Com = "0"
                    Gro_Mas = "0"
                    Gro_Gro = "0"

                Case Mdls_Amval.Zen_Noe_Prv.KomakKol
                    If Not ESH_Data.Open_Data(Me, Ds0, "Select Code_K as [شماره],Date_K as [تاریخ],Code_M as [کد بیمار],dbo.Get_Name_Bimar(Code_M) as [بیمار],Sarfasl as [سرفصل],Price as [مبلغ],Noe_K as [نوع],Matn_K as [توضیحات] ,Code_User as [کد کاربر],Date_Edit as [آخرین تغییر]  FROM " + Name_tmp_G_Report, Nothing, "کل کمکها") Then Exit Sub
                    str_Sarfasl = "KomakKol"
                    Mah = "0"

                ' Dializ prints through its own routine and returns before the shared
                ' Mdl_Reprot_Load call.
                Case Mdls_Amval.Zen_Noe_Prv.Dializ
                    MDL_Print_Dializ(Me, 0, Name_tmp_G_Report)
                    Exit Sub

                Case Mdls_Amval.Zen_Noe_Prv.Anbar
                    If Not ESH_Data.Open_Data(Me, Ds0, "SELECT Code_Havale as [کد حواله] ,Date_Havale as [تاریخ حواله] ,Serial_Havale as [سریال] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Nurse) as [تحویل گیرنده] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Forosh) as [فروشنده] ,Matn_Havale as [توضیحات] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Anbar) as [انباردار] ,Noe_Havale ,Name_Havale as [نوع] FROM " + Name_tmp_G_Report, Nothing, "حواله") Then Exit Sub
                    ' Adds a second table to the same DataSet, holding only detail rows whose
                    ' ID_Kala appears in the source table. Value and Price are cast to bigint
                    ' before multiplying so a large product fits: 50000 × 100000 = 5,000,000,000,
                    ' which is beyond the Int32 maximum of 2,147,483,647.
                    Cmd.SelectCommand = New SqlCommand("SELECT ID_Kala as [کد اقلام] ,Code_Havale as [کد حواله] ,Code_Kala as [کد کالا] ,Value as [تعداد] ,Price as [مبلغ] ,cast(Value as bigint) * cast(Price as Bigint) as [جمع] ,Matn_KA as [توضیحات]   FROM D_Havale_Dtl Where ID_Kala in(Select ID_Kala From " + Name_tmp_G_Report + ")", ESH_Data.Con)
                    Cmd.Fill(Ds0, "اقلام")
                    str_Sarfasl = "D_Anbar"
                    Gro_SGro = "0"

                Case Mdls_Amval.Zen_Noe_Prv.Anbar_Dializ, Mdls_Amval.Zen_Noe_Prv.Anbar_Dializ_K
                    ' Both warehouse-dialysis kinds print this query. The window SUM gives a
                    ' running balance in Date_AN, Radif, Num_AN order; rows with in/out of (10,0),
                    ' (0,3), (5,0) give 10, 7, 12.
                    If Not ESH_Data.Open_Data(Me, Ds0, "SELECT Code_AN as [کد حواله] ,Date_AN as [تاریخ حواله] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Nurse) as [پرستار] ,Code_Kala as [کد کالا] ,Num_AN as [تعداد],Matn_KA as [توضیحات],Noe_Havale ,Name_Havale as [نوع] 
                        , Input as [ورودی],OutPut as [خروجی]
                        ,SUM(Input-OutPut) OVER (ORDER BY Date_AN,Radif,Num_AN ROWS BETWEEN UNBOUNDED PRECEDING  AND  0  PRECEDING) as [مانده] 
                        FROM " + Name_tmp_G_Report + " Order By Date_AN,Radif,Num_AN ", Nothing, "انبار دیالیز") Then Exit Sub
                    str_Sarfasl = "D_Anbar_Dializ"
                    Gro_SGro = "0"

                Case Mdls_Amval.Zen_Noe_Prv.Daro
                    If Not ESH_Data.Open_Data(Me, Ds0, "Select Code_DV as [شماره],Date_DV as [تاریخ],Code_M as [کد بیمار],dbo.Get_Name_Bimar(Code_M) as [بیمار] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_DrugStore) as [داروخانه],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Noe) as [سرفصل],Price as [انجمن مبلغ],Price_D as [مبلغ داروخانه],Price_M as [مبلغ مددکاری],Matn_DV as [توضیحات] ,Code_User as [کد کاربر],Date_Edit as [آخرین تغییر]  FROM " + Name_tmp_G_Report, Nothing, "حواله دارو") Then Exit Sub
                    str_Sarfasl = "Daro"
                    Mah = "0"

                ' Kinds with no case return here, so no report opens.
                Case Else
                    Exit Sub
            End Select
        Catch ex As Exception
            ESH_Error.Error_Box(ex, Me, True, "", Nothing)
        End Try
        ' str_Sarfasl is assigned in each case only after its data loads succeed, so if a load
        ' throws, it is still Nothing and the report call is skipped.
        If Not str_Sarfasl = Nothing Then Mdl_Reprot_Load(Me, Ds0, str_Sarfasl, Me.Text, Mah, Gro_Com, Gro_Mas, Gro_Gro, "", True, Tbl_Gheymat, "T_Bimar_M", Gro_GroP, Gro_SGro)

    End Sub

    ''' <summary>
    ''' Widens the form and builds the query with the caller's filter. It re-shows the button
    ''' relabelled, making this the one kind whose rows cmdSelect acts on.
    ''' </summary>
    Public Sub SMA_Bimar(ByVal Sql_str As String)

        MainName = "SMA_Bimar"
        cmdSelect.Visible = False

        Me.Width = 1000
        Dim Str_MSH As String
        Str_MSH = "Select Code_M as [کد پرونده] ,Name_M + ' ' + Fame_M as [نام بیمار],Name_Father as [نام پدر],Code_Shenasname as [ش شناسنامه],dbo.Get_Name_HB(Code_HB) as [بیمارستان دیالیز],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_City) as [شهر دیالیز],Date_Tavalod as [تاریخ تولد],Date_M as [تاریخ ثبت]
            ,Code_Meli as [کد ملی],Mobile as [همراه] from " + Name_tmp_G_Report + " " : Str_MSH = Str_MSH + " Where Code_M > 0 " + Sql_str
        MSH.Initialize(Str_MSH, False, "", "", "", -1, Nothing, "")
        cmdSelect.Visible = True
        cmdSelect.Text = "کارتکس"
    End Sub
    Public Sub SMA_Peyvand(ByVal Sql_str As String)

        MainName = "SMA_Peyvand"
        cmdSelect.Visible = False

        Me.Width = 1000
        Dim Str_MSH As String
        ' The CASE uses Code_EH when it is non-null and non-zero, otherwise Code_J, and picks the
        ' matching name function. For example, Code_EH null and Code_J 7 give 7 and
        ' Get_Name_Jasad(7). The alias C_Peyvand lets the T_Hosbital subquery match the outer
        ' row's Code_HB.
        Str_MSH = "Select Code_PV as [شماره],Date_PV as [تاریخ],Code_M as [کد بیمار],dbo.Get_Name_Bimar(Code_M) as [بیمار],Code_MP as [کد مجوز],Case isnull(Code_EH,0) When 0 then Code_J else Code_EH end as [کد اهداء کننده] ,Case isnull(Code_EH,0) When 0 then dbo.Get_Name_Jasad(Code_J) else dbo.Get_Name_Ehda(Code_EH) end as [اهداءکننده] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Noe) as [نوع],(Select Name_HB From T_Hosbital  Where T_Hosbital.Code_HB = C_Peyvand.Code_HB) as [بیمارستان],Matn_PV as [توضیحات] From " + Name_tmp_G_Report + " AS C_Peyvand" : Str_MSH = Str_MSH + " Where Code_PV > 0 " + Sql_str
        MSH.Initialize(Str_MSH, False, "", "", "", -1, Nothing, "")
    End Sub


    Public Sub SMA_KomakKol(ByVal Sql_str As String)

        MainName = "SMA_KomakKol"
        cmdSelect.Visible = False

        Me.Width = 1000
        Dim Str_MSH As String
        Str_MSH = "Select Code_K as [شماره],Date_K as [تاریخ],Code_M as [کد بیمار],dbo.Get_Name_Bimar(Code_M) as [بیمار],Sarfasl as [سرفصل],Price as [مبلغ],Noe_K as [نوع],Matn_K as [توضیحات] From " + Name_tmp_G_Report : Str_MSH = Str_MSH + " Where Code_K > 0 " + Sql_str
        ' The "5" passed to Initialize matches the zero-based position of the Price column in this
        ' SELECT.
        MSH.Initialize(Str_MSH, True, "5", "", "", -1, Nothing, "")
    End Sub

    Public Sub SMA_Daro(ByVal Sql_str As String)

        MainName = "SMA_Daro"
        cmdSelect.Visible = False

        Me.Width = 1000
        Dim Str_MSH As String
        ' The isnull sums merge two code columns into one. A row with Code_EH null and Code_M 15
        ' shows 0+15 = 15, and the name concatenation likewise shows whichever name is non-null.
        ' The "4,5" and "6" arguments match the zero-based positions of the three price columns.
        Str_MSH = "Select Code_DV as [رسید],Date_DV as [تاریخ],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_DrugStore) as [داروخانه],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Noe) as [سرفصل],Price [مبلغ انجمن], Price_D as [مبلغ داروخانه] , Price_M as [مبلغ مددکاری] ,isnull(Code_EH,0)+isnull(Code_M,0) as [کد پرونده] ,isnull(dbo.Get_Name_Bimar(Code_M),'')+ isnull(dbo.Get_Name_Ehda(Code_EH),'') as [دریافت کننده],Matn_DV as [توضیحات] From " + Name_tmp_G_Report : Str_MSH = Str_MSH + " Where Code_DV > 0 " + Sql_str
        MSH.Initialize(Str_MSH, True, "4,5", "6", "", -1, Nothing, "")
    End Sub

    Public Sub SMA_Users(ByVal Sql_str As String)

        MainName = "SMA_Users"
        cmdSelect.Visible = False

        Me.Width = 1000
        ' The caller's filter is not used here, and the inner join drops rows whose Code_User has
        ' no User_Setting match.
        Dim Str_MSH As String = "Select ID_SU as [كد], O.Code_User as [كد كاربر],Name_User as [نام كاربر],DTF as [تاريخ],Name_Com as [كامپيوتر],Time_Su as [ساعت],Code_SU as [كد حذفي],Matn_SU as [فرم],dbo.Get_User_OP(Noe_SU) as [عمليات] From " + Name_tmp_G_Report + " As O Inner Join User_Setting U On O.Code_User = U.Code_User Where O.Code_User > 0"

        MSH.Initialize(Str_MSH, False, "", "", "", -1, Nothing, "")
        ' Filter edit types can be set only after Initialize has created the grid columns; cells 2
        ' and 7 are the user name and Matn_SU columns.
        MSH.Grid.FilterRow.Cells(2).Column.FilterEditType = CType(3, FilterEditType)
        MSH.Grid.FilterRow.Cells(7).Column.FilterEditType = CType(3, FilterEditType)
    End Sub


    Public Sub SMA_Dializ(ByVal Sql_str As String)

        MainName = "SMA_Dializ"
        cmdSelect.Visible = False

        Me.Width = 1000
        Dim Str_MSH As String
        ' The "7" passed to Initialize matches the zero-based position of the Price column.
        Str_MSH = "Select Code_Dializ as [کد] ,Date_Dializ as [تاریخ],Code_TM as [کد بیمار],dbo.Get_Name_Bimar_T(Code_TM) as [بیمار],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Nurse) as [پرستار],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Bime) as [بیمه],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Khas) as [نوع بیمه],Price as [مبلغ آزاد] From " + Name_tmp_G_Report : Str_MSH = Str_MSH + " Where Code_Dializ > 0 " + Sql_str
        MSH.Initialize(Str_MSH, True, "7", "", "", -1, Nothing, "")
        MSH.Format_Number(2, "Titr", CType(1, AggregateFunction), Nothing)
    End Sub


    Public Sub SMA_Anbar(ByVal Sql_str As String)

        MainName = "SMA_Anbar"
        cmdSelect.Visible = False

        Me.Width = 1000
        Dim Str_MSH As String
        ' The caller's filter is placed before Order By, and the quantity is Value multiplied by
        ' Noe_Havale. The "9" passed to Initialize matches that quantity column.
        Str_MSH = "Select Code_Havale as [کد],Date_Havale as [تاریخ],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Anbar) as [انباردار] ,C.Code_Kala as [کد کالا],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Forosh) as [فروشنده],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Nurse) as [تحویل گیرنده],Name_Kala as [نام کالا],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Vahed) as [واحد شمارش], Name_Havale as [نوع حواله] ,(Value * Noe_Havale) as [تعداد] From " + Name_tmp_G_Report + " As C Inner Join D_Kala AS N On C.Code_Kala = N.Code_Kala Where Code_Havale > 0 " + Sql_str + " Order By Code_Havale"
        MSH.Initialize(Str_MSH, True, "9", "", "", -1, Nothing, "")
    End Sub
    Public Sub SMA_Anbar_Dializ(ByVal Sql_str As String)

        MainName = "SMA_Anbar_Dializ"
        cmdSelect.Visible = False

        Me.Width = 1000
        Dim Str_MSH As String

        ' The "7" passed to Initialize matches the zero-based position of Num_AN.
        Str_MSH = "Select Code_AN as [کد],Date_AN as [تاریخ],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Nurse) as [پرستار] ,C.Code_Kala as [کد کالا],Name_Kala as [نام کالا],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Vahed) as [واحد شمارش], Name_Havale as [نوع حواله] ,Num_AN as [تعداد] From " + Name_tmp_G_Report + " As C Inner Join D_Kala AS N On C.Code_Kala = N.Code_Kala Where Code_AN > 0 " + Sql_str + " Order By Date_AN "
        MSH.Initialize(Str_MSH, True, "7", "", "", -1, Nothing, "")
    End Sub

    Public Sub SMA_Anbar_Dializ_K(ByVal Sql_str As String)

        MainName = "SMA_Anbar_Dializ_K"
        cmdSelect.Visible = False

        Me.Width = 1000
        Dim Str_MSH As String

        ' The condition is "> -1" rather than "> 0", so rows with Code_AN 0 also appear. SQL
        ' applies the window SUM after WHERE, so the running balance covers only the rows the
        ' caller's filter keeps. Input and OutPut sit at zero-based positions 7 and 8, matching
        ' the "7" and "8" arguments.
        Str_MSH = "Select Code_AN as [کد],Date_AN as [تاریخ],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Nurse) as [پرستار] ,C.Code_Kala as [کد کالا],Name_Kala as [نام کالا],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Vahed) as [واحد شمارش], Name_Havale as [نوع حواله] 
            , Input as [ورودی],OutPut as [خروجی]
            ,SUM(Input-OutPut) OVER (ORDER BY Date_AN,Radif,Num_AN ROWS BETWEEN UNBOUNDED PRECEDING  AND  0  PRECEDING) as [مانده] 
            From " + Name_tmp_G_Report + " As C Inner Join D_Kala AS N On C.Code_Kala = N.Code_Kala Where Code_AN > -1 " + Sql_str + " Order By Date_AN,Radif,Num_AN"
        MSH.Initialize(Str_MSH, True, "7", "8", "", -1, Nothing, "")
        ' Position 9 is the running-balance column produced by the window SUM.
        MSH.Format_Number(9, "Titr", CType(0, AggregateFunction), Nothing)
    End Sub
End Class
