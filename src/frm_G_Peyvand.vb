''' <summary>
''' Builds a patient report from optional filters and then previews it, charts it, or sends it by
''' SMS or e-mail. Each checkbox turns on one filter group, and each checked group adds an AND
''' clause to a temporary SQL view. All four buttons share that one view. After use, the view's name
''' is passed to Del_Filde. Mail_SMS is Shared and depends only on the view name it is given, so the
''' other report forms in the program can call it too.
''' </summary>
Public Class frm_G_Peyvand
    ''' <summary>
    ''' Extra SQL text placed straight after the fixed Where clause, before any filter clauses. It
    ''' must be empty or start with a connective such as AND. Nothing adds no text, because VB
    ''' string concatenation treats Nothing as an empty string.
    ''' </summary>
    Dim TableName As String
    Public Sub New(Optional ByVal TableName As String = Nothing)
        MyBase.New()
        Me.TableName = TableName
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Sets the defaults a filter starts from: the first entry of COM_Mahr, and the date MeDate for
    ''' both ends of the date range.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        COM_Mahr.SelectedIndex = 0
        Z_Date1.Text = MeDate
        Z_Date2.Text = MeDate
    End Sub
    ''' <summary>
    ''' One handler serves all ten checkboxes. It matches the sender by Name and copies its Checked
    ''' value to the Enabled property of that group's inputs and labels, so a group can be edited
    ''' only while its filter is on.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_Contact.CheckedChanged, CHB_Mojavez.CheckedChanged, CHB_Date.CheckedChanged, CHB_Peyvand.CheckedChanged, CHB_Hosbital.CheckedChanged, CHB_Doctor.CheckedChanged, CHB_Jasad.CheckedChanged, CHB_Ehda.CheckedChanged, CHB_Daro.CheckedChanged, CHB_Noe.CheckedChanged
        Select Case sender.name
            Case CHB_Contact.Name
                Z_Bimar1.Enabled = sender.Checked
                Z_Bimar2.Enabled = sender.Checked
                lblAz1.Enabled = sender.Checked
                lblTa1.Enabled = sender.Checked
            Case CHB_Mojavez.Name
                Z_Mojavez1.Enabled = sender.Checked
                Z_Mojavez2.Enabled = sender.Checked
                lblAz_KH.Enabled = sender.Checked
                lblTa_KH.Enabled = sender.Checked
            Case CHB_Date.Name
                Z_Date1.Enabled = sender.Checked
                Z_Date2.Enabled = sender.Checked
                lblAz3.Enabled = sender.Checked
                lblTa3.Enabled = sender.Checked
            Case CHB_Peyvand.Name
                Z_List_Vaziat.Enabled = sender.Checked
            Case CHB_Hosbital.Name
                Z_Hosbital1.Enabled = sender.Checked
                Z_Hosbital2.Enabled = sender.Checked
                lblAz6.Enabled = sender.Checked
                lblTa6.Enabled = sender.Checked
            Case CHB_Doctor.Name
                Z_Doctor1.Enabled = sender.Checked
                Z_Doctor2.Enabled = sender.Checked
                lblAz7.Enabled = sender.Checked
                lblTa7.Enabled = sender.Checked
            Case CHB_Jasad.Name
                Z_Jasad1.Enabled = sender.Checked
                Z_Jasad2.Enabled = sender.Checked
                lblaz_VZ.Enabled = sender.Checked
                lblTA_VZ.Enabled = sender.Checked
            Case CHB_Ehda.Name
                Z_Ehda1.Enabled = sender.Checked
                Z_Ehda2.Enabled = sender.Checked
                lblaz_PR.Enabled = sender.Checked
                lblTa_PR.Enabled = sender.Checked
            Case CHB_Daro.Name
                Z_List_Daro.Enabled = sender.Checked
            Case CHB_Noe.Name
                COM_Mahr.Enabled = sender.Checked
        End Select
    End Sub
    ''' <summary>
    ''' Only checked groups add a clause. For example, if only CHB_Contact is checked and the IDs
    ''' are "12" and "30", the filter becomes " AND C_Peyvand.&lt;Z_Bimar1.Name_Code&gt; Between 12
    ''' AND 30". Val turns "12x" into 12 and "abc" into 0.
    ''' </summary>
    Sub CmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReport.Click, cmdSMS.Click, Cmd_Chart.Click, cmdEmail.Click
        Dim Tmp_Code As String
        Dim Sql_Filter As String = TableName
        If CHB_Contact.Checked = True Then
            Sql_Filter &= " AND C_Peyvand." & Z_Bimar1.Name_Code _
                    & " Between " & Val(Z_Bimar1.ID) _
                    & " AND " & Val(Z_Bimar2.ID)
        End If
        If CHB_Mojavez.Checked = True Then
            Sql_Filter &= " AND C_Peyvand." & Z_Mojavez1.Name_Code _
                    & " Between " & Val(Z_Mojavez1.ID) _
                    & " AND " & Val(Z_Mojavez2.ID)
        End If
        If CHB_Date.Checked = True Then
            ' Both dates go in as quoted text with single quotes doubled, so the range is compared
            ' as the column's type against these strings.
            Sql_Filter &= " AND C_Peyvand.Date_PV Between '" & Replace(Z_Date1.Text, "'", "''") _
                    & "' AND '" & Replace(Z_Date2.Text, "'", "''") & "' "
        End If
        If CHB_Peyvand.Checked = True Then
            ' The text returned by Z_List_Vaziat.ID("") is placed right after "in", so it must be
            ' a complete parenthesised list.
            Sql_Filter &= " AND C_Peyvand.Code_SL_Noe in " & Z_List_Vaziat.ID("")
        End If
        If CHB_Hosbital.Checked = True Then
            Sql_Filter &= " AND C_Peyvand." & Z_Hosbital1.Name_Code _
                    & " Between " & Val(Z_Hosbital1.ID) _
                    & " AND " & Val(Z_Hosbital2.ID)
        End If
        If CHB_Doctor.Checked = True Then
            Sql_Filter &= " AND C_Peyvand." & Z_Doctor1.Name_Code _
                    & " Between " & Val(Z_Doctor1.ID) _
                    & " AND " & Val(Z_Doctor2.ID)
        End If
        If CHB_Jasad.Checked = True Then
            Sql_Filter &= " AND C_Peyvand." & Z_Jasad1.Name_Code _
                    & " Between " & Val(Z_Jasad1.ID) _
                    & " AND " & Val(Z_Jasad2.ID)
        End If
        If CHB_Ehda.Checked = True Then
            Sql_Filter &= " AND C_Peyvand." & Z_Ehda1.Name_Code _
                    & " Between " & Val(Z_Ehda1.ID) _
                    & " AND " & Val(Z_Ehda2.ID)
        End If
        If CHB_Daro.Checked = True Then
            Sql_Filter &= " AND C_Peyvand.Code_List_Daro = '" & Replace(Z_List_Daro.ID, "'", "''") & "'"
        End If
        If CHB_Noe.Checked = True Then
            ' Index 0 keeps rows where Z_Jasad1's column is null, and index 1 keeps rows where
            ' Z_Ehda1's column is null. Any other index adds no clause.
            Select Case COM_Mahr.SelectedIndex
                Case 0 : Sql_Filter &= " AND C_Peyvand." & Z_Jasad1.Name_Code & " Is Null"
                Case 1 : Sql_Filter &= " AND C_Peyvand." & Z_Ehda1.Name_Code & " Is Null"
            End Select
        End If
        Tmp_Code = ESH_Public.Get_TMP_Name("CR_Rpt_", False)
        Dim TMP_SQL As String
        ' Distinct keeps each C_Peyvand row once even when the join matches several T_Bimaran
        ' rows. The inner join also drops rows with no matching patient.
        TMP_SQL = " SELECT Distinct C_Peyvand.* FROM C_Peyvand "
        TMP_SQL &= " Inner Join T_Bimaran On C_Peyvand.Code_M = T_Bimaran.Code_M "
        TMP_SQL &= " Where C_Peyvand.Code_PV > 0 "
        ' If the view cannot be created, the handler leaves before any button action and before
        ' the cleanup at the end.
        If ESH_Data.Sql_Command(Me, " Create View " & Tmp_Code & " AS " & TMP_SQL & Sql_Filter, True, "", Nothing) = False Then Exit Sub
        Select Case sender.name
            Case CmdReport.Name
                MDL_Form_Load(Me, New frm_Prv(Tmp_Code, 3, Me.Text), False, True)
            Case Cmd_Chart.Name
                Dim Tmp_Code1 As String
                Tmp_Code1 = ESH_Public.Get_TMP_Name("C_Rpt_", False)
                ' Chart view columns are a constant Price of 0, the date, and names looked up from
                ' the codes. Each name column takes its header from a checkbox caption with colons
                ' removed, so a caption "Doctor:" gives the header [Doctor].
                TMP_SQL = " Create View " & Tmp_Code1 & " AS Select 0 as Price,Date_PV as Date_Chart "
                TMP_SQL &= ",dbo.Get_Name_HB(Code_HB) as [" & Me.CHB_Hosbital.Text.Replace(":", "") & "]"
                TMP_SQL &= ",dbo.Get_Name_Dr(Code_Dr) as [" & Me.CHB_Doctor.Text.Replace(":", "") & "]"
                TMP_SQL &= ",dbo.Get_Child(Code_SL_Noe) as [" & Me.CHB_Peyvand.Text.Replace(":", "") & "]"
                TMP_SQL &= ",Num_PV as [نوبت دیالیز]"
                TMP_SQL &= " From " & Tmp_Code & " AS T "
                ' The chart view reads from Tmp_Code, so it is dropped first and Tmp_Code is
                ' dropped last, whatever happens to the chart view.
                If ESH_Data.Sql_Command(Me, TMP_SQL, True, "", Nothing) Then
                    MDL_Chart_Load(Me, Tmp_Code1, False, "نفر")
                    ' The chart view is passed to Del_Filde only when it was created. The report
                    ' view is passed at the end of the handler.
                    ESH_Data.Sql_Command(Me, " Del_Filde " & Tmp_Code1, True, "", Nothing)
                End If
            Case cmdSMS.Name, cmdEmail.Name
                ' The same view feeds both branches, and the sender alone decides between SMS and
                ' e-mail.
                Mail_SMS(Me, sender Is cmdSMS, Tmp_Code)
        End Select
        ' The result is ignored. The handler ends the same way whether or not this call succeeds.
        If ESH_Data.Sql_Command(Me, " Del_Filde " & Tmp_Code, True, "", Nothing) = False Then
        End If
    End Sub

    ''' <summary>
    ''' The report's SMS and Email buttons: the main window's SMS panel addressed to the listed
    ''' patients' mobiles, or its e-mail panel with the report's rows attached as a CSV file.
    ''' </summary>
    Friend Shared Sub Mail_SMS(ByVal MeForm As System.Windows.Forms.Form, ByVal SMS As Boolean, ByVal View As String)
        Dim T As New DataTable
        If SMS Then
            ' Collects distinct non-empty mobile numbers of the patients whose Code_M appears in
            ' the view, and stops if the query fails.
            If Not ESH_Data.Open_Data(MeForm, T, "Select Distinct Mobile From T_Bimaran Where Mobile <> '' AND Code_M in (Select Code_M From " & View & ")", True) Then Exit Sub
            ' The numbers are joined with commas, so two rows give "a,b" as one recipient string.
            MdiMainForm.Z_SMS1.One_Send(MeForm, MDL_SMS_Set_List(0), 0, String.Join(",", T.Rows.Cast(Of DataRow).Select(Function(R) R(0))), Nothing, 0, 0, 0)
        Else
            If Not ESH_Data.Open_Data(MeForm, T, "Select * From " & View, True) Then Exit Sub
            ' The file path depends only on the form's caption, so every send from the same form
            ' uses the same temp path.
            Dim F As String = IO.Path.Combine(IO.Path.GetTempPath, MeForm.Text & ".csv")
            frm_MSH.Save_CSV(T, F)
            MdiMainForm.Z_Email1.Send_One(MeForm, Nothing, MeForm.Text, Nothing, New String() {F})
        End If
    End Sub
End Class
