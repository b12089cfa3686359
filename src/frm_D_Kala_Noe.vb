' Dialog that creates or edits one row of the D_Kala table. The constructor stores the row key,
' and on load a positive key reads that row into the controls through L_data, which also sets
' EditMode; a key of zero or less fills txtCode from ESH_Data.Max_Data instead. Saving checks
' txtCode and Z_SL_Vahed, then S_Data builds an UPDATE or INSERT according to EditMode, and the
' dialog returns Yes only when that command succeeds.
Imports ESH.Mdls.MdlsPoblic
Imports ESH.Mdls.Mdls_Amval
Imports ESH.Tools
Public Class frm_D_Kala_Noe
#Region "Define"

    Dim TableCode As Long
    ''' <summary>
    ''' Stays False unless L_data finds the row, so a positive key with no matching row is saved as
    ''' an INSERT.
    ''' </summary>
    Dim EditMode As Boolean = False

#End Region

#Region "Load"


    Public Sub New(ByVal TableCode As Long)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        Me.TableCode = TableCode
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TableCode > 0 Then
            Call L_data()
        Else
            Me.txtCode.Text = ESH_Data.Max_Data(Me, "D_Kala", "Code_Kala", 1)
        End If
    End Sub
#End Region

    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdSave.Click
        If txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If Z_SL_Vahed.Check_Validate() = False Then Exit Sub
        If S_Data() = True Then Me.DialogResult = System.Windows.Forms.DialogResult.Yes
    End Sub
    Public Sub L_data()
        On Error GoTo Err_
        Dim DT As New DataSet
        ' If the query fails or returns no rows, the method exits before EditMode is set.
        If ESH_Data.Open_Data(Me, DT, "Select * from D_Kala Where Code_Kala = " & TableCode, , "DB") = False Then Exit Sub
        Dim DTb As DataTable = DT.Tables("DB")
        If DTb.Rows.Count = 0 Then
            Exit Sub
        End If
        EditMode = True
        txtCode.Text = DTb.Rows(0)("Code_Kala")
        txtName.Text = DTb.Rows(0)("Name_Kala").ToString
        Z_SL_Vahed.ID = DTb.Rows(0)("Code_SL_Vahed")
        txtMin.Text = DTb.Rows(0)("Num_Kala")
        Z_Price1.z_Price = DTb.Rows(0)("Price_Kala")
        txtMatn.Text = DTb.Rows(0)("Matn_Kala").ToString
        DTb = Nothing
        Exit Sub
' Any error while reading or converting a column is reported with the form caption in its label.
Err_:
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub
    Private Function S_Data() As Boolean
        Dim Sql As String = ""


        If EditMode Then
            Sql = " Update D_Kala Set "
            Sql &= " Code_Kala = " & txtCode.Z_Val()
            ' Single quotes are doubled so that text with apostrophes stays inside the SQL
            ' literal.
            Sql &= ",Name_Kala = '" & txtName.Text.Trim.Replace("'", "''") & "'"
            Sql &= ",Code_SL_Vahed = " & Z_SL_Vahed.ID
            Sql &= ",Num_Kala = " & txtMin.Z_Val()
            Sql &= ",Price_Kala = " & Z_Price1.z_Price
            Sql &= ",Matn_Kala = '" & txtMatn.Text.Trim.Replace("'", "''") & "'"
            Sql &= ",Code_User =" & ESH_User.z_User.Code_User
            Sql &= ",Date_Update = Getdate()"
            Sql &= ",Save_Setting =" & Save_Setting
            ' Matches on the key passed to the constructor, so changing txtCode changes the row's
            ' key rather than its position.
            Sql &= " Where Code_Kala =" & TableCode

        Else
            ' Values are positional, so their order must follow the D_Kala column order.
            Sql = "Insert into D_Kala values("
            Sql &= " " & Val(txtCode.Text)
            Sql &= ",'" & txtName.Text.Trim.Replace("'", "''") & "'"
            Sql &= "," & Z_SL_Vahed.ID
            Sql &= "," & txtMin.Z_Val()
            Sql &= "," & Z_Price1.z_Price
            Sql &= ",'" & txtMatn.Text.Trim.Replace("'", "''") & "'"
            Sql &= "," & ESH_User.z_User.Code_User
            Sql &= ",Getdate()"
            Sql &= "," & Save_Setting
            Sql &= ",1" '-------------------------- Code_Action
            Sql &= ")"

        End If
        Return ESH_Data.Sql_Command(Me, Sql, True, "", Nothing)

    End Function

  
End Class
