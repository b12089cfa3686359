''' <summary>
''' Edits the backup settings held in the Setting table: folder, auto, sub and client flags, and an
''' optional encrypted password. On load, L_data copies the first row into the controls and decrypts
''' the password into both password boxes. CmdSave validates the entries and calls S_Data, which
''' writes them back with one UPDATE and then calls MDL_Back_UP_Setting. A successful save sets
''' DialogResult to Yes for the caller to test. Enter steps focus through the fields in a fixed
''' order.
''' </summary>
Public Class frm_ST_Back_UP_Setting
    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        L_data()

    End Sub
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Each failed check shows a message or moves focus and returns before anything is written.
        If txt_Dir.Check_Validate = False Then
            Exit Sub
        End If
        ' The folder must exist only when ESH_Data.IS_Server is true; otherwise any text that
        ' passes Check_Validate is accepted.
        If ESH_Data.IS_Server And Not My.Computer.FileSystem.DirectoryExists(txt_Dir.Text) Then
            ESH_Error.MDL_MsgBox("مسير پشتيبان گيري صحيح نمي باشد", , "")
            Call Focus_(txt_Dir)
            Exit Sub
        End If

        '__________________
        If Che_Enc.Checked = True Then
            ' Password checks apply only when encryption is checked; unchecked, the boxes may be
            ' empty or differ.
            If txtPass1.Text = "" Then
                ESH_Error.EmptyError(txtPass1, "رمز عبور")
                Exit Sub
            End If
            If txtPass1.Text <> txtPass2.Text Then
                ESH_Error.MDL_MsgBox("كلمه عبور با تكرار آن يكسان نمي باشد", , "")
                Call Focus_(txtPass1)
                Exit Sub
            End If
        End If
        '____================
        If S_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes

    End Sub
    Public Sub L_data()
        On Error GoTo L0


        Dim cls_Data As New DataSet
        Dim dt As DataTable
        ' If Open_Data reports failure, the controls keep their current values.
        If ESH_Data.Open_Data(Me, cls_Data, "Select * from Setting ", Nothing, "DB") = False Then Exit Sub

        dt = cls_Data.Tables("DB")
        ' An empty Setting table leaves the designer defaults in place.
        If dt.Rows.Count = 0 Then
            Exit Sub
        End If

        txt_Dir.Text = dt.Rows(0).Item("Back_Dir").ToString
        ' The flag columns convert implicitly to Boolean; a value that cannot convert jumps to L0
        ' and the remaining fields stay unloaded.
        Che_Auto.Checked = dt.Rows(0).Item("Back_Auto")
        Che_Sub.Checked = dt.Rows(0).Item("Back_Sub")
        Che_Client.Checked = dt.Rows(0).Item("Back_Client")
        ' Changing Checked here raises CheckedChanged, so the password boxes' Enabled state
        ' follows the stored flag.
        Che_Enc.Checked = dt.Rows(0).Item("Back_Enc")
        txtPass1.Text = ESH_Public.Mdl_DecryptStr(dt.Rows(0).Item("Back_Pass").ToString, MdlsLock.Encript_Back)
        ' Both boxes get the decrypted text so an unchanged password passes the match check on
        ' save.
        txtPass2.Text = txtPass1.Text
        dt = Nothing
        Exit Sub
L0:
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)

    End Sub

    Private Function S_Data() As Boolean
        On Error GoTo L0

        Dim SQL As String = ""
        SQL = " Update Setting Set "


        ' Single quotes are doubled to fit in the SQL literal, e.g. D:\Old's becomes D:\Old''s.
        SQL &= "Back_Dir = '" & Replace(txt_Dir.Text, "'", "''") & "'"
        ' CheckState is written as its number: 0 unchecked, 1 checked.
        SQL &= ",Back_Auto = " & Che_Auto.CheckState
        SQL &= ",Back_Sub = " & Che_Sub.CheckState
        SQL &= ",Back_Client = " & Che_Client.CheckState
        SQL &= ",Back_Enc = " & Che_Enc.CheckState
        ' Encrypted with the same key L_data decrypts with, and stored even when encryption is
        ' unchecked.
        SQL &= ",Back_Pass ='" & Replace(ESH_Public.Mdl_EncryptStr(txtPass1.Text, MdlsLock.Encript_Back), "'", "''") & "'"
        ' On failure the function returns its default False, so the form stays open.
        If ESH_Data.Sql_Command(Me, SQL) = False Then Exit Function
        Call MDL_Back_UP_Setting()
        Return True
L0:
        ' A runtime error shows the error box and the function returns False.
        ESH_Error.Error_Box(Err, Me, "S_Data_" & Me.Text)

    End Function
    Private Sub TextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Dir.KeyPress, Che_Auto.KeyPress, txtPass1.KeyPress, txtPass2.KeyPress, Che_Sub.KeyPress, Che_Enc.KeyPress, _
                Che_Client.KeyPress
        If Not e.KeyChar = Chr(Keys.Enter) Then Exit Sub

        ' Focus order is folder, auto, client, sub, encryption, password, repeat, then Save.
        Select Case sender.name
            Case txt_Dir.Name
                Call Focus_(Che_Auto)
            Case Che_Auto.Name
                Call Focus_(Che_Client)
            Case Che_Client.Name
                Call Focus_(Che_Sub)
            Case Che_Sub.Name
                Call Focus_(Che_Enc)
            Case Che_Enc.Name
                Call Focus_(txtPass1)
            Case txtPass1.Name
                Call Focus_(txtPass2)
            Case txtPass2.Name
                Call Focus_(CmdSave)
        End Select
    End Sub
    Private Sub Che_Enc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Che_Enc.CheckedChanged

        txtPass1.Enabled = Che_Enc.Checked
        txtPass2.Enabled = Che_Enc.Checked

    End Sub
    Private Sub CmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSelect.Click
        Dim Fldr As New FolderBrowserDialog
        On Error GoTo L0
        ' The browser opens at the current text; Cancel leaves txt_Dir unchanged.
        Fldr.SelectedPath = txt_Dir.Text
        If Fldr.ShowDialog = Windows.Forms.DialogResult.OK Then
            txt_Dir.Text = Fldr.SelectedPath
        End If
        Exit Sub
' Errors from the dialog are ignored and the sub ends.
L0:
    End Sub
End Class
