Imports System.Linq
Imports System.Reflection
Imports AltaVia

' What the jobs' tests share: the program started against the SQL Server stand-in from behind the
' hardware lock (DESIGN.md: the splash's steps before and after the lock, then the first user of
' db/AltaVia.sql logs in), and the answers to the message boxes the program shows.
Public Class Behind_Lock
    ' The splash as the program makes it (its constructor joins the user log and the message events);
    ' its fade-in timer is stopped, so its own chain, which ends the program at the lock, never runs.
    Public Shared Splash As frm_Splash

    Public Sub New()
        Splash = New frm_Splash
        Splash.Timer1.Enabled = False
        Dim Data = MdlsPoblic.ESH_Data
        Dim Seen = Harness.Boxes("No", Sub()
                                           Assert.True(Data.Dir_Server)
                                           Assert.True(Mdls_Amval.Mdl_Setting_File_Load())
                                           Assert.True(Data.Database_Open(Data.db_Name, Data.db_Name, "\"))
                                           Mdls_Update.Mdl_Setting_Update_Master()
                                           Assert.True(Mdls_Amval.Mdl_Setting_Data_load())
                                           MdlsDate.MDL_Date_Sync()
                                           MdlsPoblic.ESH_Back = New ESH.Data.BackUP(Data.Con, Data.IS_Server)
                                           Dim S As New ESH.Tools.Set_New(Data, MdlsPoblic.ESH_Public, MdlsPoblic.ESH_Error, MdlsPoblic.ESH_User)
                                           MdlsBackUP.MDL_Back_UP_Setting()
                                           Mdls_Amval.MDL_Short_Load()
                                           Mdls_SMS.MDL_SMS_Replace()
                                           Assert.True(MdlUser.Mdl_UserCheck(AltaVia.My.MyProject.Forms.frm_ST_Load, "admin", "1234"))
                                       End Sub)
        Assert.Empty(Seen)
    End Sub
End Class

<CollectionDefinition("Database")>
Public Class Database_Collection
    Implements ICollectionFixture(Of Behind_Lock)
End Class

Public Module Harness
    ' Runs Act while every message box the program shows is answered with the button Answer ("Yes",
    ' "No", "OK"; under Mono a box is a form named MessageBoxForm); gives back each box's title and text.
    Public Function Boxes(ByVal Answer As String, ByVal Act As Action) As List(Of String)
        Dim Seen As New List(Of String)
        Dim Tm As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Tm.Tick, Sub()
                                For Each M As Form In Application.OpenForms.OfType(Of Form).Where(Function(x) x.GetType.Name = "MessageBoxForm").ToArray
                                    Seen.Add(M.Text & vbLf & CStr(M.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(M)))
                                    Dim B As Button = M.Controls.OfType(Of Button).FirstOrDefault(Function(x) x.Text.Replace("&", "") = Answer)
                                    If B IsNot Nothing Then B.PerformClick() Else M.Close()
                                Next
                            End Sub
        Tm.Start()
        Try
            Act()
            Application.DoEvents()
        Finally
            Tm.Dispose()
        End Try
        Return Seen
    End Function

    ' Runs Act on the first visible form of type T (that Which accepts) once it is open, e.g. inside
    ' the ShowDialog that the next call makes; a form that Act leaves open is closed.
    Public Sub When_Open(Of T As Form)(ByVal Act As Action(Of T), Optional ByVal Which As Func(Of T, Boolean) = Nothing)
        Dim Tm As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Tm.Tick, Sub()
                                Dim F As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible AndAlso (Which Is Nothing OrElse Which(x)))
                                If F Is Nothing Then Exit Sub
                                Tm.Stop()
                                Tm.Dispose()
                                Act(F)
                                If F.Visible Then F.Close()
                            End Sub
        Tm.Start()
    End Sub

    ' The first cell of a query on the program's own connection, as text.
    Public Function Find(ByVal Sql As String) As String
        Return MdlsPoblic.ESH_Data.Find_Data(AltaVia.My.MyProject.Forms.frm_ST_Load, Sql)
    End Function
End Module
