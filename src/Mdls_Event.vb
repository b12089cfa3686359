''' <summary>
''' Builds per-user notification rows in E_Event and shows notifications as pop-up forms. Event_Save
''' maps one source record (SMS, email, letter or note) to recipient rows: it deletes the E_Event
''' rows tied to that record's key column and inserts fresh ones with Status_Event 1. MDL_Event_Load
''' reads the current user's rows with Status_Event 1 and creates a frm_Event_Show for each.
''' MDL_Event_Viwer places a frm_Event at the bottom-right of the primary screen and records its
''' resting top in Event_Top_Form. MDL_Event_Load_Timing passes each row of its query to
''' MDL_Event_Viwer.
''' </summary>
Module Mdls_Event

    ''' <summary>
    ''' Top coordinate at which a frm_Event sits flush with the bottom of the working area;
    ''' MDL_Event_Viwer sets it.
    ''' </summary>
    Public Event_Top_Form As Long
    Public Color_Fori_0 As Color = Color.LightGray
    Public Color_Fori_1 As Color = Color.Green
    Public Color_Fori_2 As Color = ColorTranslator.FromWin32(164)
    Public Color_Fori_3 As Color = Color.Red


    Public Function Event_Save(ByVal Meform As Form, ByVal Noe_Event As Event_Class.Event_Type, ByVal Code_Event As Long) As Boolean
        Dim fldKeyValue As String = Nothing
        Dim SQL3 As String = Nothing
        ' Each case fills SQL3 with a SELECT that yields the seven values of the insert below:
        ' user, type, source id, priority, status 1, date, and the first 150 characters of text.
        ' Each case also names the key column that holds the source id.
        Select Case Noe_Event
            Case Event_Class.Event_Type.SMS_Recive
                Dim xText As String = Nothing
                ' The first column is a comma-separated list of user codes to copy to, returned as
                ' the result; the text comes back through xText.
                Dim SQL2 As String = ESH_Data.Find_Dual_Data(Meform, "Select SMS_Copy,left(Matn_Rcv,150) From SMS_Recive Where ID_RCV =" & Code_Event, xText)
                If SQL2 <> Nothing Then
                    Dim MyCode() As String = SQL2.Split(","c)
                    For X As Integer = 0 To MyCode.Length - 1
                        ' Codes with no User_Setting row are skipped, so unknown or blank entries
                        ' produce no event.
                        If ESH_Data.Find_Data(Meform, "Select Code_User From User_Setting Where Code_User =" & Val(MyCode(X))) <> Nothing Then
                            SQL3 = SQL3 & " Union All " & _
                                    "Select " & Val(MyCode(X)) & "," & Noe_Event & "," & Code_Event & ",0,1,Getdate(),'" & Replace(xText, "'", "''") & "'"
                        End If

                    Next
                    If SQL3 <> Nothing Then
                        ' Drops the leading " Union All ", which is 11 characters long; starting
                        ' at character 11 keeps its trailing space. Example: the list "3,7" gives
                        ' " Select 3,10,... Union All Select 7,10,...".
                        SQL3 = Mid(SQL3, 11)
                    End If
                End If
                fldKeyValue = "ID_RCV"
            Case Event_Class.Event_Type.SMS_Send
                Dim xText As String = Nothing
                Dim SQL2 As String = ESH_Data.Find_Dual_Data(Meform, "Select SMS_Copy,left(Matn_Send,150) From SMS_Send Where ID_Send =" & Code_Event, xText)
                If SQL2 <> Nothing Then
                    Dim MyCode() As String = SQL2.Split(","c)
                    For X As Integer = 0 To MyCode.Length - 1
                        If ESH_Data.Find_Data(Meform, "Select Code_User From User_Setting Where Code_User =" & Val(MyCode(X))) <> Nothing Then
                            SQL3 = SQL3 & " Union All " & _
                                    "Select " & Val(MyCode(X)) & "," & Noe_Event & "," & Code_Event & ",0,1,Getdate(),'" & Replace(xText, "'", "''") & "'"
                        End If
                    Next
                    If SQL3 <> Nothing Then
                        SQL3 = Mid(SQL3, 11)
                    End If
                End If
                fldKeyValue = "ID_Send"
            Case Event_Class.Event_Type.Email_Recive
                Dim xText As String = Nothing
                Dim SQL2 As String = ESH_Data.Find_Dual_Data(Meform, "Select Mail_Copy,left(Subject_Mail,150) From Email_Recive Where Code_Mail =" & Code_Event, xText)
                If SQL2 <> Nothing Then
                    Dim MyCode() As String = SQL2.Split(","c)
                    For X As Integer = 0 To MyCode.Length - 1
                        If ESH_Data.Find_Data(Meform, "Select Code_User From User_Setting Where Code_User =" & Val(MyCode(X))) <> Nothing Then
                            SQL3 = SQL3 & " Union All " & _
                                    "Select " & Val(MyCode(X)) & "," & Noe_Event & "," & Code_Event & ",0,1,Getdate(),'" & Replace(xText, "'", "''") & "'"
                        End If
                    Next
                    If SQL3 <> Nothing Then
                        SQL3 = Mid(SQL3, 11)
                    End If
                End If
                fldKeyValue = "Code_Mail"
            Case Event_Class.Event_Type.AN_Recive
                ' Copy holders in AN_Copy get AN_Recive_Copy with priority 0, while the main
                ' recipient in AN_Recive keeps type AN_Recive and the letter's Foriat_ANR. Rows
                ' whose user code is not positive are left out.
                SQL3 = " Select Code_User," & CStr(Event_Class.Event_Type.AN_Recive_Copy) & "," & Code_Event & ",0,1,Getdate(),left(Matn_ANC,150) from AN_Copy Where Code_User > 0 AND Code_ANR = " & Code_Event
                SQL3 = SQL3 & " Union All Select Code_User_D," & Event_Class.Event_Type.AN_Recive & "," & Code_Event & ",Foriat_ANR,1,Getdate(),left(keymatn,150) from AN_Recive Where Code_User_D > 0 AND Code_ANR = " & Code_Event
                fldKeyValue = "Code_ANR"
            Case Event_Class.Event_Type.AN_Send
                ' Follows the same pattern as the received case, with a third branch that gives
                ' Code_User_E the separate AN_Send_E type.
                SQL3 = " Select Code_User," & CStr(Event_Class.Event_Type.AN_Send_Copy) & "," & Code_Event & ",0,1,Getdate(),left(Matn_ANC,150) from AN_Copy Where Code_User > 0 AND Code_ANS = " & Code_Event
                SQL3 = SQL3 & " Union All Select Code_User_D," & Event_Class.Event_Type.AN_Send & "," & Code_Event & ",Foriat_ANS,1,Getdate(),left(keymatn,150) from AN_Send Where Code_User_D > 0 AND Code_ANS = " & Code_Event
                SQL3 = SQL3 & " Union All Select Code_User_E," & Event_Class.Event_Type.AN_Send_E & "," & Code_Event & ",Foriat_ANS,1,Getdate(),left(keymatn,150) from AN_Send Where Code_User_E > 0 AND Code_ANS = " & Code_Event
                fldKeyValue = "Code_ANS"
            Case Event_Class.Event_Type.Note
                ' A note yields one row for its owner, carrying the note's own Fori_Note priority.
                SQL3 = " Select Code_User," & CStr(Noe_Event) & "," & Code_Event & ",Fori_Note,1,Getdate(),left(Matn_Note,150) from R_Note Where Code_Note = " & Code_Event
                fldKeyValue = "Code_Note"
        End Select
        ' Deleting earlier rows for this source first means a repeat call replaces the recipients
        ' instead of duplicating them.
        If ESH_Data.Sql_Command(Meform, _
                                " Delete From E_Event Where " & fldKeyValue & " = " & Code_Event) Then
            ' When there are no recipients, the old rows are already deleted and the method
            ' returns False.
            If SQL3 <> Nothing Then
                If ESH_Data.Sql_Command(Meform, "Insert into E_Event (Code_User,Noe_Event," & fldKeyValue & ",Fori_Event,Status_Event,Date_Event,Matn_Event) " & SQL3) Then
                    Return True
                End If
            End If

        End If
        Return False
    End Function
    Public Enum Zen_Noe_Event As Integer
        Email = 10
        SMS = 11
    End Enum
    Public Sub MDL_Event_Viwer(ByVal xNoe As Zen_Noe_Event, ByVal xCode As Long, ByVal xText As String, _
                               ByVal xDate As String, ByVal xFori As Integer)
        Dim xCaption As String = ""
        Dim frm_EV As New frm_Event
        ' Each kind chooses the caption, and both hide cmdMore.
        Select Case xNoe
            Case Zen_Noe_Event.Email
                xCaption = "ارسال ايميل"
                frm_EV.cmdMore.Visible = False
            Case Zen_Noe_Event.SMS
                xCaption = "پیامک"
                frm_EV.cmdMore.Visible = False
        End Select
        frm_EV.xCaption = xCaption
        frm_EV.xText = xText
        frm_EV.xCode = xCode
        frm_EV.xNoe = xNoe

        frm_EV.xDate = xDate
        frm_EV.xFori = xFori
        ' The form starts at the bottom edge of the working area, just out of view, and
        ' Event_Top_Form holds the top at which it is fully visible. Example: a working area 1040
        ' pixels high and a form 120 pixels high give 920.
        frm_EV.Top = Screen.PrimaryScreen.WorkingArea.Height
        If Event_Top_Form > 0 Then
            Event_Top_Form = Screen.PrimaryScreen.WorkingArea.Height - frm_EV.Height
        Else
            Event_Top_Form = Screen.PrimaryScreen.WorkingArea.Height - frm_EV.Height
        End If
        ' Aligns the form's right edge with the working area's right edge.
        frm_EV.Left = Screen.PrimaryScreen.WorkingArea.Width - frm_EV.Width

        ' Shown as an owned form of the main MDI form, so it stays in front of that form.
        frm_EV.Show(My.Forms.MdiMainForm)
    End Sub


    Public Sub MDL_Event_Load(ByVal Meform As Form)
        Dim MeTable As New DataTable
        ' Fetches only the signed-in user's rows with Status_Event 1, the value Event_Save writes.
        ' If the query fails, the sub exits without a message.
        If ESH_Data.Open_Data(Meform, MeTable, "Select ID_Event From E_Event Where Status_Event = 1 AND Code_User = " & ESH_User.z_User.Code_User, True) = False Then Exit Sub
        Try
            For X As Integer = 0 To MeTable.Rows.Count - 1
                ' Builds one frm_Event_Show per event ID from the first column; the instance is
                ' not kept here.
                Dim Node As New frm_Event_Show(MeTable.Rows(X).Item(0))
            Next
        Catch ex As Exception
            ESH_Error.Error_Box(ex, Meform)
        End Try
    End Sub
    Public Sub MDL_Event_Load_Timing(ByVal Meform As Form)
        Dim MeTable As New DataTable
        Dim SQL As String = ""
        Dim xNoe As Long = 0
        Dim xCode As String = ""
        Dim xMatn As String = ""
        Dim xDate As String = ""
        Dim xFori As Integer = 0
        Dim strCode As String = "(" & ESH_User.z_User.Code_User & ")"
        Dim xStr As String = "= DATEADD( minute,50,GETDATE()) "

        If ESH_Data.Open_Data(Meform, MeTable, SQL, True) = False Then Exit Sub
        ' The first column must be named xNoe before the rows are read by name, so a result of any
        ' other shape ends the sub without showing anything.
        If MeTable.Columns(0).ColumnName <> "xNoe" Then Exit Sub
        For X As Integer = 0 To MeTable.Rows.Count - 1
            xNoe = MeTable.Rows(X).Item("xNoe")
            xCode = MeTable.Rows(X).Item("xCode")
            xMatn = MeTable.Rows(X).Item("xMatn").ToString
            xDate = MeTable.Rows(X).Item("xDate").ToString
            xFori = MeTable.Rows(X).Item("xFori")
            ' Each row opens its own pop-up, and xNoe is passed on as a Zen_Noe_Event value.
            MDL_Event_Viwer(xNoe, xCode, xMatn, xDate, xFori)
        Next
    End Sub

End Module
