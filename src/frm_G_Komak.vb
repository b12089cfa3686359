' Builds a report over two record sources: the N_Komak rows and the N_Daro rows, each joined to
' T_Bimaran. The checkboxes switch their filter inputs on and off. The button handler builds one
' condition string with XXCode, XXPrice and XXDate placeholders and swaps in each source's own
' column names. It then creates a temporary view from one or both selects. Depending on which
' button was clicked, the view goes to the preview, chart or mail/SMS path, and finally Del_Filde
' runs on its name.
Imports ESH.Data
Imports ESH.Tools
Public Class frm_G_Komak
    Private TableName As String
    ''' <summary>
    ''' The optional TableName text starts the extra condition string, so whatever it holds is
    ''' inserted right after each "Where ... &gt; 0" clause.
    ''' </summary>
    Public Sub New(Optional ByVal TableName As String = Nothing)
        Me.TableName = TableName
        InitializeComponent()
    End Sub
    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Index 0 makes the N_Komak select the default when the type filter is on. Both dates
        ' start at MeDate, so the date filter begins as a one-day range.
        COM_Mahr.SelectedIndex = 0
        Z_Date1.Text = MeDate
        Z_Date2.Text = MeDate

    End Sub
    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles CHB_Contact.CheckedChanged, CHB_Noe.CheckedChanged, CHB_Date.CheckedChanged, CHB_Mojavez.CheckedChanged

        ' The handler is shared and finds the clicked checkbox by its name. Each checkbox enables
        ' or disables only its own inputs and labels.
        Select Case sender.name
            Case CHB_Contact.Name
                Me.txtCode1.Enabled = sender.Checked
                Me.txtCode2.Enabled = sender.Checked

                Me.lblAz1.Enabled = sender.Checked
                Me.lblTa1.Enabled = sender.Checked
            Case CHB_Mojavez.Name
                Me.Z_Price_1.Enabled = sender.Checked
                Me.Z_Price_2.Enabled = sender.Checked

                Me.lblAz_KH.Enabled = sender.Checked
                Me.lblTa_KH.Enabled = sender.Checked
            Case CHB_Date.Name
                Me.Z_Date1.Enabled = sender.Checked
                Me.Z_Date2.Enabled = sender.Checked

                Me.lblAz3.Enabled = sender.Checked
                Me.lblTa3.Enabled = sender.Checked
            Case CHB_Noe.Name
                Me.COM_Mahr.Enabled = sender.Checked
        End Select

    End Sub
    Public Sub CmdReport_Click(sender As Object, e As EventArgs) Handles CmdReport.Click, Cmd_Chart.Click, cmdSMS.Click, cmdEmail.Click

        ' If() turns a Nothing TableName into an empty string, so the appends below still work.
        Dim SQL2 As String = If(TableName, "")
        If CHB_Contact.Checked = True Then
            SQL2 &= " AND XXCode Between " & Me.txtCode1.Z_Val & " AND " & Me.txtCode2.Z_Val
        End If
        If CHB_Mojavez.Checked = True Then
            SQL2 &= " AND XXPrice Between " & Val(Z_Price_1.z_Price) & " AND " & Val(Z_Price_2.z_Price)
        End If
        If CHB_Date.Checked = True Then
            ' Dates are quoted with single quotes doubled, while codes and prices are put in
            ' unquoted.
            SQL2 &= " AND XXDate Between '" & Z_Date1.Text.Replace("'", "''") & "' AND '" & Z_Date2.Text.Replace("'", "''") & "' "
        End If

        Dim MainTMP As String = ESH_Public.Get_TMP_Name("CR_Rpt_", False)
        Dim SQL, SQL_K, SQL_D, Union As String
        SQL = Nothing
        SQL_K = " SELECT N.Code_NK as Code_K,Date_NK as Date_K,Price,N.Code_M,Matn_NK as Matn_K,N.Code_User,N.Date_Edit,dbo.Get_Child(Code_SL_Komak) as Sarfasl,'کمک نقدی' as Noe_K FROM N_Komak N"
        ' Example: code filter 5 to 9 gives " AND XXCode Between 5 AND 9", which becomes Code_NK
        ' here and Code_DV below.
        SQL_K &= " Inner Join T_Bimaran On N.Code_M = T_Bimaran.Code_M Where N.Code_NK > 0 " & SQL2.Replace("XXCode", "Code_NK").Replace("XXPrice", "Price").Replace("XXDate", "Date_NK")
        Union = " Union All "
        SQL_D = " SELECT N.Code_DV as Code_K,Date_DV as Date_K,Price,N.Code_M,Matn_DV as Matn_K,N.Code_User,N.Date_Edit,dbo.Get_Child(Code_SL_Noe) as Sarfasl,'حواله دارو' as Noe_K FROM N_Daro N"
        SQL_D &= " Inner Join T_Bimaran On N.Code_M = T_Bimaran.Code_M Where N.Code_DV > 0 " & SQL2.Replace("XXCode", "Code_DV").Replace("XXPrice", "Price").Replace("XXDate", "Date_DV")

        If CHB_Noe.Checked = True Then
            ' Index 0 keeps only the N_Komak select and index 1 only the N_Daro select. Any other
            ' index leaves SQL as Nothing.
            Select Case COM_Mahr.SelectedIndex
                Case 0
                    SQL = SQL_K
                Case 1
                    SQL = SQL_D
            End Select
        Else
            ' Both selects list the same columns in the same order, so Union All lines them up.
            ' Union All also keeps duplicate rows.
            SQL = SQL_K & Union & SQL_D
        End If

        ' If creating the view fails, the handler exits before any output is produced.
        If ESH_Data.Sql_Command(Me, " Create View " & MainTMP & " AS " & SQL, True, "", Nothing) = False Then
            Exit Sub
        End If

        ' All four buttons share this handler, and the branch is chosen by the sender's name.
        If sender.name = CmdReport.Name Then
            MDL_Form_Load(Me, New frm_Prv(MainTMP, 4, Me.Text), False, True)
        ElseIf sender.name = Cmd_Chart.Name Then
            Dim MyTmp As String = ESH_Public.Get_TMP_Name("C_Rpt_", False)
            ' The chart view reads from the main view and keeps only price, date and the two
            ' grouping columns.
            SQL = " Create View " & MyTmp & " AS Select Price as Price,Date_K as Date_Chart "
            SQL &= ",Sarfasl as [سرفصل]"
            SQL &= ",Noe_K as [نوع کمک]"

            SQL &= " From " & MainTMP & " AS T "

            ' Whatever happens to the chart view, the main view is dropped below.
            If ESH_Data.Sql_Command(Me, SQL, True, "", Nothing) Then
                MDL_Chart_Load(Me, MyTmp, True, "ریال")
                ESH_Data.Sql_Command(Me, " Del_Filde " & MyTmp, True, "", Nothing)
            End If
        ElseIf sender.name = cmdSMS.Name Or sender.name = cmdEmail.Name Then
            ' The second argument is True for the SMS button and False for email.
            frm_G_Peyvand.Mail_SMS(Me, sender Is cmdSMS, MainTMP)
        End If

        If ESH_Data.Sql_Command(Me, " Del_Filde " & MainTMP, True, "", Nothing) = False Then
        End If

    End Sub
End Class
