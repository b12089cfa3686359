''' <summary>
''' Builds the dialysis-session report. The checked filters are appended to a query on D_Dializ,
''' after any fragment the caller passed in. The query is saved as a temporary view, which frm_Prv
''' then previews. Each checkbox enables its own inputs. Frm_Load puts MeDate into both date boxes,
''' so an enabled date filter starts as a single-day range.
''' </summary>
Public Class frm_G_Dializ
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
    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles CHB_Contact.CheckedChanged, CHB_Date.CheckedChanged, CHB_Bime.CheckedChanged
        Select Case sender.name
            Case CHB_Contact.Name
                Me.Z_Bimar1.Enabled = sender.Checked
                Me.Z_Bimar2.Enabled = sender.Checked
                Me.lblAz1.Enabled = sender.Checked
                Me.lblTa1.Enabled = sender.Checked
            Case CHB_Date.Name
                Me.Z_Date1.Enabled = sender.Checked
                Me.Z_Date2.Enabled = sender.Checked
                Me.lblAz3.Enabled = sender.Checked
                Me.lblTa3.Enabled = sender.Checked
            Case CHB_Bime.Name
                Me.Z_SL_Bime.Enabled = sender.Checked
        End Select
    End Sub
    Public Sub CmdReport_Click(sender As Object, e As EventArgs) Handles CmdReport.Click
        ' TableName is empty or an " AND ..." fragment on D_Dializ. The print reads nearly every
        ' column of the sessions, so the view keeps them all.
        Dim SQL As String = " SELECT * FROM D_Dializ Where Code_Dializ > 0 " & TableName
        ' Val turns each picked ID into a number, and an ID that isn't numeric becomes 0. A range
        ' whose first code is larger than its second matches no sessions.
        If CHB_Contact.Checked Then SQL &= " AND Code_TM Between " & Val(Z_Bimar1.ID) & " AND " & Val(Z_Bimar2.ID)
        If CHB_Date.Checked Then SQL &= " AND Date_Dializ Between '" & Z_Date1.Text.Replace("'", "''") & "' AND '" & Z_Date2.Text.Replace("'", "''") & "' "
        If CHB_Bime.Checked Then SQL &= " AND Code_SL_Bime in " & Z_SL_Bime.ID

        Dim MainTMP As String = ESH_Public.Get_TMP_Name("CR_Rpt_", False)
        ' If the view can't be created, the preview is skipped. Otherwise Del_Filde drops the view
        ' once MDL_Form_Load returns.
        If ESH_Data.Sql_Command(Me, " Create View " & MainTMP & " AS " & SQL, True, "", Nothing) = False Then Exit Sub
        MDL_Form_Load(Me, New frm_Prv(MainTMP, Zen_Noe_Prv.Dializ, Me.Text), False, True)
        ESH_Data.Sql_Command(Me, " Del_Filde " & MainTMP, True, "", Nothing)
    End Sub
End Class
