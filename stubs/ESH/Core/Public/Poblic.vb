' Stands in for the general helpers of the maker's ESH library (the ESH_Public object): company header,
' text encryption, work-table names, the user-operation log event, the wait panel, key filters, input language.
Imports System.Globalization
Imports System.Security.Cryptography
Imports System.Text

Namespace ESH.[Public]

    Public Class Poblic

        Public Enum Zen_Noe_Lang
            Fa = 1065
            En = 1033
        End Enum

        ' The user object of the program (set by ESH.Tools.Set_New); also gives ESH_Public.User.ZS_User_Levle.
        Public User As New User

        Public Property Company_Name As String = ""
        Public Property Company_Desc As String = ""
        Public Property Company_ADD As String = ""
        Public Property Company_Logo As Image

        ''' <summary>Raised by User_Log; the program writes the user-operation row in its handler.</summary>
        Public Event User_Log_Event(ByVal Noe As User.ZS_User_Log, ByVal Matn As String)

        Public Sub User_Log(ByVal Noe As User.ZS_User_Log, ByVal Code As Object, ByVal Matn As Object)
            RaiseEvent User_Log_Event(Noe, CStr(Null_Load(Matn)))
        End Sub

        ''' <summary>DBNull and Nothing become Nothing (so "" as text, 0 as a number: frm_C_Peyvand compares it with 0); any other value is returned as it is.</summary>
        Public Function Null_Load(ByVal Value As Object) As Object
            If Value Is Nothing OrElse IsDBNull(Value) Then Return Nothing
            Return Value
        End Function

        ''' <summary>A new unique name for a work table (Is_Table) or a work view, starting with Name.</summary>
        Public Function Get_TMP_Name(ByVal Name As String, Optional ByVal Is_Table As Boolean = False) As String
            Return Name & If(Is_Table, "T_", "V_") & Guid.NewGuid.ToString("N")
        End Function

        ' TripleDES (ECB, PKCS7) keyed by the MD5 of the key text; decrypting bad data gives Nothing.
        Friend Shared Function Crypt(ByVal Data() As Byte, ByVal Key As String, ByVal Encrypt As Boolean) As Byte()
            Using Md5 As MD5 = MD5.Create, Des As New TripleDESCryptoServiceProvider
                Des.Key = Md5.ComputeHash(Encoding.UTF8.GetBytes(Key))
                Des.Mode = CipherMode.ECB
                Des.Padding = PaddingMode.PKCS7
                Try
                    Using T As ICryptoTransform = If(Encrypt, Des.CreateEncryptor, Des.CreateDecryptor)
                        Return T.TransformFinalBlock(Data, 0, Data.Length)
                    End Using
                Catch ex As Exception
                    Return Nothing
                End Try
            End Using
        End Function

        Private Shared Function Key_Text(ByVal Key As Object) As String
            If TypeOf Key Is Date Then Return CDate(Key).ToString("yyyy/MM/dd HH:mm:ss", CultureInfo.InvariantCulture)
            Return Null_Text(Key)
        End Function

        Private Shared Function Null_Text(ByVal Value As Object) As String
            If Value Is Nothing OrElse IsDBNull(Value) Then Return ""
            Return CStr(Value)
        End Function

        Public Function Mdl_EncryptStr(ByVal Text As Object, ByVal Key As Object) As String
            Dim T As String = Null_Text(Text)
            If T = "" Then Return ""
            Return Convert.ToBase64String(Crypt(Encoding.UTF8.GetBytes(T), Key_Text(Key), True))
        End Function

        Public Function Mdl_DecryptStr(ByVal Text As Object, ByVal Key As Object) As String
            Dim T As String = Null_Text(Text), B() As Byte
            If T = "" Then Return ""
            Try
                B = Crypt(Convert.FromBase64String(T), Key_Text(Key), False)
            Catch ex As FormatException
                Return ""
            End Try
            If B Is Nothing Then Return ""
            Return Encoding.UTF8.GetString(B)
        End Function

        ''' <summary>Shows Text in a small panel in the middle of MeForm until Mdl_Wait_Remove.</summary>
        Public Sub Mdl_Wait(ByVal MeForm As Form, ByVal Text As String)
            If MeForm Is Nothing Then Exit Sub
            Mdl_Wait_Remove(MeForm)
            Dim L As New Label With {.Name = "ESH_Wait", .Text = Text, .AutoSize = False, .Size = New Size(260, 50), _
                .TextAlign = ContentAlignment.MiddleCenter, .BorderStyle = BorderStyle.FixedSingle, _
                .BackColor = Color.LightYellow, .RightToLeft = RightToLeft.Yes}
            L.Location = New Point(Math.Max(0, (MeForm.ClientSize.Width - L.Width) \ 2), Math.Max(0, (MeForm.ClientSize.Height - L.Height) \ 2))
            MeForm.Controls.Add(L)
            L.BringToFront()
            MeForm.Cursor = Cursors.WaitCursor
            L.Refresh()
        End Sub

        Public Sub Mdl_Wait_Remove(ByVal MeForm As Form)
            If MeForm Is Nothing Then Exit Sub
            For Each L As Control In MeForm.Controls.Find("ESH_Wait", False)
                MeForm.Controls.Remove(L)
                L.Dispose()
            Next
            MeForm.Cursor = Cursors.Default
        End Sub

        ''' <summary>Key filter: lets through digits, control keys and the characters in Also.</summary>
        Public Sub MDL_Num_Adad(ByVal e As KeyPressEventArgs, ByVal Also As String)
            If Char.IsControl(e.KeyChar) OrElse (e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c) OrElse InStr(Also, e.KeyChar) > 0 Then Exit Sub
            e.Handled = True
        End Sub

        ''' <summary>Switches the input language to the culture Lang (1065 Persian, 1033 English) when it is installed.</summary>
        Public Sub Mdl_Chang_Lang(ByVal Lang As Integer)
            Try
                For Each L As InputLanguage In InputLanguage.InstalledInputLanguages
                    If L.Culture.LCID = Lang Then InputLanguage.CurrentInputLanguage = L : Exit For
                Next
            Catch ex As Exception
                ' No switchable input languages here (e.g. under Mono on X11).
            End Try
        End Sub

    End Class

End Namespace
