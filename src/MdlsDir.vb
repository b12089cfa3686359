''' <summary>
''' Builds folder paths from the executable's directory and creates its Error and Setting
''' subfolders, so Mdl_Dir_LoadDir must run before the Dir_ paths are used.
''' </summary>
Module MdlsDir
    Public Dir_Setting, Dir_App, Dir_Sys, Dir_Report As String
    Public Enum Noe_Dir

        App_Path
        Data_Path
        Error_Path
        Pic_Path
        Setting_Path
        Report_Path
        BackUp_Path
        Massege_Path
        Sys_Path
    End Enum
    Sub Mdl_Dir_LoadDir()


        Dir_App = My.Application.Info.DirectoryPath & "\"
        Dir_Sys = My.Application.Info.DirectoryPath & "\"
        Dir_Setting = My.Application.Info.DirectoryPath & "\Setting\"
        Dir_Report = My.Application.Info.DirectoryPath & "\Report"
        ' This ignores errors such as an existing folder, so repeated runs do not fail.
        On Error Resume Next
        MkDir(My.Application.Info.DirectoryPath & "\Error")
        MkDir(My.Application.Info.DirectoryPath & "\Setting")


    End Sub



End Module
