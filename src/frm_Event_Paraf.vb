''' <summary>
''' Modal dialog that copies an existing event into a new referral row for a chosen user, with the
''' entered text. The constructor shows the form over the caller before it returns. It sets the
''' ByRef flag to True only when the dialog ends with Yes. Save checks both inputs, then S_Data
''' inserts the copy and updates its status.
''' </summary>
Public Class frm_Event_Paraf
    Public TableCode As String
    Public TableName As String
    Private ID_Event_G As Int64
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        ' Closing here never yields Yes, so the caller's flag keeps whatever value it had.
        Dispose()
    End Sub
    Public Sub New(ByVal Meform As Windows.Forms.Form, ByVal ID_Event_G As Int64, ByRef IS_Save As Boolean)
        Me.ID_Event_G = ID_Event_G
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Dim D As Windows.Forms.DialogResult = ShowDialog(Meform)
        If D = System.Windows.Forms.DialogResult.Yes Then
            IS_Save = True
        End If
    End Sub
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Z_Users.Text = "" Then
            ESH_Error.EmptyError(Z_Users, Z_Users.Caption, "")
            Exit Sub
        End If
        If txtMatn.Text.Trim = "" Then
            ESH_Error.EmptyError(txtMatn, Label3.Text, "")
            Exit Sub
        End If
        If S_Data() = True Then
            ' Setting DialogResult ends ShowDialog in the constructor, which then sets IS_Save.
            DialogResult = System.Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Private Sub Z_Users_Z_KeyLost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Users.Z_KeyLost
        txtMatn.Focus()
    End Sub

    Private Function S_Data() As Boolean
        Dim SQL As String = " Insert into E_Event (Code_User,Noe_Event,Status_Event,Date_Event,Code_ANS,Code_ANR,Code_Mail,Code_Gharar,Code_Jalase,Code_S_Jalase,Code_SP,ID_RCV,ID_Event_G,Matn_Event) "
        ' The copy takes the source's ID_Event as its ID_Event_G. For source 120, the new row gets
        ' ID_Event_G 120, which lets the update below find it.
        SQL &= " Select " & Val(Z_Users.ID) & "," & 50 & ",Status_Event,Getdate(),Code_ANS,Code_ANR,Code_Mail,Code_Gharar,Code_Jalase,Code_S_Jalase,Code_SP,ID_RCV,ID_Event,'" & txtMatn.Text.Trim.Replace("'", "''") & "' From E_Event Where ID_Event = " & ID_Event_G
        If Not ESH_Data.Sql_Command(Me, SQL, True, "", Nothing) Then Return False
        ' The copied status is the original's (already seen); the referral waits (1) for its user's log-in.
        Using Cmd As New SqlClient.SqlCommand("Update E_Event Set Status_Event = 1 Where ID_Event = (Select Max(ID_Event) From E_Event Where ID_Event_G = @G)", ESH_Data.Con)
            Cmd.Parameters.Add("@G", SqlDbType.Int).Value = ID_Event_G
            ' True only when a row in that group was updated.
            Return Cmd.ExecuteNonQuery() > 0
        End Using
    End Function
End Class
