Public Class frm_G_Anbar
    ''' <summary>The voucher kind's name, as the Dialysis menu names the three vouchers.</summary>
    Friend Const Name_Havale As String = "Case H.Noe_Havale When 1 Then 'رسید انبار' When -1 Then 'حواله انبار' Else 'مصرف کالا' End"
    Private TableName As String
    Public Sub New(Optional ByVal TableName As String = Nothing)
        Me.TableName = TableName
        InitializeComponent()
    End Sub
    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' A type is always selected, so checking CHB_Noe always adds one condition.
        COM_Mahr.SelectedIndex = 0
        Z_Date1.Text = MeDate
        Z_Date2.Text = MeDate
    End Sub
    ''' <summary>
    ''' Each checkbox enables its own filter fields, and only checked filters are added to the
    ''' query.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles CHB_Date.CheckedChanged, CHB_Nurse.CheckedChanged, CHB_Noe.CheckedChanged
        Select Case sender.name
            Case CHB_Date.Name
                Me.Z_Date1.Enabled = sender.Checked
                Me.Z_Date2.Enabled = sender.Checked
                Me.lblAz3.Enabled = sender.Checked
                Me.lblTa3.Enabled = sender.Checked
            Case CHB_Nurse.Name
                Me.Z_SL_Nurse.Enabled = sender.Checked
            Case CHB_Noe.Name
                Me.COM_Mahr.Enabled = sender.Checked
        End Select
    End Sub
    Public Sub CmdReport_Click(sender As Object, e As EventArgs) Handles CmdReport.Click
        ' One row per voucher line. frm_Prv shows Value * Noe_Havale as the quantity, so the
        ' view gives Noe_Havale as the line's sign: +1 for a receipt, -1 for a voucher or a use.
        Dim SQL As String = " SELECT H.Code_Havale,Date_Havale,Serial_Havale,Code_SL_Nurse,Code_SL_Forosh,Code_SL_Anbar,Matn_Havale,Case H.Noe_Havale When 1 Then 1 Else -1 End as Noe_Havale," & Name_Havale & " as Name_Havale,D.ID_Kala,D.Code_Kala,D.Value"
        SQL &= " FROM D_Havale H Inner Join D_Havale_Dtl D On H.Code_Havale = D.Code_Havale Where H.Code_Havale > 0 " & TableName
        If CHB_Date.Checked Then SQL &= " AND Date_Havale Between '" & Z_Date1.Text.Replace("'", "''") & "' AND '" & Z_Date2.Text.Replace("'", "''") & "' "
        If CHB_Nurse.Checked Then SQL &= " AND Code_SL_Nurse in " & Z_SL_Nurse.ID
        ' The combo items are in the order receipt, voucher, use.
        Dim Noe() As Integer = {zen_Noe_Havale._In, zen_Noe_Havale._Out, zen_Noe_Havale._Masraf}
        If CHB_Noe.Checked Then SQL &= " AND H.Noe_Havale = " & Noe(COM_Mahr.SelectedIndex)

        Dim MainTMP As String = ESH_Public.Get_TMP_Name("CR_Rpt_", False)
        If ESH_Data.Sql_Command(Me, " Create View " & MainTMP & " AS " & SQL, True, "", Nothing) = False Then Exit Sub
        MDL_Form_Load(Me, New frm_Prv(MainTMP, Zen_Noe_Prv.Anbar, Me.Text), False, True)
        ESH_Data.Sql_Command(Me, " Del_Filde " & MainTMP, True, "", Nothing)
    End Sub
End Class
