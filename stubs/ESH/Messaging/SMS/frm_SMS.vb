' Stand-in for the windows of the maker's SMS library (ESH.SMS): send, gateway settings (internet panel and
' GSM modem, both pointing at the local gateway folder of Z_SMS.vb), outbox, delivery status, in/out boxes
' and the sent-messages report. Built in code.
Imports System.Globalization
Imports System.IO

Namespace ESH.SMS

    ''' <summary>The send window of Z_SMS.One_Send.</summary>
    Friend Class frm_SMS_Send
        Inherits Form
        Private ReadOnly z As Z_SMS, list As Magic_SMS()
        Private code As Long
        Private ReadOnly txtMobile, txtMatn As TextBox
        Private ReadOnly lblName As New Label With {.AutoSize = True}
        Private ReadOnly cmbTag As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly lstUser As New CheckedListBox With {.Height = 70}

        Public Sub New(z As Z_SMS, list As Magic_SMS(), code As Long, mobile As String, text As String)
            Me.z = z : Me.list = list : Me.code = code
            Init(Me, "ارسال پیامک", 480, 420)
            txtMobile = Fld(Me, "شماره همراه")
            Fld(Me, "مخاطب", lblName)
            txtMatn = Fld(Me, "متن پیام", New TextBox With {.Multiline = True, .Height = 120, .ScrollBars = ScrollBars.Vertical})
            If list IsNot Nothing Then
                For Each m In list
                    If m Is Nothing Then Continue For
                    For Each x In m.Fields
                        cmbTag.Items.Add(x(0) & " " & x(2))
                    Next
                Next
                Fld(Me, "فیلد پویا", cmbTag)
                Btn(Me, "درج فیلد", Sub() If cmbTag.SelectedIndex >= 0 Then txtMatn.SelectedText = Split(cmbTag.Text, " ")(0))
            End If
            Fld(Me, "رونوشت برای", lstUser)
            Btn(Me, "ارسال", AddressOf cmdSend_Click)
            Btn(Me, "خروج", Sub() Close())
            txtMobile.Text = mobile : txtMatn.Text = text
            AddHandler txtMobile.Leave, Sub() lblName.Text = z.Name_Of(txtMobile.Text.Trim, Me.code)
            Try
                If z.SQL_User_List <> "" Then
                    For Each r As DataRow In Table(z.SQL_User_List).Rows
                        lstUser.Items.Add(r(0) & " - " & r(1), CLng(r(0)) = Code_User())
                    Next
                End If
                If mobile <> "" Then lblName.Text = z.Name_Of(mobile, Me.code)
            Catch ex As Exception
                Err(ex, Me)
            End Try
        End Sub

        Private Sub cmdSend_Click(sender As Object, e As EventArgs)
            If txtMobile.Text.Trim = "" OrElse txtMatn.Text.Trim = "" Then
                MsgBox("شماره همراه و متن پیام را وارد کنید", MsgBoxStyle.Exclamation, Text) : Exit Sub
            End If
            Dim copy = String.Join(",", lstUser.CheckedItems.Cast(Of String).Select(Function(s) Split(s, " ")(0)))
            Dim ok = True
            For Each m In txtMobile.Text.Split({","c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim c As Long = code, t = txtMatn.Text
                If txtMobile.Text.Contains(",") OrElse txtMobile.Text.Contains(";") Then c = 0 : z.Name_Of(m.Trim, c)
                Try
                    If list IsNot Nothing Then
                        For Each mg In list
                            If mg IsNot Nothing Then t = mg.Replace_Text(t, c)
                        Next
                    End If
                Catch ex As Exception
                    Err(ex, Me) : Exit Sub
                End Try
                ok = z.Send(c, m.Trim, t, copy) And ok
            Next
            If ok Then Close()
        End Sub
    End Class

    ''' <summary>Settings of the internet SMS panel (table SMS_I_Setting, one row).</summary>
    Public Class frm_SMS_Internet
        Inherits Form
        Public Event Panel_SMA(Sender As Object, ByRef xCode As Long)
        Private ReadOnly f(4) As TextBox

        Public Sub New(z As Z_SMS)
            Init(Me, "تنظیمات سامانه اينترنتي", 460, 260)
            Dim c = {"پنل اینترنتی", "آدرس سامانه", "نام کاربری", "کلمه عبور", "شماره خط"}
            For i = 0 To 4
                f(i) = Fld(Me, c(i))
            Next
            f(3).UseSystemPasswordChar = True
            Btn(Me, "انتخاب پنل", Sub()
                                      Dim x As Long = Val(f(0).Text)
                                      RaiseEvent Panel_SMA(Me, x)
                                      If x > 0 Then f(0).Text = x
                                  End Sub)
            Btn(Me, "ذخیره", AddressOf cmdSave_Click)
            Btn(Me, "خروج", Sub() Close())
            Try
                Dim t = Table("Select Top 1 Code_Panel,URL_I,User_I,Pass_I,Number_I From SMS_I_Setting")
                If t.Rows.Count > 0 Then
                    For i = 0 To 4
                        f(i).Text = t.Rows(0)(i).ToString
                    Next
                Else
                    f(1).Text = "Gateway"
                End If
            Catch ex As Exception
                Err(ex, Me)
            End Try
        End Sub

        Private Sub cmdSave_Click(sender As Object, e As EventArgs)
            Try
                Exec("Delete From SMS_I_Setting")
                Exec("Insert into SMS_I_Setting (Code_Panel,URL_I,User_I,Pass_I,Number_I) values (@p0,@p1,@p2,@p3,@p4)",
                     CLng(Val(f(0).Text)), f(1).Text.Trim, f(2).Text, f(3).Text, f(4).Text)
                DialogResult = DialogResult.Yes
                Close()
            Catch ex As Exception
                Err(ex, Me)
            End Try
        End Sub
    End Class

    ''' <summary>Settings of the GSM modem of this computer (Setting\SMS_Modem.ini; the port stands for the gateway folder).</summary>
    Public Class frm_SMS_Setting
        Inherits Form
        Private ReadOnly txtPort As TextBox
        Private ReadOnly cmbBaud As New ComboBox

        Public Sub New()
            Init(Me, "تنظیمات مودم پیامک", 460, 160)
            txtPort = Fld(Me, "پورت مودم")
            cmbBaud.Items.AddRange({"9600", "19200", "38400", "57600", "115200"})
            Fld(Me, "سرعت", cmbBaud)
            Btn(Me, "ذخیره", AddressOf cmdSave_Click)
            Btn(Me, "خروج", Sub() Close())
            txtPort.Text = Z_SMS.Modem_Port
            cmbBaud.Text = "9600"
            If File.Exists(Z_SMS.Modem_File) Then
                For Each l In File.ReadAllLines(Z_SMS.Modem_File)
                    If l.StartsWith("Baud=") Then cmbBaud.Text = l.Substring(5)
                Next
            End If
        End Sub

        Private Sub cmdSave_Click(sender As Object, e As EventArgs)
            File.WriteAllLines(Z_SMS.Modem_File, {"Port=" & txtPort.Text.Trim, "Baud=" & cmbBaud.Text})
            DialogResult = DialogResult.Yes
            Close()
        End Sub
    End Class

    ''' <summary>Messages handed to the gateway and not yet delivered (or failed).</summary>
    Public Class frm_SMS_Send_List
        Inherits Form
        Private ReadOnly g As DataGridView

        Public Sub New(z As Z_SMS)
            Init(Me, "صندوق ارسال پيامها", 640, 400)
            g = Grid(Me)
            Btn(Me, "ارسال مجدد", Sub() Run(Sub(id) Z_SMS.Put_Gateway(id, g.CurrentRow.Cells(2).Value, g.CurrentRow.Cells(3).Value)))
            Btn(Me, "حذف", Sub() Run(Sub(id)
                                         File.Delete(Path.Combine(Dir_Of(Z_SMS.Gateway, "Outbox"), id & ".txt"))
                                         Exec("Delete From SMS_Send Where ID_Send = @p0", id)
                                     End Sub))
            Btn(Me, "خروج", Sub() Close())
            AddHandler Load, Sub() Run(Nothing)
        End Sub

        Private Sub Run(a As Action(Of Object))
            Try
                Dim id = Sel(g)
                If a IsNot Nothing AndAlso id IsNot Nothing Then a(id)
                Fill(g, "Select ID_Send as [کد],Date_Send as [تاریخ],Mobile as [شماره همراه],Matn_Send as [متن پیام]," &
                     "Case Status_Send When 1 Then 'در صف سامانه' Else 'خطا در ارسال' End as [وضعیت] From SMS_Send Where Status_Send < 2 Order By ID_Send")
            Catch ex As Exception
                Err(ex, Me)
            End Try
        End Sub
    End Class

    ''' <summary>Checks at the gateway which queued messages have been delivered.</summary>
    Public Class frm_SMS_Status
        Inherits Form
        Private ReadOnly g As DataGridView

        Public Sub New(z As Z_SMS)
            Init(Me, "بررسي وضيعت پيامها", 640, 400)
            g = Grid(Me)
            Btn(Me, "بررسی", Sub() Check())
            Btn(Me, "خروج", Sub() Close())
            AddHandler Load, Sub() Check()
        End Sub

        Private Sub Check()
            Try
                Dim outbox = Dir_Of(Z_SMS.Gateway, "Outbox")
                For Each r As DataRow In Table("Select ID_Send From SMS_Send Where Status_Send = 1").Rows
                    If Not File.Exists(Path.Combine(outbox, r(0) & ".txt")) Then Exec("Update SMS_Send Set Status_Send = 2 Where ID_Send = @p0", r(0))
                Next
                Fill(g, "Select ID_Send as [کد],Date_Send as [تاریخ],Mobile as [شماره همراه],Matn_Send as [متن پیام]," &
                     "Case Status_Send When 2 Then 'تحویل شده' When 1 Then 'در صف سامانه' Else 'خطا در ارسال' End as [وضعیت] From SMS_Send Order By ID_Send Desc")
            Catch ex As Exception
                Err(ex, Me)
            End Try
        End Sub
    End Class

    ''' <summary>Box of received (Is_Recive) or sent messages, optionally of one mobile number.</summary>
    Public Class frm_SMS_Recive_List
        Inherits Form
        Private ReadOnly z As Z_SMS, isRecive As Boolean, mobile As Object
        Private ReadOnly g As DataGridView

        Public Sub New(z As Z_SMS, isRecive As Boolean, mobile As Object)
            Me.z = z : Me.isRecive = isRecive : Me.mobile = mobile
            Init(Me, If(isRecive, "صندوق پیامهای دریافتی", "پیامهای ارسالی"), 680, 420)
            g = Grid(Me)
            Btn(Me, "پاسخ", Sub() If Sel(g) IsNot Nothing Then z.One_Send(Me, Nothing, Val(Sel(g, 3)), Sel(g, 2), Nothing, 0, 0, 0))
            Btn(Me, "مخاطب", Sub() If Sel(g) IsNot Nothing Then z.Contact(New ZE_SMS With {.ID = Sel(g), .Mobile = Sel(g, 2), .Code_SMS = Val(Sel(g, 3)), .Name = Sel(g, 4).ToString, .Matn = Sel(g, 5).ToString, .Is_Recive = isRecive}))
            Btn(Me, "بازخوانی", Sub() L_Data())
            Btn(Me, "خروج", Sub() Close())
            AddHandler Load, Sub() L_Data()
        End Sub

        Private Sub L_Data()
            Try
                Dim w = If(mobile Is Nothing, "", " Where Mobile = @p0")
                If isRecive Then
                    Fill(g, "Select ID_RCV as [کد],Date_Rcv as [تاریخ],Mobile as [شماره همراه],Code_SMS as [کد مخاطب],Name_Rcv as [نام],Matn_Rcv as [متن پیام] From SMS_Recive" & w & " Order By ID_RCV Desc", mobile)
                Else
                    Fill(g, "Select ID_Send as [کد],Date_Send as [تاریخ],Mobile as [شماره همراه],Code_SMS as [کد مخاطب],'' as [نام],Matn_Send as [متن پیام] From SMS_Send" & w & " Order By ID_Send Desc", mobile)
                End If
            Catch ex As Exception
                Err(ex, Me)
            End Try
        End Sub
    End Class

    ''' <summary>Report of sent messages between two (Persian) dates; SMS_Send_Report hands the rows to the program's printing.</summary>
    Public Class frm_SMS_G_Send
        Inherits Form
        Public Event SMS_Send_Report(Sender As Object, DS As DataSet, Caption As String)
        Private ReadOnly txtFrom, txtTo, txtMobile As TextBox
        Private ReadOnly g As DataGridView

        Public Sub New()
            Init(Me, "گزارش پيامهاي ارسالي", 680, 460)
            g = Grid(Me)
            Dim pc As New PersianCalendar
            txtFrom = Fld(Me, "از تاریخ") : txtTo = Fld(Me, "تا تاریخ") : txtMobile = Fld(Me, "شماره همراه")
            txtFrom.Text = pc.GetYear(Today) & "/01/01"
            txtTo.Text = PDate(Today).Substring(0, 10)
            Btn(Me, "نمایش", Sub() L_Data())
            Btn(Me, "چاپ", Sub()
                               If L_Data() Then
                                   Dim ds As New DataSet
                                   Dim t = CType(g.DataSource, DataTable).Copy
                                   t.TableName = "پیامهای ارسالی"
                                   ds.Tables.Add(t)
                                   RaiseEvent SMS_Send_Report(Me, ds, Text & " از " & txtFrom.Text & " تا " & txtTo.Text)
                               End If
                           End Sub)
            Btn(Me, "خروج", Sub() Close())
        End Sub

        Private Shared Function ToDate(s As String) As Date
            Dim p = s.Split("/"c)
            Return New PersianCalendar().ToDateTime(Val(p(0)), Val(p(1)), Val(p(2)), 0, 0, 0, 0)
        End Function

        Private Function L_Data() As Boolean
            Try
                Fill(g, "Select ID_Send as [کد],Date_Send as [تاریخ],Mobile as [شماره همراه],Matn_Send as [متن پیام]," &
                     "Case Status_Send When 2 Then 'تحویل شده' When 1 Then 'در صف سامانه' Else 'خطا در ارسال' End as [وضعیت] From SMS_Send " &
                     "Where Date_Send >= @p0 And Date_Send < @p1 And Mobile Like @p2 Order By ID_Send", ToDate(txtFrom.Text), ToDate(txtTo.Text).AddDays(1), "%" & txtMobile.Text.Trim & "%")
                Return True
            Catch ex As Exception
                Err(ex, Me)
                Return False
            End Try
        End Function
    End Class

End Namespace
