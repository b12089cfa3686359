''' <summary>
''' Form for entering or editing one received item in the AN_Recive table, either blank, opened on
''' an existing record through TableCode, or prefilled from an email. Load sets defaults, fills the
''' register number, creates a per-form temporary table for copy recipients, then loads the existing
''' record (L_data) or takes the next free code. The copies dialog (frm_AN_Copy) edits that
''' temporary table directly. Save validates the controls, then S_Data writes the record, replaces
''' its AN_Copy rows from the temporary table, replaces its attachments and logs an event in one
''' transaction.
''' </summary>
Public Class frm_AN_Recive

    ''' <summary>
    ''' Key of the record being edited; zero means a new record. S_Data also uses it to delete the
    ''' old AN_Copy and attachment rows, while new rows use txtCode.
    ''' </summary>
    Public TableCode As Long
    Public TableName As String
    ''' <summary>
    ''' Set only by L_data once a row is found, and chooses Update over Insert in S_Data.
    ''' </summary>
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' Set by the email constructor so Frm_Load keeps the email's date instead of overwriting
    ''' Z_Date2 with MeDate.
    ''' </summary>
    Dim Keep_Date2 As Boolean = False

    ''' <summary>
    ''' Name of the temporary copies table. Frm_Load creates it, L_data fills it, frm_AN_Copy edits
    ''' it, and S_Data copies it into AN_Copy and drops it after all save steps succeed.
    ''' </summary>
    Private TMP_Ronevesht As String

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
    Public Sub New(Optional ByVal TableCode As Long = 0, Optional Save_Visible As Boolean = True)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Z_Atach1.Is_No_Byte = False

        ' L_data later decides save visibility again for existing records.
        CmdSave.Visible = Save_Visible
    End Sub

    Public Sub New(ByVal xMail As ESH.Email.EMail)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Z_Atach1.Is_No_Byte = False

        ' TableCode stays 0 here, so Frm_Load treats the form as a new record.
        Z_Date2.Text = ESH_Date.Mdl_Date_Load(xMail.Date)
        Keep_Date2 = True
        ' Mid keeps only as many characters as the box allows, e.g. with MaxLength 1000 only the
        ' first 1000 characters of the body are kept.
        txtMatn.Text = Mid(xMail.Body, 1, txtMatn.MaxLength)
        txtKeyMatn.Text = xMail.Subject
        ' Load_Atach(Nothing) after each Add refreshes the attachment control from File_Atachs.
        For i = 0 To xMail.Attachments.Length - 1
            Z_Atach1.File_Atachs.Add(xMail.Attachments(i))
            Z_Atach1.Load_Atach(Nothing)
        Next
        ' Finds a contact whose Email contains the sender address, with single quotes doubled so
        ' the address fits inside the SQL literal.
        Dim CT As Long = ESH_Data.Find_Data(Me, "Select Code_TC From T_Contact Where Email like '%" & Replace(xMail.From, "'", "''") & "%'")
        Z_Contact.ID = CT

    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults are set first so that L_data, which runs later, overwrites them for an existing
        ' record.
        COM_Fori.SelectedIndex = 0
        COM_Security.SelectedIndex = 0
        Z_Date1.Text = MeDate
        If Not Keep_Date2 Then Z_Date2.Text = MeDate

        ' Must run after Z_Date2 is set, because the register number is computed from the date,
        ' security level, contact and user.
        cmdDaftar_Click(cmdDaftar, Nothing)

        ' Created before L_data runs, since L_data inserts the existing copies into this table.
        TMP_Ronevesht = ESH_Public.Get_TMP_Name("Copy", True)
        ESH_Data.Sql_Command(Me, "CREATE TABLE " & TMP_Ronevesht & " ([Code_ANC] [int] IDENTITY(1,1) NOT NULL,[Code_User] [int] NULL,[Code_TC] [Smallint] NULL,[Matn_ANC] Varchar(50) Not null) ON [PRIMARY]", True, "", Nothing)

        If TableCode > 0 Then
            Call L_data()
        Else
            txtCode.Text = ESH_Data.Max_Data(Me, "AN_Recive", "Code_ANR", 1)
        End If

    End Sub

    Private Sub cmdKartex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKartex.Click

        If (Z_Bimar.ID) = 0 Then Exit Sub
        Call MDL_Form_Load(Me, New frm_Kartex(Me, Z_Bimar.ID), True, True)
    End Sub
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Validation stops at the first failing control. Z_Bimar and Z_Ehda are checked only when
        ' their checkboxes are ticked, matching S_Data, which writes Null otherwise.
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub

        If Z_Contact.Check_Validate = False Then Exit Sub
        If Z_Noe_Send.Check_Validate = False Then Exit Sub
        If Z_Mohal.Check_Validate = False Then Exit Sub

        If Z_Mozo.Check_Validate = False Then Exit Sub
        If Z_User.Check_Validate = False Then Exit Sub
        If Checkbox1.Checked = True Then
            If Z_Bimar.Check_Validate = False Then Exit Sub
        End If
        If Checkbox2.Checked = True Then
            If Z_Ehda.Check_Validate = False Then Exit Sub
        End If

        Call ESH_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")
        ' On success the form closes with DialogResult.Yes. On failure the wait message is removed
        ' and the form stays open with its data.
        If S_Data() = True Then
            Call ESH_Public.Mdl_Wait_Remove(Me)
            Me.DialogResult = Windows.Forms.DialogResult.Yes
            Me.Dispose()
        End If
        Call ESH_Public.Mdl_Wait_Remove(Me)

    End Sub

    Public Sub L_data()
        On Error GoTo L0

        ' Hidden until the record is known to belong to the current user, either as Z_User or as
        ' the saving user (Code_User).
        CmdSave.Visible = False
        Dim Dt As New DataTable
        ' If the query fails or returns no row, EditMode stays False and the save button stays
        ' hidden.
        If ESH_Data.Open_Data(Me, Dt, "Select * from AN_Recive Where Code_ANR = " & Val(TableCode), True) = False Then Exit Sub
        With Dt
            If .Rows.Count = 0 Then Exit Sub
            EditMode = True
            txtCode.Text = .Rows(0).Item("Code_ANR").ToString
            txtSN.Text = .Rows(0).Item("SN_ANR").ToString
            Z_Date1.Text = .Rows(0).Item("Date_ANR").ToString
            COM_Fori.SelectedIndex = .Rows(0).Item("Foriat_ANR").ToString
            COM_Security.SelectedIndex = .Rows(0).Item("Security_ANR")
            Z_Contact.ID = .Rows(0).Item("Code_TC")
            Z_Date2.Text = .Rows(0).Item("Date_ANR_S").ToString
            Z_Noe_Send.ID = .Rows(0).Item("Code_SL_Noe_Send")
            txtDabir.Text = .Rows(0).Item("Code_Dabir").ToString
            txtAtf.Text = .Rows(0).Item("Atf").ToString
            txtPeyro.Text = .Rows(0).Item("Peyro").ToString
            Z_User.ID = .Rows(0).Item("Code_User_D")

            Z_Mozo.ID = .Rows(0).Item("Code_SL_Mozo")
            ' Code_M and Code_EH are nullable. Ticking the checkboxes below when an ID is above
            ' zero also enables those controls through CheckedChanged.
            Z_Bimar.ID = ESH_Public.Null_Load((.Rows(0).Item("Code_M")))
            Z_Ehda.ID = ESH_Public.Null_Load((.Rows(0).Item("Code_EH")))
            txtMatn.Text = .Rows(0).Item("Matn_ANR").ToString
            txtKeyMatn.Text = .Rows(0).Item("KeyMatn").ToString
            Z_Mohal.ID = .Rows(0).Item("Code_SL_Mohal")
            If Z_Bimar.ID > 0 Then Checkbox1.Checked = True
            If Z_Ehda.ID > 0 Then Checkbox2.Checked = True
            If (Z_User.ID) = ESH_User.z_User.Code_User Then
                CmdSave.Visible = True
            End If
            If .Rows(0).Item("Code_User") = ESH_User.z_User.Code_User Then
                CmdSave.Visible = True
            End If
        End With
        ' Copies the record's existing AN_Copy rows into the temporary table, so the copies dialog
        ' works on a working set that is only written back when the record is saved.
        ESH_Data.Sql_Command(Me, "Insert into " & TMP_Ronevesht & " (Code_TC,Code_User,Matn_ANC) Select Code_TC,Code_User,Matn_ANC From AN_Copy Where Code_ANR = " & TableCode, True, "", Nothing)
        cmd_Ronevesht.Text = "رونوشتها (" & ESH_Data.Find_Data(Me, "Select Count(*) From " & TMP_Ronevesht) & ")"
        Dim Files As ESH.Tools.Z_Atach.File_Atach()


        Call ESH_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")
        Files = Atach_Load_SQL(Me, TableCode, "AN_Recive")
        Z_Atach1.Load_Atach(Files)
        Call ESH_Public.Mdl_Wait_Remove(Me)
        Exit Sub
' Any runtime error in L_data lands here, hides save, clears the wait message and reports the
' error.
L0:
        CmdSave.Visible = False
        ESH_Public.Mdl_Wait_Remove(Me)
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
    End Sub

    Private Function S_Data() As Boolean
        Dim S_sql As String = ""
        Dim File As ESH.Tools.Z_Atach.File_Atach

        If EditMode = True Then
            S_sql = " Update AN_Recive Set "
            ' Code_ANR is taken from txtCode while the row is still found by the old TableCode, so
            ' the code can change on edit.
            S_sql = S_sql & " Code_ANR = " & Val(txtCode.Text)
            S_sql = S_sql & ",SN_ANR ='" & txtSN.Text.Trim.Replace("'", "''") & "'"
            S_sql = S_sql & ",Date_ANR ='" & Z_Date1.Text & "'"
            S_sql = S_sql & ",Foriat_ANR =" & COM_Fori.SelectedIndex
            S_sql = S_sql & ",Security_ANR =" & COM_Security.SelectedIndex
            S_sql = S_sql & ",Code_TC =" & Z_Contact.ID
            S_sql = S_sql & ",Date_ANR_S ='" & Z_Date2.Text & "'"
            S_sql = S_sql & ",Code_SL_Noe_Send =" & Z_Noe_Send.ID
            S_sql = S_sql & ",Code_Dabir ='" & txtDabir.Text.Trim.Replace("'", "''") & "'"
            S_sql = S_sql & ",Atf ='" & txtAtf.Text.Replace("'", "''") & "'"
            S_sql = S_sql & ",Peyro ='" & txtPeyro.Text.Replace("'", "''") & "'"
            S_sql = S_sql & ",Code_User_D =" & Z_User.ID
            S_sql = S_sql & ",Code_SL_Mozo =" & Z_Mozo.ID
            S_sql = S_sql & ",Code_M =" & IIf(Checkbox1.Checked = True, Z_Bimar.ID, "Null")
            S_sql = S_sql & ",Code_EH =" & IIf(Checkbox2.Checked = True, Z_Ehda.ID, "Null")
            S_sql = S_sql & ",Matn_ANR ='" & txtMatn.Text.Trim.Replace("'", "''") & "'"
            S_sql = S_sql & ",KeyMatn ='" & txtKeyMatn.Text.Trim.Replace("'", "''") & "'"
            S_sql = S_sql & ",Code_SL_Mohal =" & Z_Mohal.ID
            S_sql = S_sql & ",Code_User =" & ESH_User.z_User.Code_User
            S_sql = S_sql & ",BGN = 1"
            S_sql = S_sql & ",Date_Edit = GetDate()"
            S_sql = S_sql & ",Save_Setting=" & Save_Setting
            S_sql = S_sql & " Where Code_ANR =" & Val(TableCode)
        Else
            ' Values are positional, so their count and order must match the AN_Recive column
            ' order. This list has one more literal ("1,1") after the user code than the Update
            ' sets before the date.
            S_sql = "Insert into AN_Recive values("
            S_sql = S_sql & " " & Val(txtCode.Text)
            S_sql = S_sql & ",'" & txtSN.Text.Trim.Replace("'", "''") & "'"
            S_sql = S_sql & ",'" & Z_Date1.Text & "'"
            S_sql = S_sql & "," & COM_Fori.SelectedIndex
            S_sql = S_sql & "," & COM_Security.SelectedIndex
            S_sql = S_sql & "," & Z_Contact.ID
            S_sql = S_sql & ",'" & Z_Date2.Text & "'"
            S_sql = S_sql & "," & Z_Noe_Send.ID
            S_sql = S_sql & ",'" & txtDabir.Text.Trim.Replace("'", "''") & "'"
            S_sql = S_sql & ",'" & txtAtf.Text.Replace("'", "''") & "'"
            S_sql = S_sql & ",'" & txtPeyro.Text.Replace("'", "''") & "'"
            S_sql = S_sql & "," & Z_User.ID
            S_sql = S_sql & "," & Z_Mozo.ID
            S_sql = S_sql & "," & IIf(Checkbox1.Checked = True, Z_Bimar.ID, "Null")
            S_sql = S_sql & "," & IIf(Checkbox2.Checked = True, Z_Ehda.ID, "Null")
            S_sql = S_sql & ",'" & txtMatn.Text.Trim.Replace("'", "''") & "'"
            S_sql = S_sql & ",'" & txtKeyMatn.Text.Trim.Replace("'", "''") & "'"
            S_sql = S_sql & "," & Z_Mohal.ID
            S_sql = S_sql & "," & ESH_User.z_User.Code_User
            S_sql = S_sql & ",1,1"
            S_sql = S_sql & ",GetDate()"
            S_sql = S_sql & "," & Save_Setting
            S_sql = S_sql & ")"
        End If
        ' The transaction name carries ID_SYS_TMP, and the same name is used for commit and
        ' rollback.
        If ESH_Data.Begin_Transaction("AN_RN" & ID_SYS_TMP) = False Then Return False
        If ESH_Data.Sql_Command(Me, S_sql, True, "", Nothing) = False Then GoTo LL

        ' Copies are replaced wholesale: the delete uses TableCode (0 for a new record) and the
        ' insert uses the saved code from txtCode.
        If ESH_Data.Sql_Command(Me, "Delete from AN_Copy Where Code_ANR=" & TableCode, True, "", Nothing) = False Then GoTo LL
        If ESH_Data.Sql_Command(Me, "Insert into AN_Copy(Code_ANR,Code_TC,Code_User,Matn_ANC) Select " & Val(txtCode.Text) & ",Code_TC,Code_User,Matn_ANC From " & TMP_Ronevesht, True, "", Nothing) = False Then GoTo LL

        ' Attachments are also deleted and re-saved, each file zipped with Pass_Atach. Any failed
        ' save jumps to the rollback.
        If ESH_Data.Sql_Command(Me, "Delete from Atachment.dbo.E_Atach Where ID_Soft = 20 AND Table_Name = 'AN_Recive' AND ID_Data=" & TableCode, True, "", Nothing) = False Then GoTo LL
        For Each File In Z_Atach1.File_Atachs
            If Atach_Save_SQL(Val(txtCode.Text), "AN_Recive", File.FileName, File.ZipByte(Pass_Atach), File.FileType) = False Then GoTo LL
        Next

        If Event_Save(Me, Event_Class.Event_Type.AN_Recive, Val(txtCode.Text)) = False Then GoTo LL

        ' Its result is not checked, and it runs inside the transaction before the commit.
        ESH_Data.Sql_Command(Me, "Drop TABLE " & TMP_Ronevesht, True, "", Nothing)

        Return ESH_Data.Commit_Transaction("AN_RN" & ID_SYS_TMP)
' Reached by any failing step. It rolls everything back and leaves the temporary table in place,
' so a retry still has the copies.
LL:

        Call ESH_Data.RollBack_Transaction(Me, "AN_RN" & ID_SYS_TMP)
        Return False
    End Function

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDabir.Z_Keylost, Z_Mozo.Z_KeyLost
        ' Enter-like navigation: txtDabir moves to txtAtf, Z_Mozo moves to Checkbox1, and
        ' Z_Bimar's own handler below moves to Checkbox2.
        Select Case sender.Name
            Case txtDabir.Name
                txtAtf.Focus()
            Case Z_Mozo.Name
                Checkbox1.Focus()
        End Select
    End Sub
    Private Sub cmdDaftar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDaftar.Click
        ' The database function computes the register number. Val returns 0 for an unset contact
        ' or user ID.
        txtDabir.Text = ESH_Data.Find_Data(Me, "Select dbo.Get_Dabir_Recive('" & Z_Date2.Text & "'," & COM_Security.SelectedIndex & "," & Val(Z_Contact.ID) & "," & Val(Z_User.ID) & ")")
    End Sub
    Private Sub cmd_Ronevesht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Ronevesht.Click
        ' The dialog edits the temporary table directly. After it closes, the caption shows the
        ' new row count, e.g. three copies gives "(3)".
        Dim Fo As New frm_AN_Copy(TMP_Ronevesht)
        Fo.ShowDialog(Me)
        cmd_Ronevesht.Text = "رونوشتها (" & ESH_Data.Find_Data(Me, "Select Count(*) From " & TMP_Ronevesht) & ")"
    End Sub

    Private Sub Checkbox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox1.CheckedChanged, Checkbox2.CheckedChanged
        ' One handler serves both checkboxes and resets both enables, whichever box changed.
        Z_Bimar.Enabled = Checkbox1.Checked
        Z_Ehda.Enabled = Checkbox2.Checked
    End Sub

    Private Sub Z_Bimar_Z_KeyLost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Bimar.Z_KeyLost
        Checkbox2.Focus()
    End Sub
End Class
