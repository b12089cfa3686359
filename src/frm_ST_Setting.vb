''' <summary>
''' Edits the report title, company description, address and logo stored in the Setting row whose
''' Code_Set is 1. Loading fills the text boxes and picture from that row. Saving validates the
''' name, writes the texts with one UPDATE, saves the logo and reloads the shared settings. On
''' success it sets DialogResult to Yes, and pressing Enter moves focus to the next field.
''' </summary>
Public Class frm_ST_Setting

    Private Sub frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        L_data()

    End Sub
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click

        If Not txtname.Check_Validate(Nothing) Then Exit Sub

        If S_Data() Then

            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        Else
            Focus_(txtname)
        End If


    End Sub
    Public Sub L_data()
        On Error GoTo L0
        Dim DS As New DataSet
        If Not ESH_Data.Open_Data(Me, DS, "Select * from Setting Where Code_Set = 1", Nothing, "DB") Then Exit Sub
        If DS.Tables(0).Rows.Count = 0 Then Exit Sub
        txtname.Text = DS.Tables(0).Rows(0)("Titr_Report").ToString
        txtmatn.Text = DS.Tables(0).Rows(0)("Company_Desc").ToString
        txtadd.Text = DS.Tables(0).Rows(0)("Company_ADD").ToString
        Z_Pic1.Image = MDL_Load_Image(DS.Tables(0).Rows(0)("Company_Logo"))
        Exit Sub
L0:
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")

    End Sub
    Private Function S_Data() As Boolean
        On Error GoTo L0
        Dim Q As String = ""
        ' Each value is trimmed and its single quotes are doubled so the text stays inside its SQL
        ' string literal.
        Q = "Update Setting Set Titr_Report = '" & txtname.Text.Trim.Replace("'", "''") & "',Company_Desc ='" & txtmatn.Text.Trim.Replace("'", "''") & "',Company_ADD ='" & txtadd.Text.Trim.Replace("'", "''") & "' Where Code_Set = 1"
        If ESH_Data.Sql_Command(Me, Q, True, "", Nothing) Then
            ' The logo is written only when a picture is present, so an empty picture box leaves
            ' the stored logo unchanged.
            If Z_Pic1.Image IsNot Nothing Then
                MDL_SaveImage(Me, 1, Z_Pic1.Image, "Setting", "Code_Set", "Company_Logo")
            End If

            Mdl_Setting_Data_load()
            Return True
        End If
        Return False
L0:
        ' After the error box is shown, the function ends and returns its default value, False.
        ESH_Error.Error_Box(Err, Me, "S_Data_" & Me.Text, True, "")

    End Function
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtname.KeyPress, txtmatn.KeyPress
        If (e.KeyChar <> Chr(13)) Then Exit Sub
        Select Case sender.Name
            Case txtname.Name
                Focus_(txtmatn)
            Case txtmatn.Name
                Focus_(txtadd)
            Case txtadd.Name
                Focus_(CmdSave)
        End Select

    End Sub

End Class
