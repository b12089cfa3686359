' Loads one T_Bimaran record and its related history grids into this form. The constructor stores
' Code_M and keeps a wait message on the calling form while the designer controls are built. On
' Load, a positive Code_M fills the controls through L_data; any other value puts a number from
' ESH_Data.Max_Data into txtCode instead. Each SMA_ method points one grid at ESH_Data.Con and a
' query filtered by the same Code_M, so Code_M must be set before any of them is called. Three of
' those methods also show cmdPrint and tag it with their grid's name.
Option Explicit On
Option Infer On

Imports ESH.Tools
Imports ESH.Data
Imports ESH.Public

Partial Public Class frm_Kartex
    Inherits ESH.Tools.Form

    Public Sub New(ByVal Mefrom As System.Windows.Forms.Form, ByVal Code_M As Long)
        Call ESH_Public.Mdl_Wait(Mefrom, "لطفا چند لحظه صبر كنيد...")
        ' Code_M is stored before anything else because Frm_Load reads it to choose between
        ' loading an existing row and proposing a new code.
        Me.Code_M = Code_M

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Z_C_Blod.SelectedIndex = 0
        Z_C_Erhash.SelectedIndex = 0
        Call ESH_Public.Mdl_Wait_Remove(Mefrom)
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A Code_M of zero or less is treated as a new record, so no row is read and EditMode
        ' keeps its prior value.
        If Code_M > 0 Then
            L_data()
        Else
            ' Max_Data receives the form, the table, the key column and 1, and its result,
            ' converted to text, becomes the proposed code.
            txtCode.Text = CStr(ESH_Data.Max_Data(Me, "T_Bimaran", "Code_M", 1))
        End If
        txtCode.Focus()
    End Sub
    Public Sub L_data()
        ' Any runtime error goes to L0. This includes a DBNull column passed to CLng, CBool or
        ' CStr, or assigned to a Text property. Controls filled before the error keep their new
        ' values.
        On Error GoTo L0
        Dim db As New DataSet
        Dim dt As DataTable
        ' The query adds a computed BGN_Bimar column from dbo.Get_Bimar(Code_M,BGN), which is
        ' shown in lblVaziat. The table name "DB" is how the result is read back below. When
        ' Open_Data returns False, the form stays unchanged.
        If ESH_Data.Open_Data(Me, db, "Select *,dbo.Get_Bimar(Code_M,BGN) AS BGN_Bimar from T_Bimaran Where Code_M = " & Code_M, Nothing, "DB") = False Then
            Exit Sub
        End If
        dt = db.Tables("DB")
        ' With no matching row the method returns before EditMode is set, so every field keeps its
        ' designer default.
        If dt.Rows.Count = 0 Then
            Exit Sub
        End If
        ' EditMode becomes True only once a row exists.
        EditMode = True
        txtCode.Text = dt.Rows(0)("Code_M")
        txtName.Text = dt.Rows(0)("Name_M")
        txtFame.Text = dt.Rows(0)("Fame_M")
        Z_D_M.Text = dt.Rows(0)("Date_M")
        Z_SL_Meliat.ID = CLng(dt.Rows(0)("Code_SL_Meliat"))
        Z_SL_City.ID = CLng(dt.Rows(0)("Code_SL_City"))
        txtFather.Text = dt.Rows(0)("Name_Father")
        txtTel.Text = dt.Rows(0)("Tel_Home")
        txtTelJop.Text = dt.Rows(0)("Tel_Jop")
        txtMobile.Text = dt.Rows(0)("Mobile")
        txtMatn.Text = dt.Rows(0)("Matn")
        Z_SL_Poshesh.ID = CLng(dt.Rows(0)("Code_SL_Poshesh"))
        Z_SL_Jop.ID = CLng(dt.Rows(0)("Code_SL_Jop"))
        Z_SL_Tahsilat.ID = CLng(dt.Rows(0)("Code_SL_Tahsilat"))
        Z_SL_Maskan.ID = CLng(dt.Rows(0)("Code_SL_maskan"))
        Z_SL_Tahol.ID = CLng(dt.Rows(0)("Code_SL_Tahol"))
        txtAele.Text = dt.Rows(0)("Num_Afrad")
        Z_SL_Bime.ID = CLng(dt.Rows(0)("Code_SL_Bime"))
        txtBime.Text = dt.Rows(0)("Code_Bime")
        Z_SL_Bime_Takmili.ID = CLng(dt.Rows(0)("Code_SL_BimeTakmili"))
        Z_SL_Jop_P.ID = CLng(dt.Rows(0)("Code_SL_Jop_P"))
        Z_SL_Jop_H.ID = CLng(dt.Rows(0)("Code_SL_Jop_H"))
        Z_SL_Tahsilat_H.ID = CLng(dt.Rows(0)("Code_SL_Tahsilat_H"))
        txtADD.Text = dt.Rows(0)("ADD_Home")
        txtADD_Jop.Text = dt.Rows(0)("ADD_Jop")
        txtMatn_Madad.Text = dt.Rows(0)("Matn_Madad")
        Z_SL_Elat.ID = CLng(dt.Rows(0)("Code_SL_Elat"))
        Z_SL_Dializ.ID = CLng(dt.Rows(0)("Code_SL_Dializ"))
        Z_D_Start.Text = dt.Rows(0)("Date_Start")
        Z_D_Dializ.Text = dt.Rows(0)("Date_Dializ")
        txtNumDializ.Text = dt.Rows(0)("Num_Dializ")
        Z_SL_City_Dializ.ID = CLng(dt.Rows(0)("Code_SL_City_Dializ"))
        ' Unlike the Z_SL_ controls, these IDs receive the raw column value and rely on implicit
        ' conversion.
        Z_Hosbital.ID = dt.Rows(0)("Code_HB")
        Z_Doctor.ID = dt.Rows(0)("Code_Dr")
        Z_C_Blod.Text = dt.Rows(0)("GR_Blode")
        Z_C_Erhash.Text = dt.Rows(0)("GR_Erhash")
        Z_SL_Hepatit.ID = CLng(dt.Rows(0)("Code_SL_Hepatit"))
        Z_SL_Jesmi.ID = CLng(dt.Rows(0)("Code_SL_Jesmi"))
        Z_SL_Rejim.ID = CLng(dt.Rows(0)("Code_SL_Rejim"))
        Z_SL_Other.ID = CLng(dt.Rows(0)("Code_SL_Other"))
        txtOther.Text = dt.Rows(0)("Other_Bimari")
        CHB_HIV.Checked = CBool(dt.Rows(0)("HIV"))
        Z_List_Daro.ID = dt.Rows(0)("Code_List_Daro")
        Z_List_Sabeghe.ID = dt.Rows(0)("Code_List_Sabeghe")
        txtMatnPezeshk.Text = CStr(dt.Rows(0)("Mant_Pezeshk"))
        Z_SL_Vaziat.ID = CLng(dt.Rows(0)("Code_SL_Vaziat"))
        lblVaziat.Text = CStr(dt.Rows(0)("BGN_Bimar"))
        ' BGN selects which extra group is filled. A value of 2 fills the Entaghal date and text,
        ' and 10 fills the Fote date, code and text. A value of 1, or any other value, fills
        ' neither group. For example, a row with BGN 10 sets Z_D_Fote, Z_SL_Fote and txtMatn_Fote
        ' and leaves the Entaghal fields as they were.
        Select Case dt.Rows(0)("BGN")
            Case 1
            Case 2
                Z_D_Entaghal.Text = CStr(dt.Rows(0)("Date_Enteghal"))
                txtMatn_Enteghal.Text = CStr(dt.Rows(0)("Matn_Enteghal"))
            Case 10
                Z_D_Fote.Text = CStr(dt.Rows(0)("Date_Fote"))
                Z_SL_Fote.ID = CLng(dt.Rows(0)("Code_SL_Fote"))
                txtMatn_Fote.Text = CStr(dt.Rows(0)("Matn_Fote"))
        End Select
        'PIC ----------------------------------
        Z_Pic1.Image = MDL_Load_Image(dt.Rows(0)("Pic"))
        dt = Nothing
        ' Leaving here keeps the success path from falling into the error handler.
        Exit Sub
L0:
        ' The error is reported with a context label of "L_Data_" followed by the form caption.
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
    End Sub
#Region "Manage_Button"
    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click

    End Sub
#End Region
    Public Sub SMA_Komak()
        MSH_MAL.xCon = ESH_Data.Con
        Dim xSql As String
        xSql = "Select Code_NK as [رسید],Date_NK as [تاریخ],dbo.Get_Child(Code_SL_Sandogh) as [صندوق],dbo.Get_Child(Code_SL_Komak) as [سرفصل],Price as [مبلغ] From N_Komak Where Code_M = " & Code_M
        ' True with "4" is passed only here and in SMA_Daro and SMA_Naghd, whose queries have an
        ' amount in zero-based column 4 (and column 5 in SMA_Naghd).
        MSH_MAL.Initialize(xSql, True, "4", "", "", -1, Nothing, "")
        MSH_MAL.Grid.GroupByBoxVisible = False
        MSH_MAL.Find_Visible = False
    End Sub
    Public Sub SMA_ANdikator()
        MSH_AND.xCon = ESH_Data.Con
        Dim xSql As String
        xSql = " Select 'صادره' as [نوع],Code_ANS as [شماره نامه],Code_Dabir as [شماره دبیرخانه],Date_ANS as [تاریخ],dbo.Get_Name_Contact(Code_TC) as [مخاطب],dbo.Get_Name_User(Code_User_E) as [کاربر],dbo.Get_Child(Code_SL_Mozo) As [موضوع نامه],KeyMatn as [کلمات کلیدی] From AN_Send Where Code_M = " & Code_M
        ' Union All appends AN_Recive rows after AN_Send rows. Both selects must keep the same
        ' column count and order, and the literal first column tells the two kinds apart. The user
        ' column comes from Code_User_E for sent rows and from Code_User_D for received rows.
        xSql = xSql & " Union All Select 'وارده' as [نوع],Code_ANR as [شماره نامه],Code_Dabir as [شماره دبیرخانه],Date_ANR as [تاریخ],dbo.Get_Name_Contact(Code_TC) as [مخاطب],dbo.Get_Name_User(Code_User_D) as [کاربر],dbo.Get_Child(Code_SL_Mozo) As [موضوع نامه] ,KeyMatn as [کلمات کلیدی] From AN_Recive Where Code_M = " & Code_M
        MSH_AND.Initialize(xSql, False, "", "", "", -1, Nothing, "")
        MSH_AND.Find_Visible = False
        MSH_AND.Grid.GroupByBoxVisible = False
    End Sub
    Public Sub SMA_Azmayesh()
        MSH_Azma.xCon = ESH_Data.Con
        Dim xSql As String
        xSql = "Select Code_CA as [کد],Date_CA as [تاریخ],dbo.Get_Child(Code_SL_Lab) as [آزمایشگاه],dbo.Get_Child(Code_SL_Elat_CA) as [علت آزمایش],dbo.Get_Name_Dr(Code_Dr) as [پزشک],Matn_CA as [توضیحات] From C_Azmayesh Where Code_M = " & Code_M
        MSH_Azma.Initialize(xSql, False, "", "", "", -1, Nothing, "")
        MSH_Azma.Grid.GroupByBoxVisible = False
        MSH_Azma.Find_Visible = False
    End Sub
    Public Sub SMA_Daro()
        MSH_Daro.xCon = ESH_Data.Con
        Dim xSql As String
        ' Price and Price_D are summed into one amount column; for example, 120 and 30 show as
        ' 150.
        xSql = "Select Code_DV as [رسید],Date_DV as [تاریخ],dbo.Get_Child(Code_SL_DrugStore) as [داروخانه],dbo.Get_Child(Code_SL_Noe) as [سرفصل],Price + Price_D as [مبلغ] From N_Daro Where Code_M = " & Code_M
        MSH_Daro.Initialize(xSql, True, "4", "", "", -1, Nothing, "")
        MSH_Daro.Grid.GroupByBoxVisible = False
        MSH_Daro.Find_Visible = False
        Me.cmdPrint.Visible = True
        ' Only SMA_Daro, SMA_Naghd and SMA_Peyvand set this tag, so it holds the grid loaded most
        ' recently among them.
        Me.cmdPrint.Tag = "Daro"
    End Sub
    Public Sub SMA_Naghd()
        MSH_Naghd.xCon = ESH_Data.Con
        Dim xSql As String
        ' Rows with IS_Pardakht = 1 put Price in the receipts column and 0 in payments, and the
        ' second select does the reverse for IS_Pardakht = 0. For example, a Price of 500 with
        ' IS_Pardakht 0 shows as 0 and 500. Rows where IS_Pardakht is NULL or any other value
        ' appear in neither select.
        xSql = "Select Code_NP as [رسید],Date_NP as [تاریخ],dbo.Get_Child(Code_SL_Sandogh) as [صندوق],dbo.Get_Child(Code_SL_Naghd) as [سرفصل],Price as [دریافتها] ,0 as [پرداختها] From N_Naghd Where IS_Pardakht = 1 AND Code_M = " & Code_M
        xSql = xSql & " Union All Select Code_NP as [رسید],Date_NP as [تاریخ],dbo.Get_Child(Code_SL_Sandogh) as [صندوق],dbo.Get_Child(Code_SL_Naghd) as [سرفصل],0 as [دریافتها] ,Price as [پرداختها] From N_Naghd Where IS_Pardakht = 0 AND Code_M = " & Code_M
        MSH_Naghd.Initialize(xSql, True, "4", "5", "", -1, Nothing, "")
        MSH_Naghd.Grid.GroupByBoxVisible = False
        MSH_Naghd.Find_Visible = False
        Me.cmdPrint.Visible = True
        Me.cmdPrint.Tag = "Naghd"
    End Sub
    Public Sub SMA_Peyvand()
        MSH_Peyvand.xCon = ESH_Data.Con
        Dim xSql As String
        ' isnull turns a NULL Code_EH into 0, so both NULL and 0 take the Code_J branch and are
        ' named through Get_Name_Jasad. Any other Code_EH is shown with Get_Name_Ehda.
        xSql = "Select Code_PV as [شماره],Date_PV as [تاریخ],Code_MP as [مجوز],Case isnull(Code_EH,0) When 0 then Code_J else Code_EH end as [کد اهداء کننده] ,Case isnull(Code_EH,0) When 0 then dbo.Get_Name_Jasad(Code_J) else dbo.Get_Name_Ehda(Code_EH) end as [اهداءکننده] ,dbo.Get_Child(Code_SL_Noe) as [نوع],Matn_PV as [توضیحات] From C_Peyvand Where Code_M = " & Code_M
        MSH_Peyvand.Initialize(xSql, False, "", "", "", -1, Nothing, "")
        MSH_Peyvand.Grid.GroupByBoxVisible = False
        MSH_Peyvand.Find_Visible = False
        Me.cmdPrint.Visible = True
        Me.cmdPrint.Tag = "Peyvand"
    End Sub
    Public Sub SMA_Moshavere()
        MSH_Moshaver.xCon = ESH_Data.Con
        Dim xSql As String
        xSql = "Select Code_MV as [رسید],Date_MV as [تاریخ],SN_MV as [درخواست],dbo.Get_Child(Code_SL_Noe_MV) as [داروخانه],dbo.Get_Child(Code_SL_Natije_MV) as [سرفصل],dbo.Get_Name_Dr(Code_Dr) as [پزشک] From C_Moshavere Where Code_M = " & Code_M
        MSH_Moshaver.Initialize(xSql, False, "", "", "", -1, Nothing, "")
        MSH_Moshaver.Grid.GroupByBoxVisible = False
        MSH_Moshaver.Find_Visible = False
    End Sub


End Class
