''' <summary>
''' Builds and previews a user-operations report filtered by user range, code range, date range,
''' time range and operation type. Each filter has a checkbox that enables its inputs, and Enter
''' moves focus through the checkboxes and their inputs in a fixed order ending at CmdReport.
''' Clicking CmdReport joins the checked filters into a WHERE clause and creates a temporary view
''' over User_Opr. It then opens frm_Prv on that view and afterwards runs Del_Filde on the same
''' name.
''' </summary>
Public Class frm_ST_G_User

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Starts the operation-type filter at its first entry (index 0) and both date bounds at
        ' MeDate.
        CMB_Report.SelectedIndex = 0

        Z_Date1.Text = MeDate
        Z_Date2.Text = MeDate

    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles Z_SH2.Z_KeyLost, Z_SH1.Z_KeyLost, TxTCode1.KeyPress, TxTCode2.KeyPress, Z_Date1.Z_KeyLost, Z_Date2.Z_KeyLost, MaskedTextBox1.KeyPress, MaskedTextBox2.KeyPress, CMB_Report.KeyPress

        ' The code boxes pass every key to ESH_Public.MDL_Num_Adad before the Enter check, so this
        ' happens for all keys, not only Enter.
        Select Case sender.name
            Case TxTCode1.Name, TxTCode2.Name
                ESH_Public.MDL_Num_Adad(e, "")
        End Select

        ' Only Enter moves focus, from each "from" box to its "to" box and then on to the next
        ' filter's checkbox.
        If e.KeyChar <> Chr(13) Then Exit Sub
        Select Case sender.Name
            Case Z_SH1.Name
                Z_SH2.Focus()
            Case Z_SH2.Name
                CHB_Delete.Focus()


            Case TxTCode1.Name
                TxTCode2.Focus()
            Case TxTCode2.Name
                CHB_Date.Focus()


            Case Z_Date1.Name
                Z_Date2.Focus()
            Case Z_Date2.Name
                CHB_Saat.Focus()

            Case MaskedTextBox1.Name
                MaskedTextBox2.Focus()
            Case MaskedTextBox2.Name
                CHB_Noe.Focus()

            Case CMB_Report.Name
                CmdReport.Focus()
        End Select

    End Sub


    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles CHB_USER.CheckedChanged, CHB_Delete.CheckedChanged, CHB_Date.CheckedChanged, CHB_Saat.CheckedChanged, CHB_Noe.CheckedChanged

        ' A checkbox enables or disables its filter's inputs and labels, which is what the Enter
        ' handler below checks to choose the next focus.
        Select Case sender.name
            Case CHB_USER.Name
                Z_SH1.Enabled = sender.Checked
                Z_SH2.Enabled = sender.Checked
                lblAz1.Enabled = sender.Checked
                lblTa1.Enabled = sender.Checked

            Case CHB_Delete.Name
                TxTCode1.Enabled = sender.Checked
                TxTCode2.Enabled = sender.Checked
                lblAzP.Enabled = sender.Checked
                lblTaP.Enabled = sender.Checked

            Case CHB_Date.Name
                Z_Date1.Enabled = sender.Checked
                Z_Date2.Enabled = sender.Checked
                lblAz2.Enabled = sender.Checked
                lblTa2.Enabled = sender.Checked

            Case CHB_Saat.Name
                MaskedTextBox1.Enabled = sender.Checked
                MaskedTextBox2.Enabled = sender.Checked
                lblAz3.Enabled = sender.Checked
                lblTa3.Enabled = sender.Checked

            Case CHB_Noe.Name
                CMB_Report.Enabled = sender.Checked
        End Select

    End Sub

    Private Sub CheckBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles CHB_USER.KeyPress, CHB_Delete.KeyPress, CHB_Date.KeyPress, CHB_Saat.KeyPress, CHB_Noe.KeyPress

        If e.KeyChar <> Chr(13) Then Exit Sub
        Select Case sender.Name
            Case CHB_USER.Name
                ' If a filter's inputs are disabled, focus skips to the next checkbox, and after
                ' the last one it goes to CmdReport.
                If Z_SH1.Enabled Then Z_SH1.Focus() Else CHB_Delete.Focus()
            Case CHB_Delete.Name
                If TxTCode1.Enabled Then TxTCode1.Focus() Else CHB_Date.Focus()

            Case CHB_Date.Name
                If Z_Date1.Enabled Then Z_Date1.Focus() Else CHB_Saat.Focus()
            Case CHB_Saat.Name
                If MaskedTextBox1.Enabled Then MaskedTextBox1.Focus() Else CHB_Noe.Focus()

            Case CHB_Noe.Name
                If CMB_Report.Enabled Then CMB_Report.Focus() Else CmdReport.Focus()
        End Select


    End Sub

    Public Sub CmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReport.Click

        Dim SQl_Add As String = ""

        ' Val turns a non-numeric ID into 0. For example, IDs 3 and 7 add " AND User_Opr.Code_User
        ' Between 3 AND 7 ".
        If CHB_USER.Checked Then SQl_Add &= " AND User_Opr.Code_User Between " & Val(Z_SH1.ID) & " AND " & Val(Z_SH2.ID) & " "
        If CHB_Delete.Checked Then SQl_Add &= " AND User_Opr.Code_SU Between " & Val(TxTCode1.Text) & " AND " & Val(TxTCode2.Text) & " "

        ' Doubling single quotes keeps the typed text inside the SQL string literal.
        If CHB_Date.Checked Then SQl_Add &= " AND DTF Between '" & Replace(Z_Date1.Text, "'", "''") & "' AND '" & Replace(Z_Date2.Text, "'", "''") & "' "
        ' CONVERT style 14 gives hh:mi:ss:mmm, and varchar(5) keeps only hh:mi. That value is
        ' compared as text with the masked boxes, for example '08:30'.
        If CHB_Saat.Checked Then SQl_Add &= " AND CONVERT(varchar(5), Time_SU, 14) Between '" & Replace(MaskedTextBox1.Text, "'", "''") & "' AND '" & Replace(MaskedTextBox2.Text, "'", "''") & "' "
        ' The combo's index is used directly as the stored Noe_SU value.
        If CHB_Noe.Checked Then SQl_Add &= " AND User_Opr.Noe_SU = " & CMB_Report.SelectedIndex

        Dim TMP_Name As String = ESH_Public.Get_TMP_Name("ST_Rpt_", False)

        ' The view is created only when the click comes from CmdReport. Other callers of this
        ' public method reuse TMP_Name without creating it.
        If sender.name = CmdReport.Name Then

            ' The fixed "Code_User > 0" condition lets every added filter start with AND. If the
            ' command fails, no preview is shown.
            If Not ESH_Data.Sql_Command(Me, " Create View " & TMP_Name & " AS SELECT * From User_Opr Where Code_User > 0 " & SQl_Add, True, "", Nothing) Then Exit Sub

        End If

        MDL_Form_Load(Me, New frm_Prv(TMP_Name, 1, "گزارش كاربران"), False, True)

        ' Runs after the preview call returns, on the same temporary name.
        If Not ESH_Data.Sql_Command(Me, " Del_Filde " & TMP_Name, True, "", Nothing) Then Exit Sub

    End Sub

End Class
