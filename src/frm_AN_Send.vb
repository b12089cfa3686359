' Edits one AN_Send record together with its copy list, an embedded Office document and its
' attachments. On load a per-form temporary table is created to hold copy entries. If an existing
' code was passed, L_data fills the controls and seeds that table from AN_Copy; otherwise a new
' code comes from Max_Data. The copy dialog works only on the temporary table, and S_Data later
' writes the main row, replaces the AN_Copy, AN_Docs and attachment rows inside one named
' transaction, and drops the temporary table before committing.
Imports System.ComponentModel
Imports ESH.Public
Imports ESH.Data
Imports ESH.Tools
Imports System.Windows.Forms
Imports System.Data
Imports ESH.Error
Imports AltaVia.subMain
Imports ESH.HardLock

Public Class frm_AN_Send
    Inherits ESH.Tools.Form

    ''' <summary>
    ''' Key of the AN_Send row being edited, stored as text and read back through Val; zero means a
    ''' new record, and L_data runs only when it is above zero.
    ''' </summary>
    Public TableCode As String
    Public TableName As String
 

    ''' <summary>
    ''' Set only when L_data actually finds the row, and decides whether S_Data builds an Update or
    ''' an Insert.
    ''' </summary>
    Private EditMode As Boolean = False

    ''' <summary>
    ''' Key given to both Mdl_EncryptStr and Mdl_DecryptStr for the document passwords, so stored
    ''' G_ID values can only be read back with this same value.
    ''' </summary>
    Private Encrypt_Word As String = "<ENCRYPTION_KEY>"
    ''' <summary>
    ''' Name of the temporary copy table created in Frm_Load and shared by L_data, the copy dialog,
    ''' the copy counter and S_Data.
    ''' </summary>
    Private TMP_Ronevesht As String

    Sub CmdExit_Click(sender As System.Object, e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' TableCode is assigned before InitializeComponent, converting the Long to text. Save_Visible
    ''' sets the starting visibility of the save button, but L_data may hide or show it again.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0, Optional Save_Visible As Boolean = True)

        ' This call is required by the designer.
        Me.TableCode = TableCode
        InitializeComponent()

        CmdSave.Visible = Save_Visible

    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both combo boxes start at index 0, so new records save with index 0 unless changed.
        COM_Fori.SelectedIndex = 0
        COM_Security.SelectedIndex = 0

        Z_Date1.Text = MeDate


        TMP_Ronevesht = ESH_Public.Get_TMP_Name("Copy", True)
        ' The temporary table must exist before L_data runs, because L_data inserts the stored
        ' copy rows into it; its columns match those copied to and from AN_Copy.
        ESH_Data.Sql_Command(Me, "CREATE TABLE " + TMP_Ronevesht + " ([Code_ANC] [int] IDENTITY(1,1) NOT NULL,[Code_User] [int] NULL,[Code_TC] [Smallint] NULL,[Matn_ANC] Varchar(50) Not null) ON [PRIMARY]", True, "", Nothing)

        If TableCode > 0 Then
            L_data()
        Else
            txtCode.Text = ESH_Data.Max_Data(Me, "AN_Send", "Code_ANS", 1)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both checkboxes, so either change refreshes the enabled state of both
    ''' pickers.
    ''' </summary>
    Private Sub Checkbox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox2.CheckedChanged, Checkbox1.CheckedChanged
        Z_Bimar.Enabled = Checkbox1.Checked
        Z_Ehda.Enabled = Checkbox2.Checked
    End Sub

    ''' <summary>
    ''' Validation stops at the first failing control. Z_Bimar and Z_Ehda are checked only when
    ''' their checkbox is ticked, because S_Data writes Null for them otherwise.
    ''' </summary>
    Sub CmdSave_Click(sender As System.Object, e As System.EventArgs) Handles CmdSave.Click

        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If Z_User_1.Check_Validate = False Then Exit Sub
        If Z_Contact.Check_Validate = False Then Exit Sub
        If Z_Noe_Send.Check_Validate = False Then Exit Sub

        If Z_User_2.Check_Validate = False Then Exit Sub
        If Z_Mozo.Check_Validate = False Then Exit Sub

        If Checkbox1.Checked = True Then
            If Z_Bimar.Check_Validate = False Then Exit Sub
        End If
        If Checkbox2.Checked = True Then
            If Z_Ehda.Check_Validate = False Then Exit Sub
        End If


        ESH_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")


        ' DialogResult is set to Yes only when S_Data succeeds; the wait message is removed on
        ' both paths.
        If S_Data() = True Then
            ESH_Public.Mdl_Wait_Remove(Me)

            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
        ESH_Public.Mdl_Wait_Remove(Me)

    End Sub

    ''' <summary>
    ''' Save is hidden first and shown again only if the current user matches Code_User_D,
    ''' Code_User_E or Code_User of the loaded row, overriding the constructor's Save_Visible.
    ''' </summary>
    Sub L_data()

        On Error GoTo L0

        CmdSave.Visible = False

        Dim Table_Send = New DataTable

        ' When the query fails or returns no row, the method exits with save hidden and EditMode
        ' still False.
        If ESH_Data.Open_Data(Me, Table_Send, "Select * from AN_Send Where Code_ANS = " & Val(TableCode), True) = False Then Exit Sub

        With Table_Send
            If .Rows.Count = 0 Then Exit Sub
            EditMode = True

            txtCode.Text = .Rows(0).Item("Code_ANS").ToString
            txtDabir.Text = .Rows(0).Item("Code_Dabir").ToString
            Z_Date1.Text = .Rows(0).Item("Date_ANS")
            COM_Fori.SelectedIndex = .Rows(0).Item("Foriat_ANS")
            COM_Security.SelectedIndex = .Rows(0).Item("Security_ANS")

            Z_User_1.ID = .Rows(0).Item("Code_User_D")
            txtAtf.Text = .Rows(0).Item("Atf").ToString
            ' Code_M and Code_EH hold Null when their checkbox was off at save time, so they go
            ' through Null_Load. The checkboxes are then ticked only when the loaded ID is above
            ' zero.
            Z_Bimar.ID = ESH_Public.Null_Load(.Rows(0).Item("Code_M"))


            Z_Contact.ID = .Rows(0).Item("Code_TC")
            txtPeyro.Text = .Rows(0).Item("Peyro").ToString
            Z_Ehda.ID = ESH_Public.Null_Load(.Rows(0).Item("Code_EH"))

            Z_User_2.ID = .Rows(0).Item("Code_User_E")
            Z_Mozo.ID = .Rows(0).Item("Code_SL_Mozo")
            Z_Noe_Send.ID = .Rows(0).Item("Code_SL_Noe_Send")

            txtMatn.Text = .Rows(0).Item("KeyMatn").ToString


            If Z_Bimar.ID > 0 Then Checkbox1.Checked = True

            If Z_Ehda.ID > 0 Then Checkbox2.Checked = True


            If Z_User_1.ID = ESH_User.z_User.Code_User Then CmdSave.Visible = True
            If Z_User_2.ID = ESH_User.z_User.Code_User Then CmdSave.Visible = True

            If .Rows(0).Item("Code_User") = ESH_User.z_User.Code_User Then CmdSave.Visible = True


        End With

        ESH_Public.Mdl_Wait(Me, "لطفا چند لحظه صبر كنيد...")

        ' Stored copy rows are copied into the temporary table so the copy dialog edits a working
        ' set; AN_Copy itself changes only inside S_Data.
        ESH_Data.Sql_Command(Me, "Insert into " + TMP_Ronevesht + " (Code_TC,Code_User,Matn_ANC) Select Code_TC,Code_User,Matn_ANC From AN_Copy Where Code_ANS = " & Val(TableCode), True, "", Nothing)

        cmd_Ronevesht.Text = "رونوشتها (" & ESH_Data.Find_Data(Me, "Select Count(*) From " + TMP_Ronevesht) & ")"

        Dim T_Wordes = New DataTable

        ' If the document cannot be read, save stays hidden. S_Data deletes AN_Docs before
        ' Save_Word, and Save_Word writes nothing when no document is open, so saving now would
        ' drop the stored document.
        If ESH_Data.Open_Data(Me, T_Wordes, "Select Data,G_ID from AN_Docs Where Code_ANS = " & Val(TableCode), True) = False Then
            CmdSave.Visible = False
            ESH_Public.Mdl_Wait_Remove(Me)
            Exit Sub
        End If
        If T_Wordes.Rows.Count > 0 Then
            On Error GoTo L0
            ' G_ID holds the read and write passwords joined by CrLf and encrypted, as Save_Word
            ' writes them. Errors from here on reach L0.
            Dim KeyS() As String = Split(ESH_Public.Mdl_DecryptStr(T_Wordes.Rows(0).Item("G_ID"), Encrypt_Word), vbCrLf)

            ' Index 0 is the read password and index 1 the write password, the same order
            ' Save_Word joins them in.
            Z_Office1.Read_Pass = KeyS(0)
            Z_Office1.Write_Pass = KeyS(1)

            ' Item(0) is the Data column because the query lists Data first.
            Z_Office1.Load_From_Byte(T_Wordes.Rows(0).Item(0))

        End If

        Dim Atachs() = Mdls_Andikator.Atach_Load_SQL(Me, TableCode, "AN_Send")

        Z_Atach1.Load_Atach(Atachs)

        ESH_Public.Mdl_Wait_Remove(Me)
        Exit Sub
' Any error after On Error hides save, clears the wait message and reports the error under the
' form's title.
L0:
        CmdSave.Visible = False
        ESH_Public.Mdl_Wait_Remove(Me)
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")

    End Sub

    ''' <summary>
    ''' Text fields are sent as parameters, while numeric IDs and combo indexes are concatenated.
    ''' The Insert is positional, so its values must follow AN_Send's column order; its ",1,1" fills
    ''' two columns where the Update sets only BGN. After the main row, the related tables are
    ''' replaced in order, and any failure jumps to L_NO.
    ''' </summary>
    Private Function S_Data() As Boolean

        Dim Sql As String = ""
        If EditMode = True Then
            Sql = " Update AN_Send Set "
            Sql &= " Code_ANS = " & Val(txtCode.Text)
            Sql &= ",Code_Dabir = @Code_Dabir"
            Sql &= ",Date_ANS = @Date_ANS"
            Sql &= ",Foriat_ANS =" & COM_Fori.SelectedIndex
            Sql &= ",Security_ANS =" & COM_Security.SelectedIndex
            Sql &= ",Code_User_D =" & Z_User_1.ID
            Sql &= ",Atf = @Atf"
            ' For example, with Checkbox1 ticked and Z_Bimar.ID 42 this appends ",Code_M =42";
            ' unticked, it appends ",Code_M =Null".
            Sql &= ",Code_M =" & IIf(Checkbox1.Checked = True, Z_Bimar.ID, "Null")
            Sql &= ",Code_TC =" & Z_Contact.ID
            Sql &= ",Peyro = @Peyro"
            Sql &= ",Code_EH =" & IIf(Checkbox2.Checked = True, Z_Ehda.ID, "Null")
            Sql &= ",Code_User_E =" & Z_User_2.ID
            Sql &= ",Code_SL_Mozo =" & Z_Mozo.ID
            Sql &= ",Code_SL_Noe_Send =" & Z_Noe_Send.ID
            Sql &= ",KeyMatn = @KeyMatn"
            Sql &= ",Code_User =" & ESH_User.z_User.Code_User
            Sql &= ",BGN = 1"
            Sql &= ",Date_Edit = GetDate()"

            Sql &= ",Save_Setting=" & Save_Setting
            Sql &= " Where Code_ANS =" & Val(TableCode)

        Else
            Sql = "Insert into AN_Send values("
            Sql &= " " & Val(txtCode.Text)
            Sql &= ",@Code_Dabir"
            Sql &= ",@Date_ANS"
            Sql &= "," & COM_Fori.SelectedIndex
            Sql &= "," & COM_Security.SelectedIndex
            Sql &= "," & Z_User_1.ID
            Sql &= ",@Atf"
            Sql &= "," & IIf(Checkbox1.Checked = True, Z_Bimar.ID, "Null")
            Sql &= "," & Z_Contact.ID
            Sql &= ",@Peyro"
            Sql &= "," & IIf(Checkbox2.Checked = True, Z_Ehda.ID, "Null")
            Sql &= "," & Z_User_2.ID
            Sql &= "," & Z_Mozo.ID
            Sql &= "," & Z_Noe_Send.ID
            Sql &= ",@KeyMatn"
            Sql &= "," & ESH_User.z_User.Code_User
            Sql &= ",1,1"
            Sql &= ",GetDate()"
            Sql &= "," & Save_Setting
            Sql &= ")"
        End If

        Dim Sqlcmd As New System.Data.SqlClient.SqlCommand(Sql)
        Sqlcmd.Parameters.Add("@Code_Dabir", SqlDbType.VarChar).Value = txtDabir.Text.Trim
        Sqlcmd.Parameters.Add("@Date_ANS", SqlDbType.VarChar).Value = Z_Date1.Text
        Sqlcmd.Parameters.Add("@Atf", SqlDbType.VarChar).Value = txtAtf.Text
        Sqlcmd.Parameters.Add("@Peyro", SqlDbType.VarChar).Value = txtPeyro.Text
        Sqlcmd.Parameters.Add("@KeyMatn", SqlDbType.VarChar).Value = txtMatn.Text.Trim
        Sqlcmd.CommandType = CommandType.Text

        ' The same transaction name, built from ID_SYS_TMP, must be used for commit and rollback.
        ' If the transaction cannot begin, nothing is written.
        Dim Save_Tanaksh As Boolean = ESH_Data.Begin_Transaction("AN_SN" & ID_SYS_TMP)
        If Save_Tanaksh = False Then Return False

        If Exec_Command(Sqlcmd) = False Then GoTo L_NO


        ' Old copy rows are deleted by the old key (TableCode, 0 for a new record) and reinserted
        ' under txtCode, so a changed code moves the copy rows with the record.
        If ESH_Data.Sql_Command(Me, "Delete from AN_Copy Where Code_ANS=" & Val(TableCode), True, "", Nothing) = False Then GoTo L_NO

        If ESH_Data.Sql_Command(Me, "Insert into AN_Copy(Code_ANS,Code_TC,Code_User,Matn_ANC) Select " & Val(txtCode.Text) & ",Code_TC,Code_User,Matn_ANC From " + TMP_Ronevesht, True, "", Nothing) = False Then GoTo L_NO

        If ESH_Data.Sql_Command(Me, "Delete from AN_Docs Where Code_ANS=" & Val(TableCode), True, "", Nothing) = False Then GoTo L_NO

        If Save_Word(Val(txtCode.Text)) = False Then GoTo L_NO
        ' Attachments for this form are told apart by ID_Soft 20 and Table_Name 'AN_Send', and are
        ' also deleted by the old key and re-saved under the new one.
        If ESH_Data.Sql_Command(Me, "Delete from Atachment.dbo.E_Atach Where ID_Soft = 20 AND Table_Name = 'AN_Send' AND ID_Data=" & Val(TableCode), True, "", Nothing) = False Then GoTo L_NO

        Dim Atach As ESH.Tools.Z_Atach.File_Atach

        For Each Atach In Z_Atach1.File_Atachs
            ' Each attachment is zipped with Pass_Atach; the first failed save rolls back the
            ' whole transaction.
            If Mdls_Andikator.Atach_Save_SQL(Val(txtCode.Text), "AN_Send", Atach.FileName, Atach.ZipByte(Pass_Atach), Atach.FileType) = False Then GoTo L_NO
        Next

        If Event_Save(Me, Event_Class.Event_Type.AN_Send, Val(txtCode.Text)) = False Then GoTo L_NO

        ' The temporary table is dropped before commit, and the result of the drop is not checked.
        ESH_Data.Sql_Command(Me, "Drop TABLE " + TMP_Ronevesht, True, "", Nothing)

        Return ESH_Data.Commit_Transaction("AN_SN" & ID_SYS_TMP)

L_NO:       ESH_Data.RollBack_Transaction(Me, "AN_SN" & ID_SYS_TMP)

            Return False

    End Function

    ''' <summary>
    ''' Runs the command on the shared connection; errors are shown and turned into False so S_Data
    ''' rolls back.
    ''' </summary>
    Private Function Exec_Command(ByVal Sqlcmd As System.Data.SqlClient.SqlCommand) As Boolean
        Sqlcmd.Connection = ESH_Data.Con
        Try
            Sqlcmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            ESH_Error.Error_Box(ex, Nothing, True, "", Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True without writing when no document is open. Otherwise it joins the read and write
    ''' passwords with CrLf, encrypts them into G_ID, and stores the document bytes as a binary
    ''' parameter. KeyExport stays Nothing, so it is written as an empty quoted string.
    ''' </summary>
    Public Function Save_Word(ByVal ID_Data As Long) As Boolean

        Dim KeyExport As String = Nothing

        If Z_Office1.xOffice.IsOpened = False Then Return True

        Dim K As String = Z_Office1.Read_Pass & vbCrLf & Z_Office1.Write_Pass

        K = ESH_Public.Mdl_EncryptStr(K, Encrypt_Word)

        Dim ComLine As String = "insert into AN_Docs (Code_ANS,Date_Edit,KeyExport,G_ID,Data) values (" & ID_Data & ",Getdate(),'" & KeyExport & "','" & K & "',@Data)"

        Dim Sqlcmd As New System.Data.SqlClient.SqlCommand(ComLine)

        Sqlcmd.Parameters.Add("@Data", SqlDbType.Binary).Value = Z_Office1.Save_Byte

        Sqlcmd.CommandType = CommandType.Text
        Sqlcmd.Connection = ESH_Data.Con

        Try
            Sqlcmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            ESH_Error.Error_Box(ex, Nothing, True, "", Nothing)
            Return False
        Finally

        End Try

    End Function

    ''' <summary>
    ''' When txtDabir's key-lost event fires, focus moves on to the date field.
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDabir.Z_Keylost
        Select Case sender.Name
            Case txtDabir.Name
                Z_Date1.Focus()

        End Select

    End Sub


    Private Sub cmdDaftar_Click(sender As System.Object, e As System.EventArgs) Handles cmdDaftar.Click
        ' Single quotes in the date are doubled before it goes into the SQL text; the contact and
        ' the second user are passed through Val.
        txtDabir.Text = ESH_Data.Find_Data(Me, "Select dbo.Get_Dabir_Send('" & Z_Date1.Text.Replace("'", "''") & "'," & COM_Security.SelectedIndex & "," & Val(Z_Contact.ID) & "," & Val(Z_User_2.ID) & ")")
    End Sub

    ''' <summary>
    ''' The copy dialog edits the temporary table directly, so the count is read again after the
    ''' dialog closes.
    ''' </summary>
    Private Sub cmd_Ronevesht_Click(sender As System.Object, e As System.EventArgs) Handles cmd_Ronevesht.Click

        Dim FRM = New frm_AN_Copy(TMP_Ronevesht)

        FRM.ShowDialog(Me)
        cmd_Ronevesht.Text = "رونوشتها (" & ESH_Data.Find_Data(Me, "Select Count(*) From " + TMP_Ronevesht) & ")"
    End Sub

    Private Sub cmdKartex_Click(sender As Object, e As EventArgs) Handles cmdKartex.Click
        ' The card form opens only when a Z_Bimar entry is selected.
        If Z_Bimar.ID = 0 Then Exit Sub
        MDL_Form_Load(Me, New frm_Kartex(Me, Z_Bimar.ID), True, True)
    End Sub

    Private Sub Z_Bimar_Z_KeyLost(sender As Object, e As KeyPressEventArgs) Handles Z_Bimar.Z_KeyLost
        Z_Contact.Focus()
    End Sub
End Class
