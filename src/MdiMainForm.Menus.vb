' Routes the main MDI window's menu clicks and the Z_SMS1, Z_Email1 and Z_Chat1 component events
' to child forms, picker screens and the event log. Many handlers serve several controls at once
' and branch on the late-bound sender.name, so a control does something only if it is both in the
' Handles clause and in a matching Case; an unmatched sender falls through with no action. Screens
' open either as a form instance through MDL_Form_Load or as a Z_SH.Noe_SMA kind through
' MDL_Form_SMA. Two timer handlers keep the status-bar clock and the sliding side panel moving,
' and SMS and email send results are written to MDL_Event_Viwer with a date-and-time stamp.
Imports System.Drawing.Printing
Imports ESH.Tools
Imports ESH.Email
Imports ESH.Chat
Imports ESH.Public
Imports ESH.SMS
Imports ESH.Data

Partial Public Class MdiMainForm
    Inherits ESH.Tools.Form

#Region "دیتابیس"

    ''' <summary>
    ''' Backup and backup settings open as forms, while restore runs ESH_Back.Restore_Data on the
    ''' shared ESH_Data and, only when that returns True, the End statement stops the whole
    ''' application at once.
    ''' </summary>
    Private Sub Mt_S_B_BackDore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_S_B_BackDore.Click, Mt_S_B_Restore.Click, Mt_S_B_Setting.Click

        ' sender is typed Object, so .name is resolved at run time; every control listed in
        ' Handles must expose a Name property, and each Case compares against that control's
        ' current Name.
        Select Case sender.name
         
            Case Mt_S_B_BackDore.Name
                MDL_Form_Load(Me, New frm_ST_Back_Up, True, True)
            Case Mt_S_B_Restore.Name
                If ESH_Back.Restore_Data(ESH_Data) Then
                    End
                End If
            Case Mt_S_B_Setting.Name
                MDL_Form_Load(Me, New frm_ST_Back_UP_Setting, True, True)
        End Select
    End Sub

#End Region

#Region "تنظیمات"


    Private Sub Mt_ST_U_Setting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_ST_U_Setting.Click
        subMain.MDL_Form_Load(Me, New frm_ST_User_Setting(0), True, True)
    End Sub

#End Region

    Private Sub MT_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MT_Exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The tariff item goes through MDL_Form_SMA with the User_Setting kind, while the report item
    ''' builds frm_ST_G_User directly; both share one handler only through the name switch.
    ''' </summary>
    Private Sub Mt_ST_U_Tarif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_ST_U_Tarif.Click, Mt_ST_U_Report.Click
        Select Case sender.name
            Case Mt_ST_U_Tarif.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.User_Setting, False, False, Nothing)
            Case Mt_ST_U_Report.Name
                MDL_Form_Load(Me, New frm_ST_G_User, False, True)
        End Select
    End Sub

    Private Sub Mt_T_Bimar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_T_Bimar.Click
        Call MDL_Form_SMA(Me, Z_SH.Noe_SMA.T_Bimar, False, False, Nothing)
    End Sub
  
    Private Sub Mt_T_Ehda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_T_Ehda.Click
        Call MDL_Form_SMA(Me, Z_SH.Noe_SMA.T_Ehda, False, False, Nothing)
    End Sub

    Private Sub Mt_S_B_SQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_S_B_SQL.Click
        ' The SQL tool opens only when the typed text equals My.Settings.SQL_Tool_Pass; any other
        ' input does nothing and shows no message.
        If InputBox("Please Enter Pass:", Me.Text) = My.Settings.SQL_Tool_Pass Then
            ' The tool is built with the logged-in user's Code_User taken from ESH_User.z_User.
            MDL_Form_Load(Me, New ESH.Tools.frm_ST_SQL(ESH_User.z_User.Code_User), True, True)
        End If
    End Sub
   
    Private Sub Mt_G_C_Report_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_G_C_Report.Click
        MDL_Form_Load(Me, New frm_G_Bimar, True, True)
    End Sub
    Private Sub Z_Chat1_Recive_Chat(ByVal Sender As System.Object, ByVal MSG As ESH.Chat.MessageEventArgs) Handles Z_Chat1.Recive_Chat
        If Z_Chat1.Mini_Hide Then

        End If
    End Sub

    Private Sub Mt_ST_Setting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_ST_Setting.Click
        ' frm_ST_Setting is passed without New, so Visual Basic supplies the form's default
        ' instance and the same instance is reused on every click.
        MDL_Form_Load(Me, frm_ST_Setting, True, True)
    End Sub
    Private Sub Tim_Panel_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Panel.Tick

        ' Each tick moves Panel1 10 pixels: ">" slides it left until it is fully off-screen at
        ' -Width, "<" slides it right until Left is 0. With Width 200 a full hide takes 20 ticks;
        ' with Width 205 the 21st tick reaches -210 and is clamped back to -205.
        Select Case Show_Panel.Text
            Case ">"
                Panel1.Left -= 10
                If Panel1.Left <= Panel1.Width * -1 Then
                    Panel1.Left = Panel1.Width * -1
                    ' Stopping the timer and re-enabling Show_Panel happen together, only once the
                    ' panel reaches its end position.
                    Tim_Panel.Enabled = False
                    Show_Panel.Enabled = True
                End If
            Case "<"
                Panel1.Left += 10
                If Panel1.Left >= 0 Then
                    Panel1.Left = 0
                    Tim_Panel.Enabled = False
                    Show_Panel.Enabled = True
                End If
        End Select
        ' Show_Panel tracks Panel1's right edge on every tick, e.g. Left -60 and Width 200 put it
        ' at x 140, so the button stays visible even when the panel is fully hidden.
        Show_Panel.Left = Panel1.Left + Panel1.Width
    End Sub

    Private Sub TimTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimTime.Tick
        ' TimeOfDay is a Date whose time part is shown, converted to text by Visual Basic's
        ' implicit Date-to-String conversion.
        TssTime.Text = TimeOfDay
        ' The date label is refreshed only on a tick where TimeOfDay compares equal to midnight;
        ' on every other tick it keeps its earlier text.
        If TimeOfDay = #12:00:00 AM# Then
            TslDate.Text = ESH_Date.Mdl_Date_sale(MeDate, "")
        End If
        ' The second clock uses a zero-padded 24-hour format, so 9:05:03 shows as "09:05:03",
        ' unlike the unpadded stamps written to the event log below.
        TS_Time.Text = Format(Date.Now, "HH:mm:ss")
    End Sub

#Region "SMS"

    ''' <summary>
    ''' SMS send results are written under Zen_Noe_Event.SMS. The timestamp joins Hour, Minute and
    ''' Second without padding, so 9:05:03 is logged as "9:5:3".
    ''' </summary>
    Private Sub Z_SMS1_SMS_Send_Event(ByVal Message As String, ByVal Is_Error As Boolean, ByVal Str_Error As String) Handles Z_SMS1.SMS_Send_Event
        Select Case Is_Error
            Case False
                ' A successful send logs the message unchanged, stamped with MeDate followed by
                ' the unpadded time.
                MDL_Event_Viwer(Zen_Noe_Event.SMS, 0, Message, MeDate & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second, 1I)
            Case True
                ' A failed send logs a fixed prefix line, the original message, a dashed separator
                ' line and Str_Error, each separated by vbCrLf.
                MDL_Event_Viwer(Zen_Noe_Event.SMS, 0, "خطا در ارسال" & vbCrLf & Message & vbCrLf & "----------------------------------------" & vbCrLf & Str_Error, MeDate & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second, 1I)

        End Select
    End Sub
    ''' <summary>
    ''' This handler receives both the SMS menu items and the Z_SMS1 component's own Click events,
    ''' so the Case lists hold literal names such as "TS_Modem" beside menu names to catch senders
    ''' that are not this form's menu items.
    ''' </summary>
    Private Sub Mt_SMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Z_SMS1.Recives_Click, Z_SMS1.Send_Click, Mt_CRM_SMS_Setting.Click, Z_SMS1.Setting_Click, Mt_SMS_G_Send.Click, Mt_SMS_SendOne.Click, Mt_SMS_SendList.Click, Mt_SMS_Recive.Click, Mt_SMS_Recive_List.Click, Mt_SMS_Send_List.Click, Mt_SMS_SendBGN.Click, Mt_SMS_Modem_Setting.Click, Mt_SMS_Setting.Click

        Select Case sender.name

      
            Case Mt_CRM_SMS_Setting.Name
                MDL_Form_Load(Me, New frm_SMS_Sarfasl(Z_SMS1), True, True)
            Case Mt_SMS_Modem_Setting.Name, "TS_Modem"
                MDL_Form_Load(Me, New frm_SMS_Setting, True, True)

            Case Mt_SMS_Setting.Name, "TS_Setting"
                Dim x As New ESH.SMS.frm_SMS_Internet(Z_SMS1)
                ' The Panel_SMA handler is attached before the form is shown, so the form can ask
                ' SMA_Panel for a code while it is open.
                AddHandler x.Panel_SMA, AddressOf SMA_Panel
                MDL_Form_Load(Me, x, True, True)

            Case Mt_SMS_SendOne.Name, "TS_Send"
                ' A single send is started with this form as the first argument and the list
                ' returned by MDL_SMS_Set_List(0); the remaining arguments are passed as zero or
                ' Nothing.
                Z_SMS1.One_Send(Me, MDL_SMS_Set_List(0), 0, Nothing, Nothing, 0, 0, 0)

            Case Mt_SMS_SendList.Name
                MDL_Form_Load(Me, New frm_SMS_Send_List(Z_SMS1), True, True)

            Case Mt_SMS_Recive.Name
                Z_SMS1.Recive_Internet(False)

            Case Mt_SMS_SendBGN.Name

                MDL_Form_Load(Me, New frm_SMS_Status(Z_SMS1), True, False)
            Case Mt_SMS_Recive_List.Name, "TS_Recives"
                ' The same list form serves both lists; the Boolean is True for the received-list
                ' item and False for the sent-list item below.
                MDL_Form_Load(Me, New frm_SMS_Recive_List(Z_SMS1, True, Nothing), True, True)
            Case Mt_SMS_Send_List.Name
                MDL_Form_Load(Me, New frm_SMS_Recive_List(Z_SMS1, False, Nothing), True, True)
            Case Mt_SMS_G_Send.Name
                Dim f As New frm_SMS_G_Send
                ' SMS_Send_Report is attached before MDL_Form_Load so the form's report event
                ' reaches this window's report viewer.
                AddHandler f.SMS_Send_Report, AddressOf SMS_Send_Report
                MDL_Form_Load(Me, f, True, True)
                ' f is disposed as soon as MDL_Form_Load returns, so any report event from it has
                ' to be raised before that call finishes.
                f.Dispose()
        End Select
    End Sub
   
    ' The report of sent SMS that frm_SMS_G_Send hands back goes to the report viewer.
    Private Sub SMS_Send_Report(ByVal Sender As Object, ByVal DS As DataSet, ByVal Caption As String)
        Mdl_Reprot_Load(Sender, DS, "SMS_Send", Caption)
    End Sub

    ''' <summary>
    ''' Bound by no Handles clause here; after connecting Z_SMS1 it disables and disposes whatever
    ''' object raised it, so each such sender triggers the connect once, and that sender must expose
    ''' Enabled and Dispose at run time.
    ''' </summary>
    Private Sub SMS_Time(ByVal sender As Object, ByVal e As System.EventArgs)
        Z_SMS1.Connect(Me, 0)
        sender.Enabled = False
        sender.Dispose()
    End Sub
    Private Sub SMA_Panel(ByVal Sender As Object, ByRef xCode As Long)
        ' xCode is ByRef, so the code chosen in the SMS_Panel picker is written back into the
        ' variable of the form that raised Panel_SMA.
        xCode = MDL_Form_SMA(Me, Z_SH.Noe_SMA.SMS_Panel, True, False, Nothing)
    End Sub
    Private Sub Mt_SMS_Send_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_SMS_Send_All.Click
        MDL_Form_Load(Me, New frm_SMS_All(Z_SMS1), True, True)
    End Sub

#End Region

#Region "Email"
    ''' <summary>
    ''' Like the SMS handler, this one serves both menu items and Z_Email1's own Click events, which
    ''' the literal "TS_" names in the Cases match.
    ''' </summary>
    Private Sub Mt_Email_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_Email_Setting.Click, Mt_Email_User.Click, Mt_Email_Recive.Click, Mt_Email_Send.Click, Mt_Email_Reciv_List.Click, Mt_Email_Send_List.Click, Z_Email1.Setting_Click, Z_Email1.Send_Click, Z_Email1.Recive_Click, Z_Email1.Recives_Click
        Select Case sender.name
            Case Mt_Email_Setting.Name
                MDL_Form_Load(Me, New frm_Email_Setting, True, True)
            Case Mt_Email_User.Name, "TS_Setting"
                MDL_Form_Load(Me, New frm_Email_User, True, True)
            Case Mt_Email_Send.Name, "TS_Send"
                ' Nothing is passed for all four message arguments after the owner form.
                Z_Email1.Send_One(Me, Nothing, Nothing, Nothing, Nothing)
            Case Mt_Email_Recive.Name, "TS_Recive"
                MDL_Form_Load(Me, New frm_Email_Recive(Z_Email1), True, False)
            Case Mt_Email_Reciv_List.Name, "TS_Recives"
                ' One list form serves both lists; True is passed for the received-list item and
                ' False for the sent-list item.
                MDL_Form_Load(Me, New frm_Email_Recive_List(Z_Email1, True), True, False)
            Case Mt_Email_Send_List.Name, "TS_Sends"
                MDL_Form_Load(Me, New frm_Email_Recive_List(Z_Email1, False), True, False)
        End Select
    End Sub
    Private Sub Z_Email1_Send_Complete(ByVal Sender As ESH.Email.EmailClass.ZE_Mail, ByVal Is_Error As Boolean, ByVal Str_Error As String) Handles Z_Email1.Send_Complete
        Select Case Is_Error
            Case False
                ' The log entry is the subject and the address on separate lines, with the same
                ' unpadded time stamp as SMS; Sender.Mail_Fori is passed where the SMS handler
                ' passes 1I.
                MDL_Event_Viwer(Zen_Noe_Event.Email, 0, Sender.Mail_Subject & vbCrLf & Sender.Mail_Add, MeDate & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second, Sender.Mail_Fori)
            Case True
                ' Failures use the same prefix line, dashed separator and Str_Error layout as
                ' failed SMS entries.
                MDL_Event_Viwer(Zen_Noe_Event.Email, 0, "خطا در ارسال" & vbCrLf & Sender.Mail_Subject & vbCrLf & Sender.Mail_Add & vbCrLf & "----------------------------------------" & vbCrLf & Str_Error, MeDate & " " & Now.Hour & ":" & Now.Minute & ":" & Now.Second, Sender.Mail_Fori)

        End Select
    End Sub
#End Region

#Region "Tabib"
    ''' <summary>
    ''' Doctor and hospital items each map to their own Noe_SMA kind through one handler.
    ''' </summary>
    Private Sub Mt_T_Doctor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_T_Doctor.Click, Mt_T_Hosbital.Click
        Select Case sender.name
            Case Mt_T_Doctor.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.T_Doctor, False, False, Nothing)
            Case Mt_T_Hosbital.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.T_Hosbital, False, False, Nothing)
        End Select

    End Sub

#End Region

#Region "حسابداری"

    ''' <summary>
    ''' Bound to no control by a Handles clause, so it runs only if wired up by AddHandler
    ''' somewhere.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim x As New ColorDialog
        x.Color = Me.BackColor
        ' The dialog's result is ignored; on cancel x.Color keeps the initial BackColor, so the
        ' assignment below leaves the form's color as it was.
        x.ShowDialog()
        Me.BackColor = x.Color

        ' ToArgb gives an Integer that is implicitly converted to text, so opaque white (ARGB
        ' FFFFFFFF) is copied as "-1".
        Clipboard.SetText(x.Color.ToArgb)
    End Sub
    ''' <summary>
    ''' Five accounting items share this handler, each mapped to its own Noe_SMA kind; a sender
    ''' matching no Case opens nothing.
    ''' </summary>
    Private Sub Mt_A_Naghd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_A_Visit.Click, Mt_A_Naghd.Click, Mt_A_Naghd_Ehda.Click, Mt_A_Daro_B.Click, Mt_A_Daro_Ehda.Click
        Select Case sender.name
            Case Mt_A_Visit.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.A_Vizit, False, False, Nothing)
            Case Mt_A_Naghd.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.A_Naghd_Bimar, False, False, Nothing)
            Case Mt_A_Naghd_Ehda.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.A_Naghd_Ehda, False, False, Nothing)

            Case Mt_A_Daro_B.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.A_Daro_Bimar, False, False, Nothing)
            Case Mt_A_Daro_Ehda.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.A_Daro_Ehda, False, False, Nothing)

        End Select
    End Sub

    ''' <summary>
    ''' Four items forming two pairs (_B and _E suffixes), each opening its own Noe_SMA kind through
    ''' MDL_Form_SMA.
    ''' </summary>
    Private Sub Mt_A_Pardakht_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_A_Pardakht_B.Click, Mt_A_Pardakht_E.Click, Mt_A_Daryaft_B.Click, Mt_A_Daryaft_E.Click
        Select Case sender.name
            Case Mt_A_Pardakht_B.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.N_Naghd_P_Bimar, False, False, Nothing)
            Case Mt_A_Pardakht_E.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.N_Naghd_P_Ehda, False, False, Nothing)

            Case Mt_A_Daryaft_B.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.N_Naghd_D_Bimar, False, False, Nothing)
            Case Mt_A_Daryaft_E.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.N_Naghd_D_Ehda, False, False, Nothing)


        End Select
    End Sub
#End Region

#Region "حوالجات"
    ''' <summary>
    ''' The plain Send and Recive items open their forms directly with (0, True), while the _E
    ''' variants go through MDL_Form_SMA with the AN_Send or AN_Recive kind.
    ''' </summary>
    Private Sub Mt_AN_Send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_AN_Send.Click, Mt_AN_Send_E.Click, Mt_AN_Recive.Click, Mt_AN_Recive_E.Click
        Select Case sender.name
            Case Mt_AN_Send.Name
                MDL_Form_Load(Me, New frm_AN_Send(0, True), True, True)
            Case Mt_AN_Send_E.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.AN_Send, False, False, Nothing)
            Case Mt_AN_Recive.Name
                MDL_Form_Load(Me, New frm_AN_Recive(0, True), True, True)
            Case Mt_AN_Recive_E.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.AN_Recive, False, False, Nothing)
        End Select
    End Sub
#End Region

#Region "آزمایشات"

    ''' <summary>
    ''' Each of the three test menu items maps to its own Noe_SMA kind.
    ''' </summary>
    Private Sub Mt_C_Azmayesh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_C_Azmayesh_Dializ.Click, Mt_C_Azmayesh_Bimar.Click, Mt_C_Azmayesh_Ehda.Click
        Select Case sender.name
            Case Mt_C_Azmayesh_Dializ.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.C_Azmayesh_Dializ, False, False, Nothing)
            Case Mt_C_Azmayesh_Bimar.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.C_Azmayesh_Bimar, False, False, Nothing)
            Case Mt_C_Azmayesh_Ehda.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.C_Azmayesh_Ehda, False, False, Nothing)
        End Select
    End Sub
#End Region

#Region "مصارف"
    ''' <summary>
    ''' The two items map to separate Noe_SMA kinds for the M and EH variants.
    ''' </summary>
    Private Sub Mt_C_Madarek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_C_Madarek_M.Click, Mt_C_Madarek_EH.Click
        Select Case sender.name
            Case Mt_C_Madarek_M.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.C_Madarek_Bimar, False, False, Nothing)
            Case Mt_C_Madarek_EH.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.C_Madarek_Ehda, False, False, Nothing)
        End Select
    End Sub
#End Region

#Region "گزارش ها"
   
   
    Private Sub Mt_P_Mojavez_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_P_Mojavez.Click
        MDL_Form_SMA(Me, Z_SH.Noe_SMA.C_Mojavez_P, False, False, Nothing)
    End Sub

    Private Sub Mt_P_Peyvand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_P_Peyvand.Click
        MDL_Form_SMA(Me, Z_SH.Noe_SMA.C_Peyvand, False, False, Nothing)
    End Sub

    Private Sub Mt_T_Rezayat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_T_Rezayat.Click
        MDL_Form_SMA(Me, Z_SH.Noe_SMA.T_Rezayat, False, False, Nothing)
    End Sub

    Private Sub Mt_P_Jasad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_P_Jasad.Click
        MDL_Form_SMA(Me, Z_SH.Noe_SMA.T_Jasad, False, False, Nothing)
 
    End Sub

    Private Sub Mt_C_Moshaver_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_C_Moshaver_M.Click, Mt_C_Moshaver_Eh.Click
        Select Case sender.name
            Case Mt_C_Moshaver_M.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.C_Moshavere_Bimar, False, False, Nothing)

            Case Mt_C_Moshaver_Eh.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.C_Moshavere_Ehda, False, False, Nothing)
        End Select


    End Sub

    Private Sub Mt_P_Reject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_P_Reject.Click
        MDL_Form_SMA(Me, Z_SH.Noe_SMA.C_Reject, False, False, Nothing)
    End Sub

    Private Sub Mt_P_List_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_P_List.Click
        MDL_Form_SMA(Me, Z_SH.Noe_SMA.C_Offer, False, False, Nothing)
    End Sub

    Private Sub Mt_P_List_Jasad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_P_List_Jasad.Click
        ' Unlike the neighbouring report items, this list opens as a form directly, built with 0.
        MDL_Form_Load(Me, New frm_C_List_Jasad(0), True, True)
    End Sub
 
#End Region

#Region "دیالیز"
    Private Sub Mt_D_Dializ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_D_Dializ.Click
        MDL_Form_SMA(Me, Z_SH.Noe_SMA.D_Dializ, False, False, Nothing)

    End Sub
  
    Private Sub Mt_P_Bimar_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_P_Bimar_M.Click
        MDL_Form_SMA(Me, Z_SH.Noe_SMA.T_S_Bimar, False, False, Nothing)
    End Sub
  

    ''' <summary>
    ''' The three stock items below map to the D_Havale_In, D_Havale_Out and D_Havale_Masraf kinds
    ''' respectively.
    ''' </summary>
    Private Sub Mt_D_Dializ_Anbar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_D_Dializ_Anbar.Click
        MDL_Form_SMA(Me, Z_SH.Noe_SMA.D_Havale_In, False, False, Nothing)
    End Sub

    Private Sub Mt_D_Dializ_Anbar_Out_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_D_Dializ_Anbar_Out.Click
        MDL_Form_SMA(Me, Z_SH.Noe_SMA.D_Havale_Out, False, False, Nothing)
    End Sub
    Private Sub Mt_D_Dializ_Anbar_Masraf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_D_Dializ_Anbar_Masraf.Click
        MDL_Form_SMA(Me, Z_SH.Noe_SMA.D_Havale_Masraf, False, False, Nothing)


    End Sub

    Private Sub Mt_G_Dializ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_G_Dializ.Click
        ' The dialysis form is built with Nothing as its only argument and opened directly rather
        ' than through MDL_Form_SMA.
        MDL_Form_Load(Me, New frm_G_Dializ(Nothing), True, True)
    End Sub
#End Region

#Region "مدد"

    ''' <summary>
    ''' The B and E items map to the M_Naghd_Bimar and M_Naghd_Ehda kinds.
    ''' </summary>
    Private Sub Mt_A_Madad_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_A_Madad_B.Click, Mt_A_Madad_E.Click
        Select Case sender.name
            Case Mt_A_Madad_B.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Naghd_Bimar, False, False, Nothing)
            Case Mt_A_Madad_E.Name
                MDL_Form_SMA(Me, Z_SH.Noe_SMA.M_Naghd_Ehda, False, False, Nothing)
        End Select
    End Sub
    Private Sub Mt_G_Anbar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mt_G_Anbar.Click
        ' The stock report form is built with Nothing, the same way as frm_G_Dializ.
        MDL_Form_Load(Me, New frm_G_Anbar(Nothing), True, True)
    End Sub
#End Region


End Class
