Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports AltaVia

' Start and log-in, schema upgrade, clock check, quit, shortcut panel, run from behind
' the hardware lock: the splash's own start-up steps except the lock (which must refuse), then the
' first user of db/AltaVia.sql (admin / 1234) logs in through the splash's log-in panel.
' Needs the database fixture (the SQL Server stand-in running, Setting.ini beside the program).
<Collection("Database")>
Public Class StartTests

    Private Shared Seen As New List(Of String)

    ' Runs Act answering every message box with the button Answer; their texts go to Seen.
    Private Shared Sub With_Boxes(ByVal Answer As String, ByVal Act As Action)
        Seen = Harness.Boxes(Answer, Act)
    End Sub

    Private Shared Function Log_Count(ByVal Noe As ESH.Public.User.ZS_User_Log) As Integer
        Return Val(Find("Select Count(*) From User_Opr Where Noe_SU = " & CInt(Noe) & " AND Code_User = " & MdlsPoblic.ESH_User.z_User.Code_User))
    End Function


    ' Presses the splash's log-in button with the typed user name and password.
    Private Shared Sub Log_In(ByVal User As String, ByVal Pass As String)
        Behind_Lock.Splash.TextBoxUsername.Text = User
        Behind_Lock.Splash.TextBoxPassword.Text = Pass
        GetType(frm_Splash).GetMethod("cmdOK_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Behind_Lock.Splash, {Behind_Lock.Splash.cmdOK, EventArgs.Empty})
    End Sub

    Private Shared Function Logged_In_Main() As MdiMainForm
        If MdlsPoblic.ESH_User.z_User.Name_User <> "admin" Then Assert.True(MdlUser.Mdl_UserCheck(Nothing, "admin", "1234"))
        Dim F As New MdiMainForm
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    <Fact>
    Public Sub Lock_Refuses_And_Behind_It_Admin_Logs_In_To_The_Main_Window()
        Dim Lock As Boolean = True
        With_Boxes("OK", Sub() Lock = MdlsLock.Mdl_LockLoad(AltaVia.My.MyProject.Forms.frm_ST_Load))
        Assert.False(Lock)
        Assert.Contains(Seen, Function(s) s.Contains("قفل سخت افزاري نرم افزار يافت نشد"))

        With_Boxes("OK", Sub() Log_In("admin", "0000"))
        Assert.Contains(Seen, Function(s) s.Contains("اطلاعات كاربري شما اشتباه است"))

        With_Boxes("OK", Sub() Log_In("admin", "1234"))
        Assert.Empty(Seen)
        Assert.Equal("admin", MdlsPoblic.ESH_User.z_User.Name_User)
        Assert.True(Log_Count(ESH.Public.User.ZS_User_Log.Login) > 0)
        Dim Main As MdiMainForm = AltaVia.My.MyProject.Forms.MdiMainForm
        Assert.True(Main.Visible)
        Assert.Equal("كاربر: admin", Main.TslUser.Text)
        Assert.Equal(MdlsPoblic.ESH_Date.Mdl_Date_sale(Now, ""), Main.TslDate.Text)
        Main.Hide()
    End Sub

    <Fact>
    Public Sub Upgrade_Brings_The_Schema_To_1399_07_01()
        Assert.Equal("1399/07/01", MdlsPoblic.ESH_Public.Mdl_DecryptStr(Find("Select UPD11 From Setting"), Mdls_Update.Update_Enc))
        ' D_Nobat from txt_PR_Nobat with the later Num_Takht; the list functions of the resources.
        Assert.Equal("0", Find("Select Count(*) From D_Nobat Where Num_Takht Is Null And Num_Takht Is Not Null"))
        Assert.Equal("صافی R5", Find("Select dbo.Get_List_Full('1971')"))
        Assert.Equal("ویزیت", Find("Select dbo.Get_List('1', 181)"))
        Dim Two As String = Find("Select dbo.Get_List_Full('1971,1811')")
        Assert.Contains("صافی R5", Two)
        Assert.Contains("ویزیت", Two)
    End Sub

    <Fact>
    Public Sub Clock_Agrees_With_The_Server_Without_Asking()
        Dim Sync As Boolean = False
        With_Boxes("No", Sub() Sync = MdlsDate.MDL_Date_Sync())
        Assert.True(Sync)
        Assert.DoesNotContain(Seen, Function(s) s.Contains("اختلاف دارد"))
    End Sub

    <Fact>
    Public Sub Closing_Asks_And_Logs_Out()
        Dim F As MdiMainForm = Logged_In_Main()
        Dim Before As Integer = Log_Count(ESH.Public.User.ZS_User_Log.Logout)

        With_Boxes("No", Sub() F.Close())
        Assert.Contains(Seen, Function(s) s.Contains("آيا مايل به خروج از نرم افزار هستيد"))
        Assert.False(F.IsDisposed)

        With_Boxes("Yes", Sub() F.Close())
        Assert.True(F.IsDisposed)
        Assert.Equal(Before + 1, Log_Count(ESH.Public.User.ZS_User_Log.Logout))
    End Sub

    <Fact>
    Public Sub Shortcut_Panel_Opens_Moves_Saves_Deletes_And_Resets()
        Dim F As MdiMainForm = Logged_In_Main()
        Try
            Dim Count As Integer = F.Panel1.Controls.Count
            Assert.True(Count > 0)
            Dim Doctor As Control = F.Panel1.Controls("Short_" & CInt(Z_SH.Noe_SMA.T_Doctor))
            Assert.Equal("تعریف پزشکان", Doctor.Text)

            ' A click opens the screen (the doctors' list).
            Dim Opened As String = Nothing
            Dim Tm As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler Tm.Tick, Sub()
                                    Dim L As Form = Application.OpenForms.OfType(Of frm_MSH).FirstOrDefault(Function(x) x.Visible)
                                    If L Is Nothing Then Exit Sub
                                    Tm.Stop()
                                    Opened = L.GetType.Name
                                    L.Close()
                                End Sub
            Tm.Start()
            CType(Doctor, Button).PerformClick()
            Tm.Dispose()
            Assert.Equal("frm_MSH", Opened)

            ' Edit, move, save: the panel is rebuilt with the saved place.
            F.TL_Short_Edit.PerformClick()
            Assert.True(F.TL_Short_Save.Enabled)
            Dim Place As New Point(Doctor.Left + 15, Doctor.Top + 40)
            Doctor.Location = Place
            F.TL_Short_Save.PerformClick()
            Assert.False(F.TL_Short_Save.Enabled)
            MdlsGraphic.Mdl_GraphicLoad(F, F.Name, 1)
            Assert.Equal(Place, F.Panel1.Controls("Short_" & CInt(Z_SH.Noe_SMA.T_Doctor)).Location)

            ' Delete from the context menu (opened by a right press on the button), then back to the
            ' first layout.
            GetType(MdiMainForm).GetMethod("Short_MouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(F, {F.Panel1.Controls(0), New MouseEventArgs(MouseButtons.Right, 1, 2, 2, 0)})
            F.CMS_Shortcut.Show(F.Panel1.Controls(0), New Point(2, 2))
            F.CmM_Delete.PerformClick()
            F.CMS_Shortcut.Close()
            Assert.Equal(Count - 1, F.Panel1.Controls.Count)
            F.TL_Short_Reset.PerformClick()
            Assert.Equal(Count, F.Panel1.Controls.Count)
            Assert.NotEqual(Place, F.Panel1.Controls("Short_" & CInt(Z_SH.Noe_SMA.T_Doctor)).Location)
        Finally
            F.Dispose()
        End Try
    End Sub

End Class
