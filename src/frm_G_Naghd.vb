Public Class frm_G_Naghd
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
    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles CHB_Date.CheckedChanged, CHB_Sarfasl.CheckedChanged
        Select Case sender.name
            Case CHB_Date.Name
                Me.Z_Date1.Enabled = sender.Checked
                Me.Z_Date2.Enabled = sender.Checked
                Me.lblAz3.Enabled = sender.Checked
                Me.lblTa3.Enabled = sender.Checked
            Case CHB_Sarfasl.Name
                Me.Z_SL_Sarfasl.Enabled = sender.Checked
        End Select
    End Sub
    Public Sub CmdReport_Click(sender As Object, e As EventArgs) Handles CmdReport.Click
        ' TableName is the patient filter of frm_G_Bimar (" AND T_Bimaran..." or empty), so the
        ' aid rows are joined to their patients.
        Dim SQL As String = " SELECT N.Code_NK as Code_K,Date_NK as Date_K,Price,N.Code_M,Matn_NK as Matn_K,N.Code_User,N.Date_Edit,dbo.Get_Child(Code_SL_Komak) as Sarfasl,'کمک نقدی' as Noe_K FROM N_Komak N"
        SQL &= " Inner Join T_Bimaran On N.Code_M = T_Bimaran.Code_M Where N.Code_NK > 0 " & TableName
        If CHB_Date.Checked Then SQL &= " AND Date_NK Between '" & Z_Date1.Text.Replace("'", "''") & "' AND '" & Z_Date2.Text.Replace("'", "''") & "' "
        If CHB_Sarfasl.Checked Then SQL &= " AND N.Code_SL_Komak in " & Z_SL_Sarfasl.ID

        Dim MainTMP As String = ESH_Public.Get_TMP_Name("CR_Rpt_", False)
        If ESH_Data.Sql_Command(Me, " Create View " & MainTMP & " AS " & SQL, True, "", Nothing) = False Then Exit Sub
        ' frm_Prv lists and prints kind Komak with nothing, so the view has the columns of the
        ' all-aid kind and is shown as that.
        MDL_Form_Load(Me, New frm_Prv(MainTMP, Zen_Noe_Prv.KomakKol, Me.Text), False, True)
        ESH_Data.Sql_Command(Me, " Del_Filde " & MainTMP, True, "", Nothing)
    End Sub
End Class
