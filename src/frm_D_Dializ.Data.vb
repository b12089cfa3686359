' Loads one D_Dializ record into the form and writes it back. L_data looks up the row whose
' Code_Dializ equals TableCode, copies each column into its control and sets EditMode. S_Data
' reads the same controls and runs an INSERT when TableCode is 0, otherwise an UPDATE keyed by
' TableCode. Once that succeeds, it rebuilds the D_Kala_Dtl rows from the table named by
' Name_TMP_Data, saves the picture and empties that table. The two methods mirror each other's
' conversions: Shift is stored as the raw combo index, and BGN is stored as the combo index plus
' one.
Partial Public Class frm_D_Dializ
    Inherits ESH.Tools.Form

    Sub L_data()
        ' Any exception jumps to L1 and leaves the controls filled only up to the failing column.
        ' For example, a DBNull in a column assigned straight to Text, such as Code_Bime, raises
        ' an error there, while the columns passed through Null_Load do not.
        On Error GoTo L1
        Dim ds_AdrsDemand As New DataSet
        ' Val turns TableCode into a number before it is concatenated into the query, so "12"
        ' gives Code_Dializ = 12 and a non-numeric code gives 0. If Open_Data returns False, the
        ' method exits without touching the form.
        If ESH_Data.Open_Data(Me, ds_AdrsDemand, "Select * from D_Dializ Where Code_Dializ = " & Val(TableCode) & "", Nothing, "DB") = False Then Exit Sub
        Dim dt As DataTable
        dt = ds_AdrsDemand.Tables("DB")
        ' With no matching row, EditMode and every control keep their previous values.
        If dt.Rows.Count = 0 Then Exit Sub
        EditMode = True
        txtCode.Text = dt.Rows(0)("Code_Dializ")
        Z_Date1.Text = dt.Rows(0)("Date_Dializ")
        Z_Doctor.ID = dt.Rows(0)("Code_Dr")

        Z_SL_Nurse.ID = dt.Rows(0)("Code_SL_Nurse")
        ' Code_SL_Nurse2 goes through ID_Full rather than ID, and S_Data writes it back as
        ' VarChar, unlike the Int nurse codes.
        Z_Select_List1.ID_Full = ESH_Public.Null_Load(dt.Rows(0)("Code_SL_Nurse2"))

        Z_SL_Nurse_S.ID = dt.Rows(0)("Code_SL_Nurse_S")
        Z_Bimar.ID = dt.Rows(0)("Code_TM")
        Z_SL_Bime.ID = ESH_Public.Null_Load(dt.Rows(0)("Code_SL_Bime"))
        Z_SL_Khas.ID = ESH_Public.Null_Load(dt.Rows(0)("Code_SL_Khas"))
        txtBime.Text = dt.Rows(0)("Code_Bime")
        Z_Price_A.z_Price = dt.Rows(0)("Price")
        Z_Price_D.z_Price = dt.Rows(0)("Price_D")
        ' A stored Price above zero calls Select on RadioButton3. S_Data uses RadioButton3.Checked
        ' to send NULL for Code_SL_Bime and Code_SL_Khas and an empty Code_Bime.
        If Z_Price_A.z_Price > 0 Then
            RadioButton3.Select()
        End If
        txtTakht.Text = dt.Rows(0)("Num_Takht")
        Z_SL_Ragh.ID = dt.Rows(0)("Code_SL_Ragh")
        Z_Time_I.Text = dt.Rows(0)("Time_1")
        txtBlood_I.Text = dt.Rows(0)("Blode_1")
        txtNabz_I.Text = dt.Rows(0)("Nabz_1")
        ' Val normalises the stored number before display, so a stored 72.5 shows as "72.5". The
        ' same four weight and temperature fields are read back with Val in S_Data.
        txtVazn_I.Text = Val(dt.Rows(0)("Vazn_1"))
        txtDama_I.Text = Val(dt.Rows(0)("Dama_1"))
        z_Time_O.Text = dt.Rows(0)("Time_2")
        txtBlood_O.Text = dt.Rows(0)("Blode_2")
        txtNabz_O.Text = dt.Rows(0)("Nabz_2")
        txtVazn_O.Text = Val(dt.Rows(0)("Vazn_2"))
        txtDama_O.Text = Val(dt.Rows(0)("Dama_2"))
        txtB_1.Text = dt.Rows(0)("PB_1")
        txtB_2.Text = dt.Rows(0)("PB_2")
        txtB_3.Text = dt.Rows(0)("PB_3")
        txtB_4.Text = dt.Rows(0)("PB_4")
        txtB_5.Text = dt.Rows(0)("PB_5")

        txtH_1.Text = ESH_Public.Null_Load(dt.Rows(0)("PH_1"))
        txtH_2.Text = ESH_Public.Null_Load(dt.Rows(0)("PH_2"))
        txtH_3.Text = ESH_Public.Null_Load(dt.Rows(0)("PH_3"))
        txtH_4.Text = ESH_Public.Null_Load(dt.Rows(0)("PH_4"))
        txtH_5.Text = ESH_Public.Null_Load(dt.Rows(0)("PH_5"))

        txt_Pomp.Text = ESH_Public.Null_Load(dt.Rows(0)("P_Pop"))
        txt_mosbat.Text = ESH_Public.Null_Load(dt.Rows(0)("P_Mosbat"))
        txt_manfi.Text = ESH_Public.Null_Load(dt.Rows(0)("P_Manfi"))

        txtMatn.Text = dt.Rows(0)("Matn_Dializ")

        ' The stored Shift value is used directly as the combo index, matching how S_Data saves
        ' SelectedIndex.
        Z_Shift.SelectedIndex = dt.Rows(0)("Shift")

        txt_Aus.Text = dt.Rows(0)("Australian_AG")

        Z_SL_Safi.ID = dt.Rows(0)("Code_SL_Safi")
        Z_SL_Mahlol.ID = dt.Rows(0)("Code_SL_Mahlol")

        ' The picture is keyed by table name and record code, the same pair MDL_SaveImage receives
        ' in S_Data.
        Z_Pic1.Image = MDL_Load_Image(Me, "D_Dializ", txtCode.Z_Val)

        txt_CCC.Text = dt.Rows(0)("Code_CCC")
        txt_M_Jarian.Text = dt.Rows(0)("Mahlol_Jarian")
        txt_M_Sodiom.Text = dt.Rows(0)("Mahlol_Sodiom")
        txt_M_Dama.Text = dt.Rows(0)("Mahlol_Temp")

        txt_AEA_1.Text = dt.Rows(0)("Avarez_1")
        txt_AEA_2.Text = dt.Rows(0)("Avarez_2")
        txt_AEA_3.Text = dt.Rows(0)("Avarez_3")
        txt_AEA_4.Text = dt.Rows(0)("Avarez_4")

        txt_AEE_1.Text = dt.Rows(0)("Eghdam_1")
        txt_AEE_2.Text = dt.Rows(0)("Eghdam_2")
        txt_AEE_3.Text = dt.Rows(0)("Eghdam_3")
        txt_AEE_4.Text = dt.Rows(0)("Eghdam_4")


        txt_ER_Doz.Text = dt.Rows(0)("Eritro_Doz")
        txt_ER_Nahve.Text = dt.Rows(0)("Eritro_Nahve")

        txt_Ahan_Doz.Text = dt.Rows(0)("Ahan_Doz")
        txt_Ahan_Nahve.Text = dt.Rows(0)("Ahan_Nahve")
        txt_TMP.Text = dt.Rows(0)("TMP")

        txt_Jarian_B.Text = dt.Rows(0)("Blood_Jarian")
        txt_Nafas_I.Text = dt.Rows(0)("Nafas_1")
        txt_Nafas_O.Text = dt.Rows(0)("Nafas_2")

        ' The column is saved as SmallMoney, whose string form has four decimals. Removing ".0000"
        ' turns 65.0000 into "65", while 65.5000 stays unchanged.
        txt_Vazn.Text = dt.Rows(0)("Vazn_Khoshk").ToString.Replace(".0000", "")

        lbl_BGN.Text = dt.Rows(0)("BGN_STR")
        ' Only Level_3 and Admin users see the stored BGN. It is kept 1-based, so a stored 3
        ' becomes index 2. Other users get index 0, so a save by them writes BGN = 1.
        Select Case ESH_User.z_User.Level_User
            Case ESH_Public.User.ZS_User_Levle.Level_3, ESH_Public.User.ZS_User_Levle.Admin
                CMC_BGN.SelectedIndex = dt.Rows(0)("BGN") - 1
            Case Else
                CMC_BGN.SelectedIndex = 0
        End Select
        Exit Sub
L1:
        ' The context passed to Error_Box is "L_Data_" followed by the form caption.
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True)
    End Sub
    ''' <summary>
    ''' Returns True only when the main command, the detail rebuild and the temporary-table clear
    ''' all succeed. Any failing step returns False at that point and skips the later steps.
    ''' </summary>
    Private Function S_Data() As Boolean
        Dim str As String = ""
        ' TableCode 0 marks a new record. New_Find_Code receives txtCode, and a True result ends
        ' the save with False before any SQL runs.
        If TableCode = 0 Then
            If ESH_Data.New_Find_Code(Me, txtCode, "D_Dializ", "Code_Dializ") Then
                Return False
            End If
            str = "INSERT INTO D_Dializ("
            str &= "Code_Dializ ,Date_Dializ ,Code_Dr ,Code_SL_Nurse ,Code_SL_Nurse2,Code_SL_Nurse_S ,Code_TM ,Price_D,Code_SL_Bime ,Code_Bime,Code_SL_Khas ,Price ,Num_Takht ,Code_SL_Ragh ,Time_1 ,Blode_1 ,Nabz_1 ,Vazn_1 ,Dama_1 ,Time_2 ,Blode_2 ,Nabz_2 ,Vazn_2 ,Dama_2 ,PB_1 ,PB_2 ,PB_3 ,PB_4 ,PB_5 ,Matn_Dializ ,BGN ,Code_User ,Date_Edit ,Save_Setting,Shift,PH_1,PH_2,PH_3,PH_4,PH_5,P_Pop,P_Mosbat,P_Manfi,Australian_AG,Code_SL_Safi,Code_SL_Mahlol,Code_CCC,Mahlol_Jarian,Mahlol_Sodiom,Mahlol_Temp,Avarez_1,Avarez_2,Avarez_3,Avarez_4,Eghdam_1,Eghdam_2,Eghdam_3,Eghdam_4,Eritro_Doz,Eritro_Nahve,Ahan_Doz,Ahan_Nahve,TMP, Blood_Jarian, Nafas_1, Nafas_2,Vazn_Khoshk"
            str &= ") Values ("
            str &= " @Code_Dializ ,@Date_Dializ ,@Code_Dr ,@Code_SL_Nurse ,@Code_SL_Nurse2,@Code_SL_Nurse_S ,@Code_TM ,@Price_D,@Code_SL_Bime,@Code_Bime,@Code_SL_Khas ,@Price ,@Num_Takht ,@Code_SL_Ragh ,@Time_1 ,@Blode_1 ,@Nabz_1 ,@Vazn_1 ,@Dama_1 ,@Time_2 ,@Blode_2 ,@Nabz_2 ,@Vazn_2 ,@Dama_2 ,@PB_1 ,@PB_2 ,@PB_3 ,@PB_4 ,@PB_5 ,@Matn_Dializ ,@BGN ,@Code_User ,@Date_Edit ,@Save_Setting,@Shift,@PH_1,@PH_2,@PH_3,@PH_4,@PH_5,@P_Pop,@P_Mosbat,@P_Manfi,@Australian_AG,@Code_SL_Safi,@Code_SL_Mahlol,@Code_CCC,@Mahlol_Jarian,@Mahlol_Sodiom,@Mahlol_Temp,@Avarez_1,@Avarez_2,@Avarez_3,@Avarez_4,@Eghdam_1,@Eghdam_2,@Eghdam_3,@Eghdam_4,@Eritro_Doz,@Eritro_Nahve,@Ahan_Doz,@Ahan_Nahve,@TMP, @Blood_Jarian, @Nafas_1, @Nafas_2,@Vazn_Khoshk"
            str &= ")"
        Else
            ' Code_Dializ is itself updated while the WHERE clause matches @STID, the code the
            ' record was loaded with. With TableCode 12 and txtCode 15, row 12 is renumbered to
            ' 15.
            str = "UPDATE D_Dializ SET Code_Dializ = @Code_Dializ ,Date_Dializ = @Date_Dializ ,Price_D=@Price_D ,Code_Dr = @Code_Dr ,Code_SL_Khas=@Code_SL_Khas ,Code_SL_Nurse = @Code_SL_Nurse ,Code_SL_Nurse2=@Code_SL_Nurse2 ,Code_SL_Nurse_S = @Code_SL_Nurse_S ,Code_TM = @Code_TM ,Code_SL_Bime = @Code_SL_Bime ,Code_Bime = @Code_Bime ,Price = @Price ,Num_Takht = @Num_Takht ,Code_SL_Ragh = @Code_SL_Ragh ,Time_1 = @Time_1 ,Blode_1 = @Blode_1 ,Nabz_1 = @Nabz_1 ,Vazn_1 = @Vazn_1 ,Dama_1 = @Dama_1 ,Time_2 = @Time_2 ,Blode_2 = @Blode_2 ,Nabz_2 = @Nabz_2 ,Vazn_2 = @Vazn_2 ,Dama_2 = @Dama_2 ,PB_1 = @PB_1 ,PB_2 = @PB_2 ,PB_3 = @PB_3 ,PB_4 = @PB_4 ,PB_5 = @PB_5 ,Matn_Dializ = @Matn_Dializ ,BGN = @BGN ,Code_User = @Code_User ,Date_Edit = @Date_Edit  ,Save_Setting = @Save_Setting ,Shift=@Shift,PH_1=@PH_1,PH_2=@PH_2,PH_3=@PH_3,PH_4=@PH_4,PH_5=@PH_5,P_Pop=@P_Pop,P_Mosbat=@P_Mosbat,P_Manfi=@P_Manfi,Australian_AG=@Australian_AG,Code_SL_Safi=@Code_SL_Safi,Code_SL_Mahlol=@Code_SL_Mahlol,Code_CCC=@Code_CCC,Mahlol_Jarian=@Mahlol_Jarian,Mahlol_Sodiom=@Mahlol_Sodiom,Mahlol_Temp=@Mahlol_Temp,Avarez_1=@Avarez_1,Avarez_2=@Avarez_2,Avarez_3=@Avarez_3,Avarez_4=@Avarez_4,Eghdam_1=@Eghdam_1,Eghdam_2=@Eghdam_2,Eghdam_3=@Eghdam_3,Eghdam_4=@Eghdam_4 ,Eritro_Doz=@Eritro_Doz,Eritro_Nahve=@Eritro_Nahve,Ahan_Doz=@Ahan_Doz,Ahan_Nahve =@Ahan_Nahve,TMP=@TMP, Blood_Jarian=@Blood_Jarian, Nafas_1=@Nafas_1, Nafas_2=@Nafas_2, Vazn_Khoshk=@Vazn_Khoshk WHERE Code_Dializ = @STID"
        End If
        ' The command runs on the shared ESH_Data.Con connection.
        Dim SQLC As New SqlClient.SqlCommand(str, ESH_Data.Con)
        ' @STID is added on both paths. Only the UPDATE text references it.
        SQLC.Parameters.Add("@STID", SqlDbType.Int).Value = Val(TableCode)
        SQLC.Parameters.Add("@Code_Dializ", SqlDbType.Int).Value = txtCode.Z_Val
        SQLC.Parameters.Add("@Code_CCC", SqlDbType.Int).Value = txt_CCC.Z_Val
        SQLC.Parameters.Add("@Date_Dializ", SqlDbType.VarChar).Value = Z_Date1.Text
        SQLC.Parameters.Add("@Code_Dr", SqlDbType.Int).Value = Z_Doctor.ID
        SQLC.Parameters.Add("@Code_SL_Nurse", SqlDbType.Int).Value = Z_SL_Nurse.ID
        SQLC.Parameters.Add("@Code_SL_Nurse2", SqlDbType.VarChar).Value = Z_Select_List1.ID_Full
        SQLC.Parameters.Add("@Code_SL_Nurse_S", SqlDbType.Int).Value = Z_SL_Nurse_S.ID
        SQLC.Parameters.Add("@Code_TM", SqlDbType.Int).Value = Z_Bimar.ID
        ' IIf evaluates both branches before choosing. With RadioButton3 checked, the three
        ' insurance-related parameters become NULL or an empty string, whatever the controls hold.
        SQLC.Parameters.Add("@Code_SL_Bime", SqlDbType.Int).Value = IIf(RadioButton3.Checked, DBNull.Value, Z_SL_Bime.ID)
        SQLC.Parameters.Add("@Code_SL_Khas", SqlDbType.Int).Value = IIf(RadioButton3.Checked, DBNull.Value, Z_SL_Khas.ID)
        SQLC.Parameters.Add("@Code_Bime", SqlDbType.VarChar).Value = IIf(RadioButton3.Checked, "", txtBime.Text)
        ' With RadioButton2 checked, Price is saved as 0, while Price_D is always saved from
        ' Z_Price_D.
        SQLC.Parameters.Add("@Price", SqlDbType.Int).Value = IIf(RadioButton2.Checked, 0, Z_Price_A.z_Price)
        SQLC.Parameters.Add("@Price_D", SqlDbType.Int).Value = Z_Price_D.z_Price
        ' TinyInt accepts only 0 to 255. A larger bed number, pulse or Shift index makes the
        ' command fail when executed.
        SQLC.Parameters.Add("@Num_Takht", SqlDbType.TinyInt).Value = txtTakht.Z_Val
        SQLC.Parameters.Add("@Code_SL_Ragh", SqlDbType.Int).Value = Z_SL_Ragh.ID
        SQLC.Parameters.Add("@Time_1", SqlDbType.VarChar).Value = Z_Time_I.Text
        SQLC.Parameters.Add("@Blode_1", SqlDbType.VarChar).Value = txtBlood_I.Text
        SQLC.Parameters.Add("@Nabz_1", SqlDbType.TinyInt).Value = txtNabz_I.Z_Val
        ' These four values are parsed with Val from the text, so "70kg" saves as 70 and empty
        ' text saves as 0.
        SQLC.Parameters.Add("@Vazn_1", SqlDbType.SmallMoney).Value = Val(txtVazn_I.Text)
        SQLC.Parameters.Add("@Dama_1", SqlDbType.SmallMoney).Value = Val(txtDama_I.Text)
        SQLC.Parameters.Add("@Time_2", SqlDbType.VarChar).Value = z_Time_O.Text
        SQLC.Parameters.Add("@Blode_2", SqlDbType.VarChar).Value = txtBlood_O.Text
        SQLC.Parameters.Add("@Nabz_2", SqlDbType.TinyInt).Value = txtNabz_O.Z_Val
        SQLC.Parameters.Add("@Vazn_2", SqlDbType.SmallMoney).Value = Val(txtVazn_O.Text)
        SQLC.Parameters.Add("@Dama_2", SqlDbType.SmallMoney).Value = Val(txtDama_O.Text)
        SQLC.Parameters.Add("@PB_1", SqlDbType.VarChar).Value = txtB_1.Text
        SQLC.Parameters.Add("@PB_2", SqlDbType.VarChar).Value = txtB_2.Text
        SQLC.Parameters.Add("@PB_3", SqlDbType.VarChar).Value = txtB_3.Text
        SQLC.Parameters.Add("@PB_4", SqlDbType.VarChar).Value = txtB_4.Text
        SQLC.Parameters.Add("@PB_5", SqlDbType.VarChar).Value = txtB_5.Text

        ' SmallInt parameters accept -32768 to 32767, and values outside that range fail at
        ' execution.
        SQLC.Parameters.Add("@PH_1", SqlDbType.SmallInt).Value = txtH_1.Z_Val
        SQLC.Parameters.Add("@PH_2", SqlDbType.SmallInt).Value = txtH_2.Z_Val
        SQLC.Parameters.Add("@PH_3", SqlDbType.SmallInt).Value = txtH_3.Z_Val
        SQLC.Parameters.Add("@PH_4", SqlDbType.SmallInt).Value = txtH_4.Z_Val
        SQLC.Parameters.Add("@PH_5", SqlDbType.SmallInt).Value = txtH_5.Z_Val

        SQLC.Parameters.Add("@P_Pop", SqlDbType.SmallInt).Value = txt_Pomp.Z_Val
        SQLC.Parameters.Add("@P_Mosbat", SqlDbType.SmallInt).Value = txt_mosbat.Z_Val
        SQLC.Parameters.Add("@P_Manfi", SqlDbType.SmallInt).Value = txt_manfi.Z_Val

        SQLC.Parameters.Add("@Australian_AG", SqlDbType.SmallInt).Value = txt_Aus.Z_Val

        SQLC.Parameters.Add("@Matn_Dializ", SqlDbType.VarChar).Value = txtMatn.Text
        SQLC.Parameters.Add("@Shift", SqlDbType.TinyInt).Value = Z_Shift.SelectedIndex

        SQLC.Parameters.Add("@Code_SL_Safi", SqlDbType.Int).Value = Z_SL_Safi.ID
        SQLC.Parameters.Add("@Code_SL_Mahlol", SqlDbType.Int).Value = Z_SL_Mahlol.ID


        SQLC.Parameters.Add("@Mahlol_Jarian", SqlDbType.SmallInt).Value = txt_M_Jarian.Z_Val
        SQLC.Parameters.Add("@Mahlol_Sodiom", SqlDbType.SmallInt).Value = txt_M_Sodiom.Z_Val
        SQLC.Parameters.Add("@Mahlol_Temp", SqlDbType.VarChar).Value = txt_M_Dama.Text


        SQLC.Parameters.Add("@Avarez_1", SqlDbType.VarChar).Value = txt_AEA_1.Text
        SQLC.Parameters.Add("@Avarez_2", SqlDbType.VarChar).Value = txt_AEA_2.Text
        SQLC.Parameters.Add("@Avarez_3", SqlDbType.VarChar).Value = txt_AEA_3.Text
        SQLC.Parameters.Add("@Avarez_4", SqlDbType.VarChar).Value = txt_AEA_4.Text

        SQLC.Parameters.Add("@Eghdam_1", SqlDbType.VarChar).Value = txt_AEE_1.Text
        SQLC.Parameters.Add("@Eghdam_2", SqlDbType.VarChar).Value = txt_AEE_2.Text
        SQLC.Parameters.Add("@Eghdam_3", SqlDbType.VarChar).Value = txt_AEE_3.Text
        SQLC.Parameters.Add("@Eghdam_4", SqlDbType.VarChar).Value = txt_AEE_4.Text


        SQLC.Parameters.Add("@Eritro_Doz", SqlDbType.SmallInt).Value = txt_ER_Doz.Z_Val
        SQLC.Parameters.Add("@Eritro_Nahve", SqlDbType.VarChar).Value = txt_ER_Nahve.Text

        SQLC.Parameters.Add("@Ahan_Doz", SqlDbType.SmallInt).Value = txt_Ahan_Doz.Z_Val
        SQLC.Parameters.Add("@Ahan_Nahve", SqlDbType.VarChar).Value = txt_Ahan_Nahve.Text
        SQLC.Parameters.Add("@TMP", SqlDbType.VarChar).Value = txt_TMP.Text

        SQLC.Parameters.Add("@Blood_Jarian", SqlDbType.SmallInt).Value = txt_Jarian_B.Z_Val
        SQLC.Parameters.Add("@Nafas_1", SqlDbType.SmallInt).Value = txt_Nafas_I.Z_Val
        SQLC.Parameters.Add("@Nafas_2", SqlDbType.SmallInt).Value = txt_Nafas_O.Z_Val
        SQLC.Parameters.Add("@Vazn_Khoshk", SqlDbType.SmallMoney).Value = txt_Vazn.Z_Val


        ' The combo index is shifted to the stored 1-based BGN, so index 0 saves as 1. L_data
        ' reverses this with minus one.
        SQLC.Parameters.Add("@BGN", SqlDbType.TinyInt).Value = CMC_BGN.SelectedIndex + 1

        SQLC.Parameters.Add("@Code_User", SqlDbType.Int).Value = ESH_User.z_User.Code_User
        ' SmallDateTime keeps minute precision, so the edit time is rounded to the nearest minute.
        SQLC.Parameters.Add("@Date_Edit", SqlDbType.SmallDateTime).Value = Now
        SQLC.Parameters.Add("@Save_Setting", SqlDbType.VarChar).Value = Mdls_Amval.Save_Setting

        ' The detail rows, picture and temporary-table clear run only after the main INSERT or
        ' UPDATE reports success.
        If ESH_Data._Save_Command(Me, SQLC) Then
            ' The delete targets the code the record was loaded with, and the insert copies every
            ' row of the temporary table under the current txtCode value. Both statements go to
            ' the server in one command string.
            str = "Delete From D_Kala_Dtl Where Code_Dializ=" & Val(TableCode)
            str &= "INSERT INTO D_Kala_Dtl (Code_Dializ,Code_Kala,Value,Matn_Ka) Select " & txtCode.Z_Val & ",Code_Kala,Value,Matn_Ka From " & Name_TMP_Data
            If Not ESH_Data.Sql_Command(Me, str) Then Return False
            ' The image is saved under the current code, and its outcome does not affect the
            ' return value.
            MDL_SaveImage(Me, Z_Pic1.Image, "D_Dializ", txtCode.Z_Val)

            ' The temporary table is emptied only after the detail rows were copied. If an earlier
            ' step returns False, its rows remain for another save attempt.
            If Not ESH_Data.Sql_Command(Me, "Delete From " & Name_TMP_Data) Then Return False
            Return True
        Else
            Return False
        End If

    End Function
End Class
