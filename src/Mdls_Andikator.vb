''' <summary>
''' Stores file attachments in the Atachment database's E_Atach table and reads them back, and runs
''' lookups on contact data. Atach_Save_SQL inserts one file's bytes keyed by ID_Soft 20, a table
''' name and a record ID, along with the attachment password encrypted with Encript_Pass.
''' Atach_Load_SQL reads every row with the same three keys, decrypts that password and unpacks each
''' file through UnZipByte. The two must agree on ID_Soft and the ISK encryption for loaded files to
''' open. Mdl_Find_Mobile and Mdl_Find_Email are separate lookups against T_Contact and
''' User_Setting.
''' </summary>
Module Mdls_Andikator
    Public Pass_Atach As String = "ATTACH_PASSWORD_PLACEHOLDER"
    Public Function Atach_Save_SQL(ByVal ID_Data As Long, ByVal Table As String, ByVal FileName As String, _
                                   ByVal GetFile() As Byte, ByVal Noe_File As ESH.Tools.Z_Atach.Noe_Type) As Boolean
        Dim xISK As String = ""
        ' Pass_Atach is stored encrypted in ISK so that Atach_Load_SQL can decrypt it with the
        ' same Encript_Pass before unpacking the data.
        If Pass_Atach <> Nothing Then
            xISK = ESH_Public.Mdl_EncryptStr(Pass_Atach, Encript_Pass)
        End If
        ' ID_Soft is fixed at 20 and must match the filter in Atach_Load_SQL. ID_Data and Noe_File
        ' are numeric and are concatenated into the text, while the table name, file name, bytes
        ' and key go through parameters. DateFile comes from the server clock.
        Dim xSTR As String = "insert into Atachment.dbo.E_Atach" & _
                       " (ID_Soft,Table_Name,ID_Data,FileName,Data,NoeFile, ISK,DateFile)" & _
                       " values (20,@Table," & ID_Data & ",@Name, @Data," & Noe_File & ",@ISK,getdate())"
        Dim cmd As New SqlClient.SqlCommand(xSTR)
        cmd.Parameters.Add("@Table", SqlDbType.VarChar).Value = Table
        cmd.Parameters.Add("@Name", SqlDbType.VarChar).Value = FileName
        cmd.Parameters.Add("@Data", SqlDbType.Binary).Value = GetFile
        cmd.Parameters.Add("@ISK", SqlDbType.VarChar).Value = xISK

        cmd.CommandType = CommandType.Text
        cmd.Connection = ESH_Data.Con
        ' Any failure is shown to the user through Error_Box and becomes a False result instead of
        ' propagating to the caller.
        Try
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            ESH_Error.Error_Box(ex)
            Return False
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Returns Nothing, not an empty array, when the query fails or no attachment matches, so
    ''' callers must test for Nothing.
    ''' </summary>
    Public Function Atach_Load_SQL(ByVal MeForm As Form, ByVal ID_Data As Long, ByVal Table As String) As ESH.Tools.Z_Atach.File_Atach()
        Dim SQL As String = "Select ID_Atach,FileName,Len(Data) as FileSize,Data, NoeFile, DateFile, ISK From Atachment.dbo.E_Atach Where" & _
                            " ID_Soft = 20 AND Table_Name = '" & Replace(Table, "'", "''") & "' AND ID_Data=" & ID_Data
        Dim MeTable As New DataTable
        ' The wait message shown here is removed on each return path below.
        Call ESH_Public.Mdl_Wait(MeForm, "لطفا چند لحظه صبر كنيد...")
        If Not ESH_Data.Open_Data(Nothing, MeTable, SQL, True) Then
            Call ESH_Public.Mdl_Wait_Remove(MeForm)
            Return Nothing
        End If
        If MeTable.Rows.Count = 0 Then
            Call ESH_Public.Mdl_Wait_Remove(MeForm)
            Return Nothing
        End If
        Dim MyAtachFile(MeTable.Rows.Count - 1) As ESH.Tools.Z_Atach.File_Atach
        For x As Integer = 0 To MeTable.Rows.Count - 1
            Dim DataFile() As Byte = MeTable.Rows(x).Item("Data")
            MyAtachFile(x).FileName = MeTable.Rows(x).Item("FileName")
            ' FilePath holds the row's ID_Atach rather than a disk path, and IS_SQL_Saves marks
            ' the entry as loaded from the database.
            MyAtachFile(x).FilePath = MeTable.Rows(x).Item("ID_Atach")
            MyAtachFile(x).FileType = CInt(MeTable.Rows(x).Item("NoeFile"))
            MyAtachFile(x).IS_SQL_Saves = True
            Dim xISK As String = MeTable.Rows(x).Item("ISK").ToString
            ' Rows saved without a password have an empty ISK and are unpacked with an empty key
            ' instead of being decrypted.
            If xISK <> "" Then
                xISK = ESH_Public.Mdl_DecryptStr(xISK, Encript_Pass)
            End If
            MyAtachFile(x).UnZipByte(DataFile, xISK)
        Next
        Call ESH_Public.Mdl_Wait_Remove(MeForm)
        Return MyAtachFile

    End Function
    Public Function Mdl_Find_Mobile(ByVal Meform As Form, ByVal cMobile As String, ByVal cCode_TC As Long) As Boolean
        Dim Item As String = ""
        Dim Vale As Long
        ' Val returns 0 for an empty or non-numeric entry, so such input is never reported as a
        ' duplicate.
        If Val(cMobile) = 0 Then Return False
        ' Find_Dual_Data returns the first column (Code_TC) and puts the full name into Item.
        ' Excluding cCode_TC lets a contact keep its own number when it is edited.
        Vale = ESH_Data.Find_Dual_Data(Meform, "Select Code_TC,Name_CRM +' ' + Fame_CRM From T_Contact Where Mobile = '" & Replace(cMobile, "'", "''") & "' AND Code_TC <> " & cCode_TC, Item)
        If Vale = 0 Then Return False
        ESH_Error.MDL_MsgBox("اين شماره همراه با نام " & Item & " و كد " & Vale & " قبلا ذخيره شده است")
        Return True
    End Function
    ''' <summary>
    ''' خواندن ایمیل
    ''' </summary>
    Public Function Mdl_Find_Email(ByVal Meform As Form, ByVal Code_TC As Long, ByVal Code_User As Long) As String
        ' A positive Code_TC reads the contact's email; zero or negative falls back to the user's
        ' address. For example, Code_TC 0 and Code_User 5 read User_Setting for user 5.
        If Code_TC > 0 Then
            Return ESH_Data.Find_Data(Meform, "Select Email From T_Contact Where Code_TC = " & Code_TC)
        Else
            Return ESH_Data.Find_Data(Meform, "Select Email_User From User_Setting Where Code_User = " & Code_User)
        End If
    End Function

End Module
