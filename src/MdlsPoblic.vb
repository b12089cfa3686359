Imports ESH.Public

''' <summary>
''' The library objects of the program, one of each, and the globals that go with them.
''' </summary>
Module MdlsPoblic

    Public ESH_Data As New ESH.Data.DataBase
    Public ESH_Public As New ESH.Public.Poblic
    Public ESH_User As New ESH.Public.User
    Public ESH_Error As New ESH.Error.ESH_Error
    Public ESH_Date As New ESH.Public.PersianDate
    ' Created at splash step 6, once the connection is open.
    Public ESH_Back As ESH.Data.BackUP
    Public ESH_Lock As New ESH.HardLock.Lock

    ' Set by Mdl_Setting_File_Load; written into the user-operation log.
    Public ComputerName As String
    ' Suffix of the named transactions; fixed for the life of the process, so Begin and Commit
    ' of one save use the same name.
    Public ReadOnly ID_SYS_TMP As String = CStr(Process.GetCurrentProcess.Id)
    ' The code picked in frm_MSH, read by MDL_Form_SMA after the dialog closes.
    Public MSH_Code As Object

    ''' <summary>
    ''' The logged-in user.
    ''' </summary>
    Public ReadOnly Property z_User As UserInfo
        Get
            Return ESH_User.z_User
        End Get
    End Property

    ''' <summary>
    ''' The three panels of the main window follow the user's permissions of the same names.
    ''' </summary>
    Public ReadOnly Property Visible_Email As Boolean
        Get
            Return ESH_User.Short_z_Obj(Z_SH.Noe_SMA.Visible_Email).Visible
        End Get
    End Property
    Public ReadOnly Property Visible_Chat As Boolean
        Get
            Return ESH_User.Short_z_Obj(Z_SH.Noe_SMA.Visible_Chat).Visible
        End Get
    End Property
    Public ReadOnly Property Visible_SMS As Boolean
        Get
            Return ESH_User.Short_z_Obj(Z_SH.Noe_SMA.Visible_SMS).Visible
        End Get
    End Property

End Module
