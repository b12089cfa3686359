''' <summary>
''' Checks that Mdl_Dir_LoadDir creates the Error and Setting folders beside the program's assembly,
''' even after Error is deleted, and that Dir_Setting then holds that Setting path with a trailing
''' backslash.
''' </summary>
Public Class DirTests
    <Fact>
    Public Sub Mdl_Dir_LoadDir_Makes_The_Error_And_Setting_Folders_Beside_The_Program()
        Dim AppDir As String = Path.GetDirectoryName(GetType(AltaVia.Event_Class).Assembly.Location)
        If Directory.Exists(Path.Combine(AppDir, "Error")) Then Directory.Delete(Path.Combine(AppDir, "Error"), True)
        AltaVia.MdlsDir.Mdl_Dir_LoadDir()
        Assert.True(Directory.Exists(Path.Combine(AppDir, "Error")))
        Assert.True(Directory.Exists(Path.Combine(AppDir, "Setting")))
        Assert.Equal(AppDir & "\Setting\", AltaVia.MdlsDir.Dir_Setting)
    End Sub
End Class
