Imports System.Linq
Imports System.Text
Imports AltaVia

' The menu "سامانه اطلاع رسانی" and the work items, from the main window opened behind the
' lock with admin logged in. The SMS gateway is the stand-in's folder (Inbox / Outbox), the mail server
' its Mail\Inbox and Mail\Outbox folders beside the program, chat the loopback link.
' Needs the database fixture (the SQL Server stand-in running, admin / 1234 logged in).
<Collection("Database")>
Public Class MessagingTests
    Implements IDisposable

    ''' <summary>
    ''' The base directory of the test run. The gateway folders, Setting\SMS_Modem.ini and the
    ''' Mail\Inbox and Mail\Outbox folders are all looked up under it.
    ''' </summary>
    Private Shared ReadOnly Dir As String = AppDomain.CurrentDomain.BaseDirectory

    ' The dialogs a test opened and the pop-ups it left are disposed after it (an undisposed owned form
    ' breaks Mono's finalizer at exit).
    Private ReadOnly Used As New List(Of Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList takes a snapshot before any Dispose runs. Disposing a form takes it out of
        ' Application.OpenForms, which would otherwise change while it is being enumerated.
        ' Besides the tracked dialogs, every leftover frm_Event pop-up and frm_Event_Show work
        ' item goes too.
        For Each F In Used.Concat(Application.OpenForms.OfType(Of frm_Event)).Concat(Application.OpenForms.OfType(Of frm_Event_Show)).ToList
            F.Dispose()
        Next
    End Sub

    ' Acts on the library window of that name once it opens (inside the ShowDialog of the next call).
    Private Sub On_Open(ByVal Name As String, ByVal Act As Action(Of Form), Optional ByVal Caption As String = Nothing)
        ' The form is added to Used before Act runs, so it is disposed at the end of the test even
        ' if Act throws. The caption is checked only when given. The received-SMS list needs it
        ' because that list reuses frm_SMS_Send_List.
        Harness.When_Open(Of Form)(Sub(d)
                                       Used.Add(d)
                                       Act(d)
                                   End Sub, Function(d) d.Name = Name AndAlso (Caption Is Nothing OrElse d.Text = Caption))
    End Sub

    Private Shared Sub Run(ByVal Sql As String)
        ' Runs a statement through the program's own data layer, passing frm_ST_Load's default
        ' instance. The test fails at once if Sql_Command returns False.
        Assert.True(MdlsPoblic.ESH_Data.Sql_Command(AltaVia.My.MyProject.Forms.frm_ST_Load, Sql))
    End Sub

    Private Shared Function Main() As MdiMainForm
        ' Every test here shares the project's default MdiMainForm. It is shown once, and DoEvents
        ' lets its pending window messages run before a caller clicks its menu items.
        Dim F As MdiMainForm = AltaVia.My.MyProject.Forms.MdiMainForm
        If Not F.Visible Then F.Show()
        Application.DoEvents()
        Return F
    End Function

    ' The library's windows are built in code: fields in a table on top, buttons at the bottom.
    Private Shared Function Box(ByVal F As Form, ByVal i As Integer) As Control
        ' i counts only the non-Label children of the "tlp" table, in Controls order, so captions
        ' never shift the numbering. For example, with Label, TextBox, Label, TextBox in the
        ' table, Box(F, 1) is the second TextBox.
        Return F.Controls("tlp").Controls.Cast(Of Control).Where(Function(c) Not TypeOf c Is Label).ElementAt(i)
    End Function

    Private Shared Function Press(ByVal F As Form, ByVal Caption As String, Optional ByVal Answer As String = "OK") As List(Of String)
        ' Clicks the "flp" button with exactly this caption inside Harness.Boxes, passing Answer
        ' as the reply. The returned list holds the messages shown, and the tests expect it empty
        ' after a good send. First throws when no button matches.
        Return Harness.Boxes(Answer, Sub() F.Controls("flp").Controls.Cast(Of Button).First(Function(b) b.Text = Caption).PerformClick())
    End Function

    Private Shared Function Open_Form(ByVal Name As String) As Form
        ' Takes the last visible form of that name, so a reopened form wins over an older copy.
        ' Callers use it right after a click returns, which works only for forms the program shows
        ' modelessly.
        Return Application.OpenForms.Cast(Of Form).Last(Function(f) f.Name = Name AndAlso f.Visible)
    End Function

    Private Shared Function Grid_Rows(ByVal F As Form) As Integer
        Return CType(F.Controls("Grid"), DataGridView).Rows.Count
    End Function

    ' The gateway folder as the settings name it (SMS_I_Setting.URL_I, else the modem's port, else Gateway).
    Private Shared Function Gateway(ByVal Sub_Dir As String) As String
        ' Resolution order is the URL_I of the first SMS_I_Setting row, then the modem ini, then
        ' "Gateway".
        Dim G As String = Find("Select Top 1 URL_I From SMS_I_Setting")
        Dim Ini As String = Path.Combine(Dir, "Setting", "SMS_Modem.ini")
        ' Drops the first five characters of the ini's first line. "Port=GW_Modem" gives
        ' "GW_Modem".
        If G = "" AndAlso File.Exists(Ini) Then G = File.ReadAllLines(Ini)(0).Substring(5)
        ' CreateDirectory also makes missing parents and does nothing for an existing folder. This
        ' lets a test write into Inbox before the program has ever used it.
        Dim D = Path.Combine(Dir, If(G = "", "Gateway", G), Sub_Dir)
        Directory.CreateDirectory(D)
        Return D
    End Function

    Private Shared Function Popup_Texts() As List(Of String)
        ' Gives one string per open pop-up: title label, line feed, body label. The mail test
        ' compares it exactly, including the vbCrLf inside the body.
        Return Application.OpenForms.OfType(Of frm_Event).Select(Function(e) e.Label1.Text & vbLf & e.Label2.Text).ToList
    End Function

    <Fact>
    Public Sub Gateway_Settings_Are_Saved()
        Dim F = Main()
        ' On_Open must be registered before the menu click, because Act runs inside that dialog's
        ' ShowDialog. Once this has run, URL_I is GW_Test, and Gateway("Outbox") resolves to
        ' Dir\GW_Test\Outbox.
        On_Open("frm_SMS_Internet", Sub(d)
                                       Box(d, 1).Text = "GW_Test"
                                       Box(d, 2).Text = "user52"
                                       Box(d, 4).Text = "3000123"
                                       Press(d, "ذخیره")
                                   End Sub)
        F.Mt_SMS_Setting.PerformClick()
        Assert.Equal("GW_Test|user52|3000123", Find("Select URL_I + '|' + User_I + '|' + Number_I From SMS_I_Setting"))
        On_Open("frm_SMS_Setting", Sub(d)
                                       Box(d, 0).Text = "GW_Modem"
                                       Press(d, "ذخیره")
                                   End Sub)
        F.Mt_SMS_Modem_Setting.PerformClick()
        Assert.Contains("Port=GW_Modem", File.ReadAllText(Path.Combine(Dir, "Setting", "SMS_Modem.ini")))
    End Sub

    <Fact>
    Public Sub Instant_SMS_Reaches_The_Gateway_And_Pops_Up()
        Dim F = Main()
        F.Mt_SMS_SendOne.PerformClick()
        ' frm_SMS_Send opens modelessly. The first press, with both boxes empty, must be refused.
        ' The second, with two comma-separated numbers, must show nothing and hide the form.
        Dim S = Open_Form("frm_SMS_Send")
        Assert.Contains(Press(S, "ارسال"), Function(m) m.Contains("شماره همراه و متن پیام را وارد کنید"))
        Box(S, 0).Text = "09120000531,09120000532"
        Box(S, 1).Text = "پیام فوری ۵۳"
        Assert.Empty(Press(S, "ارسال"))
        Assert.False(S.Visible)
        For Each M In {"09120000531", "09120000532"}
            ' Max(ID_Send) picks the newest row for this number and text, so rows left by earlier
            ' runs do not interfere. Each Outbox file is named by that ID and holds the number,
            ' CRLF, then the text in UTF-8.
            Dim Id = Find("Select Max(ID_Send) From SMS_Send Where Matn_Send = N'پیام فوری ۵۳' And Status_Send = 1 And Mobile = '" & M & "'")
            Assert.Equal(M & vbCrLf & "پیام فوری ۵۳", File.ReadAllText(Path.Combine(Gateway("Outbox"), Id & ".txt"), Encoding.UTF8))
            Assert.Contains(Popup_Texts, Function(p) p.StartsWith("پیامک") AndAlso p.Contains(M) AndAlso p.Contains("پیام فوری ۵۳"))
        Next
        ' The sender, ticked in the copy list, has the sent messages among the work items.
        Assert.Equal(2, Log_In("admin", "1234").Where(Function(w) w.lblTitr.Text = "پیامک ارسالی" AndAlso w.lblSubject.Text.Contains("پیام فوری ۵۳")).Count)
    End Sub

    <Fact>
    Public Sub Outbox_Lists_Queued_And_Status_Marks_Delivered()
        Dim F = Main()
        ' Calling One_Send directly fills frm_SMS_Send with both numbers and the text, so only
        ' ارسال needs pressing.
        F.Z_SMS1.One_Send(F, Nothing, 0, "09120000541,09120000542", "صف ۵۴", 0, 0, 0)
        Press(Open_Form("frm_SMS_Send"), "ارسال")
        Dim Id1 = Find("Select ID_Send From SMS_Send Where Mobile = '09120000541'")
        Dim Id2 = Find("Select ID_Send From SMS_Send Where Mobile = '09120000542'")
        Dim Listed As Integer = 0
        ' Counts the grid rows whose fourth cell holds this text. Both queued messages must be
        ' listed.
        On_Open("frm_SMS_Send_List", Sub(d) Listed = CType(d.Controls("Grid"), DataGridView).Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells(3).Value.ToString = "صف ۵۴").Count)
        F.Mt_SMS_SendList.PerformClick()
        Assert.Equal(2, Listed)
        File.Delete(Path.Combine(Gateway("Outbox"), Id1 & ".txt"))   ' the gateway took the first one
        ' The file of Id1 is gone and the file of Id2 is still there. After the status pass, Id1
        ' must read 2 and Id2 must stay 1.
        F.Mt_SMS_SendBGN.PerformClick()
        ' Mt_SMS_SendBGN leaves a visible frm_SMS_Send_List, which is closed before the statuses
        ' are read.
        Open_Form("frm_SMS_Send_List").Close()
        Assert.Equal("2", Find("Select Status_Send From SMS_Send Where ID_Send = " & Id1))
        Assert.Equal("1", Find("Select Status_Send From SMS_Send Where ID_Send = " & Id2))
    End Sub

    <Fact>
    Public Sub Fetched_SMS_Are_Named_And_Listed()
        Dim F = Main()
        ' Deleting before inserting lets the doctor 955 fixture be rebuilt on every run. One inbox
        ' file matches that doctor's mobile and the other matches no one.
        Run("Delete From T_Doctor Where Code_Dr = 955")
        Run("Insert into T_Doctor (Code_Dr,Name_Dr,Fame_Dr,Mobile) values (955,N'سعید',N'پیامکی','09120000551')")
        File.WriteAllText(Path.Combine(Gateway("Inbox"), "a55.txt"), "09120000551" & vbCrLf & "سلام از پزشک", Encoding.UTF8)
        File.WriteAllText(Path.Combine(Gateway("Inbox"), "b55.txt"), "09120000552" & vbCrLf & "سلام از ناشناس", Encoding.UTF8)
        ' Harness.Boxes wraps the click directly because the fetch reports through a message box
        ' and opens no dialog to wait for.
        Dim Seen = Harness.Boxes("OK", Sub() F.Mt_SMS_Recive.PerformClick())
        Assert.Contains(Seen, Function(m) m.Contains("پیامک دریافت شد"))
        ' A known number gets the doctor's title and name and Code_SMS 955. The unknown number
        ' gets an empty name and Code_SMS 0. A processed file is moved into Inbox\Read.
        Assert.Equal("پزشک سعید پیامکی|955|سلام از پزشک", Find("Select Name_Rcv + '|' + ltrim(Code_SMS) + '|' + Matn_Rcv From SMS_Recive Where Mobile = '09120000551'"))
        Assert.Equal("|0|سلام از ناشناس", Find("Select Name_Rcv + '|' + ltrim(Code_SMS) + '|' + Matn_Rcv From SMS_Recive Where Mobile = '09120000552'"))
        Assert.True(File.Exists(Path.Combine(Gateway("Inbox"), "Read", "a55.txt")))
        ' Single fails when no work item, or more than one, mentions this number.
        Dim Item = Log_In("admin", "1234").Single(Function(s) s.lblTitr.Text = "پیامک دریافتی" AndAlso s.lblSubject.Text.Contains("09120000551"))
        Assert.Contains("از طرف سعید پیامکی", Item.lblSubject.Text)
        Assert.Contains("سلام از پزشک", Item.lblSubject.Text)
        Item.cmdContact.PerformClick()   ' the reply window, addressed to the sender
        Dim Reply = Open_Form("frm_SMS_Send")
        Assert.Equal("09120000551", Box(Reply, 0).Text)
        Reply.Close()
        Dim Names As New List(Of String)
        ' The caption picks out the received list. Its fifth cell holds the sender name the fetch
        ' stored.
        On_Open("frm_SMS_Send_List", Sub(d) Names = CType(d.Controls("Grid"), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(4).Value.ToString).ToList, "صندوق پیامهای دریافتی")
        F.Mt_SMS_Recive_List.PerformClick()
        Assert.Contains("پزشک سعید پیامکی", Names)
    End Sub

    <Fact>
    Public Sub Sent_SMS_Report_Previews_The_Rows()
        Dim F = Main()
        F.Z_SMS1.One_Send(F, Nothing, 0, "09120000561", "گزارش ۵۶", 0, 0, 0)
        Press(Open_Form("frm_SMS_Send"), "ارسال")
        Dim Pages As Integer = 0, Rows As Integer = 0, Seen As New List(Of String)
        ' The inner When_Open, registered inside the dialog handler, catches the preview window by
        ' its title prefix. Pages counts the controls in that window's only FlowLayoutPanel.
        On_Open("frm_SMS_G_Send", Sub(d)
                                       Harness.When_Open(Of Form)(Sub(p) Pages = p.Controls.Cast(Of Control).OfType(Of FlowLayoutPanel).Single.Controls.Count,
                                                                  Function(p) p.Text.StartsWith("گزارش پيامهاي ارسالي از"))
                                       ' "0912000056" is part of the one sent number, 09120000561,
                                       ' and the grid is expected to hold exactly one row.
                                       Box(d, 2).Text = "0912000056"
                                       Seen = Press(d, "چاپ")
                                       Rows = Grid_Rows(d)
                                   End Sub)
        F.Mt_SMS_G_Send.PerformClick()
        ' Joining the messages into the failure text shows what was said when the print was
        ' refused.
        Assert.True(Seen.Count = 0, String.Join("|", Seen))
        Assert.Equal(1, Rows)
        Assert.True(Pages >= 1)
    End Sub

    <Fact>
    Public Sub Group_SMS_To_A_Group_And_To_Ticked_Contacts()
        Dim F = Main()
        Run("Delete From T_Doctor Where Code_Dr In (957,958)")
        Run("Insert into T_Doctor (Code_Dr,Name_Dr,Fame_Dr,Mobile) values (957,N'الف',N'گروهی','09120000571'),(958,N'ب',N'گروهی','09120000572')")
        ' Before is taken ahead of both sends. The final count must equal Before + Doctors + 1.
        ' With 100 rows and 5 doctors with mobiles, that is 106, so no extra rows were written.
        ' Mobile <> '' also excludes NULL mobiles in SQL.
        Dim Before = Val(Find("Select Count(*) From SMS_Send"))
        Dim Doctors = Val(Find("Select Count(*) From T_Doctor Where Mobile <> ''"))
        Dim Seen As New List(Of String), Seen2 As New List(Of String)
        On_Open("frm_SMS_All", Sub(d)
                                       CType(Box(d, 0), ComboBox).SelectedItem = "پزشک"
                                       ' The first press has a group but no text and must be
                                       ' refused. The second sends one row to each doctor.
                                       Seen = Press(d, "ارسال")
                                       Box(d, 1).Text = "به همه پزشکان"
                                       Press(d, "ارسال")
                                   End Sub)
        F.Mt_SMS_Send_All.PerformClick()
        Assert.Contains(Seen, Function(m) m.Contains("متن پیام را وارد کنید"))
        Assert.Equal(Doctors, Val(Find("Select Count(*) From SMS_Send Where Matn_Send = N'به همه پزشکان'")))
        On_Open("frm_SMS_Sarfasl", Sub(d)
                                       Box(d, 1).Text = "فقط یکی"
                                       ' The first press has nothing ticked and is refused. The
                                       ' "انتخاب" cell is then ticked only on the row whose fourth
                                       ' cell is 09120000572, so one row is sent, carrying doctor
                                       ' code 958.
                                       Seen2 = Press(d, "ارسال")
                                       Dim G = CType(d.Controls("Grid"), DataGridView)
                                       G.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(3).Value = "09120000572").Cells("انتخاب").Value = True
                                       Press(d, "ارسال")
                                   End Sub)
        F.Mt_CRM_SMS_Setting.PerformClick()
        Assert.Contains(Seen2, Function(m) m.Contains("شماره ای برای ارسال انتخاب نشده است"))
        Assert.Equal("09120000572|958", Find("Select Mobile + '|' + ltrim(Code_SMS) From SMS_Send Where Matn_Send = N'فقط یکی'"))
        Assert.Equal(Before + Doctors + 1, Val(Find("Select Count(*) From SMS_Send")))
    End Sub

    ' The logged-in admin's mail account (Email_User), or none.
    Private Shared Sub Account(ByVal Email As String)
        ' The old row is always deleted first. An empty Email leaves the admin with no account,
        ' the case the failed-send test needs. The password column is stored empty.
        Run("Delete From Email_User Where Code_User = 1")
        If Email <> "" Then Run("Insert into Email_User (Code_User,Email,Pass_Email,Name_Email) values (1,'" & Email & "','',N'مدیر')")
    End Sub

    Private Shared Function Send_Mail(ByVal F As MdiMainForm, ByVal [To] As String, ByVal Subject As String) As List(Of String)
        ' Fills boxes 0, 1 and 3 (box 2 is left as it is) and presses ارسال. The form is closed
        ' only when a refused send left it open, so each call starts from a fresh form.
        F.Mt_Email_Send.PerformClick()
        Dim S = Open_Form("frm_Email_Send")
        Box(S, 0).Text = [To]
        Box(S, 1).Text = Subject
        Box(S, 3).Text = "متن " & Subject
        Dim Seen = Press(S, "ارسال")
        If S.Visible Then S.Close()
        Return Seen
    End Function

    <Fact>
    Public Sub Mail_Server_And_User_Account_Are_Saved()
        Dim F = Main()
        On_Open("frm_Email_Setting", Sub(d)
                                         Box(d, 0).Text = "127.0.0.1"
                                         Box(d, 1).Text = "2525"
                                         Box(d, 3).Text = "1110"
                                         Press(d, "ذخیره")
                                     End Sub)
        F.Mt_Email_Setting.PerformClick()
        ' The read-back shows which fields boxes 0, 1 and 3 fill: SMTP server, SMTP port and POP
        ' port.
        Assert.Equal("127.0.0.1|2525|1110", Find("Select SMTP_Server + '|' + ltrim(SMTP_Port) + '|' + ltrim(POP_Port) From Email_Server"))
        Dim Seen As New List(Of String)
        On_Open("frm_ST_User_Email", Sub(d)
                                         Box(d, 1).Text = "admin58@altavia.local"
                                         Box(d, 2).Text = "رمز۵۸"
                                         Seen = Press(d, "ذخیره")
                                     End Sub)
        F.Mt_Email_User.PerformClick()
        Assert.Contains(Seen, Function(m) m.Contains("ذخیره شد"))
        Assert.Equal("admin58@altavia.local", Find("Select Email From Email_User Where Code_User = 1"))
        ' Pass_Email must decrypt with Mdls_Andikator.Pass_Atach back to the typed password.
        Assert.Equal("رمز۵۸", MdlsPoblic.ESH_Public.Mdl_DecryptStr(Find("Select Pass_Email From Email_User Where Code_User = 1"), Mdls_Andikator.Pass_Atach))
    End Sub

    <Fact>
    Public Sub Mail_Goes_To_The_Server_Is_Kept_As_Sent_And_Pops_Up()
        Dim F = Main()
        Account("admin59@altavia.local")
        Dim Outbox = Path.Combine(Dir, "Mail", "Outbox")
        ' A refused send (empty recipient) adds no file. A send to two addresses adds exactly one
        ' Outbox file, not one per address. The sent copy is kept in Email_Recive with Is_Recive =
        ' 0.
        Dim Before = Directory.GetFiles(Outbox).Length
        Assert.Contains(Send_Mail(F, "", "نامه ۵۹"), Function(m) m.Contains("آدرس گیرنده را وارد کنید"))
        Assert.Empty(Send_Mail(F, "a59@x.ir,b59@y.ir", "نامه ۵۹"))
        Assert.Equal(Before + 1, Directory.GetFiles(Outbox).Length)
        Assert.Equal("admin59@altavia.local|a59@x.ir,b59@y.ir|متن نامه ۵۹", Find("Select From_Mail + '|' + To_Mail + '|' + Body_Mail From Email_Recive Where Is_Recive = 0 And Subject_Mail = N'نامه ۵۹'"))
        Assert.Contains(Popup_Texts, Function(p) p = "ارسال ايميل" & vbLf & "نامه ۵۹" & vbCrLf & "a59@x.ir,b59@y.ir")
    End Sub

    <Fact>
    Public Sub Mails_In_The_Inbox_Are_Fetched_And_Listed()
        Dim F = Main()
        Dim Inbox = Path.Combine(Dir, "Mail", "Inbox")
        Directory.CreateDirectory(Inbox)
        For Each N In {"1", "2"}
            ' Each .eml has a base64 UTF-8 encoded-word subject and a base64 body, so the fetch
            ' must decode both. Afterwards the Inbox holds no .eml, and there are two status-1
            ' E_Event rows of type 20 for user 1.
            File.WriteAllText(Path.Combine(Inbox, "m60_" & N & ".eml"), "From: ""Sender " & N & """ <s" & N & "@x.ir>" & vbCrLf & "To: admin@altavia.local" & vbCrLf &
                              "Subject: =?utf-8?B?" & Convert.ToBase64String(Encoding.UTF8.GetBytes("رسیده ۶۰ - " & N)) & "?=" & vbCrLf &
                              "Content-Type: text/plain; charset=utf-8" & vbCrLf & "Content-Transfer-Encoding: base64" & vbCrLf & vbCrLf &
                              Convert.ToBase64String(Encoding.UTF8.GetBytes("متن " & N)) & vbCrLf)
        Next
        F.Mt_Email_Recive.PerformClick()
        Dim Rc = Open_Form("frm_Email_Recive")
        Assert.Equal(2, Grid_Rows(Rc))
        Rc.Close()
        Assert.Equal("s2@x.ir|Sender 2|متن 2", Find("Select From_Mail + '|' + Name_Mail + '|' + Body_Mail From Email_Recive Where Is_Recive = 1 And Subject_Mail = N'رسیده ۶۰ - 2'"))
        Assert.Empty(Directory.GetFiles(Inbox, "*.eml"))
        Assert.Equal("2", Find("Select Count(*) From E_Event E Inner Join Email_Recive M On E.Code_Mail = M.Code_Mail Where Noe_Event = 20 And Status_Event = 1 And E.Code_User = 1 And Subject_Mail Like N'رسیده ۶۰%'"))
        F.Mt_Email_Reciv_List.PerformClick()
        Dim L = Open_Form("frm_Email_Recive_List")
        Dim Subjects = CType(L.Controls("Grid"), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(x) x.Cells(4).Value.ToString).ToList
        L.Close()
        Assert.Contains("رسیده ۶۰ - 1", Subjects)
        Assert.Contains("رسیده ۶۰ - 2", Subjects)
    End Sub

    <Fact>
    Public Sub Two_Chat_Panels_Talk_Over_Loopback()
        Dim Got As New List(Of String)
        Dim Chats As New List(Of ESH.Chat.Z_Chat)
        Try
            For Each U In {"1|admin", "2|userb"}
                Dim User As New ESH.Public.User
                ' Val("1|admin") stops at the bar and gives 1. The name is the part after the bar.
                User.Set_User(Val(U), U.Split("|"c)(1), 1)
                Dim C As New ESH.Chat.Z_Chat
                ' VB gives each For Each pass its own U, so every received message is tagged with
                ' the panel that got it.
                AddHandler C.Recive_Chat, Sub(o, m) Got.Add(U & ":" & m.From_Name & ":" & m.Message)
                C._New(User, MdlsPoblic.ESH_Public, "127.0.0.1:14517")
                Chats.Add(C)
            Next
            For Each X In {0, 1}
                Dim P = Chats(X).Controls.OfType(Of Panel).Single
                P.Controls.OfType(Of TextBox).Single.Text = "سلام " & X
                P.Controls.OfType(Of Button).Single.PerformClick()
                Dim T = Now.AddSeconds(5)
                ' Waits up to five seconds, pumping messages, until X+1 messages have arrived.
                ' Each message must reach only the other panel, in order, and never its own
                ' sender.
                Do While Got.Count <= X AndAlso Now < T
                    Application.DoEvents()
                Loop
            Next
            Assert.Equal({"2|userb:admin:سلام 0", "1|admin:userb:سلام 1"}, Got)
        Finally
            ' Both panels are disposed in Finally even when an assertion fails.
            Chats.ForEach(Sub(c) c.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub A_Failed_Send_Pops_Up_The_Error()
        Dim F = Main()
        ' With no account the send shows no message box. The failure shows in the newest pop-up,
        ' with error text and Color_Fori_1, and no Email_Recive row is written.
        Account("")
        Assert.Empty(Send_Mail(F, "c62@x.ir", "نامه ۶۲"))
        Dim E = Application.OpenForms.OfType(Of frm_Event).Last
        Assert.Equal("ارسال ايميل", E.Label1.Text)
        Assert.StartsWith("خطا در ارسال" & vbCrLf & "نامه ۶۲" & vbCrLf & "c62@x.ir", E.Label2.Text)
        Assert.Contains("برای کاربر جاری ایمیل تعریف نشده است", E.Label2.Text)
        Assert.Equal(Mdls_Event.Color_Fori_1, E.Label1.BackColor)
        Assert.Equal("0", Find("Select Count(*) From Email_Recive Where Subject_Mail = N'نامه ۶۲'"))
    End Sub

    ' Logs the user in and opens a main window as the splash does; the work items pop up.
    Private Function Log_In(ByVal User As String, ByVal Pass As String) As List(Of frm_Event_Show)
        ' Mdl_UserCheck switches the logged-in user. M is tracked so that it is disposed later.
        Assert.True(MdlUser.Mdl_UserCheck(Nothing, User, Pass))
        Dim M As New MdiMainForm
        Used.Add(M)
        M.Show()
        ' When the SMS panel is hidden, T equals Now and the loop pumps messages once.
        Dim T = Now.AddSeconds(If(M.Z_SMS1.Visible, 1.5, 0))   ' its one-shot timer connects the SMS panel
        Do
            Application.DoEvents()
        Loop While Now < T
        M.Hide()
        ' Returns every open frm_Event_Show, including items left from earlier logins in the same
        ' test. That is why callers filter with Single or Where.
        Return Application.OpenForms.OfType(Of frm_Event_Show).ToList
    End Function

    <Fact>
    Public Sub A_Letter_Pops_Up_For_Its_User_And_Her_Referral_Reaches_Another()
        Dim F = Main()
        Run("Delete From User_Setting Where Code_User In (901,902)")
        For Each U In {"901,'userb'", "902,'userc'"}
            ' Users 901 and 902 share the password p63 and level 3, stored encrypted the way the
            ' login expects.
            Run("Insert into User_Setting (Code_User,Name_User,ID_S,LVU,BGN) values (" & U & ",'" & MdlsPoblic.ESH_Public.Mdl_EncryptStr("p63", MdlsLock.Encript_Pass) & "','" & MdlsPoblic.ESH_Public.Mdl_EncryptStr("3", MdlsLock.Encript_Level) & "',1)")
        Next
        Run("Delete From AN_Recive Where Code_ANR = 963")
        Run("Delete From T_Contact Where Code_TC = 963")
        Run("Insert into T_Contact (Code_TC,Name_TC) values (963,N'بیمارستان ۶۳')")
        ' Letter 963 is addressed to user 901 through Code_User_D, so Event_Save gives userb the
        ' work item.
        Run("Insert into AN_Recive (Code_ANR,Code_Dabir,Foriat_ANR,Code_TC,Code_User_D,Code_SL_Mozo,KeyMatn) values (963,'963',2,963,901,1503,N'درخواست بررسی')")
        Try
            Assert.True(Mdls_Event.Event_Save(F, Event_Class.Event_Type.AN_Recive, 963))
            Dim Shown = Log_In("userb", "p63")
            Dim B = Shown.Single(Function(s) s.lblCode.Text = "963")
            Assert.Equal("نامه رسیده", B.lblTitr.Text)
            Assert.Contains("از طرف بیمارستان ۶۳", B.lblSubject.Text)
            Assert.Contains("موضوع: اداری", B.lblSubject.Text)
            ' Showing the item to its user moves the event's status to 2.
            Assert.Equal("2", Find("Select Status_Event From E_Event Where Code_ANR = 963 And Code_User = 901"))
            Dim Seen As New List(Of String)
            Harness.When_Open(Of frm_Event_Paraf)(Sub(p)
                                                      ' Saving first with no user picked must be refused.
                                                      ' Then 902 and a text are set and saved, which must
                                                      ' dispose userb's item.
                                                      Seen = Harness.Boxes("OK", Sub() p.CmdSave_Click(p.CmdSave, EventArgs.Empty))
                                                      p.Z_Users.ID = "902"
                                                      p.txtMatn.Text = "لطفا پیگیری شود"
                                                      p.CmdSave_Click(p.CmdSave, EventArgs.Empty)
                                                  End Sub)
            B.cmdErja.PerformClick()
            Assert.Contains(Seen, Function(m) m.Contains("لطفا ارجاع به كاربر را وارد كنيد"))
            Assert.True(B.IsDisposed)
            Dim C = Log_In("userc", "p63").Single(Function(s) s.lblTitr.Text = "ارجاع")
            Assert.Contains("لطفا پیگیری شود", C.lblSubject.Text)
            Assert.Contains("ارجاع از : userb", C.lblSubject.Text)
            Assert.Equal("963", C.lblCode.Text)
            C.cmdParafs.PerformClick()
            Assert.Contains(Application.OpenForms.OfType(Of frm_Event_Show), Function(p) p IsNot C AndAlso p.lblTitr.Text = "نامه رسیده")
            C.cmdBGN.PerformClick()
            ' The item's BGN button must set userc's referral event (type 50) to status 10.
            Assert.Equal("10", Find("Select Status_Event From E_Event Where Noe_Event = 50 And Code_User = 902"))
        Finally
            ' Logs admin back in even after a failure, because the other tests run as admin.
            Assert.True(MdlUser.Mdl_UserCheck(Nothing, "admin", "1234"))
        End Try
    End Sub

End Class
