' Shows a splash screen that fades in, runs a numbered chain of startup stages, and then offers a
' login panel. Timer1 raises opacity and starts stage 0. Load_Main runs one stage per call,
' advances ID_Order and schedules the next call through a one-shot timer, so the form can repaint
' between stages. A failed check or any exception ends the process. Stage 9 may log in from the
' command line; otherwise stage 10 slides in the panel and cmdOK validates the credentials.
Imports System.Threading


Public NotInheritable Class frm_Splash

    Public ErrTry As Integer
    Dim ID_Order As Integer
    ''' <summary>
    ''' Subscribes the shared user-log and message-box events to their handlers before any stage
    ''' runs, and shows the assembly version.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler MdlsPoblic.ESH_Public.User_Log_Event, AddressOf MdlUser.Amval_User_Log
        AddHandler MdlsPoblic.ESH_User.MSG_Box, AddressOf subMain.MSH_BOX
        Version.Text = My.Application.Info.Version.ToString

    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Opacity += 0.05
        ' Fading stops once opacity reaches 1; only then does stage 0 start.
        If Opacity = 1 Then
            Timer1.Enabled = False
            Load_Main(ID_Order)
        End If
    End Sub
    Private Sub xTimer_Tick(ByVal Sender As Object, ByVal e As System.EventArgs)
        ' Each stage gets its own timer, which is disabled and disposed on its first tick so it
        ' fires just once.
        Sender.enabled = False
        Sender.Dispose()
        Load_Main(ID_Order)
    End Sub
    Private Function Load_Main(ByVal ID_Load As Integer) As Boolean
        Dim Text_Box As String = Nothing
        Try
            Select Case ID_Load
                Case 0
                    ' End terminates the whole process at once, without closing forms.
                    If ESH_Data.Dir_Server = False Then End
                    Text_Box = "در حال دریافت تنظیمات فایل"
                Case 1
                    If Mdls_Amval.Mdl_Setting_File_Load() = False Then End
                    Text_Box = UCase(ESH_Data.db_ServerName) & " : در حال اتصال به سرور"

                Case 2
                    If ESH_Data.Database_Open(ESH_Data.db_Name, ESH_Data.db_Name, "\") = False Then End
                    Text_Box = "در حال اجرای بروزرسانی بانک اطلاعاتی"
                Case 3
                    Mdls_Update.Mdl_Setting_Update_Master()
                    Text_Box = "در حال بروزرسانی تاریخ"
                Case 4

                    If Mdls_Amval.Mdl_Setting_Data_load() = False Then End
                    MDL_Date_Sync()
                    Text_Box = "در حال بررسی قفل سخت افزاری"


                Case 5
                    If MdlsLock.Mdl_LockLoad(frm_ST_Load) = False Then End
                    Text_Box = "در حال بررسی پشتیبانگیری"

                Case 6
                    ESH_Back = New ESH.Data.BackUP(ESH_Data.Con, ESH_Data.IS_Server)
                    Dim Set_New As New ESH.Tools.Set_New(ESH_Data, ESH_Public, ESH_Error, ESH_User)
                    MDL_Back_UP_Setting()
                    Text_Box = "در حال بررسی دسترسی سریع"
                Case 7
                    MDL_Short_Load()
                    Text_Box = "در حال بررسی پیامک هوشمند"
                Case 8

                    MDL_SMS_Replace()
                    Text_Box = "در حال بررسی فرامین فایل"
                Case 9
                    ' The command line is split on "&". For "x&U,name,pass", Spl(1) is
                    ' "U,name,pass", which gives Spl_com(1) = "name" and Spl_com(2) = "pass" as
                    ' the username and password.
                    Dim Spl() As String = Split(Command(), "&")
                    If Spl.Length > 1 Then
                        If Strings.Left(Spl(1), 1) = "U" Then
                            Dim Spl_com() As String = Split(Spl(1), ",")
                            If Mdl_UserCheck(frm_ST_Load, Spl_com(1), Spl_com(2)) Then
                                MdiMainForm.Show()
                                Me.Close()
                                ' Returning here skips scheduling, so stage 10 never runs.
                                Exit Function
                            End If
                        End If
                    End If


                    Text_Box = "در حال اجرای نرم افزار"
                ' Stage 10 starts the panel just off the left edge. It still falls through to
                ' schedule stage 11, which returns without scheduling and ends the chain.
                Case 10
                    PnlUser.Left = -PnlUser.Width
                    PnlUser.Visible = True
                    Timer3.Enabled = True
                    ProgressBar1.Visible = False
                    lblPRG.Visible = False
                Case 11
                    Return True
            End Select

            ' The progress bar shows the stage number.
            ProgressBar1.Value = ID_Load
            lblPRG.Text = " ... " & Text_Box
            ' This blocks the UI thread for 50 ms per stage.
            Thread.Sleep(50)
            ID_Order += 1
            Dim T As New System.Windows.Forms.Timer
            AddHandler T.Tick, AddressOf xTimer_Tick
            T.Interval = 10
            T.Enabled = True
        Catch ex As Exception
            ESH_Error.Error_Box(ex, frm_ST_Load, True)
            End
        End Try
    End Function
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If TextBoxUsername.Text.Trim = "" Then
            Focus_(TextBoxUsername)
        ElseIf TextBoxPassword.Text.Trim = "" Then
            Focus_(TextBoxPassword)
        ElseIf Mdl_UserCheck(Me, TextBoxUsername.Text, TextBoxPassword.Text) Then
            MdiMainForm.Show()
            Me.Close()
        Else
            ESH_Error.MDL_MsgBox("اطلاعات كاربري شما اشتباه است", ESH.Error.ESH_Error.Noe_Msgbox.Critical, "امنيت برنامه")
            ' After exactly the third failed attempt, Mdl_TryUser is called.
            ErrTry += 1
            If ErrTry = 3 Then Mdl_TryUser()
        End If
    End Sub

    Private Sub Timer3_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' The panel moves 5 px per tick. The check comes before the move, so for a panel 300 wide,
        ' Left reaches 15 after 63 ticks, and the next tick stops the timer and moves it to 20.
        If PnlUser.Left > 12 Then
            Timer3.Enabled = False
            TextBoxUsername.Focus()

        End If
        PnlUser.Left += 5
    End Sub

    Private Sub TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxPassword.GotFocus, TextBoxUsername.GotFocus
        sender.SelectAll()
        ' Enter submits the form only once the password box has had focus.
        If sender.name = TextBoxPassword.Name Then Me.AcceptButton = cmdOK
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ESH_Lock.Logout()
        End
    End Sub
End Class
