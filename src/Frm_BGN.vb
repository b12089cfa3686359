''' <summary>
''' Form that stores a text and a selected ID against one row of a table whose name and key column
''' are given at construction; saving writes BGN = 2, the ID and the text to that row, then sets the
''' dialog result to OK.
''' </summary>
Public Class frm_BGN
    Private MainTableName As String
    Private MainCodeName As String
    Private Code_BGN As Long
    Public Sub New(ByVal MainTableName As String, ByVal MainCodeName As String, ByVal Code_BGN As Long, ByVal Name_BGN As String)
        Me.MainTableName = MainTableName
        Me.MainCodeName = MainCodeName
        Me.Code_BGN = Code_BGN
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txtName.Text = Name_BGN
    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


    End Sub
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Z_SL_Elat.Check_Validate = False Then Exit Sub

        ' Single quotes in the text are doubled so it stays a valid SQL string literal; the table
        ' and key column names go in unquoted.
        If ESH_Data.Sql_Command(Me, "Update " & MainTableName & " Set BGN = 2 ,Code_SL_BGN = " & Z_SL_Elat.ID & ", Matn_BGN='" & txtMatn.Text.Replace("'", "''") & "' Where " & MainCodeName & " = " & Code_BGN, True, "", Nothing) Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
