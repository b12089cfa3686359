Imports System.Data.SqlClient

Module MdlUser

    ''' <summary>
    ''' The screens among the Short_z_Obj entries: those MDL_Short_Load registers as visible.
    ''' Kept at the first log-in, before Visible turns into the user's permission.
    ''' </summary>
    Public Short_IS_Menu() As Boolean

    ''' <summary>
    ''' Log-in: the user row whose name (or, when a number is given, whose code) matches and whose
    ''' password, decrypted with Encript_Pass, is the one typed. Its level and permissions become
    ''' those of the session: every registered entry of Short_z_Obj is visible only if its id is in
    ''' the user's permission lists (En_H, EN_M, EN_S, PLW: ids separated by spaces).
    ''' </summary>
    Public Function Mdl_UserCheck(ByVal MeForm As Form, ByVal User_Name As String, ByVal Pass As String) As Boolean

        If Pass = "" Then Return False
        Dim DT As New DataTable
        Try
            Dim Cmd As New SqlCommand("Select Code_User,Name_User,ID_S,LVU,En_H,EN_M,EN_S,PLW From User_Setting Where Name_User = @Name Or Code_User = @Code", ESH_Data.Con)
            Cmd.Parameters.Add("@Name", SqlDbType.VarChar).Value = User_Name
            Cmd.Parameters.Add("@Code", SqlDbType.Int).Value = If(IsNumeric(User_Name), CInt(User_Name), -1)
            Dim DA As New SqlDataAdapter(Cmd)
            DA.Fill(DT)
        Catch ex As Exception
            ESH_Error.Error_Box(ex, MeForm, True, "", Nothing)
            Return False
        End Try

        For Each R As DataRow In DT.Rows
            If ESH_Public.Mdl_DecryptStr(R("ID_S").ToString, Encript_Pass) <> Pass Then Continue For

            Dim Level As Integer = Val(ESH_Public.Mdl_DecryptStr(R("LVU").ToString, Encript_Level))
            Dim Ids As New List(Of String)
            For Each Col As String In {"En_H", "EN_M", "EN_S", "PLW"}
                Ids.AddRange(Split(ESH_Public.Mdl_DecryptStr(R(Col).ToString, Encript_Level), " "))
            Next

            ' Ids 1 to 220: the permission pages of frm_ST_User.
            If Short_IS_Menu Is Nothing Then
                ReDim Short_IS_Menu(220)
                For i As Integer = 1 To 220
                    Short_IS_Menu(i) = ESH_User.Short_z_Obj(i).zName <> vbNullString AndAlso ESH_User.Short_z_Obj(i).Visible
                Next
            End If
            For i As Integer = 1 To 220
                If ESH_User.Short_z_Obj(i).zName <> vbNullString Then ESH_User.Short_z_Obj(i).Visible = Ids.Contains(CStr(i))
            Next

            ESH_User.Set_User(R("Code_User"), R("Name_User").ToString, Level)
            ESH_Public.User_Log(ESH.Public.User.ZS_User_Log.Login, Nothing, Nothing)
            Return True
        Next

        Return False

    End Function

    ''' <summary>
    ''' The third wrong log-in ends the program.
    ''' </summary>
    Public Sub Mdl_TryUser()
        ESH_Error.MDL_MsgBox("اطلاعات كاربري سه بار اشتباه وارد شد، برنامه بسته مي شود", ESH.Error.ESH_Error.Noe_Msgbox.Critical, "امنيت برنامه")
        ESH_Lock.Logout()
        End
    End Sub

    ''' <summary>
    ''' Handler of ESH_Public.User_Log_Event: one row of the user-operation log (User_Opr) for the
    ''' logged-in user on this computer.
    ''' </summary>
    Public Sub Amval_User_Log(ByVal Noe As ESH.Public.User.ZS_User_Log, ByVal Matn As String)
        Dim Cmd As New SqlCommand("Insert Into User_Opr (Code_User,DTF,Name_Com,Noe_SU,Time_SU,Code_SU,Matn_SU) Values (@Code_User,@DTF,@Name_Com,@Noe_SU,getdate(),0,@Matn_SU)", ESH_Data.Con)
        Cmd.Parameters.Add("@Code_User", SqlDbType.Int).Value = ESH_User.z_User.Code_User
        Cmd.Parameters.Add("@DTF", SqlDbType.VarChar).Value = ESH_Date.Mdl_Date_Load(Now)
        Cmd.Parameters.Add("@Name_Com", SqlDbType.VarChar).Value = ComputerName & ""
        Cmd.Parameters.Add("@Noe_SU", SqlDbType.TinyInt).Value = CInt(Noe)
        Cmd.Parameters.Add("@Matn_SU", SqlDbType.VarChar).Value = Matn & ""
        ESH_Data._Save_Command(frm_ST_Load, Cmd)
    End Sub

End Module
