' Keeps one T_Ehda donor row in sync with this form: L_data fills the controls from the row whose
' Code_EH equals TableCode, and S_Data writes them back. The two methods share TableCode and
' EditMode. L_data sets EditMode only when the row is found, and S_Data uses that flag to choose
' between UPDATE and INSERT and to decide when to check for a duplicate code. CHB_CheckedChanged
' enables each checkbox's paired inputs whenever the box raises CheckedChanged, including when
' L_data assigns Checked. When the national code field loses focus, the form warns if another
' donor already uses that code.
Partial Public Class frm_T_Ehda
    Inherits ESH.Tools.Form

    ''' <summary>
    ''' One handler serves all fifteen checkboxes in the Handles list, and each of them has exactly
    ''' one Case below. Disabling an input does not clear it, so S_Data still saves text or IDs left
    ''' in disabled fields.
    ''' </summary>
    Private Sub CHB_CheckedChanged(sender As Object, e As EventArgs) Handles CHB_DM.CheckedChanged,
        CHB_Sigar.CheckedChanged,
        CHB_Etiad.CheckedChanged,
        CHB_Sang.CheckedChanged,
        CHB_Ghabl.CheckedChanged,
        CHB_Bastari.CheckedChanged,
        CHB_Jarahi.CheckedChanged,
        CHB_Other.CheckedChanged,
        CHB_Daro.CheckedChanged,
        CHB_Zayeman.CheckedChanged, CHB_UTI.CheckedChanged,
        CHB_KH_Kid.CheckedChanged,
        CHB_KH_Ers.CheckedChanged,
        CHB_KH_Other.CheckedChanged,
        CHB_HTN.CheckedChanged
        ' The sender is always one of the listed checkboxes, so the implicit conversion to
        ' ESH.Tools.Checkbox holds.
        Dim CHB As ESH.Tools.Checkbox = sender
        Dim val As Boolean = CHB.Checked
        ' The dispatch compares control names, not references, so renaming a checkbox in the
        ' designer keeps this working without any change here.
        Select Case CHB.Name
            Case CHB_Etiad.Name
                txtEtiad.Enabled = val
                lblEtiad.Enabled = val
                ' The Etiad box also gates the Z_SL_Etiad selector, whose ID S_Data saves as
                ' Code_SL_Etiad.
                Z_SL_Etiad.Enabled = val
            Case CHB_Sigar.Name
                txtSigar.Enabled = val
                lblSigar.Enabled = val
            Case CHB_HTN.Name
                txtHTN.Enabled = val
                lblHTN.Enabled = val
            Case CHB_DM.Name
                txtDM.Enabled = val
                ' The two sub-type boxes only become disabled; they keep their Checked values,
                ' which S_Data saves as IS_IDDM and IS_NIDDM.
                CHB_DM_IDDM.Enabled = val
                CHB_DM_NIDDM.Enabled = val
            Case CHB_Other.Name
                txtOther.Enabled = val
            Case CHB_Ghabl.Name
                txtGhabl.Enabled = val
            Case CHB_Bastari.Name
                txtBastari.Enabled = val
            Case CHB_Jarahi.Name
                txtJarahi.Enabled = val
            Case CHB_Sang.Name
                txtSang.Enabled = val
            Case CHB_UTI.Name
                txtUTI.Enabled = val
            Case CHB_Daro.Name
                txtDaro.Enabled = val
            Case CHB_Zayeman.Name
                ' This box gates a date control rather than a text box.
                Z_D_Zayeman.Enabled = val
            Case CHB_KH_Kid.Name
                txt_KH_Kid.Enabled = val
            Case CHB_KH_Ers.Name
                txt_KH_Ers.Enabled = val
            Case CHB_KH_Other.Name
                txt_KH_Other.Enabled = val
        End Select
    End Sub

    ''' <summary>
    ''' Reads the row with Code_EH = TableCode. If the read fails or returns no row, it exits with
    ''' EditMode untouched, so S_Data will insert a new record.
    ''' </summary>
    Public Sub L_data()
        On Error GoTo Line_Error

        Dim DS As New DataSet
        If ESH_Data.Open_Data(Me, DS, "Select * from T_Ehda Where Code_EH = " & TableCode, Nothing, "DB") = False Then Exit Sub
        Dim DT As DataTable = DS.Tables("DB")
        ' An empty result leaves the form in new-record mode with the controls as they were.
        If DT.Rows.Count = 0 Then Exit Sub

        ' EditMode is set before any field is filled, so an error part-way through still leaves
        ' the form in edit mode.
        EditMode = True

        ' S_Data compares this text with TableCode to tell whether the user changed the record's
        ' code.
        txtCode.Text = DT.Rows(0)("Code_EH")

        txtName.Text = DT.Rows(0)("Name_EH")
        txtFame.Text = DT.Rows(0)("Fame_EH")
        Z_D_Ehda.Text = DT.Rows(0)("Date_EH")
        ' Jensiat is stored as the combo's SelectedIndex, and S_Data writes SelectedIndex back, so
        ' the order of the combo's items is the stored encoding: the second item is stored as 1.
        Z_C_Jens.SelectedIndex = DT.Rows(0)("Jensiat")

        Z_SL_Meliat.ID = DT.Rows(0)("Code_SL_Meliat")
        Z_SL_City.ID = DT.Rows(0)("Code_SL_City")

        txtCode_Meli.Text = DT.Rows(0)("Code_Meli")
        txtFather.Text = DT.Rows(0)("Name_Father")
        txtShenasname.Text = DT.Rows(0)("Code_Shenasname")
        txtTavalod.Text = DT.Rows(0)("Mohal_Tavalod")
        Z_D_Tavalod.Text = DT.Rows(0)("Date_Tavalod").ToString

        txtTelHome.Text = DT.Rows(0)("Tel_Home")
        txtTelJop.Text = DT.Rows(0)("Tel_Jop")
        txtTel_Em.Text = DT.Rows(0)("Tel_Em")
        txtMobile.Text = DT.Rows(0)("Mobile")
        txtADD.Text = DT.Rows(0)("ADD_Home")

        txtMatn.Text = DT.Rows(0)("Matn")
        Z_SL_Poshesh.ID = DT.Rows(0)("Code_SL_Poshesh")
        Z_SL_Jop.ID = DT.Rows(0)("Code_SL_Jop")
        Z_SL_Tahsilat.ID = DT.Rows(0)("Code_SL_Tahsilat")
        Z_SL_Tahol.ID = DT.Rows(0)("Code_SL_Tahol")
        Z_SL_Nesbat.ID = DT.Rows(0)("Code_SL_Nesbat")
        Z_SL_Rezayat.ID = DT.Rows(0)("Code_SL_Rezayat")
        Z_SL_Bime.ID = DT.Rows(0)("Code_SL_Bime")
        txtBime.Text = DT.Rows(0)("Code_Bime")
        Z_SL_Bime_Takmili.ID = DT.Rows(0)("Code_SL_BimeTakmili")
        txtHesab.Text = DT.Rows(0)("Code_Hesab")
        Z_SL_Bank.ID = DT.Rows(0)("Code_SL_Bank")
        Z_SL_Elat.ID = DT.Rows(0)("Code_SL_Elat_Ehda")

        Z_Doctor.ID = DT.Rows(0)("Code_Dr")
        txtMatn_Madad.Text = DT.Rows(0)("Matn_Madad")

        ' Blood group and Erhash are stored as combo text, unlike Jensiat and Natije, which are
        ' stored as indexes.
        Z_C_Blod.Text = DT.Rows(0)("GR_Blode")
        Z_C_Erhash.Text = DT.Rows(0)("GR_Erhash")

        txtVazn.Text = DT.Rows(0)("Vazn")
        txtGhad.Text = DT.Rows(0)("Ghad")

        Z_C_Natije.SelectedIndex = DT.Rows(0)("Natije")

        ' Each flag and its text are loaded independently, so stored text appears even when its
        ' flag is False.
        CHB_Etiad.Checked = DT.Rows(0)("IS_Etiad")
        txtEtiad.Text = DT.Rows(0)("Etiad_Modat")
        ' This is one of only two columns passed through ESH_Public.Null_Load before assignment;
        ' the other is Code_M below.
        Z_SL_Etiad.ID = ESH_Public.Null_Load(DT.Rows(0)("Code_SL_Etiad"))
        CHB_Sigar.Checked = DT.Rows(0)("IS_Sigar")
        txtSigar.Text = DT.Rows(0)("Sigar_Modat")

        CHB_HTN.Checked = DT.Rows(0)("IS_HTN")
        txtHTN.Text = DT.Rows(0)("HTN_Modat")

        CHB_DM.Checked = DT.Rows(0)("IS_DM")
        CHB_DM_IDDM.Checked = DT.Rows(0)("IS_IDDM")
        CHB_DM_NIDDM.Checked = DT.Rows(0)("IS_NIDDM")
        txtDM.Text = DT.Rows(0)("DM_Modat")
        CHB_Other.Checked = DT.Rows(0)("IS_Bimari")
        txtOther.Text = DT.Rows(0)("Sharh_Bimari")

        CHB_Ghabl.Checked = DT.Rows(0)("IS_Ghabl")
        txtGhabl.Text = DT.Rows(0)("Sharh_Ghabl")
        CHB_Bastari.Checked = DT.Rows(0)("IS_Bastari")
        txtBastari.Text = DT.Rows(0)("Sharh_Bastari")
        CHB_Jarahi.Checked = DT.Rows(0)("IS_Jarahi")
        txtJarahi.Text = DT.Rows(0)("Sharh_Jarahi")
        CHB_Sang.Checked = DT.Rows(0)("IS_Sang")
        txtSang.Text = DT.Rows(0)("Sharh_Sang")
        CHB_UTI.Checked = DT.Rows(0)("IS_UTI")
        txtUTI.Text = DT.Rows(0)("Sharh_UTI")
        CHB_Daro.Checked = DT.Rows(0)("IS_Daro")
        txtDaro.Text = DT.Rows(0)("Sharh_Daro")
        CHB_Zayeman.Checked = DT.Rows(0)("IS_Zayeman")
        Z_D_Zayeman.Text = DT.Rows(0)("Date_Zayeman")

        CHB_KH_Kid.Checked = DT.Rows(0)("IS_KH_Kidey")
        txt_KH_Kid.Text = DT.Rows(0)("Sharh_KH_Kidney")
        CHB_KH_Ers.Checked = DT.Rows(0)("IS_KH_Ers")
        txt_KH_Ers.Text = DT.Rows(0)("Sharh_KH_Ers")
        CHB_KH_Other.Checked = DT.Rows(0)("IS_KH_Other")
        txt_KH_Other.Text = DT.Rows(0)("Sharh_KH_Other")

        txtMatn_P.Text = DT.Rows(0)("Sharh_Pezesk")

        ' A Code_M that Val reads as 0 leaves the patient link unchecked. For example, 37 checks
        ' CHB_Bimar and sets Z_Bimar.ID to 37. S_Data writes NULL back unless the box is checked
        ' with an ID above 0.
        If Val(ESH_Public.Null_Load(DT.Rows(0)("Code_M"))) = 0 Then
            CHB_Bimar.Checked = False
        Else
            CHB_Bimar.Checked = True
            Z_Bimar.ID = DT.Rows(0)("Code_M")
        End If

        ' The Pic column is read here. S_Data writes the image back through MDL_SaveImage using
        ' the same column name.
        Z_Pic1.Image = MDL_Load_Image(DT.Rows(0)("Pic"))

        DT = Nothing
        Exit Sub
' Any runtime error after On Error lands here. Controls filled before the error keep their new
' values.
Line_Error:
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
    End Sub

    ''' <summary>
    ''' Inserts (new record) or updates (EditMode; the code itself may change) the T_Ehda row with the
    ''' columns L_data reads, then stores the photo. Returns True only when the row is saved.
    ''' </summary>
    Private Function S_Data() As Boolean
        ' The duplicate check runs for a new record, or in edit mode when the typed code differs
        ' from TableCode. For example, editing 12 and typing 15 checks 15, while leaving 12 skips
        ' the check, so the record never matches itself. Saving stops when New_Find_Code returns
        ' True.
        If (Not EditMode OrElse Val(txtCode.Text) <> TableCode) AndAlso ESH_Data.New_Find_Code(Me, txtCode, "T_Ehda", "Code_EH") Then Return False
        Dim Cmd As New SqlClient.SqlCommand("", ESH_Data.Con)
        ' Each parameter is named after its column; the column lists below are built from them.
        With Cmd.Parameters
            ' Parameters are added in column order, and that order becomes both the INSERT column
            ' list and the UPDATE SET list.
            .Add("@Code_EH", SqlDbType.Int).Value = Val(txtCode.Text)
            .Add("@Name_EH", SqlDbType.VarChar).Value = txtName.Text.Trim
            .Add("@Fame_EH", SqlDbType.VarChar).Value = txtFame.Text.Trim
            .Add("@Date_EH", SqlDbType.VarChar).Value = Z_D_Ehda.Text
            .Add("@Jensiat", SqlDbType.TinyInt).Value = Z_C_Jens.SelectedIndex
            .Add("@Code_SL_Meliat", SqlDbType.Int).Value = Z_SL_Meliat.ID
            .Add("@Code_SL_City", SqlDbType.Int).Value = Z_SL_City.ID
            .Add("@Code_Meli", SqlDbType.VarChar).Value = txtCode_Meli.Text.Trim
            .Add("@Name_Father", SqlDbType.VarChar).Value = txtFather.Text.Trim
            .Add("@Code_Shenasname", SqlDbType.VarChar).Value = txtShenasname.Text.Trim
            .Add("@Mohal_Tavalod", SqlDbType.VarChar).Value = txtTavalod.Text.Trim
            .Add("@Date_Tavalod", SqlDbType.VarChar).Value = Z_D_Tavalod.Text
            .Add("@Tel_Home", SqlDbType.VarChar).Value = txtTelHome.Text.Trim
            .Add("@Tel_Jop", SqlDbType.VarChar).Value = txtTelJop.Text.Trim
            .Add("@Tel_Em", SqlDbType.VarChar).Value = txtTel_Em.Text.Trim
            .Add("@Mobile", SqlDbType.VarChar).Value = txtMobile.Text.Trim
            .Add("@ADD_Home", SqlDbType.VarChar).Value = txtADD.Text.Trim
            .Add("@Matn", SqlDbType.VarChar).Value = txtMatn.Text.Trim
            .Add("@Code_SL_Poshesh", SqlDbType.Int).Value = Z_SL_Poshesh.ID
            .Add("@Code_SL_Jop", SqlDbType.Int).Value = Z_SL_Jop.ID
            .Add("@Code_SL_Tahsilat", SqlDbType.Int).Value = Z_SL_Tahsilat.ID
            .Add("@Code_SL_Tahol", SqlDbType.Int).Value = Z_SL_Tahol.ID
            .Add("@Code_SL_Nesbat", SqlDbType.Int).Value = Z_SL_Nesbat.ID
            .Add("@Code_SL_Rezayat", SqlDbType.Int).Value = Z_SL_Rezayat.ID
            .Add("@Code_SL_Bime", SqlDbType.Int).Value = Z_SL_Bime.ID
            .Add("@Code_Bime", SqlDbType.VarChar).Value = txtBime.Text.Trim
            .Add("@Code_SL_BimeTakmili", SqlDbType.Int).Value = Z_SL_Bime_Takmili.ID
            .Add("@Code_Hesab", SqlDbType.VarChar).Value = txtHesab.Text.Trim
            .Add("@Code_SL_Bank", SqlDbType.Int).Value = Z_SL_Bank.ID
            .Add("@Code_SL_Elat_Ehda", SqlDbType.Int).Value = Z_SL_Elat.ID
            ' The doctor ID goes through Val, unlike the other selector IDs, which are assigned
            ' directly.
            .Add("@Code_Dr", SqlDbType.Int).Value = Val(Z_Doctor.ID)
            .Add("@Matn_Madad", SqlDbType.VarChar).Value = txtMatn_Madad.Text.Trim
            .Add("@GR_Blode", SqlDbType.VarChar).Value = Z_C_Blod.Text
            .Add("@GR_Erhash", SqlDbType.VarChar).Value = Z_C_Erhash.Text
            ' Val reads leading digits, so "72kg" becomes 72 and an empty box becomes 0.
            .Add("@Vazn", SqlDbType.Int).Value = Val(txtVazn.Text)
            .Add("@Ghad", SqlDbType.Int).Value = Val(txtGhad.Text)
            .Add("@Natije", SqlDbType.TinyInt).Value = Z_C_Natije.SelectedIndex
            .Add("@IS_Etiad", SqlDbType.Bit).Value = CHB_Etiad.Checked
            .Add("@Etiad_Modat", SqlDbType.VarChar).Value = txtEtiad.Text.Trim
            .Add("@Code_SL_Etiad", SqlDbType.Int).Value = Z_SL_Etiad.ID
            .Add("@IS_Sigar", SqlDbType.Bit).Value = CHB_Sigar.Checked
            .Add("@Sigar_Modat", SqlDbType.VarChar).Value = txtSigar.Text.Trim
            .Add("@IS_HTN", SqlDbType.Bit).Value = CHB_HTN.Checked
            .Add("@HTN_Modat", SqlDbType.VarChar).Value = txtHTN.Text.Trim
            .Add("@IS_DM", SqlDbType.Bit).Value = CHB_DM.Checked
            .Add("@IS_IDDM", SqlDbType.Bit).Value = CHB_DM_IDDM.Checked
            .Add("@IS_NIDDM", SqlDbType.Bit).Value = CHB_DM_NIDDM.Checked
            .Add("@DM_Modat", SqlDbType.VarChar).Value = txtDM.Text.Trim
            .Add("@IS_Bimari", SqlDbType.Bit).Value = CHB_Other.Checked
            .Add("@Sharh_Bimari", SqlDbType.VarChar).Value = txtOther.Text.Trim
            .Add("@IS_Ghabl", SqlDbType.Bit).Value = CHB_Ghabl.Checked
            .Add("@Sharh_Ghabl", SqlDbType.VarChar).Value = txtGhabl.Text.Trim
            .Add("@IS_Bastari", SqlDbType.Bit).Value = CHB_Bastari.Checked
            .Add("@Sharh_Bastari", SqlDbType.VarChar).Value = txtBastari.Text.Trim
            .Add("@IS_Jarahi", SqlDbType.Bit).Value = CHB_Jarahi.Checked
            .Add("@Sharh_Jarahi", SqlDbType.VarChar).Value = txtJarahi.Text.Trim
            .Add("@IS_Sang", SqlDbType.Bit).Value = CHB_Sang.Checked
            .Add("@Sharh_Sang", SqlDbType.VarChar).Value = txtSang.Text.Trim
            .Add("@IS_UTI", SqlDbType.Bit).Value = CHB_UTI.Checked
            .Add("@Sharh_UTI", SqlDbType.VarChar).Value = txtUTI.Text.Trim
            .Add("@IS_Daro", SqlDbType.Bit).Value = CHB_Daro.Checked
            .Add("@Sharh_Daro", SqlDbType.VarChar).Value = txtDaro.Text.Trim
            .Add("@IS_Zayeman", SqlDbType.Bit).Value = CHB_Zayeman.Checked
            .Add("@Date_Zayeman", SqlDbType.VarChar).Value = Z_D_Zayeman.Text
            .Add("@IS_KH_Kidey", SqlDbType.Bit).Value = CHB_KH_Kid.Checked
            .Add("@Sharh_KH_Kidney", SqlDbType.VarChar).Value = txt_KH_Kid.Text.Trim
            .Add("@IS_KH_Ers", SqlDbType.Bit).Value = CHB_KH_Ers.Checked
            .Add("@Sharh_KH_Ers", SqlDbType.VarChar).Value = txt_KH_Ers.Text.Trim
            .Add("@IS_KH_Other", SqlDbType.Bit).Value = CHB_KH_Other.Checked
            .Add("@Sharh_KH_Other", SqlDbType.VarChar).Value = txt_KH_Other.Text.Trim
            .Add("@Sharh_Pezesk", SqlDbType.VarChar).Value = txtMatn_P.Text.Trim
            ' No linked patient is stored as NULL.
            .Add("@Code_M", SqlDbType.Int).Value = IIf(CHB_Bimar.Checked AndAlso Val(Z_Bimar.ID) > 0, Val(Z_Bimar.ID), DBNull.Value)
            ' L_data does not read BGN: a new donor starts active (1) and an edit keeps the stored value.
            If Not EditMode Then .Add("@BGN", SqlDbType.TinyInt).Value = 1
            ' The user, timestamp and Save_Setting are written on every insert and every update.
            .Add("@Code_User", SqlDbType.Int).Value = ESH_User.z_User.Code_User
            .Add("@Date_Update", SqlDbType.DateTime).Value = Now
            .Add("@Save_Setting", SqlDbType.VarChar).Value = Mdls_Amval.Save_Setting
        End With
        ' Strips the leading "@", so "@Code_EH" gives "Code_EH". This runs before @STID is added,
        ' which keeps the key parameter out of the column list.
        Dim Cols As String() = (From P As SqlClient.SqlParameter In Cmd.Parameters Select P.ParameterName.Substring(1)).ToArray
        If EditMode Then
            ' Produces, for example, "SET Code_EH=@Code_EH,Name_EH=@Name_EH,... WHERE Code_EH =
            ' @STID". Because Code_EH is in SET, an edit can renumber the row while @STID still
            ' finds it by its old code.
            Cmd.CommandText = "UPDATE T_Ehda SET " & String.Join(",", (From C In Cols Select C & "=@" & C).ToArray) & " WHERE Code_EH = @STID"
            Cmd.Parameters.Add("@STID", SqlDbType.Int).Value = TableCode
        Else
            ' Both lists come from the same Cols, so columns and values line up:
            ' "(Code_EH,Name_EH,...) VALUES (@Code_EH,@Name_EH,...)". BGN appears here only for
            ' new records.
            Cmd.CommandText = "INSERT INTO T_Ehda (" & String.Join(",", Cols) & ") VALUES (@" & String.Join(",@", Cols) & ")"
        End If
        ' The photo is written only after the row command succeeds, and it is keyed by the code in
        ' txtCode, so a renumbered row gets its photo under its new code.
        If Not ESH_Data._Save_Command(Me, Cmd) Then Return False
        MDL_SaveImage(Me, CInt(Val(txtCode.Text)), Z_Pic1.Image, "T_Ehda", "Code_EH", "Pic")
        ' True depends only on the row command; the photo step's outcome does not change the
        ' return value.
        Return True
    End Function

    ''' <summary>Checks the national code and warns when another donor already has it.</summary>
    Private Sub txtCode_Meli_Z_Keylost(ByVal Sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCode_Meli.Z_Keylost
        ' CheckCode_Meli runs before the lookup, and the lookup runs only when the trimmed text is
        ' not blank.
        txtCode_Meli.CheckCode_Meli()
        If txtCode_Meli.Text.Trim <> "" Then
            ' The condition Code_EH <> TableCode excludes the record being edited, so reopening a
            ' donor does not warn about its own code. The second column joins the name and the
            ' fame into one display string.
            Dim dt As DataTable = Z_Select.Get_Table(Me, "Select Code_EH,Name_EH + ' ' + Fame_EH From T_Ehda Where Code_Meli = @p0 AND Code_EH <> @p1", txtCode_Meli.Text.Trim, TableCode)
            ' Only the first match is shown. The message is a warning only: the code is neither
            ' cleared nor blocked, and S_Data does not repeat this check.
            If dt.Rows.Count > 0 Then ESH_Error.MDL_MsgBox("این کد ملی قبلا برای اهداءکننده " & dt.Rows(0)(0) & " - " & dt.Rows(0)(1) & " ثبت شده است", ESH.Error.ESH_Error.Noe_Msgbox.MSG_W, Me.Text)
        End If
        ' Focus moves to the father's name after every check, whether or not a warning was shown.
        txtFather.Focus()
    End Sub
End Class
