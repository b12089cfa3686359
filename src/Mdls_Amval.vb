' Loads the program's startup state into shared globals, fills the menu shortcut table, and wraps
' a few dialogs and lookups that forms call. Mdl_Setting_File_Load sets machine and date values,
' and Mdl_Setting_Data_load copies the company settings row from the database into ESH_Public.
' MDL_Short_Load writes one entry for each listed Noe_SMA value into ESH_User.Short_z_Obj, keyed
' by that value's integer. Two dialogs hand back their result through module-level variables:
' MDL_Form_SMA reads MSH_Code after frm_MSH closes, and MDL_K_Taghvim reads K_Date_TG after the
' calendar form. The picture helpers share P_Dir_Pics to turn a numeric code into a JPEG path, and
' MDL_SMS_Find_Name resolves a person from T_Amval by mobile number or by code.
Imports ESH.Public

Module Mdls_Amval

    Public Save_Setting As String = "''"

#Region "System Setting"

    ''' <summary>
    ''' Sets up directories, then records the machine name and the current date in shared globals.
    ''' It returns True on every path that reaches the end, so a failure in any of the three calls
    ''' surfaces as an exception rather than a False result.
    ''' </summary>
    Public Function Mdl_Setting_File_Load() As Boolean


        Mdl_Dir_LoadDir()

        ComputerName = My.Computer.Name
        ' The date is converted once here, so MeDate keeps the load-time date for as long as
        ' nothing else reassigns it.
        MeDate = ESH_Date.Mdl_Date_Load(Now)

        Return True

    End Function

    ''' <summary>
    ''' Copies the company title, description, address and logo from the Setting row with Code_Set =
    ''' 1 into ESH_Public. It returns False only when the query itself fails; an empty result still
    ''' returns True and leaves the company globals as they were.
    ''' </summary>
    Public Function Mdl_Setting_Data_load() As Boolean

        Dim Dt_Check As New DataSet


        ' The query text is fixed, so no caller input reaches the SQL; frm_ST_Setting is passed as
        ' the form argument Open_Data takes, and "DB" is the connection name it is given.
        If Not (ESH_Data.Open_Data(frm_ST_Setting, Dt_Check, "Select * from Setting Where Code_Set = 1", Nothing, "DB")) Then
            Return False
        End If

        ' Only the first row is read, so if several rows carry Code_Set = 1, the later ones are
        ' ignored.
        If Dt_Check.Tables(0).Rows.Count > 0 Then

            ' ToString turns a DBNull column into an empty string, so a blank database field gives
            ' an empty company name rather than an error.
            ESH_Public.Company_Name = Dt_Check.Tables(0).Rows(0).Item("Titr_Report").ToString
            ESH_Public.Company_Desc = Dt_Check.Tables(0).Rows(0).Item("Company_Desc").ToString
            ESH_Public.Company_ADD = Dt_Check.Tables(0).Rows(0).Item("Company_ADD").ToString
            ' The raw column value goes to Mdl_Load_Image unchanged; how a missing logo is handled
            ' is decided there.
            ESH_Public.Company_Logo = Mdl_Load_Image(Dt_Check.Tables(0).Rows(0).Item("Company_Logo"))

        End If

        Return True

    End Function

    ''' <summary>
    ''' Fills ESH_User.Short_z_Obj with one entry for each Noe_SMA value listed below, each holding
    ''' its own index in zID_Sc, a name in zName, a display caption in zCaption and a Visible flag.
    ''' Every index used here must already refer to an element of Short_z_Obj. Entries for values
    ''' not listed keep whatever they held before, and running the routine again writes the same
    ''' values over them.
    ''' </summary>
    Public Sub MDL_Short_Load()

        Dim i As Integer

        ' i takes the enum's integer value, which serves both as the table index and as the stored
        ' zID_Sc, so an entry's zID_Sc always equals its position.
        i = Z_SH.Noe_SMA.T_Doctor
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            ' An enum's ToString gives the member name, so this entry's zName is the text
            ' "T_Doctor"; the entries that use the With block below follow the same pattern.
            .zName = Z_SH.Noe_SMA.T_Doctor.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "تعریف پزشکان"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.T_Hosbital
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.T_Hosbital.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "تعریف بیمارستانها"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.T_Bimar
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.T_Bimar.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "تعریف بیماران"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.T_Kartex
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ' Unlike the neighbouring entries, zName here is a literal form name rather than the enum
        ' member name, so a lookup by member name would not match this entry.
        ESH_User.Short_z_Obj(i).zName = "frm_Kartex"
        ESH_User.Short_z_Obj(i).zCaption = "کاردکس بیماران"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.T_Ehda
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.T_Ehda.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "تعریف اهداءکنندگان"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.T_Jasad
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.T_Jasad.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "ثبت بیماران مرگ مغزی"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.T_Rezayat
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.T_Rezayat.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "ثبت رضایت نامه ها"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.T_S_Bimar
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.T_S_Bimar.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "تعریف بیماران سرپایی"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.A_Naghd_Bimar
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.A_Naghd_Bimar.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "پرداخت کمک نقدی به بیماران"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.A_Naghd_Ehda
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.A_Naghd_Ehda.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "پرداخت کمک نقدی به اهداءکنندگان"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.A_Vizit
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.A_Vizit.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "دریافت ویزیت بیماران"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.A_Daro_Bimar
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.A_Daro_Bimar.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "ثبت حواله دارو به مددجو"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.A_Daro_Ehda
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.A_Daro_Ehda.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "ثبت حواله دارو به اهداءکنندگان"
        ESH_User.Short_z_Obj(i).Visible = True



        i = Z_SH.Noe_SMA.N_Naghd_P_Bimar
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.N_Naghd_P_Bimar.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "پرداختهای امانی به بیماران"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.N_Naghd_D_Bimar
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.N_Naghd_D_Bimar.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "دریافتهای امانی از بیماران"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.N_Naghd_P_Ehda
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.N_Naghd_P_Ehda.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "پرداختهای امانی به اهداءکنندگان"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.N_Naghd_D_Ehda
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.N_Naghd_D_Ehda.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "دریافتهای امانی از اهداءکنندگان"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.AN_Contact
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.AN_Contact.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "تعریف مخاطبین"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.AN_Send
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.AN_Send.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "اصلاح نامه های صادره"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.AN_Recive
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.AN_Recive.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "اصلاح نامه های دریافتی"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.AN_S_Send
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ' The AN_S_Send and AN_S_Recive entries take form names without the _S_ part of their enum
        ' names, so zName does not follow the member name.
        ESH_User.Short_z_Obj(i).zName = "frm_AN_Send"
        ESH_User.Short_z_Obj(i).zCaption = "ثبت نامه های صادره"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.AN_S_Recive
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_AN_Recive"
        ESH_User.Short_z_Obj(i).zCaption = "ثبت نامه های دریافتی"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.M_Naghd_Bimar
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.M_Naghd_Bimar.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "کمکهای مددکاری به بیماران"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.M_Naghd_Ehda
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.M_Naghd_Ehda.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "کمکهای مددکاری به اهداءکنندگان"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.C_Azmayesh_Dializ
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.C_Azmayesh_Dializ.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "ثبت آزمایشات بیماران دیالیز"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.C_Azmayesh_Bimar
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.C_Azmayesh_Bimar.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "ثبت آزمایشات بیمار"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.C_Azmayesh_Ehda
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.C_Azmayesh_Ehda.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "ثبت آزمایشات اهداءکننده"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.C_Azmayesh_Noe
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.C_Azmayesh_Noe.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "تعریف آزمایشات"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.C_Madarek_Bimar
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.C_Madarek_Bimar.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "ثبت مدارک پزشکی بیمار"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.C_Madarek_Ehda
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.C_Madarek_Ehda.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "ثبت مدارک پزشکی اهداءکننده"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.C_Moshavere_Bimar
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.C_Moshavere_Bimar.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "ثبت مشاوره و معاینات بیماران"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.C_Moshavere_Ehda
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.C_Moshavere_Ehda.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "ثبت مشاوره و معاینات اهداءکنندگان"
        ESH_User.Short_z_Obj(i).Visible = True

        ' D_Dializ gets a literal name with the frm_ prefix rather than its member name.
        i = Z_SH.Noe_SMA.D_Dializ
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_D_Dializ"
        ESH_User.Short_z_Obj(i).zCaption = "فرم دیالیز"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.D_Lists_Dializ
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            ' This entry is stored at the D_Lists_Dializ index but takes its zName from D_Dializ,
            ' so its zName is "D_Dializ", which differs from the "frm_D_Dializ" set on the
            ' D_Dializ entry just above.
            .zName = Z_SH.Noe_SMA.D_Dializ.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "لیست دیالیزها"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.D_Kala
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.D_Kala.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "تعریف اقلام مصرفی"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.D_Havale_In
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.D_Havale_In.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "رسید انبار"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.D_Havale_Out
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.D_Havale_Out.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "حواله انبار"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.D_Havale_Masraf
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.D_Havale_Masraf.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "مصرف کالا"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.C_Peyvand
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.C_Peyvand.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "ثبت پیوندها"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.C_Mojavez_P
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.C_Mojavez_P.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "ثبت مجوز پیوند"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.C_Reject
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.C_Reject.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "ثبت رد پیوند بیماران"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.C_Offer
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.C_Offer.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "معرفی پیوند به بیمارستان"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.C_List_Jasad
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_C_List_Jasad"
        ESH_User.Short_z_Obj(i).zCaption = "لیست پیشنهادی پیوند"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.C_List
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.C_List.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "اصلاح لیستهای پیوند"
        ESH_User.Short_z_Obj(i).Visible = True

        ' The report entries from here through G_Anbar_Dializ all use literal form names of the
        ' form frm_ plus the member name, and all are visible.
        i = Z_SH.Noe_SMA.G_Bimar
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_G_Bimar"
        ESH_User.Short_z_Obj(i).zCaption = "گزارش بیماران"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.G_Peyvand
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_G_Peyvand"
        ESH_User.Short_z_Obj(i).zCaption = "گزارش پیوند"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.G_Komak
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_G_Komak"
        ESH_User.Short_z_Obj(i).zCaption = "گزارش کمکها"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.G_Naghd
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_G_Naghd"
        ESH_User.Short_z_Obj(i).zCaption = "گزارش کمکهای نقدی"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.G_Daro
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_G_Daro"
        ESH_User.Short_z_Obj(i).zCaption = "گزارش حواله دارو"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.G_Dializ
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_G_Dializ"
        ESH_User.Short_z_Obj(i).zCaption = "گزارش دیالیز"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.G_Anbar
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_G_Anbar"
        ESH_User.Short_z_Obj(i).zCaption = "گزارش انبار"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.G_Anbar_Dializ
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_G_Anbar_Dializ"
        ESH_User.Short_z_Obj(i).zCaption = "گزارش انبار دیالیز"
        ESH_User.Short_z_Obj(i).Visible = True


        ' D_Nobat uses its member name, while the next entry, D_Nobat_M, uses a literal form name.
        i = Z_SH.Noe_SMA.D_Nobat
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.D_Nobat.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "نوبت دهی دیالیز"
        ESH_User.Short_z_Obj(i).Visible = True


        i = Z_SH.Noe_SMA.D_Nobat_M
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_D_Nobat_M"
        ESH_User.Short_z_Obj(i).zCaption = "برنامه دیالیز بیمار"
        ESH_User.Short_z_Obj(i).Visible = True

        'ST
        i = Z_SH.Noe_SMA.ST_G_Taghvim
        ' The settings entries that follow mix literal form names with member names; ST_Taghvim
        ' and User_Setting are the ones that use their member names.
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_ST_G_Taghvim"
        ESH_User.Short_z_Obj(i).zCaption = "تقویم"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.ST_Setting
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_ST_Setting"
        ESH_User.Short_z_Obj(i).zCaption = "تنظيمات برنامه"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.ST_Back_UP_Setting
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_ST_Back_UP_Setting"
        ESH_User.Short_z_Obj(i).zCaption = "تنظيمات پشتيانگيري"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.ST_Taghvim
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.ST_Taghvim.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "تعريف مناسبتها"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.ST_Back_Up
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_ST_Back_Up"
        ESH_User.Short_z_Obj(i).zCaption = "پشتيبانگيري از اطلاعات"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.ST_Restore_Data
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ' This zName has an MD_ prefix rather than the frm_ prefix the other literal names here
        ' use.
        ESH_User.Short_z_Obj(i).zName = "MD_Restore_Data"
        ESH_User.Short_z_Obj(i).zCaption = "بازيابي اطلاعات"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.ST_SQL
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_ST_SQL"
        ESH_User.Short_z_Obj(i).zCaption = "SQL پردازشگر فرامين"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.User_Setting
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.User_Setting.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "تعريف كاربران"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.ST_G_User
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_ST_G_User"
        ESH_User.Short_z_Obj(i).zCaption = "گزارش كاربران"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.Subsystem
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frmSubsystem"
        ESH_User.Short_z_Obj(i).zCaption = "زير سيستمها"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.ST_User
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_ST_User_Setting"
        ESH_User.Short_z_Obj(i).zCaption = "تغيير مشخصات كاربر"
        ESH_User.Short_z_Obj(i).Visible = True

        ' The email entries and the modem setting entry below are registered with Visible = False.
        i = Z_SH.Noe_SMA.EM_Send
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_Email_Send"
        ESH_User.Short_z_Obj(i).zCaption = "ارسال ايميل"
        ESH_User.Short_z_Obj(i).Visible = False

        i = Z_SH.Noe_SMA.EM_Setting
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_Email_Setting"
        ESH_User.Short_z_Obj(i).zCaption = "تنظیمات عمومی ایمیل"
        ESH_User.Short_z_Obj(i).Visible = False

        i = Z_SH.Noe_SMA.EM_Recive
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_Email_Recive"
        ESH_User.Short_z_Obj(i).zCaption = "دریافت ایمیل از سرور"
        ESH_User.Short_z_Obj(i).Visible = False

        i = Z_SH.Noe_SMA.EM_List_Recive
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_Email_Recive_List"
        ESH_User.Short_z_Obj(i).zCaption = "ایمیل های دریافتی"
        ESH_User.Short_z_Obj(i).Visible = False


        i = Z_SH.Noe_SMA.EM_User
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_ST_User_Email"
        ESH_User.Short_z_Obj(i).zCaption = "تنظيمات ايميل كاربر"
        ESH_User.Short_z_Obj(i).Visible = False

        i = Z_SH.Noe_SMA.SMS_Setting
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_SMS_Setting"
        ESH_User.Short_z_Obj(i).zCaption = "تنظیمات مودم"
        ESH_User.Short_z_Obj(i).Visible = False


        ' SMS_Panel is visible and named after its enum member, while the neighbouring SMS entries
        ' use literal form names.
        i = Z_SH.Noe_SMA.SMS_Panel
        ESH_User.Short_z_Obj(i).zID_Sc = i
        With ESH_User.Short_z_Obj(i)
            .zName = Z_SH.Noe_SMA.SMS_Panel.ToString
        End With
        ESH_User.Short_z_Obj(i).zCaption = "تعريف پنل اينترنتي"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.SMS_Internet
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_SMS_Internet"
        ESH_User.Short_z_Obj(i).zCaption = "تنظیمات سامانه اينترنتي"
        ESH_User.Short_z_Obj(i).Visible = True


        ' SMS_INBOX maps to the literal name "frm_SMS_All" and is registered with Visible = False,
        ' unlike the SMS outbox, report and sarfasl entries after it.
        i = Z_SH.Noe_SMA.SMS_INBOX
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_SMS_All"
        ESH_User.Short_z_Obj(i).zCaption = "ارسال گروهي پيامك"
        ESH_User.Short_z_Obj(i).Visible = False

        i = Z_SH.Noe_SMA.SMS_OutBox
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_SMS_Send_List"
        ESH_User.Short_z_Obj(i).zCaption = "صندوق ارسال پيامك"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.G_SMS
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_SMS_G_Send"
        ESH_User.Short_z_Obj(i).zCaption = "گزارش پيامهاي ارسالي"
        ESH_User.Short_z_Obj(i).Visible = True

        i = Z_SH.Noe_SMA.SMS_Sarfasl
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "frm_SMS_Sarfasl"
        ESH_User.Short_z_Obj(i).zCaption = "ارسال پيامك گروهي"
        ESH_User.Short_z_Obj(i).Visible = True

        'User Acces
        i = Z_SH.Noe_SMA.User_Delete
        ' Every entry from here to the end of the routine has Visible = False, and most take a
        ' literal zName equal to their member name.
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "User_Delete"
        ESH_User.Short_z_Obj(i).zCaption = "اجازه حذف اطلاعات"
        ESH_User.Short_z_Obj(i).Visible = False

        i = Z_SH.Noe_SMA.User_BGN
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "User_BGN"
        ESH_User.Short_z_Obj(i).zCaption = "اجازه بايگاني اطلاعات"
        ESH_User.Short_z_Obj(i).Visible = False

        i = Z_SH.Noe_SMA.User_Edit
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "User_Edit"
        ESH_User.Short_z_Obj(i).zCaption = "اجازه اصلاح اطلاعات"
        ESH_User.Short_z_Obj(i).Visible = False

        i = Z_SH.Noe_SMA.User_New
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "User_New"
        ESH_User.Short_z_Obj(i).zCaption = "اجازه ايجاد اطلاعات"
        ESH_User.Short_z_Obj(i).Visible = False

        i = Z_SH.Noe_SMA.User_Report
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "User_Report"
        ESH_User.Short_z_Obj(i).zCaption = "اجازه گزارشگيري"
        ESH_User.Short_z_Obj(i).Visible = False


        i = Z_SH.Noe_SMA.User_SMS
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "User_SMS"
        ESH_User.Short_z_Obj(i).zCaption = "اجازه ارسال پيامك"
        ESH_User.Short_z_Obj(i).Visible = False

        i = Z_SH.Noe_SMA.User_Report_Edit
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "User_Report_Edit"
        ESH_User.Short_z_Obj(i).zCaption = "اجازه اصلاح گزارشات"
        ESH_User.Short_z_Obj(i).Visible = False

        i = Z_SH.Noe_SMA.User_Report_Save
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "User_Report_Save"
        ESH_User.Short_z_Obj(i).zCaption = "اجازه مديريت گزارشات"
        ESH_User.Short_z_Obj(i).Visible = False


        i = Z_SH.Noe_SMA.User_SMS_Timer
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "User_SMS_Timer"
        ESH_User.Short_z_Obj(i).zCaption = "اجازه دریافت پيامك"
        ESH_User.Short_z_Obj(i).Visible = False


        i = Z_SH.Noe_SMA.Visible_Email
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "Visible_Email"
        ESH_User.Short_z_Obj(i).zCaption = "مشاهده سامانه ایمیل"
        ESH_User.Short_z_Obj(i).Visible = False

        i = Z_SH.Noe_SMA.Visible_SMS
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "Visible_SMS"
        ESH_User.Short_z_Obj(i).zCaption = "مشاهده سامانه پیامک"
        ESH_User.Short_z_Obj(i).Visible = False

        i = Z_SH.Noe_SMA.Visible_Chat
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "Visible_Chat"
        ESH_User.Short_z_Obj(i).zCaption = "مشاهده سامانه پیام رسان"
        ESH_User.Short_z_Obj(i).Visible = False

        i = Z_SH.Noe_SMA.MSH_Print
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ESH_User.Short_z_Obj(i).zName = "MSH_Print"
        ESH_User.Short_z_Obj(i).zCaption = "چاپ لیستها"
        ESH_User.Short_z_Obj(i).Visible = False

        i = Z_SH.Noe_SMA.MSH_Excel
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ' The zName is "MSH_Export" rather than the member name MSH_Excel, so any code looking
        ' this entry up by name must use "MSH_Export".
        ESH_User.Short_z_Obj(i).zName = "MSH_Export"
        ESH_User.Short_z_Obj(i).zCaption = "خروجی اکسل لیستها"
        ESH_User.Short_z_Obj(i).Visible = False

        i = Z_SH.Noe_SMA.Alert
        ESH_User.Short_z_Obj(i).zID_Sc = i
        ' The Alert entry is named "Alert_Check", which also differs from its member name.
        ESH_User.Short_z_Obj(i).zName = "Alert_Check"
        ESH_User.Short_z_Obj(i).zCaption = "یادآوری ابتدای برنامه"
        ESH_User.Short_z_Obj(i).Visible = False

    End Sub

    ''' <summary>
    ''' Opens frm_MSH modally for the given form kind, selection flag and SQL filter, and returns
    ''' the code it leaves in MSH_Code when closed with OK. When cIs_User is True, the user's access
    ''' to this form kind is checked first. Denied access, a non-OK close and any exception all
    ''' return 0, so callers must treat 0 as no selection.
    ''' </summary>
    Public Function MDL_Form_SMA(ByVal MeForm As Form, ByVal cNoe_Form As Z_SH.Noe_SMA, Optional ByVal Main_IS_Select As Boolean = False, _
                                 Optional ByVal cIs_User As Boolean = False, Optional ByVal SQL_Filter As String = Nothing) As Long

        Try

            If cIs_User Then
                ' The check receives the enum member name as text (for example "T_Bimar"); a False
                ' result returns 0 without creating the form.
                If Not ESH_User.Mdl_User_FormS(cNoe_Form.ToString, True) Then Return 0
            End If

            Dim Frm As New frm_MSH(cNoe_Form, Main_IS_Select, SQL_Filter)

            ' MSH_Code is cleared before the dialog opens so that a value left over from an
            ' earlier call cannot be returned as this call's result.
            MSH_Code = Nothing
            If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' CLng raises on a value that is not numeric, and the Catch below turns that into
                ' an error box and a result of 0.
                Dim iCode As Long = CLng(MSH_Code)
                ' Clearing MSH_Code again after it is read keeps the next reader from seeing this
                ' selection.
                MSH_Code = Nothing
                Return iCode
            End If

        Catch ex As Exception

            ' The error is shown with MeForm as the owner window, and the function then returns 0
            ' as for a cancel.
            ESH_Error.Error_Box(ex, MeForm, True, "", Nothing)

            Return 0

        End Try

        ' Reached when the dialog closes with any result other than OK.
        Return 0

    End Function


    ''' <summary>
    ''' Holds the date chosen on the calendar form; MDL_K_Taghvim resets it before opening that form
    ''' and reads it afterward.
    ''' </summary>
    Public K_Date_TG As String = Nothing

#End Region
    ''' <summary>
    ''' Has no As clause, so it returns Object: whatever K_Date_TG holds once MDL_Form_Load returns.
    ''' The value is seen only if the calendar form sets K_Date_TG before that call returns;
    ''' otherwise Nothing comes back, because the variable is reset first.
    ''' </summary>
    Public Function MDL_K_Taghvim(ByVal MeForm As Form, ByVal Date_V As String)


        K_Date_TG = Nothing

        ' The calendar form is built with 0 and the caller's date text; the two True flags are
        ' passed straight to MDL_Form_Load.
        MDL_Form_Load(MeForm, New frm_ST_G_Taghvim(0, Date_V), True, True)

        Return K_Date_TG

    End Function

    ''' <summary>
    ''' Folder shared by the two picture routines, each of which builds the file name from a record
    ''' code; for example, code 125 maps to D:\Pic\125.JPG.
    ''' </summary>
    Public P_Dir_Pics As String = "D:\Pic"

    ''' <summary>
    ''' Writes the image as JPEG under the code's file name, replacing the content for that code. It
    ''' returns True whenever it finishes; a failure, such as a missing folder, throws instead of
    ''' returning False.
    ''' </summary>
    Public Function Mdl_P_Save_Pic(ByVal Code_V As Long, ByVal Pic As Image) As Boolean

        ' The & operator renders the Long code as plain decimal digits, which keeps the save and
        ' load paths identical for the same code.
        Dim Adrress As String = P_Dir_Pics & "\" & Code_V & ".JPG"

        Pic.Save(Adrress, System.Drawing.Imaging.ImageFormat.Jpeg)

        Return True

    End Function

    ''' <summary>
    ''' Loads the JPEG stored for the code, returning Nothing when the file does not exist. Any
    ''' other error, such as a file that is not a valid image, still propagates to the caller.
    ''' </summary>
    Public Function Mdl_P_Load_Pic(ByVal Code_V As Long) As Image

        Dim Adrress As String = P_Dir_Pics & "\" & Code_V & ".JPG"

        Try
            ' Image.FromFile keeps the file open until the returned image is disposed, so a caller
            ' should dispose it before saving a new picture for the same code.
            Return Image.FromFile(Adrress)

        Catch ex As System.IO.FileNotFoundException
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Looks up a person in T_Amval and returns their surname and first name joined by a space,
    ''' while setting xOnvan to the Onvan column. With Code_SMS = 0, the lookup uses Mobile and also
    ''' writes the found Code_CU back through Code_SMS. With a non-zero code, the lookup goes by
    ''' Code_CU and Mobile is not used. OutPut_Val starts as an empty string before the lookup fills
    ''' it.
    ''' </summary>
    Public Function MDL_SMS_Find_Name(ByVal MeForm As Form, ByRef xOnvan As String, Optional ByRef Code_SMS As Long = 0, Optional ByVal Mobile As String = Nothing) As String

        Dim OutPut_Val As String = ""

        If Code_SMS = 0 Then
            ' Single quotes in the mobile number are doubled, so the value stays inside the SQL
            ' string literal. The first selected column comes back as the result and the next two
            ' fill xOnvan and OutPut_Val, so the order of columns in the query must match the
            ' order of the arguments.
            Code_SMS = ESH_Data.Find_Dual_Data(MeForm, "Select Code_CU,Onvan,Fame_CU + ' ' + Name_CU From T_Amval Where Mobile = '" & Replace(Mobile, "'", "''") & "'", xOnvan, OutPut_Val, Nothing, Nothing, Nothing)
        Else
            ' The code is a Long and is inserted as bare digits, so no quoting is needed; here
            ' Onvan is the first column and therefore the function result, and the joined name
            ' goes into OutPut_Val.
            xOnvan = ESH_Data.Find_Dual_Data(MeForm, "Select Onvan,Fame_CU + ' ' + Name_CU From T_Amval Where Code_CU = " & Code_SMS, OutPut_Val, Nothing, Nothing, Nothing, Nothing)
        End If


        Return OutPut_Val

    End Function
End Module
