''' <summary>
''' A pop-up that loads one E_Event row, shows its title, date, linked code and descriptive text,
''' and marks the event as received in the database. The constructor sets the position, calls L_Data
''' and then shows the form with MdiMainForm as owner, so the data is already loaded when Load runs.
''' Without a given position, Load starts Timer1, which slides the form up from below the working
''' area. L_Data fills Code_Asl, Noe_Event and, for Paraf events, Code_Event_G and Noe_Event_G.
''' cmdContact and cmdParafs later read these fields to open the linked record or the original
''' event.
''' </summary>
Public Class frm_Event_Show
    Dim Code_Asl As Long
    Dim Code_Event As Long
    Dim Noe_Event As Event_Class.Event_Type
    Dim Time_Event_G
    Dim Code_Event_G As Long
    Dim Noe_Event_G As Event_Class.Event_Type
    Dim Slide_In As Boolean

    Public Sub New(Code_Event As Long, Optional IS_Sub_Paraf As Boolean = False, Optional xTop As Integer = 0, Optional xLeft As Integer = 0)
        Me.Code_Event = Code_Event
        Me.InitializeComponent()
        ' A sub-paraf window is centred on the screen. Otherwise a nonzero xTop + xLeft, converted
        ' to Boolean, places the form at the given point. A sum of zero, as with 0 and 0, starts
        ' the slide-in: the form begins just below the working area, flush with its right edge.
        If IS_Sub_Paraf Then
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            If xTop + xLeft Then
                Me.Top = xTop
                Me.Left = xLeft
            Else
                Slide_In = True
                Me.Top = Screen.PrimaryScreen.WorkingArea.Height
                Me.Left = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
            End If
        End If
        ' Loading happens before Show, so the database update in L_Data runs as soon as the form
        ' is constructed.
        L_Data()
        Me.Show(MdiMainForm)
    End Sub


    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        PictureBox1.Image = My.Resources._3
        Me.Dispose()
    End Sub

    Private Sub PictureBox1_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox1.MouseEnter
        PictureBox1.Image = My.Resources._2
    End Sub

    Private Sub PictureBox1_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.Image = My.Resources._1
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Each tick moves the form up 10 pixels until its bottom edge reaches the bottom of the
        ' working area. With a working area 1000 high and a form 200 high, it starts at Top 1000
        ' and stops at 800 after 20 ticks.
        Me.Top -= 10
        If Me.Top <= Screen.PrimaryScreen.WorkingArea.Height - Me.Height Then Timer1.Enabled = False : Exit Sub

    End Sub


    Dim Dragging As Boolean
    Dim Grab_X
    Dim Grab_Y
    Private Sub lblCaption_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblCaption.MouseDown
        Dragging = True
        ' The grab point is stored in label coordinates. Because the label moves with the form,
        ' each MouseMove shifts the form by how far the cursor drifted from that point.
        Grab_X = e.X
        Grab_Y = e.Y
    End Sub

    Private Sub lblCaption_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblCaption.MouseMove
        If Dragging And e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Left = Me.Left + e.X - Grab_X
            Me.Top = Me.Top + e.Y - Grab_Y
        End If
    End Sub

    Private Sub lblCaption_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblCaption.MouseUp
        Dragging = False
    End Sub

    Private Sub frm_Event_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Timer1.Interval = 15
        ' The first step runs at once, so the form starts moving without waiting out the first 15
        ' ms interval.
        If Slide_In Then Timer1_Tick(Me.Timer1, e)
        Me.Timer1.Enabled = Slide_In
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdErja_Click(sender As Object, e As EventArgs) Handles cmdErja.Click
        Dim Is_End As Boolean
        Dim X_F As New frm_Event_Paraf(Me, Code_Event, Is_End)
        ' This form closes only when Is_End is True after frm_Event_Paraf has been constructed.
        If Is_End Then Me.Dispose()
    End Sub

    Private Sub cmdContact_Click(sender As Object, e As EventArgs) Handles cmdContact.Click
        Dim Noe As Event_Class.Event_Type
        ' A Paraf event has no record of its own, so the type of the original event, read into
        ' Noe_Event_G by L_Data, chooses which form to open. Code_Asl still comes from this
        ' event's row.
        If Noe_Event = Event_Class.Event_Type.Paraf Then
            Noe = Noe_Event_G
        Else
            Noe = Noe_Event
        End If
        Select Case Noe
            Case Event_Class.Event_Type.AN_Recive, Event_Class.Event_Type.AN_Recive_Copy
                Call subMain.MDL_Form_Load(MdiMainForm, New frm_AN_Recive(Code_Asl, False), Code_Asl <> 0, True)

            Case Event_Class.Event_Type.AN_Send, Event_Class.Event_Type.AN_Send_E, Event_Class.Event_Type.AN_Send_Copy
                Call subMain.MDL_Form_Load(MdiMainForm, New frm_AN_Send(Code_Asl, False), Code_Asl <> 0, True)

            Case Event_Class.Event_Type.SMS_Recive
                Dim Code_SMS As Long = 0
                Dim Mobile As String = Nothing
                Dim Matn As String = Nothing
                ' Find_Dual_Data returns the first column as the message text and writes the other
                ' two columns into Code_SMS and Mobile. These then prefill a reply through the
                ' first SMS setting.
                Matn = ESH_Data.Find_Dual_Data(Me, "Select Matn_Rcv,Code_SMS,Mobile From SMS_Recive Where ID_RCV = " & Code_Asl, Code_SMS, Mobile, Nothing, Nothing, Nothing)
                MdiMainForm.Z_SMS1.One_Send(MdiMainForm, MDL_SMS_Set_List(0), Code_SMS, Mobile, Matn, 0, 0, 0)
            Case Event_Class.Event_Type.Email_Recive
                MdiMainForm.Z_Email1.Email_Recive_Show(Me, Code_Asl)
        End Select

    End Sub

    Sub L_Data()
        Dim DT As New DataTable
        If Not ESH_Data.Open_Data(Me, DT, "Select * From E_Event Where ID_Event = " & Code_Event, True) Then Exit Sub
        If DT.Rows.Count = 0 Then Exit Sub
        ' The reference columns are added together. The total is the key of the one linked record
        ' when the other columns load as zero, and it is used as Code_Asl for every event type.
        Code_Asl = ESH_Public.Null_Load(DT.Rows(0)("Code_ANS")) + ESH_Public.Null_Load(DT.Rows(0)("Code_ANR")) + _
                    ESH_Public.Null_Load(DT.Rows(0)("Code_Mail")) + ESH_Public.Null_Load(DT.Rows(0)("Code_Gharar")) + _
                    ESH_Public.Null_Load(DT.Rows(0)("Code_Jalase")) + ESH_Public.Null_Load(DT.Rows(0)("Code_S_Jalase")) + ESH_Public.Null_Load(DT.Rows(0)("Code_SP")) + _
                     ESH_Public.Null_Load(DT.Rows(0)("Code_Note")) + ESH_Public.Null_Load(DT.Rows(0)("ID_RCV")) + ESH_Public.Null_Load(DT.Rows(0)("ID_Send"))
        Noe_Event = DT.Rows(0)("Noe_Event")
        lbldate.Text = DT.Rows(0)("Date_Event")
        lblCode.Text = Code_Asl
        Dim Matn$ = Nothing
        ' The marker is inserted into each SQL result as a literal and turned into line breaks at
        ' the end of this method.
        Dim PS$ = "'@$@'"
        Select Case Noe_Event
            Case Event_Class.Event_Type.AN_Recive, Event_Class.Event_Type.AN_Recive_Copy
                Me.lblTitr.Text = "نامه رسیده"
                Matn = ESH_Data.Find_Data(Me, "Select 'نامه به شماره ' + lTrim(Code_Dabir)  + ' از طرف ' + dbo.Get_Name_CRM(Code_TC) + ' '+ " & PS & "  + ' موضوع: ' + M.Name_AN_Mozo + ' ' + " & PS & " + KeyMatn From AN_Recive R Inner Join AN_Mozo M On R.Code_SL_Mozo =M.Code_SL_Mozo Where Code_ANR = " & Code_Asl)

            Case Event_Class.Event_Type.AN_Send, Event_Class.Event_Type.AN_Send_E, Event_Class.Event_Type.AN_Send_Copy
                Me.lblTitr.Text = "نامه ارسالی"
                Matn = ESH_Data.Find_Data(Me, "Select 'نامه به شماره ' + lTrim(Code_Dabir)  + ' به ' + dbo.Get_Name_CRM(Code_TC) + ' '+ " & PS & " + ' موضوع: ' + M.Name_AN_Mozo + ' ' + " & PS & " + KeyMatn From AN_Send R Inner Join AN_Mozo M On R.Code_SL_Mozo =M.Code_SL_Mozo Where Code_ANS =" & Code_Asl)

            Case Event_Class.Event_Type.SMS_Recive
                Me.lblTitr.Text = "پیامک دریافتی"
                Matn = ESH_Data.Find_Data(Me, "Select 'پیامک از شماره ' + lTrim(Mobile)  + isnull(' از طرف ' + dbo.Get_Name_CRM(Code_SMS),'') + ' '+ " & PS & " + Matn_Rcv From SMS_Recive Where ID_RCV = " & Code_Asl)
            Case Event_Class.Event_Type.SMS_Send
                Me.lblTitr.Text = "پیامک ارسالی"
                Matn = ESH_Data.Find_Data(Me, "Select 'پیامک به شماره ' + lTrim(Mobile)  + isnull(' به ' + dbo.Get_Name_CRM(Code_SMS),'') + ' '+ " & PS & " + Matn_Rcv From SMS_Send Where ID_Send = " & Code_Asl)
            Case Event_Class.Event_Type.Email_Recive
                Me.lblTitr.Text = "ایمیل رسیده"
                Matn = ESH_Data.Find_Data(Me, "Select 'ایمیل از طرف ' + From_Mail + ' ' + Name_Mail + " & PS & " + ' برای: ' + To_Mail + " & PS & " + ' موضوع: ' + Subject_Mail From Email_Recive Where Code_Mail = " & Code_Asl)
            Case Event_Class.Event_Type.Paraf
                Me.lblTitr.Text = "ارجاع"
                Dim Matn1$ = Nothing
                ' The first query returns the referral text and puts ID_Event_G into Code_Event_G.
                ' The second query reads that original event: its type is the return value,
                ' Date_Event goes into Time_Event_G, and the forwarding-user text goes into Matn1.
                Matn = ESH_Data.Find_Dual_Data(Me, "Select Matn_Event,ID_Event_G From E_Event Where ID_Event =" & Code_Event, Code_Event_G, Nothing, Nothing, Nothing, Nothing)
                Noe_Event_G = ESH_Data.Find_Dual_Data(Me, "Select Noe_Event,Date_Event,'ارجاع از : ' + dbo.Get_Name_User(Code_User) From E_Event Where ID_Event =" & Code_Event_G, Me.Time_Event_G, Matn1, Nothing, Nothing, Nothing)
                Matn = Matn & vbNewLine & Matn1
                ' This button opens the original event, so it appears only for referrals.
                Me.cmdParafs.Visible = True
            Case Event_Class.Event_Type.Note
                Me.lblTitr.Text = "یادداشت"
                Matn = ESH_Data.Find_Data(Me, "Select Matn_Note From R_Note Where Code_Note = " & Code_Asl)

        End Select
        If Matn <> Nothing Then Me.lblSubject.Text = Matn.Replace("@$@", vbNewLine)
        ' Sets status 2 along with the receive time and the computer name, which Mid cuts to its
        ' first 50 characters. This runs on every load, so opening the same event again overwrites
        ' the receive details.
        ESH_Data.Sql_Command(Me, "Update E_Event Set Status_Event = 2 ,Date_Recive = GetDate(),SysRecive = '" & Mid(My.Computer.Name, 1, 50) & "' Where ID_Event =" & Code_Event, True, "", Nothing)
        Me.lblCaption.Text = Me.lblTitr.Text
    End Sub

    Private Sub cmdBGN_Click(sender As Object, e As EventArgs) Handles cmdBGN.Click
        ' Status 10 is written before the form closes. Unlike cmdExit, this changes the stored
        ' state of the event.
        ESH_Data.Sql_Command(Me, "Update E_Event Set Status_Event = 10 Where ID_Event =" & Code_Event, True, "", Nothing)
        Me.Dispose()
    End Sub

    Private Sub cmdParafs_Click(sender As Object, e As EventArgs) Handles cmdParafs.Click
        ' The new instance shows itself from its constructor, so X needs no further use. Its
        ' L_Data also marks the original event as received.
        Dim X As New frm_Event_Show(Code_Event_G, True, 0, 0)
    End Sub
End Class
