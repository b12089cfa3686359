Module MdlsLock

    ' Keys of Mdl_EncryptStr/Mdl_DecryptStr: passwords, user levels and permissions, backup password.
    Public Const Encript_Pass As String = "AltaVia.Pass"
    Public Const Encript_Level As String = "AltaVia.Level"
    Public Const Encript_Back As String = "AltaVia.Back"

    ''' <summary>
    ''' The hardware-lock check of splash step 5. Without the lock the message is shown and False
    ''' ends the program.
    ''' </summary>
    Public Function Mdl_LockLoad(ByVal MeForm As Form) As Boolean

        If ESH_Lock.Lock_Find() Then Return True

        ESH_Error.MDL_MsgBox("قفل سخت افزاري نرم افزار يافت نشد", ESH.Error.ESH_Error.Noe_Msgbox.Critical, "امنيت برنامه")
        Return False

    End Function

End Module
