' Stand-in for the maker's SMS panel control (ESH.SMS.Z_SMS) with its message and template classes.
' The SMS gateway (internet panel or GSM modem) is a folder on this machine: the folder named in
' SMS_I_Setting.URL_I, else the modem port of Setting\SMS_Modem.ini, else <exe dir>\Gateway.
' Sending writes <gateway>\Outbox\<ID_Send>.txt ("mobile" CRLF "text") and a row in SMS_Send; a file that
' has left the Outbox counts as delivered. Receiving reads every file of <gateway>\Inbox (same layout),
' stores it in SMS_Recive (named through Find_SMS_Name) with a work item (E_Event) for the user and moves it
' to <gateway>\Inbox\Read.
Imports System.IO
Imports System.Text

Namespace ESH.SMS

    ''' <summary>One text message (a row of SMS_Send or SMS_Recive).</summary>
    Public Class ZE_SMS
        Public ID As Long
        Public Mobile As String
        Public Matn As String
        Public Code_SMS As Long
        Public Name As String
        Public Is_Recive As Boolean
    End Class

    ''' <summary>A set of template fields (@TAG@ → column of a table keyed by the contact's code).</summary>
    Public Class Magic_SMS
        Public ReadOnly Noe As Integer, Caption As String, Table_Name As String, Key_Field As String, Color As Color
        Friend ReadOnly Fields As New List(Of String())

        Public Sub New(noe As Integer, caption As String, tableName As String, keyField As String, color As Color)
            Me.Noe = noe : Me.Caption = caption : Table_Name = tableName : Key_Field = keyField : Me.Color = color
        End Sub

        Public Sub Add(tag As String, field As String, caption As String, defaultValue As String)
            Fields.Add({tag, field, caption, defaultValue})
        End Sub

        ''' <summary>Replaces the tags found in the text by the record's values (or the field's default).</summary>
        Friend Function Replace_Text(text As String, code As Long) As String
            For Each x In Fields
                If text.Contains(x(0)) Then
                    Dim v = Scalar("Select " & x(1) & " From " & Table_Name & " Where " & Key_Field & " = @p0", code)
                    text = text.Replace(x(0), If(v Is Nothing, x(3), CStr(v)))
                End If
            Next
            Return text
        End Function
    End Class

    Public Class Z_SMS
        Inherits UserControl

        Public Event Find_SMS_Name(Mobile As String, ByRef xOnvan As String, ByRef xName As String, ByRef Code_SMS As Long, ByRef Noe_CRM As Integer)
        Public Event Z_Contact(cSMS As ZE_SMS, Code_SMS As Long)
        Public Event SMS_Send_Event(Message As String, Is_Error As Boolean, Str_Error As String)
        Public Event Send_Click(sender As Object, e As EventArgs)
        Public Event Recives_Click(sender As Object, e As EventArgs)
        Public Event Setting_Click(sender As Object, e As EventArgs)

        Public Property SQL_User_List As String
        Private ReadOnly ts As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Private ReadOnly lbl As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Private ReadOnly pb As New ProgressBar With {.Dock = DockStyle.Bottom, .Height = 12, .Visible = False}
        Private WithEvents tm As New Timer With {.Interval = 30000}

        Public Sub New()
            RightToLeft = RightToLeft.Yes
            BorderStyle = BorderStyle.FixedSingle
            Controls.Add(lbl) : Controls.Add(pb) : Controls.Add(ts)
            lbl.Text = "سامانه پیامک"
            For Each b In {"TS_Send|ارسال", "TS_Recive|دریافت", "TS_Recives|دریافتی ها", "TS_Setting|تنظیمات", "TS_Modem|مودم"}
                Dim t = ts.Items.Add(b.Split("|"c)(1))
                t.Name = b.Split("|"c)(0)
                AddHandler t.Click, AddressOf TS_Click
            Next
        End Sub

        Private Sub TS_Click(sender As Object, e As EventArgs)
            Select Case sender.Name
                Case "TS_Send" : RaiseEvent Send_Click(sender, e)
                Case "TS_Recive" : Recive_Internet(False)
                Case "TS_Recives" : RaiseEvent Recives_Click(sender, e)
                Case Else : RaiseEvent Setting_Click(sender, e)
            End Select
        End Sub

        ''' <summary>Progress of a send/receive run; -1 hides the bar.</summary>
        Public Property Z_Progress_Value As Integer
            Get
                Return If(pb.Visible, pb.Value, -1)
            End Get
            Set(v As Integer)
                pb.Visible = v >= 0
                If v >= 0 Then pb.Value = Math.Min(v, 100)
            End Set
        End Property

        Public Sub _New(data As ESH.Data.DataBase, err As ESH.Error.ESH_Error, pub As ESH.Public.Poblic, user As ESH.Public.User, xDate As ESH.Public.PersianDate)
            zData = data : zError = err : zPublic = pub : zUser = user
        End Sub

        ''' <summary>The folder that stands in for the gateway.</summary>
        Friend Shared Function Gateway() As String
            Dim g As String = Nothing
            Try
                g = Scalar("Select Top 1 URL_I From SMS_I_Setting")
            Catch
            End Try
            If String.IsNullOrWhiteSpace(g) Then g = Modem_Port()
            Return Dir_Of(If(String.IsNullOrWhiteSpace(g), "Gateway", g.Trim))
        End Function

        Friend Shared Function Modem_File() As String
            Return Path.Combine(Dir_Of("Setting"), "SMS_Modem.ini")
        End Function

        Friend Shared Function Modem_Port() As String
            If Not File.Exists(Modem_File) Then Return Nothing
            For Each l In File.ReadAllLines(Modem_File)
                If l.StartsWith("Port=", StringComparison.OrdinalIgnoreCase) Then Return l.Substring(5)
            Next
            Return Nothing
        End Function

        ''' <summary>Opens the gateway and starts listening for incoming messages.</summary>
        Public Sub Connect(f As Form, noe As Integer)
            Try
                Dim g = Gateway()
                Dir_Of(g, "Outbox") : Dir_Of(g, "Inbox")
                lbl.Text = "متصل به سامانه پیامک" & vbCrLf & g
                tm.Enabled = True
            Catch ex As Exception
                lbl.Text = "عدم اتصال به سامانه پیامک"
                Err(ex, f)
            End Try
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then tm.Dispose() ' a closed panel stops fetching
            MyBase.Dispose(disposing)
        End Sub

        Private Sub tm_Tick(sender As Object, e As EventArgs) Handles tm.Tick
            Recive_Internet(True)
        End Sub

        Friend Function Name_Of(mobile As String, ByRef code As Long) As String
            Dim onvan As String = "", name As String = "", noe As Integer = 0
            RaiseEvent Find_SMS_Name(mobile, onvan, name, code, noe)
            Return Trim(onvan & " " & name)
        End Function

        Friend Sub Contact(s As ZE_SMS)
            RaiseEvent Z_Contact(s, s.Code_SMS)
        End Sub

        ''' <summary>Opens the send window (number and text may be given; list = template fields).</summary>
        Public Sub One_Send(f As Form, list As Magic_SMS(), code As Long, mobile As String, text As String, i1 As Integer, i2 As Integer, i3 As Integer)
            Dim x As New frm_SMS_Send(Me, list, code, mobile, text)
            x.Show(Owner_Of(f))
        End Sub

        ''' <summary>Hands one message to the gateway and records it in SMS_Send; raises SMS_Send_Event.</summary>
        Friend Function Send(code As Long, mobile As String, text As String, copy As String) As Boolean
            Dim msg = "پیامک به شماره " & mobile & vbCrLf & text
            Try
                Exec("Insert into SMS_Send (Code_User,Date_Send,Mobile,Code_SMS,Matn_Send,SMS_Copy,Status_Send) values (@p0,@p1,@p2,@p3,@p4,@p5,0)",
                     Code_User(), Now, mobile, code, text, copy)
                Dim id = Scalar("Select Max(ID_Send) From SMS_Send Where Mobile = @p0", mobile)
                Put_Gateway(id, mobile, text)
                Work_Items(11, "ID_Send", id, copy, text)
                RaiseEvent SMS_Send_Event(msg, False, "")
                Return True
            Catch ex As Exception
                RaiseEvent SMS_Send_Event(msg, True, ex.Message)
                Return False
            End Try
        End Function

        Friend Shared Sub Put_Gateway(id As Object, mobile As String, text As String)
            File.WriteAllText(Path.Combine(Dir_Of(Gateway, "Outbox"), id & ".txt"), mobile & vbCrLf & text, New UTF8Encoding(False))
            Exec("Update SMS_Send Set Status_Send = 1 Where ID_Send = @p0", id)
        End Sub

        ''' <summary>Fetches the messages waiting at the gateway into SMS_Recive. silent: no message box.</summary>
        Public Sub Recive_Internet(silent As Boolean)
            Dim n = 0
            Try
                Dim inbox = Dir_Of(Gateway, "Inbox"), files = Directory.GetFiles(inbox)
                Array.Sort(files)
                For Each fn In files
                    Dim l = File.ReadAllText(fn, Encoding.UTF8).Replace(vbCrLf, vbLf).Split({vbLf}, 2, StringSplitOptions.None)
                    Dim mobile = l(0).Trim, code As Long = 0
                    Dim name = Name_Of(mobile, code)
                    Exec("Insert into SMS_Recive (Code_User,Date_Rcv,Mobile,Code_SMS,Name_Rcv,Matn_Rcv,SMS_Copy) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6)",
                         Code_User(), File.GetLastWriteTime(fn), mobile, code, name, If(l.Length > 1, l(1), ""), CStr(Code_User()))
                    Work_Items(10, "ID_RCV", Scalar("Select Max(ID_RCV) From SMS_Recive"), CStr(Code_User()), If(l.Length > 1, l(1), ""))
                    Dim dest = Path.Combine(Dir_Of(inbox, "Read"), Path.GetFileName(fn))
                    If File.Exists(dest) Then File.Delete(dest)
                    File.Move(fn, dest)
                    n += 1
                    Z_Progress_Value = n * 100 \ files.Length
                Next
                Z_Progress_Value = -1
                If n > 0 Then lbl.Text = n & " پیامک جدید دریافت شد"
                If Not silent Then MsgBox(n & " پیامک دریافت شد", MsgBoxStyle.Information, "دریافت پیامک")
            Catch ex As Exception
                Z_Progress_Value = -1
                If Not silent Then Err(ex, FindForm)
            End Try
        End Sub
    End Class

End Namespace
