' Loads each tab's grid of the patient card form only when the user switches to that tab, and
' prints the records behind the drug, transplant or cash tab through the shared report loader. The
' tab-change handler hides the print button and clears its Tag before calling the matching loader.
' The print handler then acts only on a visible button, and branches on that Tag. Each print
' branch stops on an empty grid, fills a DataSet filtered by the current Code_M, and passes it
' with a report file name and title to Mdl_Reprot_Load.
Imports ESH.Public, ESH.Data, ESH.Tools
Imports GdPicture

Partial Public Class frm_Kartex
    Inherits ESH.Tools.Form

    ''' <summary>
    ''' Fills the donor grid with the current patient's T_Ehda rows, and hides the group-by box and
    ''' the find bar.
    ''' </summary>
    Sub SMA_Ehda()
        ' The connection is assigned before Initialize so the query runs against ESH_Data.Con.
        MSH_Ehda.xCon = ESH_Data.Con
        Dim SQL_STR As String = "Select Code_EH AS [کد پرونده], Name_EH + ' ' + Fame_EH AS [نام اهدا کننده], dbo.Get_Child(Code_SL_Nesbat) AS [نسبت], dbo.Get_Child(Code_SL_City) AS [شهر], Natije AS [نتیجه], Date_EH AS [تاریخ], dbo.Get_Ehda_Vaziat(Code_EH) AS [وضعیت], Matn AS [توضیحات]  From T_Ehda Where Code_M = " & Code_M
        MSH_Ehda.Initialize(SQL_STR)
        MSH_Ehda.Grid.GroupByBoxVisible = False
        MSH_Ehda.Find_Visible = False
    End Sub
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        ' A hidden button does nothing, so a click that lands after a tab switch prints nothing.
        If cmdPrint.Visible = False Then Exit Sub
        Dim DS_Print As New DataSet
        Dim FileName As String = ""
        Dim STR_SQL As String = ""
        ' The Tag is compared with string cases; when it is Nothing, no case matches and nothing
        ' is printed.
        Select Case cmdPrint.Tag
            Case "Daro"
                FileName = "Daro"
                STR_SQL = "رسید حواله دارو"

                ' An empty drug grid means there is nothing to print, so no query is run.
                If MSH_Daro.Rows.Length = 0 Then Exit Sub

                ' The association, pharmacy and social-work shares fill the three amount columns.
                ' If loading fails, the report is not opened.
                If ESH_Data.Open_Data(Me, DS_Print, "Select Code_DV as [شماره],Date_DV as [تاریخ],Code_M as [کد بیمار],dbo.Get_Name_Bimar(Code_M) as [بیمار] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_DrugStore) as [داروخانه],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Noe) as [سرفصل],Price as [انجمن مبلغ],Price_D as [مبلغ داروخانه],Price_M as [مبلغ مددکاری],Matn_DV as [توضیحات] ,Code_User as [کد کاربر],Date_Edit as [آخرین تغییر]  FROM N_Daro Where Code_M = " & Code_M, , "حواله دارو") = False Then Exit Sub
                ' The patient filter and the table names T_Bimaran and T_Bimar_M are passed
                ' together with the loaded DataSet.
                Mdls_Report.Mdl_Reprot_Load(Me, DS_Print, FileName, STR_SQL, " Where Code_M =" & Code_M, -1, 0, "-1", "", True, "T_Bimaran", "T_Bimar_M", "-1", "-1")
            Case "Peyvand"
                FileName = "C_Peyvand"
                STR_SQL = "پیوند"
                If MSH_Peyvand.Rows.Length = 0 Then Exit Sub
                ' Reads the donor code for the transplant in the grid's current row, taking its
                ' first column as Code_PV.
                Dim Code_Eh As Long = ESH_Data.Find_Dual_Data(Me, "Select Code_EH From C_Peyvand Where Code_PV = " & MSH_Peyvand.CurrentDataRow(0))
                If ESH_Data.Open_Data(Me, DS_Print, "SELECT Code_PV as [شماره],Date_PV as [تاریخ],NUM_PV as [نوبت پیوند],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Noe) as [وضعیت],Code_M as [کد بیمار],Code_MP as [کد مجوز],Code_EH as [کد اهداءکننده],Code_J as [کد مرگ مغزی],Code_HB as [کد بیمارستان],Code_DR as [کد پزشک],dbo.Get_List(Code_List_Daro," & 127 & ") as [لیست دارو],Matn_PV as [توضیحات],Code_User as [کد کاربر],Date_Edit as [آخرین تغییر]  FROM C_Peyvand Where Code_M = " & Code_M, , "پیوند") = False Then Exit Sub
                ' Unlike the other branches, a second filter built from the looked-up donor code
                ' is passed here.
                Mdls_Report.Mdl_Reprot_Load(Me, DS_Print, FileName, STR_SQL, " Where Code_M =" & Code_M, " Where Code_EH =" & Code_Eh, 0, 0, "", True, "T_Bimaran", "T_Bimar_M", "-1", "-1")
            Case "Naghd"
                FileName = "N_Naghd_PR"
                STR_SQL = "رسید پرداخت وجه"
                If MSH_Naghd.Rows.Length = 0 Then Exit Sub
                ' Incoming rows (IS_Pardakht = 1) put Price in the first amount column and 0 in
                ' the second.
                Dim STR_SQL_N = "Select Code_NP as [رسید],Date_NP as [تاریخ],dbo.Get_Child(Code_SL_Sandogh) as [صندوق],dbo.Get_Child(Code_SL_Naghd) as [سرفصل],Price as [دریافتها] ,0 as [پرداختها],Matn_NP AS [توضیحات],IS_Pardakht AS [نوع سند],Code_M as [کد بیمار],dbo.Get_Child(Code_SL_Khayer) AS [نام خیر],IS_Check AS [چک],Code_Check  AS [شماره چک],Date_Check  AS [تاریخ چک] From N_Naghd Where IS_Pardakht = 1 AND Code_M = " & Code_M
                ' Outgoing rows put the amounts the other way round, so a Price of 500 with
                ' IS_Pardakht = 0 shows 0 and 500. Both halves keep the same column order so Union
                ' All can stack them.
                STR_SQL_N = STR_SQL_N & " Union All Select Code_NP as [رسید],Date_NP as [تاریخ],dbo.Get_Child(Code_SL_Sandogh) as [صندوق],dbo.Get_Child(Code_SL_Naghd) as [سرفصل],0 as [دریافتها] ,Price as [پرداختها],Matn_NP AS [توضیحات],IS_Pardakht AS [نوع سند],Code_M as [کد بیمار],dbo.Get_Child(Code_SL_Khayer) AS [نام خیر],IS_Check AS [چک],Code_Check  AS [شماره چک],Date_Check  AS [تاریخ چک] From N_Naghd Where IS_Pardakht = 0 AND Code_M = " & Code_M
                If ESH_Data.Open_Data(Me, DS_Print, STR_SQL_N, , "دریافت و پرداخت") = False Then Exit Sub
                Mdls_Report.Mdl_Reprot_Load(Me, DS_Print, FileName, STR_SQL, " Where Code_M =" & Code_M, "-1", "-1", "-1", "", True, "T_Bimaran", "T_Bimar_M", "-1", "-1")
        End Select

    End Sub
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Clears the print state first, so an earlier tab's Tag is not left behind for the new
        ' tab.
        cmdPrint.Visible = False
        cmdPrint.Tag = Nothing
        ' Each check stands alone, but only one tab can be selected, so at most one loader runs.
        If TabControl1.SelectedTab Is TP_Maly Then
            SMA_Komak()
        End If
        If TabControl1.SelectedTab Is TP_Andikator Then
            SMA_ANdikator()
        End If
        If TabControl1.SelectedTab Is TP_Azmayesh Then
            SMA_Azmayesh()
        End If
        If TabControl1.SelectedTab Is TP_Daro Then
            SMA_Daro()
        End If
        If TabControl1.SelectedTab Is TP_Naghd Then
            SMA_Naghd()
        End If
        If TabControl1.SelectedTab Is TP_Peyvand Then
            SMA_Peyvand()
        End If
        If TabControl1.SelectedTab Is TP_Moshaver Then
            SMA_Moshavere()
        End If
        If TabControl1.SelectedTab Is TP_Ehda Then
            SMA_Ehda()
        End If
    End Sub
End Class
