Imports System.Linq
Imports System.Text
Imports AltaVia

' Jobs 52-63 (menu "سامانه اطلاع رسانی" and the work items), from the main window opened behind the
' lock with admin logged in. The SMS gateway is the stand-in's folder (Inbox / Outbox), the mail server
' its Mail\Inbox and Mail\Outbox folders beside the program, chat the loopback link.
' Needs the database fixture (the SQL Server stand-in running, admin / 1234 logged in).
<Collection("Database")>
Public Class MessagingTests
    Implements IDisposable

    Private Shared ReadOnly Dir As String = AppDomain.CurrentDomain.BaseDirectory

    ' The dialogs a test opened and the pop-ups it left are disposed after it (an undisposed owned form
    ' breaks Mono's finalizer at exit).
    Private ReadOnly Used As New List(Of Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F In Used.Concat(Application.OpenForms.OfType(Of frm_Event)).Concat(Application.OpenForms.OfType(Of frm_Event_Show)).ToList
            F.Dispose()
        Next
    End Sub

    ' Acts on the library window of that name once it opens (inside the ShowDialog of the next call).
    Private Sub On_Open(ByVal Name As String, ByVal Act As Action(Of Form), Optional ByVal Caption As String = Nothing)
        Harness.When_Open(Of Form)(Sub(d)
                                       Used.Add(d)
                                       Act(d)
                                   End Sub, Function(d) d.Name = Name AndAlso (Caption Is Nothing OrElse d.Text = Caption))
    End Sub

    Private Shared Sub Run(ByVal Sql As String)
        Assert.True(MdlsPoblic.ESH_Data.Sql_Command(AltaVia.My.MyProject.Forms.frm_ST_Load, Sql))
    End Sub

    Private Shared Function Main() As MdiMainForm
        Dim F As MdiMainForm = AltaVia.My.MyProject.Forms.MdiMainForm
        If Not F.Visible Then F.Show()
        Application.DoEvents()
        Return F
    End Function

    ' The library's windows are built in code: fields in a table on top, buttons at the bottom.
    Private Shared Function Box(ByVal F As Form, ByVal i As Integer) As Control
        Return F.Controls("tlp").Controls.Cast(Of Control).Where(Function(c) Not TypeOf c Is Label).ElementAt(i)
    End Function

    Private Shared Function Press(ByVal F As Form, ByVal Caption As String, Optional ByVal Answer As String = "OK") As List(Of String)
        Return Harness.Boxes(Answer, Sub() F.Controls("flp").Controls.Cast(Of Button).First(Function(b) b.Text = Caption).PerformClick())
    End Function

    Private Shared Function Open_Form(ByVal Name As String) As Form
        Return Application.OpenForms.Cast(Of Form).Last(Function(f) f.Name = Name AndAlso f.Visible)
    End Function

    Private Shared Function Grid_Rows(ByVal F As Form) As Integer
        Return CType(F.Controls("Grid"), DataGridView).Rows.Count
    End Function

    ' The gateway folder as the settings name it (SMS_I_Setting.URL_I, else the modem's port, else Gateway).
    Private Shared Function Gateway(ByVal Sub_Dir As String) As String
        Dim G As String = Find("Select Top 1 URL_I From SMS_I_Setting")
        Dim Ini As String = Path.Combine(Dir, "Setting", "SMS_Modem.ini")
        If G = "" AndAlso File.Exists(Ini) Then G = File.ReadAllLines(Ini)(0).Substring(5)
        Dim D = Path.Combine(Dir, If(G = "", "Gateway", G), Sub_Dir)
        Directory.CreateDirectory(D)
        Return D
    End Function

    Private Shared Function Popup_Texts() As List(Of String)
        Return Application.OpenForms.OfType(Of frm_Event).Select(Function(e) e.Label1.Text & vbLf & e.Label2.Text).ToList
    End Function

    <Fact>
    Public Sub Job52_Gateway_Settings_Are_Saved()
        Dim F = Main()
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
    Public Sub Job53_Job62_Instant_SMS_Reaches_The_Gateway_And_Pops_Up()
        Dim F = Main()
        F.Mt_SMS_SendOne.PerformClick()
        Dim S = Open_Form("frm_SMS_Send")
        Assert.Contains(Press(S, "ارسال"), Function(m) m.Contains("شماره همراه و متن پیام را وارد کنید"))
        Box(S, 0).Text = "09120000531,09120000532"
        Box(S, 1).Text = "پیام فوری ۵۳"
        Assert.Empty(Press(S, "ارسال"))
        Assert.False(S.Visible)
        For Each M In {"09120000531", "09120000532"}
            Dim Id = Find("Select Max(ID_Send) From SMS_Send Where Matn_Send = N'پیام فوری ۵۳' And Status_Send = 1 And Mobile = '" & M & "'")
            Assert.Equal(M & vbCrLf & "پیام فوری ۵۳", File.ReadAllText(Path.Combine(Gateway("Outbox"), Id & ".txt"), Encoding.UTF8))
            Assert.Contains(Popup_Texts, Function(p) p.StartsWith("ارسال ايميل") AndAlso p.Contains(M) AndAlso p.Contains("پیام فوری ۵۳"))
        Next
    End Sub

    <Fact>
    Public Sub Job54_Outbox_Lists_Queued_And_Status_Marks_Delivered()
        Dim F = Main()
        F.Z_SMS1.One_Send(F, Nothing, 0, "09120000541,09120000542", "صف ۵۴", 0, 0, 0)
        Press(Open_Form("frm_SMS_Send"), "ارسال")
        Dim Id1 = Find("Select ID_Send From SMS_Send Where Mobile = '09120000541'")
        Dim Id2 = Find("Select ID_Send From SMS_Send Where Mobile = '09120000542'")
        Dim Listed As Integer = 0
        On_Open("frm_SMS_Send_List", Sub(d) Listed = CType(d.Controls("Grid"), DataGridView).Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells(3).Value.ToString = "صف ۵۴").Count)
        F.Mt_SMS_SendList.PerformClick()
        Assert.Equal(2, Listed)
        File.Delete(Path.Combine(Gateway("Outbox"), Id1 & ".txt"))   ' the gateway took the first one
        F.Mt_SMS_SendBGN.PerformClick()
        Open_Form("frm_SMS_Send_List").Close()
        Assert.Equal("2", Find("Select Status_Send From SMS_Send Where ID_Send = " & Id1))
        Assert.Equal("1", Find("Select Status_Send From SMS_Send Where ID_Send = " & Id2))
    End Sub

    <Fact>
    Public Sub Job55_Fetched_SMS_Are_Named_And_Listed()
        Dim F = Main()
        Run("Delete From T_Doctor Where Code_Dr = 955")
        Run("Insert into T_Doctor (Code_Dr,Name_Dr,Fame_Dr,Mobile) values (955,N'سعید',N'پیامکی','09120000551')")
        File.WriteAllText(Path.Combine(Gateway("Inbox"), "a55.txt"), "09120000551" & vbCrLf & "سلام از پزشک", Encoding.UTF8)
        File.WriteAllText(Path.Combine(Gateway("Inbox"), "b55.txt"), "09120000552" & vbCrLf & "سلام از ناشناس", Encoding.UTF8)
        Dim Seen = Harness.Boxes("OK", Sub() F.Mt_SMS_Recive.PerformClick())
        Assert.Contains(Seen, Function(m) m.Contains("پیامک دریافت شد"))
        Assert.Equal("پزشک سعید پیامکی|955|سلام از پزشک", Find("Select Name_Rcv + '|' + ltrim(Code_SMS) + '|' + Matn_Rcv From SMS_Recive Where Mobile = '09120000551'"))
        Assert.Equal("|0|سلام از ناشناس", Find("Select Name_Rcv + '|' + ltrim(Code_SMS) + '|' + Matn_Rcv From SMS_Recive Where Mobile = '09120000552'"))
        Assert.True(File.Exists(Path.Combine(Gateway("Inbox"), "Read", "a55.txt")))
        Dim Names As New List(Of String)
        On_Open("frm_SMS_Send_List", Sub(d) Names = CType(d.Controls("Grid"), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(4).Value.ToString).ToList, "صندوق پیامهای دریافتی")
        F.Mt_SMS_Recive_List.PerformClick()
        Assert.Contains("پزشک سعید پیامکی", Names)
    End Sub

    <Fact>
    Public Sub Job56_Sent_SMS_Report_Previews_The_Rows()
        Dim F = Main()
        F.Z_SMS1.One_Send(F, Nothing, 0, "09120000561", "گزارش ۵۶", 0, 0, 0)
        Press(Open_Form("frm_SMS_Send"), "ارسال")
        Dim Pages As Integer = 0, Rows As Integer = 0, Seen As New List(Of String)
        On_Open("frm_SMS_G_Send", Sub(d)
                                       Harness.When_Open(Of Form)(Sub(p) Pages = p.Controls.Cast(Of Control).OfType(Of FlowLayoutPanel).Single.Controls.Count,
                                                                  Function(p) p.Text.StartsWith("گزارش پيامهاي ارسالي از"))
                                       Box(d, 2).Text = "0912000056"
                                       Seen = Press(d, "چاپ")
                                       Rows = Grid_Rows(d)
                                   End Sub)
        F.Mt_SMS_G_Send.PerformClick()
        Assert.True(Seen.Count = 0, String.Join("|", Seen))
        Assert.Equal(1, Rows)
        Assert.True(Pages >= 1)
    End Sub

    <Fact>
    Public Sub Job57_Group_SMS_To_A_Group_And_To_Ticked_Contacts()
        Dim F = Main()
        Run("Delete From T_Doctor Where Code_Dr In (957,958)")
        Run("Insert into T_Doctor (Code_Dr,Name_Dr,Fame_Dr,Mobile) values (957,N'الف',N'گروهی','09120000571'),(958,N'ب',N'گروهی','09120000572')")
        Dim Before = Val(Find("Select Count(*) From SMS_Send"))
        Dim Doctors = Val(Find("Select Count(*) From T_Doctor Where Mobile <> ''"))
        Dim Seen As New List(Of String), Seen2 As New List(Of String)
        On_Open("frm_SMS_All", Sub(d)
                                       CType(Box(d, 0), ComboBox).SelectedItem = "پزشک"
                                       Seen = Press(d, "ارسال")
                                       Box(d, 1).Text = "به همه پزشکان"
                                       Press(d, "ارسال")
                                   End Sub)
        F.Mt_SMS_Send_All.PerformClick()
        Assert.Contains(Seen, Function(m) m.Contains("متن پیام را وارد کنید"))
        Assert.Equal(Doctors, Val(Find("Select Count(*) From SMS_Send Where Matn_Send = N'به همه پزشکان'")))
        On_Open("frm_SMS_Sarfasl", Sub(d)
                                       Box(d, 1).Text = "فقط یکی"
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

End Class
