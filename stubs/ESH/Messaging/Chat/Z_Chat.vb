' Stand-in for the maker's chat panel (ESH.Chat.Z_Chat) and its chat host. The program instances talk over
' loopback TCP (127.0.0.1; port from the server argument "host:port" of _New, else 5222): each instance
' connects to the host; the first one that cannot connect becomes the host itself and relays the others'
' messages. Lines are UTF-8, fields split by tabs: "H code name" (hello), "U code name ..." (users online),
' "M fromCode fromName toCode base64(text)" (toCode 0 = everyone).
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Namespace ESH.Chat

    Public Class MessageEventArgs
        Inherits EventArgs
        Public ReadOnly Property From_Code As Long
        Public ReadOnly Property From_Name As String
        Public ReadOnly Property Message As String
        Public ReadOnly Property Time As Date = Now

        Public Sub New(code As Long, name As String, msg As String)
            From_Code = code : From_Name = name : Message = msg
        End Sub
    End Class

    Public Class Z_Chat
        Inherits UserControl

        Public Event Recive_Chat(Sender As Object, MSG As MessageEventArgs)

        Private Class Link_Peer
            Public Client As TcpClient, W As StreamWriter, Code As Long, Name As String
        End Class

        Private myCode As Long, myName As String = "", port As Integer = 5222
        Private peer As Link_Peer                                  ' link to the host (when not the host)
        Private host As TcpListener, peers As New List(Of Link_Peer) ' when this instance is the host
        Private ReadOnly lk As New Object
        Private WithEvents tm As New System.Windows.Forms.Timer With {.Interval = 5000}
        Private ReadOnly lblTitle As New Label With {.Dock = DockStyle.Top, .Height = 22, .Text = "پیام رسان", .TextAlign = ContentAlignment.MiddleCenter, .BackColor = SystemColors.ActiveCaption}
        Private ReadOnly lstUser As New ListBox With {.Dock = DockStyle.Right, .Width = 100}
        Private ReadOnly txtLog As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical}
        Private ReadOnly txtMsg As New TextBox With {.Dock = DockStyle.Fill}
        Private ReadOnly cmdSend As New Button With {.Dock = DockStyle.Left, .Text = "ارسال", .Width = 60}
        Private _Mini As Boolean, _Height As Integer

        Public Sub New()
            RightToLeft = RightToLeft.Yes
            BorderStyle = BorderStyle.FixedSingle
            Dim bottom As New Panel With {.Dock = DockStyle.Bottom, .Height = 26}
            bottom.Controls.Add(txtMsg) : bottom.Controls.Add(cmdSend)
            Controls.Add(txtLog) : Controls.Add(lstUser) : Controls.Add(bottom) : Controls.Add(lblTitle)
            AddHandler lblTitle.DoubleClick, Sub() Mini_Hide = Not Mini_Hide
            AddHandler cmdSend.Click, Sub() Send()
            AddHandler txtMsg.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then Send()
        End Sub

        ''' <summary>True: the panel is folded to its title bar (a new message is then shown in the title).</summary>
        Public Property Mini_Hide As Boolean
            Get
                Return _Mini
            End Get
            Set(v As Boolean)
                If v = _Mini Then Exit Property
                _Mini = v
                If v Then _Height = Height : Height = lblTitle.Height + 2 Else Height = If(_Height > 0, _Height, 207) : lblTitle.Text = "پیام رسان"
            End Set
        End Property

        Public Sub _New(user As ESH.Public.User, pub As ESH.Public.Poblic, server As String)
            myCode = user.z_User.Code_User : myName = user.z_User.Name_User
            Dim p = If(server, "").Split(":"c)
            If p.Length > 1 AndAlso Val(p(1)) > 0 Then port = Val(p(1))
            Dim h = Handle
            Link()
            tm.Enabled = True
        End Sub

        ''' <summary>Connects to the host, or becomes the host when there is none.</summary>
        Private Sub Link()
            SyncLock lk
                If peer IsNot Nothing OrElse host IsNot Nothing Then Exit Sub
                Try
                    Dim c As New TcpClient
                    If Not c.ConnectAsync(IPAddress.Loopback, port).Wait(1000) OrElse Not c.Connected Then Throw New SocketException
                    peer = New Link_Peer With {.Client = c, .W = New StreamWriter(c.GetStream, New UTF8Encoding(False)) With {.AutoFlush = True}}
                    Start_Read(peer)
                    Write(peer, "H" & vbTab & myCode & vbTab & myName)
                Catch
                    Try
                        host = New TcpListener(IPAddress.Loopback, port)
                        host.Start()
                        Dim t As New Thread(AddressOf Accept) With {.IsBackground = True}
                        t.Start()
                        Send_Users()
                    Catch
                        host = Nothing
                    End Try
                End Try
            End SyncLock
        End Sub

        Private Sub tm_Tick(sender As Object, e As EventArgs) Handles tm.Tick
            Link()
        End Sub

        Private Sub Accept()
            Try
                While True
                    Dim p As New Link_Peer With {.Client = host.AcceptTcpClient}
                    p.W = New StreamWriter(p.Client.GetStream, New UTF8Encoding(False)) With {.AutoFlush = True}
                    SyncLock lk
                        peers.Add(p)
                    End SyncLock
                    Start_Read(p)
                End While
            Catch
            End Try
        End Sub

        Private Sub Start_Read(p As Link_Peer)
            Dim t As New Thread(Sub()
                                    Try
                                        Dim r As New StreamReader(p.Client.GetStream, Encoding.UTF8)
                                        Do
                                            Dim l = r.ReadLine
                                            If l Is Nothing Then Exit Do
                                            Line(p, l.Split(ChrW(9)))
                                        Loop
                                    Catch
                                    End Try
                                    Drop(p)
                                End Sub) With {.IsBackground = True}
            t.Start()
        End Sub

        Private Sub Drop(p As Link_Peer)
            SyncLock lk
                p.Client.Close()
                If p Is peer Then peer = Nothing : UI(Sub() lstUser.Items.Clear())
                If peers.Remove(p) Then Send_Users()
            End SyncLock
        End Sub

        Private Shared Sub Write(p As Link_Peer, l As String)
            Try
                p.W.WriteLine(l)
            Catch
            End Try
        End Sub

        Private Sub UI(a As Action)
            If IsHandleCreated AndAlso Not IsDisposed Then BeginInvoke(a)
        End Sub

        ''' <summary>Handles one line: from a client at the host, or from the host at a client.</summary>
        Private Sub Line(p As Link_Peer, f As String())
            Select Case f(0)
                Case "H"
                    p.Code = Val(f(1)) : p.Name = f(2)
                    Send_Users()
                Case "U"
                    UI(Sub()
                           lstUser.Items.Clear()
                           For i = 1 To f.Length - 2 Step 2
                               lstUser.Items.Add(f(i) & " " & f(i + 1))
                           Next
                       End Sub)
                Case "M"
                    If p Is peer Then Show_Msg(f) Else Route(String.Join(vbTab, f), p)
            End Select
        End Sub

        ''' <summary>At the host: passes a message from a client (or from this user: src Nothing) to its addressees.</summary>
        Private Sub Route(l As String, src As Link_Peer)
            Dim [to] As Long = Val(l.Split(ChrW(9))(3))
            SyncLock lk
                For Each p In peers
                    If p IsNot src AndAlso ([to] = 0 OrElse p.Code = [to]) Then Write(p, l)
                Next
            End SyncLock
            If src IsNot Nothing AndAlso ([to] = 0 OrElse [to] = myCode) Then Show_Msg(l.Split(ChrW(9)))
        End Sub

        Private Sub Send_Users()
            Dim l = "U" & vbTab & myCode & vbTab & myName
            SyncLock lk
                For Each p In peers
                    l &= vbTab & p.Code & vbTab & p.Name
                Next
                For Each p In peers
                    Write(p, l)
                Next
            End SyncLock
            Line(Nothing, l.Split(ChrW(9)))
        End Sub

        Private Sub Show_Msg(f As String())
            Dim m As New MessageEventArgs(Val(f(1)), f(2), Encoding.UTF8.GetString(Convert.FromBase64String(f(4))))
            UI(Sub()
                   txtLog.AppendText(m.Time.ToString("HH:mm") & " " & m.From_Name & ": " & m.Message & vbCrLf)
                   If Mini_Hide Then lblTitle.Text = "پیام رسان - پیام جدید از " & m.From_Name
                   RaiseEvent Recive_Chat(Me, m)
               End Sub)
        End Sub

        ''' <summary>Sends the typed text to the user picked in the list (none picked: to everyone).</summary>
        Private Sub Send()
            If txtMsg.Text.Trim = "" Then Exit Sub
            Dim [to] As Long = If(lstUser.SelectedItem Is Nothing, 0, Val(lstUser.SelectedItem))
            Dim l = "M" & vbTab & myCode & vbTab & myName & vbTab & [to] & vbTab & Convert.ToBase64String(Encoding.UTF8.GetBytes(txtMsg.Text))
            If host IsNot Nothing Then
                Route(l, Nothing)
            ElseIf peer IsNot Nothing Then
                Write(peer, l)
            Else
                Exit Sub
            End If
            txtLog.AppendText(Now.ToString("HH:mm") & " " & myName & If([to] = 0, "", " → " & lstUser.SelectedItem.ToString) & ": " & txtMsg.Text & vbCrLf)
            txtMsg.Clear()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                tm.Enabled = False
                If host IsNot Nothing Then host.Stop()
                If peer IsNot Nothing Then peer.Client.Close()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
