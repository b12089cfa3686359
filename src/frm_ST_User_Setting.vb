Imports System.Data.SqlClient

''' <summary>
''' The logged-in user changes his name and password. The current password is asked and checked
''' first; the new one is stored as frm_ST_User stores it (ID_S encrypted with Encript_Pass).
''' </summary>
Public Class frm_ST_User_Setting

    ''' <summary>x: as the menu passes it (0; optional for the shortcut panel); the form always edits the logged-in user.</summary>
    Public Sub New(Optional ByVal x As Integer = 0)
        InitializeComponent()
        txtName.Text = ESH_User.z_User.Name_User
    End Sub

    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not txtName.Check_Validate() OrElse Not txtPass_Old.Check_Validate() OrElse Not txtPass.Check_Validate() Then Exit Sub
        Dim Code As Integer = ESH_User.z_User.Code_User
        Dim dt As DataTable = Z_Select.Get_Table(Me, "Select ID_S From User_Setting Where Code_User = @p0", Code)
        If dt.Rows.Count = 0 OrElse ESH_Public.Mdl_DecryptStr(dt.Rows(0)(0).ToString, Encript_Pass) <> txtPass_Old.Text Then
            ESH_Error.MDL_MsgBox("كلمه عبور فعلي صحيح نمي باشد", ESH.Error.ESH_Error.Noe_Msgbox.OKOnly)
            txtPass_Old.Focus()
            Exit Sub
        End If
        If txtPass.Text <> txtPass2.Text Then
            ESH_Error.MDL_MsgBox("كلمه عبور با تكرار آن يكسان نمي باشد", ESH.Error.ESH_Error.Noe_Msgbox.OKOnly)
            txtPass.Focus()
            Exit Sub
        End If
        Dim Cmd As New SqlCommand("Update User_Setting Set Name_User = @Name, Pass = @Pass, ID_S = @ID_S Where Code_User = @Code", ESH_Data.Con)
        Cmd.Parameters.Add("@Name", SqlDbType.VarChar).Value = txtName.Text.Trim
        Cmd.Parameters.Add("@Pass", SqlDbType.VarChar).Value = ESH_Public.Mdl_EncryptStr(MeDate, Now)
        Cmd.Parameters.Add("@ID_S", SqlDbType.VarChar).Value = ESH_Public.Mdl_EncryptStr(txtPass.Text, Encript_Pass)
        Cmd.Parameters.Add("@Code", SqlDbType.Int).Value = Code
        If Not ESH_Data._Save_Command(Me, Cmd) Then Exit Sub
        ' As frm_ST_User does for its own user: the session takes the new name.
        Mdl_UserCheck(Me, Code, txtPass.Text)
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

End Class
