Imports System.Data.SqlClient

''' <summary>
''' The list screen behind Mdls_Amval.MDL_Form_SMA: the rows of one Z_SH.Noe_SMA kind, a search box,
''' New/Edit/Delete through the kind's edit form, Archive (frm_BGN), Print, CSV export, and in select
''' mode the chosen code handed back through MSH_Code.
''' </summary>
Public Class frm_MSH

    Private Noe As Z_SH.Noe_SMA
    Private IS_Select As Boolean
    Private SQL_Filter As String
    ' Set by Set_Noe: the kind's table, key column, list query and edit-form opener.
    Private xTable As String
    Private xCode As String
    Private xSQL As String
    Private xForm As Func(Of Long, Form)

    ''' <summary>
    ''' SQL is appended to the list's Where clause, so it is Nothing or starts with " AND ".
    ''' IS_User True enables New/Edit/Delete/Archive/Print/Excel by the user's permissions; without it
    ''' (MDL_Form_SMA passes three arguments) they are all enabled.
    ''' </summary>
    Public Sub New(ByVal Noe As Z_SH.Noe_SMA, ByVal IS_Select As Boolean, ByVal SQL As String, Optional ByVal IS_User As Boolean = False)
        ' The fields are stored before Set_Noe runs, because L reads SQL_Filter while it builds
        ' xSQL. If they were set later, the caller's filter would be left out of the list query.
        Me.Noe = Noe
        Me.IS_Select = IS_Select
        Me.SQL_Filter = SQL
        InitializeComponent()

        ' The grid gets the shared connection here, before SMA first calls Initialize from Load.
        MSH.xCon = ESH_Data.Con
        MSH.Find_Visible = False
        ' The caption is used only when it is non-empty; otherwise the designer's title stays.
        ' Me.Text also titles the delete prompt, the print and the CSV file name.
        If ESH_User.Short_z_Obj(Noe).zCaption <> "" Then Me.Text = ESH_User.Short_z_Obj(Noe).zCaption
        ' Set_Noe must run before the visibility lines below, since they test the xForm it sets.
        Set_Noe()

        cmdSelect.Visible = IS_Select
        ' A kind registered without an edit form, such as SMS_Panel, hides New, Edit and Delete,
        ' while Print and Excel stay.
        cmdNew.Visible = xForm IsNot Nothing
        cmdEdit.Visible = xForm IsNot Nothing
        cmdDelete.Visible = xForm IsNot Nothing
        ' frm_BGN writes Code_SL_BGN and Matn_BGN, which only T_Bimar_M has.
        cmdBGN.Visible = (Noe = Z_SH.Noe_SMA.T_S_Bimar)
        ' Only Enabled depends on the permissions. A button hidden above stays hidden whatever the
        ' user may do.
        If IS_User Then
            cmdNew.Enabled = ESH_User.Mdl_User_FormS("User_New", False)
            cmdEdit.Enabled = ESH_User.Mdl_User_FormS("User_Edit", False)
            cmdDelete.Enabled = ESH_User.Mdl_User_FormS("User_Delete", False)
            cmdBGN.Enabled = ESH_User.Mdl_User_FormS("User_BGN", False)
            cmdPrint.Enabled = ESH_User.Mdl_User_FormS("MSH_Print", False)
            ' MDL_Short_Load registers MSH_Excel under the name MSH_Export.
            cmdExcel.Enabled = ESH_User.Mdl_User_FormS("MSH_Export", False)
        End If
    End Sub

    ''' <summary>
    ''' One list kind: its table, key column (shown first, as [کد]), further columns, extra condition
    ''' and edit form (Nothing: the kind only lists its rows).
    ''' </summary>
    Private Sub L(ByVal Table As String, ByVal Code As String, ByVal Columns As String, ByVal Where As String, Optional ByVal Edit As Func(Of Long, Form) = Nothing)
        xTable = Table
        xCode = Code
        xForm = Edit
        ' Example for T_Doctor with SQL_Filter Nothing: "Select Code_Dr as [کد],Name_Dr ... From
        ' T_Doctor Where Code_Dr > 0 ... Order By Code_Dr". Nothing concatenates as empty text,
        ' and "> 0" keeps rows with a zero or negative key out.
        xSQL = "Select " & Code & " as [کد]," & Columns & " From " & Table & " Where " & Code & " > 0 " & Where & " " & SQL_Filter & " Order By " & Code
    End Sub

    Private Sub Set_Noe()
        ' The kinds in pairs (…_Bimar / …_Ehda) hold a patient (Code_M) or a donor (Code_EH).
        Dim E As Boolean = Noe.ToString.EndsWith("Ehda")
        Dim PW As String = IIf(E, " AND Code_EH > 0", " AND Code_M > 0")
        Dim PC As String = IIf(E, "dbo.Get_Name_Ehda(Code_EH) as [اهداءکننده]", "dbo.Get_Name_Bimar(Code_M) as [بیمار]")

        ' A kind with no case here leaves xSQL and xForm Nothing, so the list loads nothing and
        ' the edit buttons are hidden.
        Select Case Noe
            Case Z_SH.Noe_SMA.T_Doctor
                L("T_Doctor", "Code_Dr", "Name_Dr + ' ' + Fame_Dr as [نام پزشک],Nezam as [نظام پزشکی],dbo.Get_Child(Code_SL_Takhasos) as [تخصص],Mobile as [همراه],Tel_Dr as [تلفن]", "", Function(c) New frm_T_Doctor(c))
            Case Z_SH.Noe_SMA.T_Hosbital
                L("T_Hosbital", "Code_HB", "Name_HB as [نام بیمارستان],dbo.Get_Child(Code_SL_NoeHB) as [نوع],dbo.Get_Child(Code_SL_City) as [شهر],Rais as [ریاست],Tel_HB as [تلفن]", "", Function(c) New frm_T_Hosbital(c))
            Case Z_SH.Noe_SMA.T_Bimar
                L("T_Bimaran", "Code_M", "Name_M + ' ' + Fame_M as [نام بیمار],Name_Father as [نام پدر],Code_Meli as [کد ملی],GR_Blode + GR_Erhash as [گروه خونی],dbo.Get_Bimar(Code_M,BGN) as [وضعیت],Mobile as [همراه]", "", Function(c) New frm_T_Bimar(c))
            Case Z_SH.Noe_SMA.T_Ehda
                L("T_Ehda", "Code_EH", "Name_EH + ' ' + Fame_EH as [نام اهداءکننده],Name_Father as [نام پدر],Code_Meli as [کد ملی],GR_Blode + GR_Erhash as [گروه خونی],Mobile as [همراه]", "", Function(c) New frm_T_Ehda(c))
            Case Z_SH.Noe_SMA.T_Rezayat
                L("C_Rezayat", "Code_ER", "Date_ER as [تاریخ],dbo.Get_Name_Ehda(Code_EH) as [اهداءکننده],Name_ER + ' ' + Fame_ER as [رضایت دهنده],dbo.Get_Child(Code_SL_Nesbat) as [نسبت]", "", Function(c) New frm_T_Rezayat(c))
            Case Z_SH.Noe_SMA.T_Jasad
                L("T_Jasad", "Code_J", "Name_J + ' ' + Fame_J as [نام],Date_J as [تاریخ],dbo.Get_Child(Code_SL_ElatJ) as [علت],GR_Blode + GR_Erhash as [گروه خونی]", "", Function(c) New frm_T_Jasad(c))
            Case Z_SH.Noe_SMA.T_S_Bimar
                ' BGN 2 = archived by frm_BGN; such rows leave the list.
                L("T_Bimar_M", "Code_TM", "Name_M + ' ' + Fame_M as [نام بیمار],Name_Father as [نام پدر],Code_Meli as [کد ملی],dbo.Get_Name_HB(Code_HB) as [بیمارستان],Mobile as [همراه]", " AND BGN <> 2", Function(c) New frm_T_Bimar_M(c))
            ' Paired kinds pass Noe on to their edit form, so one form serves both the patient and
            ' the donor variant.
            Case Z_SH.Noe_SMA.A_Naghd_Bimar, Z_SH.Noe_SMA.A_Naghd_Ehda
                L("N_Komak", "Code_NK", "Date_NK as [تاریخ]," & PC & ",Price as [مبلغ],dbo.Get_Child(Code_SL_Komak) as [سرفصل],Matn_NK as [توضیحات]", PW, Function(c) New frm_A_Naghd(Noe, c))
            Case Z_SH.Noe_SMA.A_Daro_Bimar, Z_SH.Noe_SMA.A_Daro_Ehda
                L("N_Daro", "Code_DV", "Date_DV as [تاریخ]," & PC & ",dbo.Get_Child(Code_SL_DrugStore) as [داروخانه],dbo.Get_Child(Code_SL_Noe) as [سرفصل],Price as [مبلغ انجمن],Price_D as [مبلغ داروخانه],Price_M as [مبلغ مددکاری]", PW, Function(c) New frm_A_Daro(Noe, c))
            Case Z_SH.Noe_SMA.A_Vizit
                L("N_Visit", "Code_NV", "Date_NV as [تاریخ],Time_NV as [ساعت],dbo.Get_Name_Dr(Code_Dr) as [پزشک],dbo.Get_Child(Code_SL_Visit) as [خدمت],isnull(dbo.Get_Name_Bimar(Code_M),'') + isnull(dbo.Get_Name_Ehda(Code_EH),'') + isnull(dbo.Get_Name_Bimar_T(Code_TM),'') + isnull(Azad,'') as [پرداخت کننده],Price as [مبلغ]", "", Function(c) New frm_A_Visit(c))
            Case Z_SH.Noe_SMA.N_Naghd_P_Bimar, Z_SH.Noe_SMA.N_Naghd_P_Ehda, Z_SH.Noe_SMA.N_Naghd_D_Bimar, Z_SH.Noe_SMA.N_Naghd_D_Ehda
                ' IS_Pardakht: 1 payments (N_Naghd_P_*), 0 receipts (N_Naghd_D_*).
                L("N_Naghd", "Code_NP", "Date_NP as [تاریخ]," & PC & ",Price as [مبلغ],dbo.Get_Child(Code_SL_Naghd) as [سرفصل],Matn_NP as [توضیحات]", PW & " AND IS_Pardakht = " & IIf(Noe.ToString.StartsWith("N_Naghd_P"), 1, 0), Function(c) New frm_N_Naghd(Noe, c))
            Case Z_SH.Noe_SMA.M_Naghd_Bimar, Z_SH.Noe_SMA.M_Naghd_Ehda
                L("M_Naghd", "Code_MP", "Date_MP as [تاریخ]," & PC & ",Price as [مبلغ],dbo.Get_Child(Code_SL_Madad) as [مددکار],Matn_MP as [توضیحات]", PW, Function(c) New frm_M_Naghd(Noe, c))
            Case Z_SH.Noe_SMA.AN_Recive
                L("AN_Recive", "Code_ANR", "Code_Dabir as [شماره دبیرخانه],Date_ANR as [تاریخ],dbo.Get_Name_Contact(Code_TC) as [فرستنده],KeyMatn as [موضوع]", "", Function(c) New frm_AN_Recive(c))
            Case Z_SH.Noe_SMA.AN_Send
                L("AN_Send", "Code_ANS", "Code_Dabir as [شماره دبیرخانه],Date_ANS as [تاریخ],dbo.Get_Name_Contact(Code_TC) as [گیرنده],KeyMatn as [موضوع]", "", Function(c) New frm_AN_Send(c))
            Case Z_SH.Noe_SMA.AN_Contact
                L("T_Contact", "Code_TC", "Name_TC as [نام],Rais as [مسئول],dbo.Get_Child(Code_SL_NoeHB) as [نوع],Tel_TC as [تلفن],Email as [ایمیل]", "", Function(c) New frm_AN_Contact(c))
            Case Z_SH.Noe_SMA.C_Azmayesh_Noe
                L("C_Azmayesh_Noe", "Code_CAN", "Name_CAN as [نام آزمایش],dbo.Get_Child(Code_SL_Vahed) as [واحد],dbo.Get_Normal_Range(Code_CAN) as [محدوده نرمال]", "", Function(c) New frm_C_Azmayesh_Noe(c))
            Case Z_SH.Noe_SMA.C_Madarek_Bimar, Z_SH.Noe_SMA.C_Madarek_Ehda
                L("C_Madarek", "Code_MD", "Date_MD as [تاریخ]," & PC & ",dbo.Get_Child(Code_SL_Noe) as [نوع مدرک],dbo.Get_Name_Dr(Code_Dr) as [پزشک],Date_EXP as [تاریخ اعتبار]", PW, Function(c) New frm_C_Madrak(Noe, c))
            Case Z_SH.Noe_SMA.C_Moshavere_Bimar, Z_SH.Noe_SMA.C_Moshavere_Ehda
                L("C_Moshavere", "Code_MV", "Date_MV as [تاریخ]," & PC & ",dbo.Get_Child(Code_SL_Noe_MV) as [نوع],dbo.Get_Child(Code_SL_Natije_MV) as [نتیجه],dbo.Get_Name_Dr(Code_Dr) as [پزشک]", PW, Function(c) New frm_C_Moshavere(Noe, c))
            Case Z_SH.Noe_SMA.C_Mojavez_P
                L("C_Mojavez", "Code_MP", "Date_MP as [تاریخ],dbo.Get_Name_Bimar(Code_M) as [بیمار],dbo.Get_Name_Dr(Code_DR) as [پزشک],Olaveiat_MP as [اولویت],Matn_MP as [توضیحات]", "", Function(c) New frm_C_Mojavez_P(c))
            Case Z_SH.Noe_SMA.C_Peyvand
                ' The donor column falls back to the Code_J name when Code_EH is null or 0.
                L("C_Peyvand", "Code_PV", "Date_PV as [تاریخ],dbo.Get_Name_Bimar(Code_M) as [بیمار],Case isnull(Code_EH,0) When 0 then dbo.Get_Name_Jasad(Code_J) else dbo.Get_Name_Ehda(Code_EH) end as [اهداءکننده],dbo.Get_Name_HB(Code_HB) as [بیمارستان],dbo.Get_Child(Code_SL_Noe) as [وضعیت]", "", Function(c) New frm_C_Peyvand(c))
            Case Z_SH.Noe_SMA.C_Reject
                L("C_Reject", "Code_RJ", "Date_RJ as [تاریخ],dbo.Get_Name_Bimar(Code_M) as [بیمار],dbo.Get_Child(Code_SL_Noe_RJ) as [علت],dbo.Get_Name_Dr(Code_Dr) as [پزشک],Olaviat_RJ as [اولویت]", "", Function(c) New frm_C_Reject(c))
            Case Z_SH.Noe_SMA.C_Offer
                L("C_Offer", "Code_Offer", "Date_Offer as [تاریخ],dbo.Get_Name_Ehda(Code_EH) as [اهداءکننده],dbo.Get_Name_Bimar(Code_M) as [بیمار],dbo.Get_Name_HB(Code_HB) as [بیمارستان],dbo.Get_Child(Code_SL_List) as [وضعیت]", "", Function(c) New frm_C_Offer(c))
            Case Z_SH.Noe_SMA.D_Dializ
                L("D_Dializ", "Code_Dializ", "Date_Dializ as [تاریخ],Code_TM as [کد بیمار],dbo.Get_Name_Bimar_T(Code_TM) as [بیمار],dbo.Get_Name_Dr(Code_Dr) as [پزشک],dbo.Get_Child(Code_SL_Nurse) as [پرستار],Num_Takht as [تخت]", "", Function(c) New frm_D_Dializ(c))
            Case Z_SH.Noe_SMA.D_Nobat
                L("D_Nobat", "Code_Nobat", "Date_Nobat as [تاریخ],Shift as [شیفت],Code_TM as [کد بیمار],dbo.Get_Name_Bimar_T(Code_TM) as [بیمار],NUM_Takht as [تخت],Matn_Nobat as [توضیحات]", "", Function(c) New frm_D_Nobat(c))
            Case Z_SH.Noe_SMA.D_Kala
                L("D_Kala", "Code_Kala", "Name_Kala as [نام کالا],dbo.Get_Child(Code_SL_Vahed) as [واحد],Num_Kala as [تعداد پیشفرض],Price_Kala as [مبلغ پیشفرض]", "", Function(c) New frm_D_Kala_Noe(c))
            Case Z_SH.Noe_SMA.User_Setting
                L("User_Setting", "Code_User", "Name_User as [نام کاربر],Tel_User as [تلفن],Mobile_User as [همراه],Email_User as [ایمیل]", "", Function(c) New frm_ST_User(c))
            Case Z_SH.Noe_SMA.ST_Taghvim
                L("ST_Taghvim", "ID_STG", "Date_STG as [تاریخ],Name_Noe_STG as [تقویم],Name_Noe_Tatil as [نوع],Matn as [مناسبت]", "", Function(c) New frm_ST_Taghvim(c))

            Case Z_SH.Noe_SMA.C_Azmayesh_Dializ
                L("C_Azmayesh", "Code_CA", "Date_CA as [تاریخ],dbo.Get_Name_Bimar_T(Code_TM) as [بیمار],dbo.Get_Child(Code_SL_Lab) as [آزمایشگاه],dbo.Get_Name_Dr(Code_Dr) as [پزشک],Matn_CA as [توضیحات]", " AND Code_TM > 0", Function(c) New frm_C_Azmayesh(Noe, c))
            Case Z_SH.Noe_SMA.C_Azmayesh_Bimar, Z_SH.Noe_SMA.C_Azmayesh_Ehda
                L("C_Azmayesh", "Code_CA", "Date_CA as [تاریخ]," & PC & ",dbo.Get_Child(Code_SL_Lab) as [آزمایشگاه],dbo.Get_Name_Dr(Code_Dr) as [پزشک],Matn_CA as [توضیحات]", PW, Function(c) New frm_C_Azmayesh(Noe, c))
            Case Z_SH.Noe_SMA.D_Havale_In, Z_SH.Noe_SMA.D_Havale_Out, Z_SH.Noe_SMA.D_Havale_Masraf
                ' H starts at _Masraf and is replaced only for the In and Out kinds, so
                ' D_Havale_Masraf keeps the default.
                Dim H As Integer = zen_Noe_Havale._Masraf
                If Noe = Z_SH.Noe_SMA.D_Havale_In Then H = zen_Noe_Havale._In
                If Noe = Z_SH.Noe_SMA.D_Havale_Out Then H = zen_Noe_Havale._Out
                L("D_Havale", "Code_Havale", "Date_Havale as [تاریخ],Serial_Havale as [سریال],dbo.Get_Child(Code_SL_Nurse) as [تحویل گیرنده],dbo.Get_Child(Code_SL_Forosh) as [فروشنده],Matn_Havale as [توضیحات]", " AND Noe_Havale = " & H, Function(c) New frm_D_Havale(Noe, c))
            Case Z_SH.Noe_SMA.SMS_Panel
                ' "*" lists every column of the table after the key. With no edit form passed,
                ' this kind can only be listed, printed and exported.
                L("SMS_I_Setting", "Code_I_Setting", "*", "")
        End Select
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SMA()
    End Sub

    ''' <summary>Loads (again) the kind's rows; the search text stays applied.</summary>
    Public Sub SMA()
        ' A kind that Set_Noe did not match leaves xSQL Nothing, and the grid stays unloaded.
        If xSQL = Nothing Then Exit Sub
        ' Initialize re-runs the whole query, so saves and deletes show up. Find_text is set
        ' afterwards so the fresh rows are filtered by the current search box.
        MSH.Initialize(xSQL, False, "", "", "", -1, Nothing, "")
        MSH.Find_text = txtFind.Text
    End Sub

    Private Sub txtFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.TextChanged
        ' Typing filters the rows already in the grid; the query is not run again.
        MSH.Find_text = txtFind.Text
    End Sub

    ''' <summary>The key (first column) of the current row; 0 when there is none.</summary>
    Private Function Active_Code() As Long
        ' An empty grid returns 0, which every caller below treats as "no row chosen".
        If MSH.RowCount = 0 Then Return 0
        ' The & "" turns the cell into text before Val, so a key of 17 reads as 17 and text with
        ' no leading digits reads as 0.
        Return Val(MSH.CurrentDataRow(0) & "")
    End Function

    Private Sub MSH_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSH.DoubleClick
        ' Select mode takes precedence, so a double-click never opens the edit form while picking.
        If IS_Select Then
            cmdSelect_Click(cmdSelect, Nothing)
        ElseIf cmdEdit.Visible And cmdEdit.Enabled Then
            cmdEdit_Click(cmdEdit, Nothing)
        End If
    End Sub

    Private Sub MSH_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MSH.KeyDown
        ' Enter in the grid acts exactly like a double-click.
        If e.KeyCode = Keys.Enter Then MSH_DoubleClick(MSH, Nothing)
    End Sub

    ''' <summary>Opens the kind's edit form; a save (DialogResult Yes) reloads the list.</summary>
    Private Sub Edit_Form(ByVal Code As Long)
        ' Code 0 opens the form for a new row. Any result other than Yes leaves the list
        ' unreloaded, and Using disposes the dialog either way.
        Using f As Form = xForm(Code)
            If f.ShowDialog(Me) = Windows.Forms.DialogResult.Yes Then SMA()
        End Using
    End Sub

    Public Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Edit_Form(0)
    End Sub

    Public Sub cmdEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        ' Rows whose key reads as 0 are never opened for editing.
        If Active_Code() > 0 Then Edit_Form(Active_Code())
    End Sub

    Public Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim Code As Long = Active_Code()
        ' With no row chosen, no confirmation is shown.
        If Code = 0 Then Exit Sub
        ' Only an explicit Yes goes on; closing the box cancels the delete.
        If ESH_Error.MDL_MsgBox("آیا مایل به حذف ردیف " & Code & " هستید؟", ESH.Error.ESH_Error.Noe_Msgbox.YesNo, Me.Text, ESH.Error.ESH_Error.Noe_Button._1) <> MsgBoxResult.Yes Then Exit Sub
        ' The table and key column come from Set_Noe, and only the row's key is sent as the @Code
        ' parameter.
        Dim Sql As String = "Delete From " & xTable & " Where " & xCode & " = @Code"
        Select Case Noe
            Case Z_SH.Noe_SMA.AN_Recive, Z_SH.Noe_SMA.AN_Send
                ' A letter's copies, work items, attachments and Word text go with it.
                Sql = "Delete From AN_Copy Where " & xCode & " = @Code; Delete From E_Event Where " & xCode & " = @Code; " &
                      "Delete From Atachment.dbo.E_Atach Where ID_Soft = 20 AND Table_Name = '" & xTable & "' AND ID_Data = @Code; " &
                      IIf(Noe = Z_SH.Noe_SMA.AN_Send, "Delete From AN_Docs Where Code_ANS = @Code; ", "") & Sql
            ' The dialysis session's D_Kala_Dtl rows are deleted in the same batch, ahead of the
            ' session row itself.
            Case Z_SH.Noe_SMA.D_Dializ
                Sql = "Delete From D_Kala_Dtl Where Code_Dializ = @Code; " & Sql
        End Select
        Dim Cmd As New SqlCommand(Sql, ESH_Data.Con)
        Cmd.Parameters.Add("@Code", SqlDbType.Int).Value = Code
        ' The list reloads only when the command succeeds, so a failed delete leaves the grid as
        ' it was.
        If ESH_Data._Save_Command(Me, Cmd) Then SMA()
    End Sub

    Public Sub cmdBGN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBGN.Click
        Dim Code As Long = Active_Code()
        If Code = 0 Then Exit Sub
        ' The second grid column is passed as the row's caption; for T_S_Bimar that is the patient
        ' name. On OK the reload applies " AND BGN <> 2" again.
        Using f As New frm_BGN(xTable, xCode, Code, MSH.CurrentDataRow(1) & "")
            If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then SMA()
        End Using
    End Sub

    Public Sub cmdSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        Dim Code As Long = Active_Code()
        If Code = 0 Then Exit Sub
        ' MSH_Code is set before DialogResult. Setting DialogResult closes a modal form, so the
        ' caller can read MSH_Code as soon as ShowDialog returns OK.
        MSH_Code = Code
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' The list as shown, for print and export: the list's rows less those the search text hides
    ''' (a row stays when one of its values contains the text).
    ''' </summary>
    Private Function Load_List() As DataSet
        If xSQL = Nothing Then Return Nothing
        Dim Ds As New DataSet
        ' The query is run again rather than reading the grid, so print and export get all columns
        ' and current data.
        If Not ESH_Data.Open_Data(Me, Ds, xSQL, Nothing, Me.Text) Then Return Nothing
        Dim T As DataTable = Ds.Tables(0)
        If txtFind.Text <> "" Then
            ' The loop runs backwards so that RemoveAt does not shift rows that have not yet been
            ' checked.
            For i As Integer = T.Rows.Count - 1 To 0 Step -1
                ' The match is a case-sensitive substring test on each value's text. For example,
                ' "12" keeps a row whose key is 312 or whose date holds 12. A null cell reads as
                ' empty text and never matches.
                If Not T.Rows(i).ItemArray.Any(Function(v) v.ToString.Contains(txtFind.Text)) Then T.Rows.RemoveAt(i)
            Next
        End If
        Return Ds
    End Function

    Public Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim Ds As DataSet = Load_List()
        ' Load_List returns Nothing when there is no query or the load fails, and then nothing is
        ' printed.
        If Ds IsNot Nothing Then Mdl_Reprot_Load(Me, Ds, "MSH", Me.Text)
    End Sub

    Public Sub cmdExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExcel.Click
        Dim Ds As DataSet = Load_List()
        If Ds Is Nothing Then Exit Sub
        Using Dlg As New SaveFileDialog
            Dlg.Filter = "Excel (*.csv)|*.csv"
            Dlg.FileName = Me.Text & ".csv"
            ' Cancelling the dialog ends the export without writing a file.
            If Dlg.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
            Try
                ' Write errors, such as a file held open elsewhere, are shown in an error box
                ' instead of escaping the click handler.
                Save_CSV(Ds.Tables(0), Dlg.FileName)
            Catch ex As Exception
                ESH_Error.Error_Box(ex, Me, True, "", Nothing)
            End Try
        End Using
    End Sub

    ''' <summary>Writes the table as CSV (UTF-8 with BOM, so a spreadsheet reads the Persian text).</summary>
    Friend Shared Sub Save_CSV(ByVal T As DataTable, ByVal FileName As String)
        ' Every value is quoted and its inner quotes are doubled, so a"b becomes "a""b". Commas
        ' and line breaks inside a value stay within one field.
        Dim Q As Func(Of Object, String) = Function(v) """" & v.ToString.Replace("""", """""") & """"
        Dim Lines As New List(Of String)
        ' The header row uses the query's column aliases, which include the Persian titles.
        Lines.Add(String.Join(",", T.Columns.Cast(Of DataColumn).Select(Function(c) Q(c.ColumnName))))
        For Each R As DataRow In T.Rows
            Lines.Add(String.Join(",", R.ItemArray.Select(Q)))
        Next
        ' WriteAllLines ends each line with a newline and replaces any existing file, and
        ' UTF8Encoding(True) writes the byte-order mark first.
        IO.File.WriteAllLines(FileName, Lines, New Text.UTF8Encoding(True))
    End Sub

End Class
