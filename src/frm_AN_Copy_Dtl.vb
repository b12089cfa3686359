Imports AltaVia.MdlsPoblic

Public Class frm_AN_Copy_Dtl
    ''' <summary>
    ''' Table name supplied by the caller and spliced into every query this form builds.
    ''' </summary>
    Dim TMP_Ronevesht As String
    ''' <summary>
    ''' Key of the row to edit; a value of zero or less skips loading, so saving inserts a new row.
    ''' </summary>
    Dim Code_ANC As Long
    ''' <summary>
    ''' Set True only by L_data when an existing row is found; S_Data uses it to choose Update over
    ''' Insert.
    ''' </summary>
    Dim Editable As Boolean

#Region " Control ClassName KeyPress_Click  ( Exit_Click , TextBox_KeyPress  ) "
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
  
    ''' <summary>
    ''' IS_User True changes the user picker's caption and form kind; False keeps the designer
    ''' defaults.
    ''' </summary>
    Sub New(ByVal TMP_Ronevesht As String, ByVal IS_User As Boolean, ByVal Code_ANC As Long)
        Me.TMP_Ronevesht = TMP_Ronevesht
        Me.Code_ANC = Code_ANC
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Select Case IS_User
            Case True
                Z_Users.Caption = "پرسنل :"
                Z_Users.Noe_Form = Z_SH.Noe_SMA.User_Setting

            Case False

        End Select
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Code_ANC > 0 Then L_data()
    End Sub

    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Z_Users.Text = "" Then
            ESH_Error.EmptyError(Z_Users, Z_Users.Caption, "")
            Exit Sub
        End If

        ' DialogResult becomes Yes only when the save succeeds, so the caller can tell a row was
        ' written; on failure the form stays open.
        If S_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Users.Z_KeyLost, txtAdd.KeyPress
        ' Only Enter moves focus, stepping from the user picker to the text box and then to the
        ' save button.
        If e.KeyChar <> Chr(13) Then Exit Sub
        Select Case sender.Name
            Case Z_Users.Name : Focus_(txtAdd)
            Case txtAdd.Name : Focus_(CmdSave)
        End Select
    End Sub

#End Region

#Region " Function : ( L_DATA , Find_rec1 , S_DATA , Show_Data , CmdDel_Click , S_Data2 )  " '----------------------------------------------------' 

    Sub L_data()
        ' Fetches the user code column and Matn_ANC for Code_ANC; the returned ID fills the
        ' picker.
        Z_Users.ID = ESH_Data.Find_Dual_Data(Me, "Select " & Z_Users.Name_Code & ",Matn_ANC From " & TMP_Ronevesht & " Where Code_ANC =" & Code_ANC, txtAdd.Text, Nothing, Nothing, Nothing, Nothing)
        ' A missing row leaves ID at zero or less, so Editable stays False and a later save
        ' inserts instead.
        If Z_Users.ID > 0 Then Editable = True
    End Sub

    Private Function S_Data() As Boolean
        If Editable = True Then
            ' Text is trimmed and its single quotes doubled so it fits inside the SQL string
            ' literal; the row is matched by Code_ANC.
            Return ESH_Data.Sql_Command(Me, "Update " & TMP_Ronevesht & " Set " & Z_Users.Name_Code & "= " & Z_Users.ID & ",Matn_ANC='" & txtAdd.Text.Trim.Replace("'", "''") & "'  Where Code_ANC =" & Code_ANC, True, "", Nothing)
        Else
            Return ESH_Data.Sql_Command(Me, "Insert into " & TMP_Ronevesht & " (" & Z_Users.Name_Code & ",Matn_ANC) Values (" & Z_Users.ID & ",'" & txtAdd.Text.Trim.Replace("'", "''") & "')", True, "", Nothing)
        End If
    End Function

#End Region

End Class
