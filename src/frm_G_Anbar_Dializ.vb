Public Class frm_G_Anbar_Dializ
    Private TableName As String
    Public Sub New(Optional ByVal TableName As String = Nothing)
        Me.TableName = TableName
        InitializeComponent()
    End Sub
    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Z_Date1.Text = MeDate
        Z_Date2.Text = MeDate
    End Sub
    ''' <summary>
    ''' Each checkbox enables its own filter fields, and only checked filters are added to the
    ''' query.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles CHB_Date.CheckedChanged, CHB_Kala.CheckedChanged, CHB_Nurse.CheckedChanged
        Select Case sender.name
            Case CHB_Date.Name
                Me.Z_Date1.Enabled = sender.Checked
                Me.Z_Date2.Enabled = sender.Checked
                Me.lblAz3.Enabled = sender.Checked
                Me.lblTa3.Enabled = sender.Checked
            Case CHB_Kala.Name
                Me.Z_Kala.Enabled = sender.Checked
            Case CHB_Nurse.Name
                Me.Z_SL_Nurse.Enabled = sender.Checked
        End Select
    End Sub
    Public Sub CmdReport_Click(sender As Object, e As EventArgs) Handles CmdReport.Click
        ' One row per voucher line: a receipt comes in, a voucher or a use goes out. Radif keeps
        ' the lines of one day in the order they were entered for the running balance.
        Dim xIn As String = "Case H.Noe_Havale When 1 Then D.Value Else 0 End"
        Dim xOut As String = "Case H.Noe_Havale When 1 Then 0 Else D.Value End"
        Dim xFrom As String = " FROM D_Havale H Inner Join D_Havale_Dtl D On H.Code_Havale = D.Code_Havale Where "
        Dim Kala As Double = Val(Z_Kala.ID)
        Dim Date1 As String = Z_Date1.Text.Replace("'", "''")
        Dim SQL As String = " SELECT H.Code_Havale as Code_AN,Date_Havale as Date_AN,Code_SL_Nurse,D.Code_Kala,D.Value as Num_AN,Matn_KA,H.Noe_Havale," & frm_G_Anbar.Name_Havale & " as Name_Havale," & xIn & " as Input," & xOut & " as OutPut,D.ID_Kala as Radif"
        SQL &= xFrom & "H.Code_Havale > 0 " & TableName
        If CHB_Date.Checked Then SQL &= " AND Date_Havale Between '" & Date1 & "' AND '" & Z_Date2.Text.Replace("'", "''") & "' "
        If CHB_Kala.Checked Then SQL &= " AND D.Code_Kala = " & Kala
        If CHB_Nurse.Checked Then SQL &= " AND Code_SL_Nurse in " & Z_SL_Nurse.ID
        ' For one item the report is its stock card: a row coded 0 carries what came in and went
        ' out before the first date, so the balance starts from the stock on hand.
        If CHB_Kala.Checked AndAlso CHB_Date.Checked Then
            SQL &= " Union All SELECT 0,'" & Date1 & "',Null," & Kala & ",0,'',0,'مانده از قبل',isnull(Sum(" & xIn & "),0),isnull(Sum(" & xOut & "),0),0"
            SQL &= xFrom & "D.Code_Kala = " & Kala & " AND Date_Havale < '" & Date1 & "'"
        End If

        Dim MainTMP As String = ESH_Public.Get_TMP_Name("CR_Rpt_", False)
        If ESH_Data.Sql_Command(Me, " Create View " & MainTMP & " AS " & SQL, True, "", Nothing) = False Then Exit Sub
        MDL_Form_Load(Me, New frm_Prv(MainTMP, If(CHB_Kala.Checked, Zen_Noe_Prv.Anbar_Dializ_K, Zen_Noe_Prv.Anbar_Dializ), Me.Text), False, True)
        ESH_Data.Sql_Command(Me, " Del_Filde " & MainTMP, True, "", Nothing)
    End Sub
End Class
