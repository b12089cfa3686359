Imports System.Data.SqlClient

Partial Public Class frm_T_Bimar
    Inherits ESH.Tools.Form

    ''' <summary>
    ''' Fills the form from the T_Bimaran row whose Code_M equals TableCode and switches the form
    ''' to edit mode. With no such row the form stays as it is.
    ''' </summary>
    Public Sub L_data()
        ' Any runtime error below jumps to L0, which reports it. Fields already filled keep their
        ' new values, the rest keep their old ones, and EditMode may already be True.
        On Error GoTo L0
        ' TableCode is passed as the @p0 parameter, not joined into the SQL text.
        Dim dt As DataTable = Z_Select.Get_Table(Me, "Select * from T_Bimaran Where Code_M = @p0", TableCode)
        If dt.Rows.Count = 0 Then Exit Sub
        ' EditMode is set before any field is filled. From here on, S_Data will issue an UPDATE
        ' keyed on TableCode, even if a later assignment fails and L0 runs.
        EditMode = True
        With dt.Rows(0)
            txtCode.Text = .Item("Code_M")
            txtName.Text = .Item("Name_M")
            txtFame.Text = .Item("Fame_M")
            Z_D_M.Text = .Item("Date_M")
            ' The stored number is used directly as an item index, so it must lie within
            ' Z_C_Jens's items or control goes to L0. Olaviat and IS_Sadat below follow the same
            ' rule.
            Z_C_Jens.SelectedIndex = .Item("Jensiat")
            ' Each lookup ID goes through CLng. A DBNull in one of these columns cannot be
            ' converted and sends control to L0.
            Z_SL_Meliat.ID = CLng(.Item("Code_SL_Meliat"))
            Z_SL_City.ID = CLng(.Item("Code_SL_City"))
            txtCodeMeli.Text = .Item("Code_Meli")
            txtFather.Text = .Item("Name_Father")
            txtShenasname.Text = .Item("Code_Shenasname")
            txtTavalod.Text = .Item("Mohal_Tavalod")
            ' Only Date_Tavalod, EN_Name, EN_Father and Code_SH_Hesab pass through Null_Load here.
            ' Every other column is assigned as it comes.
            Z_D_Tavalod.Text = ESH_Public.Null_Load(.Item("Date_Tavalod"))
            txtTel.Text = .Item("Tel_Home")
            txtTelJop.Text = .Item("Tel_Jop")
            txtMobile.Text = .Item("Mobile")
            txtTelEm.Text = .Item("Tel_Em")
            txtMatn.Text = .Item("Matn")
            txt_EN_Name.Text = ESH_Public.Null_Load(.Item("EN_Name"))
            txt_EN_Father.Text = ESH_Public.Null_Load(.Item("EN_Father"))
            Z_ACC1.ID = ESH_Public.Null_Load(.Item("Code_SH_Hesab"))
            Z_SL_VDializ.ID = CLng(.Item("Code_SL_VDializ"))
            Z_C_Foriat.SelectedIndex = .Item("Olaviat")
            Z_SL_Poshesh.ID = CLng(.Item("Code_SL_Poshesh"))
            Z_SL_Jop.ID = CLng(.Item("Code_SL_Jop"))
            Z_SL_Tahsilat.ID = CLng(.Item("Code_SL_Tahsilat"))
            Z_SL_Maskan.ID = CLng(.Item("Code_SL_Maskan"))
            Z_SL_Tahol.ID = CLng(.Item("Code_SL_Tahol"))
            txtAele.Text = .Item("Num_Afrad")
            ' S_Data stores IS_Sadat through Math.Max(..., 0), so a value saved by this form is
            ' never -1.
            Z_C_Am.SelectedIndex = .Item("IS_Sadat")
            Z_SL_Bime.ID = CLng(.Item("Code_SL_Bime"))
            txtBime.Text = .Item("Code_Bime")
            Z_SL_Bime_Takmili.ID = CLng(.Item("Code_SL_BimeTakmili"))
            Z_SL_Jop_P.ID = CLng(.Item("Code_SL_Jop_P"))
            Z_SL_Jop_H.ID = CLng(.Item("Code_SL_Jop_H"))
            Z_SL_Tahsilat_H.ID = CLng(.Item("Code_SL_Tahsilat_H"))
            txtADD.Text = .Item("ADD_Home")
            txtADD_Jop.Text = .Item("ADD_Jop")
            txtMatn_Madad.Text = .Item("Matn_Madad")
            Z_SL_Elat.ID = CLng(.Item("Code_SL_Elat"))
            Z_SL_Dializ.ID = CLng(.Item("Code_SL_Dializ"))
            Z_D_Start.Text = .Item("Date_Start")
            Z_D_Dializ.Text = .Item("Date_Dializ")
            txtNumDializ.Text = .Item("Num_Dializ")
            Z_SL_City_Dializ.ID = CLng(.Item("Code_SL_City_Dializ"))
            ' Code_HB and Code_Dr are assigned without CLng. S_Data turns them back into numbers
            ' with Val for its Int parameters.
            Z_Hosbital.ID = .Item("Code_HB")
            Z_Doctor.ID = .Item("Code_Dr")
            ' Blood group and Rh are set through Text, unlike Jensiat and Olaviat, which go by
            ' index.
            Z_C_Blod.Text = .Item("GR_Blode")
            Z_C_Erhash.Text = .Item("GR_Erhash")
            Z_SL_Hepatit.ID = CLng(.Item("Code_SL_Hepatit"))
            Z_SL_Jesmi.ID = CLng(.Item("Code_SL_Jesmi"))
            Z_SL_Rejim.ID = CLng(.Item("Code_SL_Rejim"))
            Z_SL_Other.ID = CLng(.Item("Code_SL_Other"))
            txtOther.Text = .Item("Other_Bimari")
            CHB_HIV.Checked = CBool(.Item("HIV"))
            Z_List_Daro.ID = .Item("Code_List_Daro")
            Z_List_Sabeghe.ID = .Item("Code_List_Sabeghe")
            txtMatnPezeshk.Text = CStr(.Item("Mant_Pezeshk"))
            Z_SL_Vaziat.ID = CLng(.Item("Code_SL_Vaziat"))
            Z_SL_Prdakht.ID = CLng(.Item("Code_SL_Pardakht"))
            ' z_Price is the same property S_Data saves as the BigInt Price_M.
            Z_Price_M.z_Price = .Item("Price_M")
            txtHesab.Text = .Item("Code_Hesab")
            Z_SL_Bank.ID = CLng(.Item("Code_SL_Bank"))
            ' BGN 1 alive, 2 transferred (fills the Enteghal controls), 10 deceased (the Fote ones).
            Select Case .Item("BGN")
                ' A BGN other than 1, 2 or 10 matches no Case, so no radio button is set and they
                ' keep their current state.
                Case 1
                    Radio_Zende.Checked = True
                Case 2
                    Radi_Ente.Checked = True
                    ' The transfer fields are read only for BGN 2. For every other state S_Data
                    ' writes empty strings into them.
                    Z_D_Entaghal.Text = CStr(.Item("Date_Enteghal"))
                    txtMatn_Enteghal.Text = CStr(.Item("Matn_Enteghal"))
                Case 10
                    Radio_Fote.Checked = True
                    Z_D_Fote.Text = CStr(.Item("Date_Fote"))
                    ' Code_SL_Fote is read only for BGN 10. For other states S_Data stores NULL
                    ' there, which CLng could not convert.
                    Z_SL_Fote.ID = CLng(.Item("Code_SL_Fote"))
                    txtMatn_Fote.Text = CStr(.Item("Matn_Fote"))
            End Select
            ' The stored Pic value is handed to MDL_Load_Image as is. S_Data writes it back
            ' separately through MDL_SaveImage.
            Z_Pic1.Image = MDL_Load_Image(.Item("Pic"))
        End With
        dt = Nothing
        ' Exit Sub keeps a successful load from falling through into the L0 error report.
        Exit Sub
L0:
        ' The context string combines "L_Data_" with the form's current title.
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
    End Sub

    ''' <summary>
    ''' Inserts (new record) or updates (EditMode; the code itself may change) the T_Bimaran row,
    ''' then stores the photo. Returns True only when the row is saved.
    ''' </summary>
    Private Function S_Data() As Boolean
        ' A new code, or an edited one, must not belong to another patient.
        If (Not EditMode OrElse Val(txtCode.Text) <> TableCode) AndAlso ESH_Data.New_Find_Code(Me, txtCode, "T_Bimaran", "Code_M") Then Return False
        ' BGN starts at 1 and is overridden by the checks that follow. If both Radi_Ente and
        ' Radio_Fote were checked, the later test wins and gives 10.
        Dim BGN As Integer = 1
        If Radi_Ente.Checked Then BGN = 2
        If Radio_Fote.Checked Then BGN = 10
        ' The command text stays empty until every parameter is added, because the column names
        ' are taken from the parameters.
        Dim Cmd As New SqlCommand("", ESH_Data.Con)
        ' Each parameter is named after its column; the column lists below are built from them.
        With Cmd.Parameters
            ' Val parses the leading number of the text, so "125" gives 125 and an empty box gives
            ' 0.
            .Add("@Code_M", SqlDbType.Int).Value = Val(txtCode.Text)
            .Add("@Name_M", SqlDbType.VarChar).Value = txtName.Text.Trim
            .Add("@Fame_M", SqlDbType.VarChar).Value = txtFame.Text.Trim
            .Add("@Date_M", SqlDbType.VarChar).Value = Z_D_M.Text
            .Add("@Jensiat", SqlDbType.TinyInt).Value = Z_C_Jens.SelectedIndex
            .Add("@Code_SL_Meliat", SqlDbType.Int).Value = Z_SL_Meliat.ID
            .Add("@Code_SL_City", SqlDbType.Int).Value = Z_SL_City.ID
            .Add("@Code_Meli", SqlDbType.VarChar).Value = txtCodeMeli.Text.Trim
            .Add("@Name_Father", SqlDbType.VarChar).Value = txtFather.Text.Trim
            .Add("@Code_Shenasname", SqlDbType.VarChar).Value = txtShenasname.Text.Trim
            .Add("@Mohal_Tavalod", SqlDbType.VarChar).Value = txtTavalod.Text.Trim
            .Add("@Date_Tavalod", SqlDbType.VarChar).Value = Z_D_Tavalod.Text
            .Add("@Tel_Home", SqlDbType.VarChar).Value = txtTel.Text.Trim
            .Add("@Tel_Jop", SqlDbType.VarChar).Value = txtTelJop.Text.Trim
            .Add("@Mobile", SqlDbType.VarChar).Value = txtMobile.Text.Trim
            .Add("@Tel_Em", SqlDbType.VarChar).Value = txtTelEm.Text.Trim
            .Add("@Matn", SqlDbType.VarChar).Value = txtMatn.Text.Trim
            .Add("@EN_Name", SqlDbType.VarChar).Value = txt_EN_Name.Text.Trim
            .Add("@EN_Father", SqlDbType.VarChar).Value = txt_EN_Father.Text.Trim
            ' Code_SH_Hesab is sent as VarChar, the column L_data reads through Null_Load.
            .Add("@Code_SH_Hesab", SqlDbType.VarChar).Value = Z_ACC1.ID
            .Add("@Code_SL_VDializ", SqlDbType.Int).Value = Z_SL_VDializ.ID
            .Add("@Olaviat", SqlDbType.TinyInt).Value = Z_C_Foriat.SelectedIndex
            .Add("@Code_SL_Poshesh", SqlDbType.Int).Value = Z_SL_Poshesh.ID
            .Add("@Code_SL_Jop", SqlDbType.Int).Value = Z_SL_Jop.ID
            .Add("@Code_SL_Tahsilat", SqlDbType.Int).Value = Z_SL_Tahsilat.ID
            .Add("@Code_SL_Maskan", SqlDbType.Int).Value = Z_SL_Maskan.ID
            .Add("@Code_SL_Tahol", SqlDbType.Int).Value = Z_SL_Tahol.ID
            .Add("@Num_Afrad", SqlDbType.TinyInt).Value = Val(txtAele.Text)
            ' Z_C_Am has no starting item: nothing chosen counts as 0 (عام).
            .Add("@IS_Sadat", SqlDbType.TinyInt).Value = Math.Max(Z_C_Am.SelectedIndex, 0)
            .Add("@Code_SL_Bime", SqlDbType.Int).Value = Z_SL_Bime.ID
            .Add("@Code_Bime", SqlDbType.VarChar).Value = txtBime.Text.Trim
            .Add("@Code_SL_BimeTakmili", SqlDbType.Int).Value = Z_SL_Bime_Takmili.ID
            .Add("@Code_SL_Jop_P", SqlDbType.Int).Value = Z_SL_Jop_P.ID
            .Add("@Code_SL_Jop_H", SqlDbType.Int).Value = Z_SL_Jop_H.ID
            .Add("@Code_SL_Tahsilat_H", SqlDbType.Int).Value = Z_SL_Tahsilat_H.ID
            .Add("@ADD_Home", SqlDbType.VarChar).Value = txtADD.Text.Trim
            .Add("@ADD_Jop", SqlDbType.VarChar).Value = txtADD_Jop.Text.Trim
            .Add("@Matn_Madad", SqlDbType.VarChar).Value = txtMatn_Madad.Text.Trim
            .Add("@Code_SL_Elat", SqlDbType.Int).Value = Z_SL_Elat.ID
            .Add("@Code_SL_Dializ", SqlDbType.Int).Value = Z_SL_Dializ.ID
            .Add("@Date_Start", SqlDbType.VarChar).Value = Z_D_Start.Text
            .Add("@Date_Dializ", SqlDbType.VarChar).Value = Z_D_Dializ.Text
            .Add("@Num_Dializ", SqlDbType.TinyInt).Value = Val(txtNumDializ.Text)
            .Add("@Code_SL_City_Dializ", SqlDbType.Int).Value = Z_SL_City_Dializ.ID
            ' Val turns the hospital and doctor IDs into numbers for the Int parameters, and an
            ' empty ID becomes 0.
            .Add("@Code_HB", SqlDbType.Int).Value = Val(Z_Hosbital.ID)
            .Add("@Code_Dr", SqlDbType.Int).Value = Val(Z_Doctor.ID)
            .Add("@GR_Blode", SqlDbType.VarChar).Value = Z_C_Blod.Text
            .Add("@GR_Erhash", SqlDbType.VarChar).Value = Z_C_Erhash.Text
            .Add("@HIV", SqlDbType.Bit).Value = CHB_HIV.Checked
            .Add("@Code_SL_Hepatit", SqlDbType.Int).Value = Z_SL_Hepatit.ID
            .Add("@Code_List_Sabeghe", SqlDbType.VarChar).Value = Z_List_Sabeghe.ID
            .Add("@Code_SL_Other", SqlDbType.Int).Value = Z_SL_Other.ID
            .Add("@Other_Bimari", SqlDbType.VarChar).Value = txtOther.Text.Trim
            .Add("@Code_List_Daro", SqlDbType.VarChar).Value = Z_List_Daro.ID
            .Add("@Code_SL_Jesmi", SqlDbType.Int).Value = Z_SL_Jesmi.ID
            .Add("@Code_SL_Rejim", SqlDbType.Int).Value = Z_SL_Rejim.ID
            .Add("@Mant_Pezeshk", SqlDbType.VarChar).Value = txtMatnPezeshk.Text.Trim
            .Add("@Code_SL_Vaziat", SqlDbType.Int).Value = Z_SL_Vaziat.ID
            .Add("@Code_SL_Pardakht", SqlDbType.Int).Value = Z_SL_Prdakht.ID
            .Add("@Price_M", SqlDbType.BigInt).Value = Z_Price_M.z_Price
            .Add("@Code_Hesab", SqlDbType.VarChar).Value = txtHesab.Text.Trim
            .Add("@Code_SL_Bank", SqlDbType.Int).Value = Z_SL_Bank.ID
            .Add("@BGN", SqlDbType.TinyInt).Value = BGN
            ' Outside the matching state these fields are overwritten with empty strings.
            ' Switching a patient back to alive (BGN 1) therefore clears stored transfer and death
            ' details. Code_SL_Fote gets DBNull instead, as an Int parameter.
            .Add("@Date_Enteghal", SqlDbType.VarChar).Value = IIf(BGN = 2, Z_D_Entaghal.Text, "")
            .Add("@Matn_Enteghal", SqlDbType.VarChar).Value = IIf(BGN = 2, txtMatn_Enteghal.Text.Trim, "")
            .Add("@Date_Fote", SqlDbType.VarChar).Value = IIf(BGN = 10, Z_D_Fote.Text, "")
            .Add("@Code_SL_Fote", SqlDbType.Int).Value = IIf(BGN = 10, Z_SL_Fote.ID, DBNull.Value)
            .Add("@Matn_Fote", SqlDbType.VarChar).Value = IIf(BGN = 10, txtMatn_Fote.Text.Trim, "")
            ' Code_User and Date_Update record who saved and when, on both insert and update.
            .Add("@Code_User", SqlDbType.Int).Value = ESH_User.z_User.Code_User
            .Add("@Date_Update", SqlDbType.DateTime).Value = Now
            .Add("@Save_Setting", SqlDbType.VarChar).Value = Mdls_Amval.Save_Setting
        End With
        ' Cols strips the leading @ from every parameter, so "@Name_M" becomes "Name_M". Each
        ' parameter name must therefore match its column exactly. @STID is added after this line,
        ' so it never becomes a column.
        Dim Cols As String() = (From P As SqlParameter In Cmd.Parameters Select P.ParameterName.Substring(1)).ToArray
        If EditMode Then
            ' This yields "Code_M=@Code_M,Name_M=@Name_M,..." followed by WHERE Code_M = @STID.
            ' Because Code_M is itself in the SET list, an edited code renumbers the row found by
            ' the old TableCode.
            Cmd.CommandText = "UPDATE T_Bimaran SET " & String.Join(",", (From C In Cols Select C & "=@" & C).ToArray) & " WHERE Code_M = @STID"
            Cmd.Parameters.Add("@STID", SqlDbType.Int).Value = TableCode
        Else
            ' This yields "INSERT INTO T_Bimaran (Code_M,Name_M,...) VALUES
            ' (@Code_M,@Name_M,...)", with columns and values in the same order.
            Cmd.CommandText = "INSERT INTO T_Bimaran (" & String.Join(",", Cols) & ") VALUES (@" & String.Join(",@", Cols) & ")"
        End If
        ' A failed save returns False before the photo is touched.
        If Not ESH_Data._Save_Command(Me, Cmd) Then Return False
        ' The photo is keyed by the code now in txtCode, after the row exists under that code. An
        ' edited code therefore stores the image on the renumbered row.
        MDL_SaveImage(Me, CInt(Val(txtCode.Text)), Z_Pic1.Image, "T_Bimaran", "Code_M", "Pic")
        Return True
    End Function

    ''' <summary>Checks the national code and warns when another patient already has it.</summary>
    Private Sub txtCodeMeli_Z_Keylost(ByVal Sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodeMeli.Z_Keylost
        ' CheckCode_Meli runs on the entered national code before the duplicate lookup.
        txtCodeMeli.CheckCode_Meli()
        If txtCodeMeli.Text.Trim <> "" Then
            ' Excluding Code_M = TableCode keeps the patient being edited from matching itself.
            ' For a new record, TableCode is zero or below, so no saved patient is excluded.
            Dim dt As DataTable = Z_Select.Get_Table(Me, "Select Code_M,Name_M + ' ' + Fame_M From T_Bimaran Where Code_Meli = @p0 AND Code_M <> @p1", txtCodeMeli.Text.Trim, TableCode)
            ' Only the first match is named, by code and full name. The warning does not stop
            ' S_Data from saving the same national code.
            If dt.Rows.Count > 0 Then ESH_Error.MDL_MsgBox("این کد ملی قبلا برای بیمار " & dt.Rows(0)(0) & " - " & dt.Rows(0)(1) & " ثبت شده است", ESH.Error.ESH_Error.Noe_Msgbox.MSG_W, Me.Text)
        End If
        ' Focus moves to the father's name whether or not a duplicate was found.
        txtFather.Focus()
    End Sub

End Class
