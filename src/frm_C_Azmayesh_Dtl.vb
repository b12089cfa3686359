''' <summary>
''' A form for adding or editing one row, with columns Code_CAN, Value and Matn_CAND, in the table
''' named at construction. A positive TableCode makes the Load handler read that row and set
''' EditMode, so saving issues an Update instead of an Insert. Choosing an item in Z_Azmayesh_Noe
''' looks up its unit, normal range and kind (Noe_CAN), and the kind decides whether Value is
''' entered in the Z_C_Neghative combo or in txtMin, and with which input mode. A successful save
''' clears the fields, which returns the form to insert mode, and then calls SMA on the owner form.
''' </summary>
Public Class frm_C_Azmayesh_Dtl : Inherits ESH.Tools.Form

    Dim TableCode As Long
    Dim TableName As String

    Private Parent_Code As Long
    Dim EditMode As Boolean = False

    Sub New(ByVal TableName As String, Optional ByVal TableCode As Long = 0)

        Parent_Code = Parent_Code
        Me.TableName = TableName
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Z_C_Neghative.SelectedIndex = 0

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' The row is loaded only when a positive code was passed; zero leaves the form empty and in
    ''' insert mode.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If TableCode > 0 Then
            L_data()
        End If
    End Sub

    ''' <summary>
    ''' When no row matches ID_CAN, EditMode stays False, so a later save inserts instead of
    ''' updating.
    ''' </summary>
    Sub L_data()
        On Error GoTo L0
        Dim dt As DataTable
        Dim ds As New DataSet

        If Not ESH_Data.Open_Data(Me, ds, "Select Code_CAN,Value,Matn_CAND " & _
                                  "from " & TableName & " Where ID_CAN = " & TableCode, , "DB") Then Exit Sub

        dt = ds.Tables("DB")
        If dt.Rows.Count = 0 Then Exit Sub

        EditMode = True
        Z_Azmayesh_Noe.ID = Val(dt.Rows(0)("Code_CAN").ToString)
        txtMin.Text = ESH_Public.Null_Load(dt.Rows(0)("Value"))
        ' Value fills both controls: a stored 1 selects combo index 1, and any other value, such
        ' as 0 or 5, selects index 0.
        Z_C_Neghative.SelectedIndex = If(Val(dt.Rows(0)("Value").ToString) = 1, 1, 0)

        txtMatn.Text = dt.Rows(0)("Matn_CAND").ToString

#Region "End"
        Exit Sub
#End Region
L0:
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub

    Private Function S_Data() As Boolean
        On Error GoTo L0

        Dim S As String = ""

        If EditMode Then
            S = " Update " & TableName & " Set "
            S &= "  Code_CAN = " & Val(Z_Azmayesh_Noe.ID)
            ' A visible combo means kind 0, so the selected index is saved. Kind 3 text is quoted
            ' with apostrophes doubled, so O'K becomes 'O''K'. Numeric kinds save Z_Val unquoted.
            If Z_C_Neghative.Visible Then
                S &= ", Value = " & Z_C_Neghative.SelectedIndex
            Else
                If txtMin.IS_Number = ESH.Tools.Textbox.Noe_Text.txt Then
                    S &= ", Value = '" & txtMin.Text.Trim.Replace("'", "''") & "'"
                Else
                    S &= ", Value = " & txtMin.Z_Val
                End If
            End If
            S &= ", Matn_CAND = '" & txtMatn.Text.Trim.Replace("'", "''") & "'"
            S &= "  Where ID_CAN =" & TableCode
        Else
            S = "Insert into " & TableName & " (Code_CAN,Value,Matn_CAND) values("
            S &= " " & Val(Z_Azmayesh_Noe.ID)
            If Z_C_Neghative.Visible Then
                S &= ", " & Z_C_Neghative.SelectedIndex
            Else
                If txtMin.IS_Number = ESH.Tools.Textbox.Noe_Text.txt Then
                    S &= ", '" & txtMin.Text.Trim.Replace("'", "''") & "'"
                Else
                    S &= ", " & txtMin.Z_Val
                End If
            End If
            S &= ", '" & txtMatn.Text.Trim.Replace("'", "''") & "'"
            S &= ")"
        End If

        ' On failure the fields are kept for a retry; on success Empty resets TableCode and
        ' EditMode, so the next save inserts a new row.
        If Not (ESH_Data.Sql_Command(Me, S, True)) Then Return False
        Empty()
        ' Owner is held as Object, so SMA is resolved at run time on whatever form owns this one.
        Dim Frm As Object = Owner
        Frm.SMA()

        Return True
#Region "End"
        Exit Function
#End Region
L0:
        ESH_Error.Error_Box(Err, Me, "S_Data_" & Me.Text)
    End Function

    Private Sub Empty()
        Z_Azmayesh_Noe.Clear()
        txtMin.Clear()
        txtMatn.Clear()
        TableCode = 0
        EditMode = False
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Nothing is saved unless Z_Azmayesh_Noe passes Check_Validate.
        If Not Z_Azmayesh_Noe.Check_Validate Then Exit Sub
        S_Data()
        Z_Azmayesh_Noe.Focus()
    End Sub


    Private Sub Z_KH_DTL_Z_Change(ByVal sender As Object) Handles Z_Azmayesh_Noe.Z_Change
        Dim Noe_CAN As Integer = 0
        ' The first column goes to lblVahed, and lblNormal.Text and Noe_CAN are passed for the
        ' other two. Noe_CAN starts at 0, so the combo layout is the default.
        lblVahed.Text = ESH_Data.Find_Dual_Data(Me, _
                                                "Select dbo.Get_Child(Code_SL_Vahed),dbo.Get_Normal_Range(Code_CAN),Noe_CAN From C_Azmayesh_Noe Where Code_CAN = " & _
                                                Val(Z_Azmayesh_Noe.ID), lblNormal.Text, Noe_CAN)

        Z_C_Noe_SelectedIndexChanged(Noe_CAN)
    End Sub

    Private Sub Z_C_Noe_SelectedIndexChanged(ByVal Noe_CAN As Integer)
        ' The controls are reset before the switch, so a kind outside 0 to 3 shows txtMin with its
        ' previous input mode. Kinds 1 and 2 rewrite the text through Z_Val before the mode
        ' changes.
        txtMin.Visible = True
        Z_C_Neghative.Visible = False
        Select Case Noe_CAN
            Case 0
                txtMin.Visible = False
                Z_C_Neghative.Visible = True
            Case 1
                txtMin.Text = txtMin.Z_Val
                txtMin.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
                txtMin.MaxLength = 3
            Case 2
                txtMin.Text = txtMin.Z_Val
                txtMin.IS_Number = ESH.Tools.Textbox.Noe_Text.Dec
                txtMin.MaxLength = 10
            Case 3
                txtMin.IS_Number = ESH.Tools.Textbox.Noe_Text.txt
                txtMin.MaxLength = 50
        End Select

    End Sub
End Class
