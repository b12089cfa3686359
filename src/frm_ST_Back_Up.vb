''' <summary>
''' Backs up the database to a file whose path the user can edit. On load, L_Data blocks or limits
''' the backup depending on whether this machine is the server and on the encryption setting. It
''' then fills txtDir with the backup folder joined to a name stamped with the date and time.
''' CmdSelect can replace that path through a save dialog, and CmdSave passes the database name and
''' the path to ESH_Back.Back_Data. Back_Db_Name is filled by L_Data, which Name_Dore_Back relies
''' on.
''' </summary>
Public Class frm_ST_Back_Up
    Dim Dore_List() As String
    Private CMD As New SaveFileDialog
    Dim Back_Db_Name As String

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "پشتيبانگيري از اطلاعات"

        L_Data()
    End Sub
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ESH_Public.Mdl_Wait(Me, "در حال پشتيبانگيري...")
        If CmdSave.Enabled = False Then Exit Sub
        ' Whatever txtDir holds at this moment is the target, whether it was typed in or picked in
        ' the dialog.
        ESH_Back.Back_Data(Me, Back_Db_Name, txtDir.Text, True)
        ESH_Public.Mdl_Wait_Remove(Me)
    End Sub
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDir.KeyPress
        ' Only Enter acts; from txtDir it moves focus to the save button.
        If e.KeyChar <> Chr(13) Then Exit Sub
        Select Case sender.name
            Case txtDir.Name : MouseKeybord.Focus_(CmdSave)
        End Select
    End Sub

    Private Sub L_Data()
        CmdSave.Enabled = True
        ' When client backups are off, a non-server machine gets a message and save is disabled.
        If Back_Client = False And ESH_Data.IS_Server = False Then
            ESH_Error.MDL_MsgBox("پشتيبانگيري رمزنگاري شده فقط در سيستم سرور قابل اجرا مي باشد", 1, "", 0)
            CmdSave.Enabled = False : Exit Sub
        End If
        ' On a non-server machine the path cannot be edited. Encrypted backups are refused, and
        ' otherwise the user is warned the path refers to the server.
        If ESH_Data.IS_Server = False Then
            CmdSelect.Enabled = False : txtDir.Enabled = False
            If Back_UP_Enc = True Then
                ESH_Error.MDL_MsgBox("پشتيبانگيري رمزنگاري شده فقط در سيستم سرور قابل اجرا مي باشد", 1, "", 0)
                CmdSave.Enabled = False : Exit Sub
            Else
                ESH_Error.MDL_MsgBox("مسير پشتيبانگيري فقط در سرور قابل تغيير است" _
                & vbNewLine & "در صورت صحيح بودن مسير در سرور،  فايل پشتيبان در سرور ذخيره مي شود", 0, "", 0)
            End If
        End If
        CMD.InitialDirectory = Back_UP_Dir
        Dim Back_Dir As String = Nothing
        Back_Db_Name = ESH_Data.db_Name
        Back_Dir = CMD.InitialDirectory
        If Back_UP_Sub = True And CMD.InitialDirectory = Back_UP_Dir Then Back_Dir = Back_UP_Dir

        ' The folder and the name are joined with a separator, whether or not the folder ends with one.
        txtDir.Text = IO.Path.Combine(Back_Dir, Name_Dore_Back())
    End Sub
    Private Function Name_Dore_Back() As String
        ' Plain backups get ".BAK" and encrypted ones get ".EBF".
        Dim exB As String = ".BAK"
        If Back_UP_Enc = True Then exB = ".EBF"
        ' Slashes become "_" in the name and "-" in the date; hour and minute are not zero-padded,
        ' so "Db/A" at 9:05 gives "Db_A(date_9-5).BAK" (or ".EBF" when encrypted).
        Name_Dore_Back = Replace(Back_Db_Name, "/", "_") & "(" & Replace(MeDate, "/", "-") _
         & "_" & Now.Hour & "-" & Now.Minute & ")" & exB
    End Function
    Private Sub CmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSelect.Click
        ' Any error in the dialog setup or display jumps to L0 and ends the handler without a
        ' message.
        On Error GoTo L0
        Dim Name = Name_Dore_Back()
        CMD.CreatePrompt = False : CMD.CheckFileExists = False
        CMD.CheckPathExists = True
        CMD.OverwritePrompt = True : CMD.FileName = IO.Path.Combine(Back_UP_Dir, Name)
        CMD.Filter = "Sytetia BackUp File|*.*"
        CMD.Title = "پشتيبانگيري از اطلاعات"
        ' The dialog is shown between a language switch to 1033 and one back to 1065.
        ESH_Public.Mdl_Chang_Lang(1033)
        Dim Ans As DialogResult = CMD.ShowDialog
        ' Cancelling leaves the current path in txtDir.
        If Ans = Windows.Forms.DialogResult.OK Then txtDir.Text = CMD.FileName
        ESH_Public.Mdl_Chang_Lang(1065) : Exit Sub
L0:
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        subMain.MDL_Form_Load(Me, frm_ST_Back_UP_Setting, True, True)
    End Sub
End Class
