Imports ESH.Tools
Imports System.Windows.Forms
Imports Form = System.Windows.Forms.Form
Imports System.Data
Imports System.Data.SqlClient
Imports ESH.Public
Imports ESH.Data

Module Mdls_Report
    Public Name_tmp_G_Report_Tamas As String

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal without ending
    ''' it early; for example "O'Neil" becomes "O''Neil". It is applied to the free-text values
    ''' placed in the settings queries below.
    ''' </summary>
    Private Function Sql_Text(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    ''' <summary>
    ''' Fills the caller's DataSet with named tables for a report and then hands that DataSet to
    ''' Report.Reprot_Load, returning its result, or False on failure. Each IS_Print_* argument
    ''' works as a switch plus filter: "-1" skips that table, "0" loads every row, and any other
    ''' text is appended right after the FROM clause. That text must therefore be a complete clause
    ''' such as " Where Code_M=5". Contact_Table and Contact_Table_T choose which table the two
    ''' patient queries read from.
    ''' </summary>
    Public Function Mdl_Reprot_Load(ByVal MeForm As Form, _
                                    ByVal Rpt_Dataset As DataSet, _
                                    ByVal Rpt_Name As String, _
                                    ByVal Report_Caption As String, _
                                    Optional IS_Print_Bimar As String = "-1", _
                                    Optional IS_Print_Ehda As String = "-1", _
                                    Optional IS_Print_Doctor As String = "-1", _
                                    Optional IS_Print_Hosbital As String = "-1", _
                                    Optional ByVal Print_Filter_String As String = "", _
                                    Optional IS_Preview As Boolean = True, _
                                    Optional Contact_Table As String = "T_Bimaran", _
                                    Optional Contact_Table_T As String = "T_Bimar_M", _
                                    Optional IS_Print_Bimar_T As String = "-1", _
                                    Optional IS_Print_Kala As String = "-1") As Boolean

        ' When ESH_User.Mdl_User_Report is False, the function returns 0, which becomes False,
        ' before any query runs. The DataSet is then left untouched.
        If Not ESH_User.Mdl_User_Report Then Return 0
        Try
            Dim Da As New SqlClient.SqlDataAdapter

            ' Builds the single header row read from Setting. It holds a user key made of
            ' Code_User, a space and the current time, plus MeDate, the company fields, the filter
            ' text, the logo and the caption. Only the free-text values go through Sql_Text;
            ' Code_User and MeDate are inserted as they are. One row comes back for each row in
            ' Setting.
            Da.SelectCommand = New SqlCommand("Select '" & ESH_User.z_User.Code_User & " " & Now.ToString & "' as [كليد كاربري]," _
           & "'" & MeDate & "' as [تاريخ چاپ], '" & Sql_Text(ESH_Public.Company_Name) & "' as [نام شركت] ," _
           & "'" & Sql_Text(ESH_Public.Company_Desc) & "' as [توضيحات شركت],'" & Sql_Text(ESH_Public.Company_ADD) & "' as [آدرس شركت], '" & Sql_Text(Print_Filter_String) & "' as [فيلترها], " _
           & "Company_Logo as [آرم شرکت],'" & Sql_Text(Report_Caption) & "' As [عنوان] From Setting", ESH_Data.Con)
            ' The same adapter is reused for every later table. Only its SelectCommand is swapped
            ' before each Fill.
            Da.Fill(Rpt_Dataset, "تنظيمات")


            ' Loads every user with no filter, so the report can always look up a user's name from
            ' a code.
            Da.SelectCommand = New SqlCommand("SELECT U.Code_User AS [كد كاربر], U.Name_User AS [نام كاربر], " & _
                                                    "U.Pic_User AS تصوير, U.Tel_User AS تلفن, " & _
                                                    "U.Mobile_User AS همراه, U.Email_User AS ايميل, " & _
                                                    "U.Date_User AS [تاريخ تولد] " & _
                                                    "FROM User_Setting as U", _
                                                    ESH_Data.Con)
            Da.Fill(Rpt_Dataset, "كاربران")


            ' The original "-1" default is what skips the block, so a caller that wants all rows
            ' must pass "0" and not an empty string. Inside the block, "0" is turned into "" so
            ' nothing is appended after FROM.
            If IS_Print_Bimar <> "-1" Then
                If IS_Print_Bimar = "0" Then IS_Print_Bimar = ""
                Dim str As String = ""
                ' Most coded columns become display names through a subquery on SUB_Child matched
                ' by ID_SC. If a code has no match, that column is NULL. If more than one row
                ' matches, the subquery fails at run time.
                str &= "  SELECT Code_M as [کد بیمار],Name_M as [نام بیمار],Fame_M as [نام خانوادگی],Date_M as [تاریخ ثبت],Jensiat as [جنسیت],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Meliat) as [ملیت],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_City) as [شهر],Code_Meli as [کد ملی],Name_Father as [نام پدر],Code_Shenasname as [شماره شناسنامه],Mohal_Tavalod as [محل تولد],Date_Tavalod as [تاریخ تولد],Tel_Home as [تلفن منزل],Tel_Jop as [تلفن محل کار],Mobile as [همراه],Tel_Em as [تلفن اضطراری],Matn as [توضیحات],Code_SH_Hesab as [ارتباط با حسابداری],dbo.Get_Bimar(Code_M,BGN) as [وضعیت]  "
                str &= " ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_VDializ) as [وضعیت دیالیز],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Poshesh) as [تحت پوشش],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Jop) as [شغل],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Tahsilat) as [تحصیلات],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_maskan) as [مسکن],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Tahol) as [تاهل],Num_Afrad as [تحت تکفل],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Bime) as [بیمه],Code_Bime as [شماره بیمه],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_BimeTakmili) as [بیمه تکمیلی],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Jop_P) as [شغل پدر],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Jop_H) as [شغل همسر],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Tahsilat_H) as [تحصیلات همسر],ADD_Home as [آدرس منزل],ADD_Jop as [آدرس محل کار],Matn_Madad as [توضیحات مددکاری],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Elat) as [علت بیماری]  "
                ' Get_List is called with the fixed numbers 118 and 127 concatenated into the
                ' text. These must stay in step with whatever Get_List expects for those list
                ' columns.
                str &= " ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Dializ) as [نوع دیالیز]	,Date_Start as [شروع بیماری]	,Date_Dializ as [شروع دیالیز]	,Num_Dializ as [تعداد دیالیز]	,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_City_Dializ) as [شهر دیالیز]	,Code_HB as [کد بیمارستان]	,Code_Dr as [کد پزشک]	,GR_Blode as [گروه خونی]	,GR_Erhash as [ارهاش]	,HIV as [HIV]	,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Hepatit) as [هپاتیت]	,dbo.Get_List(Code_List_Sabeghe," & 118 & ") as [سابقه بیماری در خانواده]	,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Other) as [بیماری دیگر]	,Other_Bimari as [توضیحات بیماری] ,dbo.Get_List(Code_List_Daro," & 127 & ") as [داروها]	 "
                str &= " ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Jesmi) as [وضعیت جسمی]	,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Rejim) as [رژیم غذایی]	,Mant_Pezeshk as [توضیحات پزشکی],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Vaziat) as [وضعیت]  ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Pardakht) as [نوع پرداخت],Price_M as [مبلغ مستمری],Code_Hesab as [شماره حساب],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Bank) as [بانک],BGN as [وضعیت],Date_Enteghal as [تاریخ انتقال],Matn_Enteghal as [توضیحات انتقال],Date_Fote as [تاریخ فوت],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Fote) as [علت فوت],Matn_Fote as [توضیحات فوت],Case IS_Sadat When 0 then 'عام' when 1 then 'سادات' end as [عام و سادات],Pic as [تصویر] "


                ' The last column takes the first four characters of Date_M as a year, adds 2, and
                ' keeps the last five characters. For example, "1395/06/12" becomes "1397/06/12".
                ' If those four characters are not numeric, '1392' is used instead, giving "1394/"
                ' plus the last five characters. Age is the difference in calendar years between
                ' the converted birth date and today.
                str &= " ,EN_Name as [نام انگلیسی],EN_Father as [نام پدر انگلیسی],dbo.FN_Date_Persian2Christian(Date_Tavalod) as [تاریخ تولد میلادی],Datediff(Year,dbo.FN_Date_Persian2Christian(Date_Tavalod),getdate()) as [سن بیمار],ltrim(cast(case ISNUmeric(LEFT(Date_M,4)) when 0 then '1392' else LEFT(Date_M,4) end AS int) + 2)+'/' + RIGHT(Date_M,5) as [تاریخ انقضاء] "
                ' The table name is concatenated directly, and a trailing space is added so the
                ' appended filter clause does not run into it.
                str &= " FROM " & Contact_Table & " "
                Da.SelectCommand = New SqlCommand(str & IS_Print_Bimar, ESH_Data.Con)
                Da.Fill(Rpt_Dataset, "بیماران")
            End If

            ' Same switch rules as the block above, but it reads from Contact_Table_T and uses
            ' Code_TM as the patient code. It fills the same table name as the first patient
            ' block, so if both are enabled, both result sets land in one DataTable.
            If IS_Print_Bimar_T <> "-1" Then
                If IS_Print_Bimar_T = "0" Then IS_Print_Bimar_T = ""
                Dim str As String = ""
                str &= "  SELECT Code_TM as [کد بیمار],Name_M as [نام بیمار],Fame_M as [نام خانوادگی],Date_M as [تاریخ ثبت],Jensiat as [جنسیت],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Meliat) as [ملیت],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_City) as [شهر],Code_Meli as [کد ملی],Name_Father as [نام پدر],Code_Shenasname as [شماره شناسنامه],Mohal_Tavalod as [محل تولد],Date_Tavalod as [تاریخ تولد],Tel_Home as [تلفن منزل],Mobile as [همراه],Matn as [توضیحات],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Bime) as [بیمه],Code_Bime as [شماره بیمه],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_BimeTakmili) as [بیمه تکمیلی] "
                str &= " ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Elat) as [علت بیماری]   ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Dializ) as [نوع دیالیز] ,Date_Start as [شروع بیماری] ,Date_Dializ as [شروع دیالیز] ,Num_Dializ as [تعداد دیالیز] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_City_Dializ) as [شهر دیالیز] ,Code_HB as [کد بیمارستان] ,Code_Dr as [کد پزشک] ,GR_Blode as [گروه خونی] ,GR_Erhash as [ارهاش] ,HIV as [HIV] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Hepatit) as [هپاتیت] "
                str &= " ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Other) as [بیماری دیگر] ,dbo.Get_List(Code_List_Daro," & 127 & ") as [داروها] ,EN_Name as [نام انگلیسی],EN_Father as [نام پدر انگلیسی],dbo.FN_Date_Persian2Christian(Date_Tavalod) as [تاریخ تولد میلادی],Datediff(Year,dbo.FN_Date_Persian2Christian(Date_Tavalod),getdate()) as [سن بیمار] ,ltrim(cast(case ISNUmeric(LEFT(Date_M,4)) when 0 then '1392' else LEFT(Date_M,4) end AS int) + 2)+'/' + RIGHT(Date_M,5) as [تاریخ انقضاء],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Vaziat) as [وضعیت], BGN as [بایگانی] "
                str &= " FROM " & Contact_Table_T & " "
                Da.SelectCommand = New SqlCommand(str & IS_Print_Bimar_T, ESH_Data.Con)
                ' Fill adds rows to an existing table of this name. It does not replace that
                ' table's contents.
                Da.Fill(Rpt_Dataset, "بیماران")
            End If

            ' Loads donor rows from T_Ehda using the same "-1" / "0" / filter convention. Here the
            ' table name is fixed rather than passed in.
            If IS_Print_Ehda <> "-1" Then
                If IS_Print_Ehda = "0" Then IS_Print_Ehda = ""

                Dim str As String = ""

                str &= " SELECT Code_EH as [کد اهداءکننده] ,Name_EH as [نام اهداءکننده] ,Fame_EH as [نام خانوادگی] ,Date_EH as [تاریخ ثبت] ,Jensiat as [جنیست] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Meliat) as [ملیت] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_City) as [شهر] ,Code_Meli as [کد ملی] ,Name_Father as [نام پدر] ,Code_Shenasname as [شماره شناسنامه] ,Mohal_Tavalod as [محل تولد] ,Date_Tavalod as [تاریخ تولد] ,Tel_Home as [تلفن منزل] ,Tel_Jop as [تلفن محل کار] ,Tel_Em as [تلفن ضروری] ,Mobile as [همراه] ,ADD_Home as [آدرس] ,Matn as [توضیحات] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Poshesh) as [تحت پوشش] "
                ' The vbCrLf line breaks only format the SQL text and have no effect on the query.
                str &= vbCrLf & "                        ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Jop) as [شغل] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Tahsilat) as [تحصیلات] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Tahol) as [تاهل] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Nesbat) as [نسبت] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Rezayat) as [رضایت دهنده] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Bime) as [بیمه] ,Code_Bime as [شماره بیمه] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_BimeTakmili) as [بیمه تکمیلی] ,Code_Hesab as [شماره حساب] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Bank) as [بانک] "
                str &= vbCrLf & "                        ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Elat_Ehda) as [علت اهداء] ,Code_Dr as [کد پزشک] ,Matn_Madad as [توضیحات مددکاری] ,GR_Blode as [گروه خونی] ,GR_Erhash as [ارهاش] ,Vazn as [وزن] ,Ghad as [قد] ,Natije as [نتیجه] ,IS_Etiad as [اعتیاد] ,Etiad_Modat as [مدت اعتیاد] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Etiad) as [نوع اعتیاد] ,IS_Sigar as [مصرف سیگار] ,Sigar_Modat as [مدت مصرف سیگار] ,IS_HTN as [HTN] ,HTN_Modat as [مدت HTN] ,IS_DM as [DM] ,IS_IDDM as [IDDM] ,IS_NIDDM as [NIDDM] ,DM_Modat as [مدت DM] ,Sharh_Bimari as [سایر بیماریها] ,Sharh_Ghabl as [سابقه بیماری قبلی] ,Sharh_Bastari as [سابقه بستری در بیمارستان]"
                str &= vbCrLf & "                        ,Sharh_Jarahi as [سابقه عمل جراحی] ,Sharh_Sang as [سابقه سنگ کلیه] ,Sharh_UTI as [UTI] ,Sharh_Daro as [استفاده از دارو] ,Date_Zayeman as [تاریخ زایمان] ,Sharh_KH_Kidney as [سابقه بیماری کلیوی در خانواده] ,Sharh_KH_Ers as [سابقه بیماری های ارثی در خانواده] ,Sharh_KH_Other as [سابقه سایر بیماریها در خانواده] ,Sharh_Pezesk as [معاینه فیزیکی],Datediff(Year,dbo.FN_Date_Persian2Christian(Date_Tavalod),getdate()) as [سن اهداکننده] "
                str &= ",BGN as [وضعیت] ,Pic as [تصویر] ,Code_User as [کد کابر] ,Date_Update as [آخرین تغییرات] "
                ' No trailing space follows T_Ehda, so the appended filter must begin with a
                ' space.
                str &= "  FROM T_Ehda"

                Da.SelectCommand = New SqlCommand(str & IS_Print_Ehda, ESH_Data.Con)
                Da.Fill(Rpt_Dataset, "اهداءکنندگان")
            End If
            ' Doctor rows follow the same convention. The code's trailing space lets the filter
            ' start directly with "Where".
            If IS_Print_Doctor <> "-1" Then

                If IS_Print_Doctor = "0" Then IS_Print_Doctor = ""

                Dim str As String = "SELECT Code_Dr as [کد پزشک],Name_Dr as [نام پزشک],Fame_Dr as [نام خانودادگی پزشک],Nezam as [نظام پزشکی],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Onvan) as [عنوان],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Takhasos) as [تخصص],Mobile as [همراه],Email as [ایمیل],ADD_Dr as [آدرس مطب],Tel_Dr as [تلفن],Hosbital as [بیمارستان],Tel_Hb as [تلفن بیمارستان],Matn as [توضیحات]  FROM T_Doctor "

                Da.SelectCommand = New SqlCommand(str & IS_Print_Doctor, ESH_Data.Con)
                Da.Fill(Rpt_Dataset, "پزشکان")
            End If

            ' Hospital rows follow the same convention and fill a table the report layout refers
            ' to by its Persian name.
            If IS_Print_Hosbital <> "-1" Then

                If IS_Print_Hosbital = "0" Then IS_Print_Hosbital = ""

                Dim str As String = "SELECT Code_HB as [کد بیمارستان],Name_HB as [نام بیمارستان],Rais as [ریاست بیمارستان],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_NoeHB) as [نوع بیمارستان],Email as [ایمیل],Site as [سایت],ADD_HB as [آدرس],Tel_HB as [تلفن],Tel_Hb2 as [تلفن 2],Fax_HB as [فکس]  FROM T_Hosbital "

                Da.SelectCommand = New SqlCommand(str & IS_Print_Hosbital, ESH_Data.Con)
                Da.Fill(Rpt_Dataset, "بیمارستان")
            End If

            ' Goods rows from D_Kala follow the same convention. The unit name is resolved through
            ' SUB_Child.
            If IS_Print_Kala <> "-1" Then

                If IS_Print_Kala = "0" Then IS_Print_Kala = ""

                Dim str As String = "SELECT Code_Kala as [کد کالا] ,Name_Kala as [نام کالا] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Vahed)  as [واحد شمارش] ,Num_Kala as [تعداد پیشفرض] ,Price_Kala as [مبلغ پیشفرض] ,Matn_Kala as [توضیحات]   FROM D_Kala "

                Da.SelectCommand = New SqlCommand(str & IS_Print_Kala, ESH_Data.Con)
                Da.Fill(Rpt_Dataset, "کالا")
            End If

            ' Logging happens only after every requested table has loaded. A query failure jumps
            ' to the Catch block, so no log entry is written in that case.
            ESH_Public.User_Log(ESH.Public.User.ZS_User_Log.Reprot, Nothing, MeForm.Text)
            ' The report definition is located under Dir_Report, and Rpt_Name selects which report
            ' to open. Whatever Reprot_Load returns becomes this function's result.
            Dim Report As New Report(Dir_Report)
            Return Report.Reprot_Load(MeForm, Rpt_Dataset, Rpt_Name, Report_Caption, Print_Filter_String)

        Catch ex As Exception
            ' The error is shown against MeForm and False is returned. Any tables filled before
            ' the failure remain in the caller's DataSet, because that DataSet is passed in and
            ' never cleared here.
            ESH_Error.Error_Box(ex, MeForm, True, "", Nothing)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Loads only the header row from Setting into a DataTable through ESH_Data.Open_Data. It then
    ''' passes that row and the caller's chart SQL to Report.Chart_Load, which runs the chart
    ''' itself.
    ''' </summary>
    Public Sub MDL_Chart_Load(ByVal MeForm As Form, ByVal Chart_SQL_String As String, ByVal is_Price As Boolean, _
                               ByVal Report_Caption As String)

        Dim AdapterTmp As New System.Data.SqlClient.SqlDataAdapter
        Dim Data_Tmp As New DataTable
        Dim Print_Filter_String As String = ""
        ' This builds the same header query as Mdl_Reprot_Load, but Print_Filter_String is always
        ' empty here, so the filter column is blank. If Open_Data reports failure, the sub exits
        ' and no chart is opened.
        If Not ESH_Data.Open_Data(MeForm, Data_Tmp, "Select '" & ESH_User.z_User.Code_User & " " & Now.ToString & "' as [كليد كاربري]," _
                                            & "'" & MeDate & "' as [تاريخ چاپ], '" & Sql_Text(ESH_Public.Company_Name) & "' as [نام شركت] ," _
                                            & "'" & Sql_Text(ESH_Public.Company_Desc) & "' as [توضيحات شركت],'" & Sql_Text(ESH_Public.Company_ADD) & "' as [آدرس شركت], '" & Sql_Text(Print_Filter_String) _
                                            & "' as [فيلترها], " _
                                            & "Company_Logo as [آرم شرکت],'" & Sql_Text(Report_Caption) & "' As [عنوان] From Setting", True) Then Exit Sub

        Dim Report As New Report(Dir_Report)
        ' Chart_SQL_String is passed through unchanged. is_Price is forwarded for Chart_Load to
        ' use.
        Report.Chart_Load(MeForm, Chart_SQL_String, Data_Tmp, is_Price, Report_Caption, "گزارش آماری")

    End Sub

    ''' <summary>
    ''' Prints a dialysis sheet in three steps. It loads the dialysis rows, loads the consumables
    ''' used in those sessions, and then calls Mdl_Reprot_Load with that DataSet. Name_tmp_G_Report
    ''' chooses the source table or view for the first query.
    ''' </summary>
    Public Sub MDL_Print_Dializ(ByVal MeForm As Form, ByVal Code_Dializ As Long, Optional ByVal Name_tmp_G_Report As String = "D_Dializ")
        Dim AdapterTmp As New System.Data.SqlClient.SqlDataAdapter

        Dim DS As New DataSet
        Dim Print_Filter_String As String = ""
        ' A code of zero or less leaves the filter empty, so every dialysis row and every
        ' consumable row is loaded. The same WHERE text is reused for the consumables query so
        ' that both tables cover the same sessions.
        If Code_Dializ > 0 Then Print_Filter_String = "  Where Code_Dializ=" & Code_Dializ
        ' The four hour columns take the hour from Time_1, add 1 to 4, and keep the minutes. For
        ' example, "08:30" gives "9:30", "10:30", "11:30" and "12:30"; because of the int-to-text
        ' conversion, there is no leading zero. The nurse count is 1 when Code_SL_Nurse2 is NULL
        ' or empty. Otherwise it is the number of commas plus 2, so "5,7" gives 3. The share
        ' column is 1 divided by that count, so 3 gives about 0.3333.
        If Not ESH_Data.Open_Data(MeForm, DS, "SELECT Code_Dializ as [کد دیالیز]  ,Date_Dializ as [تاریخ دیالیز]  ,Code_Dr as [کد پزشک]  ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Nurse) as [پرستار] ,dbo.Get_List_Full(Code_SL_Nurse2) as [کمک پرستار]  ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Nurse_S) as [سوپروایزر]  ,Code_TM as [کد بیمار]  ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Bime) as [بیمه]  ,Code_Bime as [شماره بیمه]  ,Price as [مبلغ آزاد]  ,Num_Takht as [شماره تحت]  ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Ragh) as [رگ]  ,Time_1 as [زمان 1]  ,Blode_1 as [فشار خون 1]  ,Nabz_1 as [نبض 1]  ,Vazn_1 as [وزن 1]  ,Dama_1 as [دمای بدن 1]  ,Time_2 as [زمان 2]  ,Blode_2 as [فشار خون 2]  ,Nabz_2 as [نبض 2]  ,Vazn_2 as [وزن 2]  ,Dama_2 as [دمای بدن 2]  ,PB_1 as [فشار خون دیالز 1]  ,PB_2 as [فشار خون دیالز 2]  ,PB_3 as [فشار خون دیالز 3]  ,PB_4 as [فشار خون دیالز 4]  ,PB_5 as [فشار خون دیالز 5]  ,Matn_Dializ as [توضیحات]  ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Khas) as [نوع بیمه]  ,Price_D as [مبلغ مابه التفاوت] ,PH_1 as [هپارین ساعت اول] ,PH_2 as [هپارین ساعت دوم] ,PH_3 as [هپارین ساعت سوم] ,PH_4 as [هپارین ساعت چهارم] ,PH_5 as [هپارین ساعت پنجم] ,P_Pop as [دور پمپ دستگاه] ,P_Mosbat as [فشار مثبت] ,P_Manfi as [فشار منفی],Australian_AG as [آنتی ژن استرالیایی],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Safi) as [نوع صافی],(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Mahlol) as [نوع محلول] ,ltrim((cast(LEFT(Time_1,2) as tinyint) + 1)) +':'+ right(Time_1,2) as [ساعت اول],ltrim((cast(LEFT(Time_1,2) as tinyint) + 2)) +':'+ right(Time_1,2) as [ساعت دوم],ltrim((cast(LEFT(Time_1,2) as tinyint) + 3)) +':'+ right(Time_1,2) as [ساعت سوم],ltrim((cast(LEFT(Time_1,2) as tinyint) + 4)) +':'+ right(Time_1,2) as [ساعت چهارم] ,Code_CCC as [شماره دیالیز],case Shift When 0 then 'صبح' When 1 Then 'عصر' when 2 then 'شب' when 3 then 'ویژه' end as [شیفت] ,Mahlol_Jarian as [جریان محلول],Mahlol_Sodiom as [غلظت سدیم],Mahlol_Temp as [دمای محلول],Avarez_1 as [عوارض احتمالی ساعت اول],Avarez_2 as [عوارض احتمالی ساعت دوم],Avarez_3 as [عوارض احتمالی ساعت سوم],Avarez_4 as [عوارض احتمالی ساعت چهارم],Eghdam_1 as [اقدام درمانی ساعت اول],Eghdam_2 as [اقدام درمانی ساعت دوم],Eghdam_3 as [اقدام درمانی ساعت سوم],Eghdam_4  as [اقدام درمانی ساعت چهارم] ,Eritro_Doz as [اریترو-مقدار مصرف],Eritro_Nahve as [اریترو-نحوه مصرف],Ahan_Doz as [آهن وریدی-مقدار مصرف],Ahan_Nahve as [آهن وریدی-نحوه مصرف],TMP as [TMP],Blood_Jarian as [جریان خون], Nafas_1 as [تنفس 1], Nafas_2 as [تنفس 2],Vazn_Khoshk as [وزن خشک] ,case isnull(Code_SL_Nurse2,'') when '' then 1 else len(Code_SL_Nurse2) - len(replace(Code_SL_Nurse2,',',''))+2 end as [تعداد پرستار] ,1/cast(case isnull(Code_SL_Nurse2,'') when '' then 1 else len(Code_SL_Nurse2) - len(replace(Code_SL_Nurse2,',',''))+2 end as smallmoney ) as  [کارانه پرستار] FROM " & Name_tmp_G_Report & Print_Filter_String, Nothing, "دیالیز") Then Exit Sub

        ' Joins the detail rows to D_Kala on Code_Kala. This means only detail rows whose goods
        ' code exists in D_Kala appear in the table.
        Dim SQl_Tmp As String = "Select C.Code_Dializ as [کد دیالیز], C.Code_Kala as [کد کالا],Name_Kala as [کالای مصرفی],Value as [مقدار] ,(Select Name_SC From SUB_Child Where ID_SC = Code_SL_Vahed) as [واحد],Matn_Ka as [توضیحات] ,C.Matn_KA as [توضیحات], Price_Kala as [مبلغ کالا], Matn_Kala as [توضیحات کالا],Num_Kala as [تعداد پیش فرض] from D_Kala_Dtl AS C Inner Join D_Kala AS N On C.Code_Kala = N.Code_Kala " & Print_Filter_String

        AdapterTmp.SelectCommand = New SqlCommand(SQl_Tmp, ESH_Data.Con)
        ' The consumables table is added to the same DataSet that already holds the dialysis rows.
        ' The report therefore sees both tables together.
        AdapterTmp.Fill(DS, "مواد مصرفی")

        ' The report name is always "D_Dializ", whatever table was queried. The integer 0
        ' arguments convert to the string "0", so the doctor, hospital, second patient table and
        ' goods tables are loaded in full, with no filter. The first patient table and donors stay
        ' skipped. Print_Filter_String is not forwarded; an empty filter text is passed instead.
        ' The Boolean result is ignored.
        Mdl_Reprot_Load(MeForm, DS, "D_Dializ", "فرم دیالیز", "-1", "-1", 0, 0, "", True, "T_Bimaran", "T_Bimar_M", 0, 0)

    End Sub

End Module
