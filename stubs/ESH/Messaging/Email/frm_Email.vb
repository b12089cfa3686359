' Stand-in for the windows of the maker's e-mail library (ESH.Email): send, show, server settings
' (Email_Server), users' accounts (Email_User), fetching from the server and the in/out boxes. Built in code.
Imports System.IO
Imports ESH.SMS

Namespace ESH.Email

    ''' <summary>The send window of Z_Email.Send_One.</summary>
    Friend Class frm_Email_Send
        Inherits Form
        Private ReadOnly z As Z_Email
        Private ReadOnly cmbTo As New ComboBox, cmbFori As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly txtSubject, txtBody As TextBox
        Private ReadOnly lstFile As New ListBox With {.Height = 60}

        Public Sub New(z As Z_Email, add As Object, subject As Object, body As Object, files As Object)
            Me.z = z
            Init(Me, "ارسال ايميل", 500, 440)
            Fld(Me, "گیرنده", cmbTo)
            txtSubject = Fld(Me, "موضوع")
            cmbFori.Items.AddRange({"کم اهمیت", "عادی", "فوری", "خیلی فوری"})
            cmbFori.SelectedIndex = 1
            Fld(Me, "اولویت", cmbFori)
            txtBody = Fld(Me, "متن", New TextBox With {.Multiline = True, .Height = 140, .ScrollBars = ScrollBars.Vertical})
            Fld(Me, "پیوستها", lstFile)
            Btn(Me, "ارسال", AddressOf cmdSend_Click)
            Btn(Me, "افزودن پیوست", Sub()
                                        Using d As New OpenFileDialog With {.Multiselect = True}
                                            If d.ShowDialog(Me) = DialogResult.OK Then lstFile.Items.AddRange(d.FileNames)
                                        End Using
                                    End Sub)
            Btn(Me, "حذف پیوست", Sub() If lstFile.SelectedIndex >= 0 Then lstFile.Items.RemoveAt(lstFile.SelectedIndex))
            Btn(Me, "خروج", Sub() Close())
            cmbTo.Text = If(add, "").ToString : txtSubject.Text = If(subject, "").ToString : txtBody.Text = If(body, "").ToString
            If TypeOf files Is IEnumerable(Of String) Then lstFile.Items.AddRange(CType(files, IEnumerable(Of String)).ToArray)
            Try
                If z.Z_Find_Email_String <> "" Then
                    For Each r As DataRow In Table(z.Z_Find_Email_String).Rows
                        cmbTo.Items.Add(r(0).ToString)
                    Next
                End If
            Catch ex As Exception
                Err(ex, Me)
            End Try
        End Sub

        Private Sub cmdSend_Click(sender As Object, e As EventArgs)
            If cmbTo.Text.Trim = "" Then MsgBox("آدرس گیرنده را وارد کنید", MsgBoxStyle.Exclamation, Text) : Exit Sub
            Dim m As New EmailClass.ZE_Mail(cmbTo.Text.Trim, txtSubject.Text, cmbFori.SelectedIndex, txtBody.Text)
            m.Files.AddRange(lstFile.Items.Cast(Of String))
            z.Z_Progress_Value_Send = 50
            Dim ok = z.Send(m)
            z.Z_Progress_Value_Send = -1
            If ok Then Close()
        End Sub
    End Class

    ''' <summary>Shows one mail with its attachments (double click saves one).</summary>
    Friend Class frm_Email_Show
        Inherits Form

        Public Sub New(z As Z_Email, m As EMail)
            Init(Me, "ایمیل: " & m.Subject, 520, 440)
            Dim lst As New ListBox With {.Height = 60}
            For Each a In m.Attachments
                lst.Items.Add(a.FileName)
            Next
            Dim i = 0
            For Each v In {m.From_Name & " <" & m.From & ">", m.To, PDate(m.Date), m.Subject}
                Fld(Me, {"فرستنده", "گیرنده", "تاریخ", "موضوع"}(i), New TextBox With {.ReadOnly = True, .Text = v}) : i += 1
            Next
            Fld(Me, "متن", New TextBox With {.Multiline = True, .Height = 160, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical, .Text = m.Body.Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf)})
            Fld(Me, "پیوستها", lst)
            AddHandler lst.DoubleClick, Sub()
                                            If lst.SelectedIndex < 0 Then Exit Sub
                                            Dim a = m.Attachments(lst.SelectedIndex)
                                            Using d As New SaveFileDialog With {.FileName = a.FileName}
                                                If d.ShowDialog(Me) = DialogResult.OK Then File.Copy(a.FilePath, d.FileName, True)
                                            End Using
                                        End Sub
            Btn(Me, "پاسخ", Sub() z.Send_One(Owner, m.From, "RE: " & m.Subject, Nothing, Nothing))
            Btn(Me, "خروج", Sub() Close())
        End Sub
    End Class

    ''' <summary>General e-mail settings: the mail server (table Email_Server, one row).</summary>
    Public Class frm_Email_Setting
        Inherits Form
        Private ReadOnly f(3) As TextBox
        Private ReadOnly chkSSL As New CheckBox With {.Text = "SSL"}

        Public Sub New()
            Init(Me, "تنظیمات عمومی ایمیل", 460, 230)
            Dim c = {"سرور ارسال (SMTP)", "پورت ارسال", "سرور دریافت (POP3)", "پورت دریافت"}
            For i = 0 To 3
                f(i) = Fld(Me, c(i))
            Next
            Fld(Me, "ارتباط امن", chkSSL)
            Btn(Me, "ذخیره", AddressOf cmdSave_Click)
            Btn(Me, "خروج", Sub() Close())
            Try
                Dim t = Table("Select Top 1 SMTP_Server,SMTP_Port,POP_Server,POP_Port,SSL_Server From Email_Server")
                If t.Rows.Count = 0 Then t.Rows.Add("127.0.0.1", 25, "127.0.0.1", 110, False)
                For i = 0 To 3
                    f(i).Text = t.Rows(0)(i).ToString
                Next
                chkSSL.Checked = t.Rows(0)(4) IsNot DBNull.Value AndAlso CBool(t.Rows(0)(4))
            Catch ex As Exception
                Err(ex, Me)
            End Try
        End Sub

        Private Sub cmdSave_Click(sender As Object, e As EventArgs)
            Try
                Exec("Delete From Email_Server")
                Exec("Insert into Email_Server (SMTP_Server,SMTP_Port,POP_Server,POP_Port,SSL_Server) values (@p0,@p1,@p2,@p3,@p4)",
                     f(0).Text.Trim, CInt(Val(f(1).Text)), f(2).Text.Trim, CInt(Val(f(3).Text)), chkSSL.Checked)
                DialogResult = DialogResult.Yes
                Close()
            Catch ex As Exception
                Err(ex, Me)
            End Try
        End Sub
    End Class

    ''' <summary>The users' mail accounts (table Email_User; the password is kept encrypted).</summary>
    Public Class frm_Email_User
        Inherits Form
        Private ReadOnly cmbUser As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly txtEmail, txtPass, txtName As TextBox

        Public Sub New()
            Init(Me, "تنظيمات ايميل كاربران", 460, 220)
            Name = "frm_ST_User_Email" ' its permission entry in the program's screen list
            Fld(Me, "کاربر", cmbUser)
            txtEmail = Fld(Me, "آدرس ایمیل") : txtPass = Fld(Me, "کلمه عبور") : txtName = Fld(Me, "نام نمایشی")
            txtPass.UseSystemPasswordChar = True
            Btn(Me, "ذخیره", AddressOf cmdSave_Click)
            Btn(Me, "خروج", Sub() Close())
            AddHandler Load, Sub()
                                 Try
                                     cmbUser.DisplayMember = "Name_User" : cmbUser.ValueMember = "Code_User"
                                     cmbUser.DataSource = Table("Select Code_User,Name_User From User_Setting Where BGN = 1")
                                     cmbUser.SelectedValue = CInt(Code_User())
                                     L_Data()
                                 Catch ex As Exception
                                     Err(ex, Me)
                                 End Try
                                 AddHandler cmbUser.SelectedIndexChanged, Sub() L_Data()
                             End Sub
        End Sub

        Private Sub L_Data()
            Dim t = Table("Select Email,Pass_Email,Name_Email From Email_User Where Code_User = @p0", cmbUser.SelectedValue)
            txtEmail.Text = "" : txtPass.Text = "" : txtName.Text = cmbUser.Text
            If t.Rows.Count = 0 Then Exit Sub
            txtEmail.Text = t.Rows(0)(0).ToString
            txtPass.Text = Z_Email.Pub.Mdl_DecryptStr(t.Rows(0)(1).ToString, Z_Email.Pass_Key)
            txtName.Text = t.Rows(0)(2).ToString
        End Sub

        Private Sub cmdSave_Click(sender As Object, e As EventArgs)
            Try
                Exec("Delete From Email_User Where Code_User = @p0", cmbUser.SelectedValue)
                Exec("Insert into Email_User (Code_User,Email,Pass_Email,Name_Email) values (@p0,@p1,@p2,@p3)",
                     cmbUser.SelectedValue, txtEmail.Text.Trim, Z_Email.Pub.Mdl_EncryptStr(txtPass.Text, Z_Email.Pass_Key), txtName.Text)
                MsgBox("ذخیره شد", MsgBoxStyle.Information, Text)
            Catch ex As Exception
                Err(ex, Me)
            End Try
        End Sub
    End Class

    ''' <summary>Fetches the mails from the server and lists the ones fetched.</summary>
    Public Class frm_Email_Recive
        Inherits Form
        Private ReadOnly z As Z_Email
        Private ReadOnly g As DataGridView

        Public Sub New(z As Z_Email)
            Me.z = z
            Init(Me, "دریافت ایمیلها از سرور", 640, 380)
            g = Grid(Me)
            Btn(Me, "دریافت", Sub() Recive())
            Btn(Me, "نمایش", Sub() If Sel(g) IsNot Nothing Then z.Email_Recive_Show(Me, Sel(g)))
            Btn(Me, "خروج", Sub() Close())
            AddHandler Load, Sub() Recive()
            AddHandler g.DoubleClick, Sub() If Sel(g) IsNot Nothing Then z.Email_Recive_Show(Me, Sel(g))
        End Sub

        Private Sub Recive()
            Try
                Dim last = Scalar("Select Max(Code_Mail) From Email_Recive")
                Dim n = z.Recive()
                Fill(g, "Select Code_Mail as [کد],Date_Mail as [تاریخ],From_Mail as [فرستنده],Name_Mail as [نام],Subject_Mail as [موضوع] From Email_Recive Where Is_Recive = 1 And Code_Mail > @p0 Order By Code_Mail", If(last, 0))
                Text = "دریافت ایمیلها از سرور - " & n & " ایمیل جدید"
            Catch ex As Exception
                z.Z_Progress_Value_Recive = -1
                Err(ex, Me)
            End Try
        End Sub
    End Class

    ''' <summary>Box of received (True) or sent (False) mails.</summary>
    Public Class frm_Email_Recive_List
        Inherits Form
        Private ReadOnly g As DataGridView

        Public Sub New(z As Z_Email, isRecive As Boolean)
            Init(Me, If(isRecive, "ایمیلهای دریافتی", "ایمیلهای ارسالی"), 680, 420)
            g = Grid(Me)
            Btn(Me, "نمایش", Sub() If Sel(g) IsNot Nothing Then z.Email_Recive_Show(Me, Sel(g)))
            Btn(Me, "پاسخ", Sub() If Sel(g) IsNot Nothing Then z.Send_One(Me, Sel(g, 2), "RE: " & Sel(g, 4).ToString))
            Btn(Me, "خروج", Sub() Close())
            AddHandler g.DoubleClick, Sub() If Sel(g) IsNot Nothing Then z.Email_Recive_Show(Me, Sel(g))
            AddHandler Load, Sub()
                                 Try
                                     Fill(g, "Select Code_Mail as [کد],Date_Mail as [تاریخ]," & If(isRecive, "From_Mail", "To_Mail") & " as [" & If(isRecive, "فرستنده", "گیرنده") &
                                          "],Name_Mail as [نام],Subject_Mail as [موضوع] From Email_Recive Where Is_Recive = @p0 Order By Code_Mail Desc", If(isRecive, 1, 0))
                                 Catch ex As Exception
                                     Err(ex, Me)
                                 End Try
                             End Sub
        End Sub
    End Class

End Namespace
