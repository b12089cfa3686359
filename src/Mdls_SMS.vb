' Defines the placeholder sets used to fill SMS texts, and the helpers that choose those sets and
' send a message. Two shared Magic_SMS objects each name a source view or table and its key
' column, and MDL_SMS_Replace registers their tokens. MDL_SMS_Set_List picks which sets apply to a
' form type. MDL_SMS_Send_Save passes that list, with the mobile number and text, to the main
' form's Z_SMS1 sender.
Imports ESH.Public
Imports ESH.SMS

Module Mdls_SMS
    Public SMS_Bimar_ As New Magic_SMS(1, "سرفصل", "V_SMS_Sarfasl", "Code_SF", Color.Red)
    Public SMS_Faktor_ As New Magic_SMS(2, "فاکتور", "A_Faktor", "Code_F", Color.Yellow)

    Public Sub MDL_SMS_Replace()        'ثبت و ایجاد متغیرهای پویا
        ' Each Add maps a token to a column of the set's source and gives it a display label.
        SMS_Bimar_.Add("@CODE@", "Code_SF", "کد سرفصل", "")
        SMS_Bimar_.Add("@SARFASL@", "Name_SF", "عنوان سرفصل", "")
        SMS_Bimar_.Add("@NAME@", "Name_Kamel", "نام و نام خانوادگی", "")
        SMS_Bimar_.Add("@F_NAME@", "LName_SF", "نام", "")
        SMS_Bimar_.Add("@L_NAME@", "Fame_SF", "نام خانوادگی", "")
        SMS_Bimar_.Add("@COMPANY@", "Company_SF", "نام شرکت", "")
        SMS_Bimar_.Add("@TEL@", "Tel_SF", "تلفن", "")
        SMS_Bimar_.Add("@TEL2@", "Tel2_SF", "تلفن 2", "")
        SMS_Bimar_.Add("@FAX@", "Fax_SF", "فکس", "")
        SMS_Bimar_.Add("@ADD1@", "Add_1_SF", "آدرس محل کار", "")
        SMS_Bimar_.Add("@ADD2@", "Add_2_SF", "آدرس منزل", "")
        SMS_Bimar_.Add("@GROH@", "Name_H_SFG", "گروه", "")
        SMS_Bimar_.Add("@RASTE@", "Name_H_SFR", "رسته", "")

        SMS_Bimar_.Add("@ONVAN@", "SF_SMS_Noe", "عنوان", "")

        SMS_Bimar_.Add("@CODE_E@", "Serial_SF", "کد اقتصادی", "")
        SMS_Bimar_.Add("@CODE_P@", "Post_SF", "کد پستی", "")
        SMS_Bimar_.Add("@CODE_S@", "Sabt_SF", "شماره ثبت", "")
        SMS_Bimar_.Add("@CODE_M@", "Meli_SF", "کد ملی", "")
        ' This token uses a correlated subquery instead of a plain column. It sums Bed minus Bes
        ' over the matching HS_SSanad rows and ties them to the current row through
        ' V_SMS_Sarfasl.code_SF, so it fits only queries over that view.
        SMS_Bimar_.Add("@MANDE@", "(Select Sum(Bed) - Sum(Bes) From  dbo.HS_Sanad INNER JOIN dbo.HS_SSanad ON dbo.HS_Sanad.Code_S = dbo.HS_SSanad.Code_S Where HS_Sanad.BGN = 1 And HS_Sanad.BGM > 2 And HS_SSanad.Code_SF = V_SMS_Sarfasl.code_SF)", "مانده حساب", " ")

        SMS_Faktor_.Add("@CODE_F@", "Code_F", "کد فاکتور", "")
        SMS_Faktor_.Add("@DATE_F@", "DATE_F", "تاریخ فاکتور", "")
        SMS_Faktor_.Add("@NAME_F@", "Name_F", "نام", "")
        SMS_Faktor_.Add("@TAVASOT@", "Tavasot", "توسط", "")
        SMS_Faktor_.Add("@PRICE_KOL@", "Price_Kol", "مبلغ فاکتور", "")
        SMS_Faktor_.Add("@TAKHFIF_F@", "Takhfif_F", "تخفیف", "")

    End Sub

    Public Function Find_SMS_Name(Mobile As String, ByRef xOnvan As String, ByRef xName As String, ByRef Code_SMS As Long, ByRef Noe_CRM As Integer) As String
        Dim rName As String = ""
        Dim rCode_SMS As Long = Code_SMS
        ' Quotes in the mobile number are doubled so the value stays inside the SQL string
        ' literal.
        Code_SMS = ESH_Data.Find_Dual_Data(MdiMainForm, "Select * From dbo.FindSmsNumber(" & Code_SMS & ",'" & Replace(Mobile, "'", "''") & "')", xOnvan, rName)
        ' A zero result does not overwrite the caller's code, which is restored from rCode_SMS.
        If Code_SMS = 0 Then Code_SMS = rCode_SMS
        xName = rName
        Return rName

    End Function


    ''' <summary>
    ''' Type 1 gets only SMS_Bimar_, and type 2 gets SMS_Bimar_ then SMS_Faktor_. Any other value
    ''' returns Nothing.
    ''' </summary>
    Public Function MDL_SMS_Set_List(Noe_Form As Integer) As Magic_SMS()
        Dim xList As Magic_SMS() = Nothing

        Select Case Noe_Form
            Case 1
                ReDim xList(0)
                xList(0) = SMS_Bimar_
            Case 2

                ReDim xList(1)
                xList(0) = SMS_Bimar_
                xList(1) = SMS_Faktor_
        End Select

        Return xList

    End Function

    Public Sub SMS_Contact(cSMS As ZE_SMS, Code_SMS As Long)
        If ESH_User.Mdl_User_FormS("frm_H_Sarfasl", True) = False Then Exit Sub


    End Sub

    Public Function MDL_SMS_Send_Save(MeForm As Form, Noe_Form As Integer, Code_CRM As Long, Mobile As String, Matn As String) As Boolean
        Dim M_List = MDL_SMS_Set_List(Noe_Form)

        Select Case Noe_Form
            Case 1
                ' For type 1, the Mobile argument is replaced by the number stored for Code_CRM in
                ' H_Sarfasl. Other types keep the caller's number.
                Mobile = ESH_Data.Find_Data(MeForm, "Select Mobile_SF From H_Sarfasl Where Code_SF =" & Code_CRM)
            Case 2

        End Select

        ' The outcome of One_Send is not checked, so the function returns True after the call.
        MdiMainForm.Z_SMS1.One_Send(MeForm, M_List, Code_CRM, Mobile, Matn, 0, 0, 0)

        Return True
    End Function

End Module
