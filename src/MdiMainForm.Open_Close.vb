' Runs the main MDI window's lifecycle. On load it fills the status labels, switches to Farsi and
' sets up the email, chat and SMS controls with the shared service objects. Closing asks for
' confirmation, and after close the session is logged out with an optional automatic backup.
Imports ESH.Tools
Imports ESH.Data
Partial Public Class MdiMainForm
    Inherits ESH.Tools.Form

    Private Sub خروجToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles خروجToolStripMenuItem1.Click
        Me.Close()
    End Sub


    Private Sub MdiMainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


        ' A Windows shutdown skips the prompt; otherwise any answer other than Yes cancels the
        ' close.
        If e.CloseReason = CloseReason.WindowsShutDown Then

        Else
            If ESH_Error.MDL_MsgBox("آيا مايل به خروج از نرم افزار هستيد", ESH.[Error].ESH_Error.Noe_Msgbox.MsgBoxStyle_YesNo, "", ESH.[Error].ESH_Error.Noe_Button.DefaultButton1) <> MsgBoxResult.Yes Then
                e.Cancel = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Order: the logout is logged, a backup runs only when Back_UP_Auto is set, and then the lock
    ''' session ends.
    ''' </summary>
    Private Sub MdiMainForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ESH_Public.User_Log(ESH.[Public].User.ZS_User_Log.Logout, Nothing, Nothing)
        If Back_UP_Auto Then ESH_Back.BackUp_Auto(Me, ESH_Data.db_Name, True, Nothing)
        ESH_Lock.Logout()
    End Sub
    Private Sub Mt_ST_About_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mt_ST_About.Click
        Dim frm As New frm_About(Me.Text)
        frm.Show(Me)
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub MdiMainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The form stays hidden while the labels and graphics are applied, then it is shown
        ' maximized.
        Me.Visible = False
        TslUser.Text = "كاربر: " & ESH_User.z_User.Name_User
        TslDate.Text = ESH_Date.Mdl_Date_sale(Now, "")
        Mdl_GraphicLoad(Me, Me.Name, 1)

        Me.Visible = True
        Me.WindowState = FormWindowState.Maximized
        ESH_Public.Mdl_Chang_Lang(ESH.[Public].Poblic.Zen_Noe_Lang.Fa)
        Me.AllowDrop = True
        Z_Email1._New(ESH_Data, ESH_Error, ESH_Public, ESH_User, ESH_Date, Pass_Atach)
        ' Chat gets the part of the server name before the first backslash, so "HOST\SQLEXPRESS"
        ' gives "HOST", and a name without a backslash passes whole.
        Z_Chat1._New(ESH_User, ESH_Public, Split(ESH_Data.db_ServerName, "\", -1, CompareMethod.Binary)(0))
        Z_SMS1._New(ESH_Data, ESH_Error, ESH_Public, ESH_User, ESH_Date)


        AddHandler Z_SMS1.Find_SMS_Name, AddressOf Mdls_SMS.Find_SMS_Name
        AddHandler Z_SMS1.Z_Contact, AddressOf Mdls_SMS.SMS_Contact

        Z_Email1.Visible = Visible_Email
        Z_Chat1.Visible = Visible_Chat
        Z_SMS1.Visible = Visible_SMS

        ' The timer exists only when SMS is visible and calls SMS_Time every 1000 ms.
        If Visible_SMS Then
            Dim Zt As New Timer
            Zt.Interval = 1000
            Zt.Enabled = True
            AddHandler Zt.Tick, AddressOf SMS_Time
        End If
        ' The logged-in user's pending work items pop up.
        MDL_Event_Load(Me)

    End Sub


    Private Sub Show_Panel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Show_Panel.Click
        ' Both branches disable the button and start Tim_Panel. The text is ">" when Panel1.Left
        ' is zero or more and "<" when it is negative.
        Select Case Panel1.Left
            Case Is >= 0
                sender.text = ">"
                sender.Enabled = False
                Tim_Panel.Enabled = True
            Case Is < 0
                sender.text = "<"
                sender.Enabled = False
                Tim_Panel.Enabled = True
        End Select
    End Sub

End Class
