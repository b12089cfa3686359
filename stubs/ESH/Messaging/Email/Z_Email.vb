' Stand-in for the maker's e-mail panel control (ESH.Email.Z_Email), its message classes (ESH.Email.EMail,
' ESH.Email.EmailClass.ZE_Mail) and the mail server. Sending goes through System.Net.Mail.SmtpClient with the
' server of table Email_Server and the user's account of Email_User; as no mail server exists here, the
' client delivers into the pickup folder <exe dir>\Mail\Outbox (one .eml per mail). Receiving reads the .eml
' files put in <exe dir>\Mail\Inbox into Email_Recive (then moves them to Mail\Inbox\Read).
Imports System.IO
Imports System.Net.Mail
Imports System.Text
Imports System.Text.RegularExpressions
Imports ESH.SMS

Namespace ESH.Email.EmailClass
    ''' <summary>A mail being sent (sender argument of Z_Email.Send_Complete).</summary>
    Public Class ZE_Mail
        Public ReadOnly Property Mail_Add As String
        Public ReadOnly Property Mail_Subject As String
        Public ReadOnly Property Mail_Fori As Integer
        Friend Body As String, Files As New List(Of String)

        Friend Sub New(add As String, subject As String, fori As Integer, body As String)
            Mail_Add = add : Mail_Subject = subject : Mail_Fori = fori : Me.Body = body
        End Sub
    End Class
End Namespace

Namespace ESH.Email

    ''' <summary>A received mail, parsed from its MIME text (kept small: headers, text body, attachments).</summary>
    Public Class EMail
        Public ReadOnly Property From As String
        Public ReadOnly Property [Date] As Date
        Public ReadOnly Property Subject As String = ""
        Public ReadOnly Property Body As String = ""
        Public ReadOnly Property Attachments As ESH.Tools.Z_Atach.File_Atach() = {}
        Friend From_Name As String = "", [To] As String = ""
        Private ReadOnly Files As New List(Of ESH.Tools.Z_Atach.File_Atach)
        Private Shared ReadOnly L1 As Encoding = Encoding.GetEncoding(28591)

        Friend Sub New(data As Byte())
            Dim h = Part(L1.GetString(data).Replace(vbCrLf, vbLf))
            Dim m = Regex.Match(Header(h, "From"), "^\s*""?(.*?)""?\s*<(.+?)>")
            If m.Success Then From_Name = m.Groups(1).Value : From = m.Groups(2).Value Else From = Header(h, "From").Trim
            [To] = Header(h, "To") & If(Header(h, "Cc") = "", "", ", " & Header(h, "Cc"))
            Subject = Header(h, "Subject")
            Dim d As DateTimeOffset
            Dim ds = Regex.Replace(Header(h, "Date"), "\(.*\)|^\w+,", "").Trim
            [Date] = If(DateTimeOffset.TryParse(ds, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d), d.LocalDateTime, Now)
            Attachments = Files.ToArray
        End Sub

        Private Shared Function Header(h As Dictionary(Of String, String), key As String) As String
            Return If(h.ContainsKey(key), Words(h(key)), "")
        End Function

        ''' <summary>Decodes RFC 2047 encoded words (=?charset?B|Q?text?=).</summary>
        Private Shared Function Words(s As String) As String
            s = Regex.Replace(s, "\?=\s+=\?", "?==?")
            Return Regex.Replace(s, "=\?([^?]+)\?([BbQq])\?([^?]*)\?=",
                Function(m) Encoding.GetEncoding(m.Groups(1).Value).GetString(
                    If(m.Groups(2).Value.ToUpper = "B", Convert.FromBase64String(m.Groups(3).Value), QP(m.Groups(3).Value.Replace("_", " ")))))
        End Function

        Private Shared Function QP(s As String) As Byte()
            s = s.Replace("=" & vbLf, "")
            Dim b As New List(Of Byte)
            Dim i = 0
            While i < s.Length
                If s(i) = "="c AndAlso i + 2 < s.Length AndAlso Uri.IsHexDigit(s(i + 1)) AndAlso Uri.IsHexDigit(s(i + 2)) Then
                    b.Add(Convert.ToByte(s.Substring(i + 1, 2), 16)) : i += 3
                Else
                    b.Add(CByte(AscW(s(i)) And 255)) : i += 1
                End If
            End While
            Return b.ToArray
        End Function

        Private Shared Function Param(h As String, key As String) As String
            Dim m = Regex.Match(h, key & "\*?=\s*(""([^""]*)""|[^;\s]+)", RegexOptions.IgnoreCase)
            If Not m.Success Then Return ""
            Return Words(If(m.Groups(2).Success, m.Groups(2).Value, m.Groups(1).Value))
        End Function

        ''' <summary>Reads one MIME entity: its headers are returned, its text or files are collected.</summary>
        Private Function Part(text As String) As Dictionary(Of String, String)
            Dim h As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim cut = text.IndexOf(vbLf & vbLf)
            Dim head = If(cut < 0, text, text.Substring(0, cut)), body = If(cut < 0, "", text.Substring(cut + 2))
            Dim last As String = Nothing
            For Each l In head.Split(ChrW(10))
                If l.Length > 0 AndAlso (l(0) = " "c OrElse l(0) = vbTab) AndAlso last IsNot Nothing Then
                    h(last) &= " " & l.Trim
                ElseIf l.Contains(":") Then
                    last = l.Substring(0, l.IndexOf(":")).Trim
                    If Not h.ContainsKey(last) Then h(last) = l.Substring(l.IndexOf(":") + 1).Trim
                End If
            Next
            Dim ct = If(h.ContainsKey("Content-Type"), h("Content-Type"), "text/plain")
            If ct.StartsWith("multipart", StringComparison.OrdinalIgnoreCase) Then
                Dim bd = "--" & Param(ct, "boundary")
                For Each p In body.Split({bd}, StringSplitOptions.None).Skip(1)
                    If p.StartsWith("--") Then Exit For
                    Part(p.TrimStart(ChrW(10)))
                Next
                Return h
            End If
            Dim te = If(h.ContainsKey("Content-Transfer-Encoding"), h("Content-Transfer-Encoding").ToLower, "")
            Dim raw = If(te = "base64", Convert.FromBase64String(body.Replace(vbLf, "").Trim), If(te = "quoted-printable", QP(body), L1.GetBytes(body)))
            Dim cd = If(h.ContainsKey("Content-Disposition"), h("Content-Disposition"), "")
            Dim name = Param(cd, "filename")
            If name = "" Then name = Param(ct, "name")
            If name <> "" OrElse cd.StartsWith("attachment", StringComparison.OrdinalIgnoreCase) Then
                If name = "" Then name = "file" & Files.Count
                Dim fp = Path.Combine(Dir_Of(Path.GetTempPath, "ESH_Mail", Guid.NewGuid.ToString("N")), Path.GetFileName(name))
                File.WriteAllBytes(fp, raw)
                Files.Add(New ESH.Tools.Z_Atach.File_Atach With {.FileName = Path.GetFileName(name), .FilePath = fp})
            ElseIf _Body = "" OrElse ct.StartsWith("text/plain", StringComparison.OrdinalIgnoreCase) AndAlso Not _Plain Then
                Dim cs = Param(ct, "charset")
                Dim s As String
                Try
                    s = Encoding.GetEncoding(If(cs = "", "us-ascii", cs)).GetString(raw)
                Catch
                    s = Encoding.UTF8.GetString(raw)
                End Try
                _Plain = ct.StartsWith("text/plain", StringComparison.OrdinalIgnoreCase)
                _Body = If(_Plain, s, Regex.Replace(s, "<[^>]*>", "")).Trim.TrimStart(ChrW(&HFEFF))
            End If
            Return h
        End Function
        Private _Plain As Boolean
    End Class

    Public Class Z_Email
        Inherits UserControl

        Public Event Send_Complete(Sender As EmailClass.ZE_Mail, Is_Error As Boolean, Str_Error As String)
        Public Event Send_Click(sender As Object, e As EventArgs)
        Public Event Recive_Click(sender As Object, e As EventArgs)
        Public Event Recives_Click(sender As Object, e As EventArgs)
        Public Event Setting_Click(sender As Object, e As EventArgs)

        ''' <summary>Query whose first column lists the addresses offered in the send window.</summary>
        Public Property Z_Find_Email_String As String
        Friend Shared Pass_Key As String = ""
        Private ReadOnly ts As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Private ReadOnly lbl As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Text = "سامانه ایمیل"}
        Private ReadOnly pbS As New ProgressBar With {.Dock = DockStyle.Bottom, .Height = 10, .Visible = False}
        Private ReadOnly pbR As New ProgressBar With {.Dock = DockStyle.Bottom, .Height = 10, .Visible = False}

        Public Sub New()
            RightToLeft = RightToLeft.Yes
            BorderStyle = BorderStyle.FixedSingle
            Controls.Add(lbl) : Controls.Add(pbS) : Controls.Add(pbR) : Controls.Add(ts)
            For Each b In {"TS_Send|ارسال", "TS_Recive|دریافت", "TS_Recives|دریافتی ها", "TS_Sends|ارسالی ها", "TS_Setting|تنظیمات"}
                Dim t = ts.Items.Add(b.Split("|"c)(1))
                t.Name = b.Split("|"c)(0)
                AddHandler t.Click, Sub(s, e)
                                        Select Case s.Name
                                            Case "TS_Send" : RaiseEvent Send_Click(s, e)
                                            Case "TS_Recive" : RaiseEvent Recive_Click(s, e)
                                            Case "TS_Setting" : RaiseEvent Setting_Click(s, e)
                                            Case Else : RaiseEvent Recives_Click(s, e)
                                        End Select
                                    End Sub
            Next
        End Sub

        Private Shared Sub Bar(pb As ProgressBar, v As Integer)
            pb.Visible = v >= 0
            If v >= 0 Then pb.Value = Math.Min(v, 100)
        End Sub
        Public Property Z_Progress_Value_Send As Integer
            Get
                Return If(pbS.Visible, pbS.Value, -1)
            End Get
            Set(v As Integer)
                Bar(pbS, v)
            End Set
        End Property
        Public Property Z_Progress_Value_Recive As Integer
            Get
                Return If(pbR.Visible, pbR.Value, -1)
            End Get
            Set(v As Integer)
                Bar(pbR, v)
            End Set
        End Property

        Public Sub _New(data As ESH.Data.DataBase, err As ESH.Error.ESH_Error, pub As ESH.Public.Poblic, user As ESH.Public.User, xDate As ESH.Public.PersianDate, pass As String)
            zData = data : zError = err : zPublic = pub : zUser = user : Pass_Key = pass
            Dir_Of("Mail", "Inbox") : Dir_Of("Mail", "Outbox")
        End Sub

        Friend Shared Function Pub() As ESH.Public.Poblic
            Return If(zPublic, ESH.Tools.Set_New.xPublic)
        End Function

        ''' <summary>Opens the send window; the arguments (address, subject, body, files) may be Nothing.</summary>
        Public Sub Send_One(f As Form, Optional add As Object = Nothing, Optional subject As Object = Nothing, Optional body As Object = Nothing, Optional files As Object = Nothing)
            Dim x As New frm_Email_Send(Me, add, subject, body, files)
            x.Show(Owner_Of(f))
        End Sub

        ''' <summary>Sends through SmtpClient (pickup folder stand-in), stores the mail as sent, raises Send_Complete.</summary>
        Friend Function Send(m As EmailClass.ZE_Mail) As Boolean
            Try
                Dim t = Table("Select Email,Pass_Email,Name_Email From Email_User Where Code_User = @p0", Code_User())
                If t.Rows.Count = 0 OrElse t.Rows(0)(0).ToString = "" Then Throw New Exception("برای کاربر جاری ایمیل تعریف نشده است")
                Dim s = Table("Select Top 1 SMTP_Server,SMTP_Port,SSL_Server From Email_Server")
                Dim outbox = Dir_Of("Mail", "Outbox"), before = Directory.GetFiles(outbox)
                Using c As New SmtpClient(If(s.Rows.Count > 0, s.Rows(0)(0).ToString, "127.0.0.1"), If(s.Rows.Count > 0, CInt(Val(s.Rows(0)(1).ToString)), 25))
                    c.EnableSsl = s.Rows.Count > 0 AndAlso s.Rows(0)(2) IsNot DBNull.Value AndAlso CBool(s.Rows(0)(2))
                    c.Credentials = New Net.NetworkCredential(t.Rows(0)(0).ToString, Pub.Mdl_DecryptStr(t.Rows(0)(1).ToString, Pass_Key))
                    c.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory
                    c.PickupDirectoryLocation = outbox
                    Using mm As New MailMessage With {.From = New MailAddress(t.Rows(0)(0).ToString, t.Rows(0)(2).ToString, Encoding.UTF8),
                            .Subject = m.Mail_Subject, .Body = m.Body, .SubjectEncoding = Encoding.UTF8, .BodyEncoding = Encoding.UTF8,
                            .Priority = If(m.Mail_Fori = 0, MailPriority.Low, If(m.Mail_Fori = 1, MailPriority.Normal, MailPriority.High))}
                        mm.To.Add(m.Mail_Add.Replace(";", ","))
                        For Each fn In m.Files
                            mm.Attachments.Add(New Attachment(fn))
                        Next
                        c.Send(mm)
                    End Using
                End Using
                Dim eml = Directory.GetFiles(outbox).Except(before).FirstOrDefault
                Exec("Insert into Email_Recive (Code_User,Is_Recive,Date_Mail,From_Mail,Name_Mail,To_Mail,Subject_Mail,Body_Mail,Mail_Copy,Data_Mail) values (@p0,0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8)",
                     Code_User(), Now, t.Rows(0)(0).ToString, t.Rows(0)(2).ToString, m.Mail_Add, m.Mail_Subject, m.Body, CStr(Code_User()), If(eml Is Nothing, New Byte() {}, File.ReadAllBytes(eml)))
                RaiseEvent Send_Complete(m, False, "")
                Return True
            Catch ex As Exception
                RaiseEvent Send_Complete(m, True, ex.Message)
                Return False
            End Try
        End Function

        ''' <summary>Fetches the mails waiting in the inbox into Email_Recive; returns how many.</summary>
        Friend Function Recive() As Integer
            Dim inbox = Dir_Of("Mail", "Inbox"), files = Directory.GetFiles(inbox, "*.eml"), n = 0
            Array.Sort(files)
            Dim users = Table("Select Code_User,Email From Email_User")
            For Each fn In files
                Dim data = File.ReadAllBytes(fn)
                Dim m As New EMail(data)
                Dim copy = String.Join(",", users.Rows.Cast(Of DataRow).Where(Function(r) r(1).ToString <> "" AndAlso m.To.IndexOf(r(1).ToString, StringComparison.OrdinalIgnoreCase) >= 0).Select(Function(r) r(0).ToString))
                Exec("Insert into Email_Recive (Code_User,Is_Recive,Date_Mail,From_Mail,Name_Mail,To_Mail,Subject_Mail,Body_Mail,Mail_Copy,Data_Mail) values (@p0,1,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8)",
                     Code_User(), m.Date, m.From, m.From_Name, m.To, m.Subject, m.Body, If(copy = "", CStr(Code_User()), copy), data)
                Dim dest = Path.Combine(Dir_Of(inbox, "Read"), Path.GetFileName(fn))
                If File.Exists(dest) Then File.Delete(dest)
                File.Move(fn, dest)
                n += 1
                Z_Progress_Value_Recive = n * 100 \ files.Length
            Next
            Z_Progress_Value_Recive = -1
            lbl.Text = n & " ایمیل جدید دریافت شد"
            Return n
        End Function

        ''' <summary>Shows one stored mail (Email_Recive.Code_Mail).</summary>
        Public Sub Email_Recive_Show(f As Form, code As Long)
            Try
                Dim d = Scalar("Select Data_Mail From Email_Recive Where Code_Mail = @p0", code)
                If d Is Nothing Then Exit Sub
                Dim x As New frm_Email_Show(Me, New EMail(d))
                x.Show(Owner_Of(f))
            Catch ex As Exception
                Err(ex, f)
            End Try
        End Sub
    End Class

End Namespace
