' Stands in for the backup part of the maker's ESH library (the ESH_Back object): BACKUP DATABASE /
' RESTORE DATABASE on the server, the file encrypted with Back_UP_Pass when Back_UP_Enc is set (.EBF).
Imports System.Data.SqlClient
Imports System.IO

Namespace ESH.Data

    Public Class BackUP
        Private ReadOnly xCon As SqlConnection
        Private ReadOnly xError As New ESH.Error.ESH_Error
        Public Property Back_UP_Dir As String = ""
        Public Property Back_UP_Sub As Boolean
        Public Property Back_UP_Enc As Boolean
        Public Property Back_UP_Pass As String = ""

        Public Sub New(ByVal Con As SqlConnection, ByVal IS_Server As Boolean)
            ' The backup files are written by the server; the program gets here only on the server machine.
            xCon = Con
        End Sub

        Private Sub Run(ByVal Con As SqlConnection, ByVal Sql As String, ByVal File_Path As String)
            If Con.State <> ConnectionState.Open Then Con.Open()
            Using C As New SqlCommand(Sql, Con)
                C.CommandTimeout = 0
                C.Parameters.AddWithValue("@Path", File_Path)
                C.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>
        ''' Backs Db_Name up into File_Path (.BAK, or .EBF encrypted when Back_UP_Enc); Show_Msg tells
        ''' the user when it is done.
        ''' </summary>
        Public Sub Back_Data(ByVal MeForm As Form, ByVal Db_Name As String, ByVal File_Path As String, ByVal Show_Msg As Boolean)
            Try
                Dim Ex As String = If(Back_UP_Enc, ".EBF", ".BAK")
                If Not File_Path.EndsWith(Ex, StringComparison.OrdinalIgnoreCase) Then File_Path &= Ex
                File_Path = Path.GetFullPath(File_Path)
                Directory.CreateDirectory(Path.GetDirectoryName(File_Path))
                Dim Bak As String = If(Back_UP_Enc, File_Path & ".tmp", File_Path)
                Run(xCon, "BACKUP DATABASE [" & Db_Name & "] TO DISK = @Path WITH INIT", Bak)
                If Back_UP_Enc Then
                    File.WriteAllBytes(File_Path, ESH.Public.Poblic.Crypt(File.ReadAllBytes(Bak), Back_UP_Pass, True))
                    File.Delete(Bak)
                End If
                If Show_Msg Then xError.MDL_MsgBox("پشتيبانگيري با موفقيت انجام شد" & vbNewLine & File_Path, , "پشتيبانگيري")
            Catch e As Exception
                xError.Error_Box(e, MeForm, True, "Back_Data", File_Path)
            End Try
        End Sub

        ''' <summary>Backs Db_Name up into Back_UP_Dir (a sub-folder per day when Back_UP_Sub), named by date and time.</summary>
        Public Sub BackUp_Auto(ByVal MeForm As Form, ByVal Db_Name As String, ByVal Show_Msg As Boolean, ByVal O As Object)
            Dim D As String = Back_UP_Dir
            If D = "" Then D = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BackUp")
            Dim Day As String = Replace(New ESH.Public.PersianDate().Mdl_Date_Load(Now), "/", "-")
            If Back_UP_Sub Then D = Path.Combine(D, Day)
            Back_Data(MeForm, Db_Name, Path.Combine(D, Replace(Db_Name, "/", "_") & "(" & Day & "_" & Now.ToString("HH-mm") & ")"), Show_Msg)
        End Sub

        ''' <summary>Asks for a backup file and restores Data's database from it; True when restored.</summary>
        Public Function Restore_Data(ByVal Data As DataBase) As Boolean
            Dim Bak As String = Nothing
            Try
                Using Dlg As New OpenFileDialog
                    Dlg.Title = "بازيابي اطلاعات"
                    Dlg.Filter = "BackUp File (*.BAK;*.EBF)|*.BAK;*.EBF|*.*|*.*"
                    If Directory.Exists(Back_UP_Dir) Then Dlg.InitialDirectory = Back_UP_Dir
                    If Dlg.ShowDialog <> DialogResult.OK Then Return False
                    Bak = Dlg.FileName
                End Using
                If xError.MDL_MsgBox("اطلاعات فعلي با فايل پشتيبان جايگزين شود؟" & vbNewLine & Bak, ESH.Error.ESH_Error.Noe_Msgbox.YesNo, "بازيابي اطلاعات") <> MsgBoxResult.Yes Then Return False
                If Bak.EndsWith(".EBF", StringComparison.OrdinalIgnoreCase) Then
                    Dim B() As Byte = ESH.Public.Poblic.Crypt(File.ReadAllBytes(Bak), Back_UP_Pass, False)
                    If B Is Nothing Then
                        xError.MDL_MsgBox("رمز فايل پشتيبان صحيح نمي باشد", ESH.Error.ESH_Error.Noe_Msgbox.Critical, "بازيابي اطلاعات")
                        Return False
                    End If
                    Bak = Path.Combine(Path.GetTempPath, Path.GetFileNameWithoutExtension(Bak) & ".BAK")
                    File.WriteAllBytes(Bak, B)
                End If
                Run(Data.Con, "RESTORE DATABASE [" & Data.db_Name & "] FROM DISK = @Path WITH REPLACE", Bak)
                xError.MDL_MsgBox("بازيابي اطلاعات با موفقيت انجام شد، نرم افزار را دوباره اجرا كنيد", , "بازيابي اطلاعات")
                Return True
            Catch e As Exception
                xError.Error_Box(e, Nothing, True, "Restore_Data", Bak)
                Return False
            End Try
        End Function

    End Class

End Namespace
