''' <summary>
''' A dialog that creates or edits one row of C_Azmayesh_Noe, keyed by Code_CAN. A positive code
''' passed to the constructor makes the load handler read that row through L_data. Any other code
''' makes it fetch the next free code from ESH_Data.Max_Data. The Z_C_Noe selection decides which
''' inputs are shown and what they accept, and S_Data follows the same four cases when it builds an
''' UPDATE or INSERT statement. The form closes with DialogResult.Yes only when that statement
''' succeeds.
''' </summary>
Public Class frm_C_Azmayesh_Noe

#Region "Data"

    ''' <summary>
    ''' Code_CAN of the row to edit, where zero or less means a new row. It stays the WHERE key on
    ''' update even if txtCode is changed.
    ''' </summary>
    Dim TableCode As Long
    ''' <summary>
    ''' Set only once L_data finds the row, so a missing row makes saving insert instead of update.
    ''' </summary>
    Dim EditMode As Boolean = False

#End Region

    Public Sub New(ByVal TableCode As Long)
        Me.TableCode = TableCode
        InitializeComponent()
        ' Changing the index runs Z_C_Noe_SelectedIndexChanged, so the inputs start in the case 0
        ' layout.
        Z_C_Noe.SelectedIndex = 0
        Z_C_Neghative.SelectedIndex = 0
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If TableCode > 0 Then
            L_data()
        Else
            txtCode.Text = ESH_Data.Max_Data(Me, "C_Azmayesh_Noe", "Code_CAN", 1)
        End If
    End Sub

    Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click

        ' Validating the unit selector is the only check here, and a failure leaves the form open.
        If Z_SL_Vahed.Check_Validate = False Then Exit Sub

        If S_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub Z_C_Noe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Z_C_Noe.SelectedIndexChanged
        ' Every control is first made visible with the default labels, so each case only changes
        ' what differs.
        txtMin.Visible = True
        txtMax.Visible = True
        lbl_Min.Visible = True
        lbl_Max.Visible = True
        Z_C_Neghative.Visible = False

        lbl_Min.Text = "حد پایین :"
        lbl_Max.Text = "حد بالا :"
        Select Case Z_C_Noe.SelectedIndex
            ' Case 0 keeps only lbl_Min and the Z_C_Neghative selector, whose index is saved as
            ' Min_Can.
            Case 0
                txtMin.Visible = False
                txtMax.Visible = False
                lbl_Max.Visible = False
                Z_C_Neghative.Visible = True
                lbl_Min.Text = "نرمال"
            ' Cases 1 and 2 rewrite the text from Z_Val, set the numeric kind, and limit input to
            ' 3 or 10 characters.
            Case 1
                txtMin.Text = txtMin.Z_Val
                txtMax.Text = txtMax.Z_Val
                txtMin.IS_Number = ESH.Tools.Textbox.Noe_Text.Obed
                txtMax.IS_Number = ESH.Tools.Textbox.Noe_Text.Obed
                txtMin.MaxLength = 3
                txtMax.MaxLength = 3

            Case 2
                txtMin.Text = txtMin.Z_Val
                txtMax.Text = txtMax.Z_Val
                txtMin.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
                txtMax.IS_Number = ESH.Tools.Textbox.Noe_Text.Num
                txtMin.MaxLength = 10
                txtMax.MaxLength = 10

            ' Case 3 takes free text up to 50 characters, and only txtMin is saved, into
            ' Normal_Can.
            Case 3
                lbl_Min.Text = "نرمال :"
                lbl_Max.Text = "آنرمال :"
                txtMin.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
                txtMax.IS_Number = ESH.Tools.Textbox.Noe_Text.Text
                txtMin.MaxLength = 50
                txtMax.MaxLength = 50

        End Select
    End Sub


    Sub L_data()
        On Error GoTo L0
        Dim DT As New Data.DataSet


        ' If the read fails, or no row comes back, EditMode stays False and a later save inserts.
        If ESH_Data.Open_Data(Me, DT, "Select * from C_Azmayesh_Noe Where Code_CAN = " & TableCode, , "DB") = False Then Exit Sub

        With DT.Tables("DB")
            If .Rows.Count = 0 Then Exit Sub

            EditMode = True

            txtCode.Text = .Rows(0).Item("Code_CAN")
            txtName.Text = .Rows(0).Item("Name_CAN").ToString
            ' Setting the kind runs the layout handler, which may overwrite txtMin and txtMax, so
            ' the row's values are assigned after it.
            Z_C_Noe.SelectedIndex = .Rows(0).Item("Noe_CAN")
            Z_SL_Vahed.ID = .Rows(0).Item("Code_SL_Vahed")
            txtMin.Text = .Rows(0).Item("Min_Can")
            txtMax.Text = .Rows(0).Item("Max_Can")
            txtMatn.Text = .Rows(0).Item("Matn_CAN").ToString

            Dim AAA = Z_C_Noe.SelectedIndex
            Select Case AAA
                Case 0
                    ' Min_Can holds the selector index here, so 0 selects index 0 and any other
                    ' value selects index 1.
                    Select Case .Rows(0).Item("Min_Can")
                        Case 0
                            Z_C_Neghative.SelectedIndex = 0
                        Case Else
                            Z_C_Neghative.SelectedIndex = 1
                    End Select
                Case 3
                    ' For case 3 the text is stored in Normal_Can, and it replaces the Min_Can
                    ' value put in txtMin above.
                    txtMin.Text = .Rows(0).Item("Normal_Can").ToString
            End Select
        End With

        Exit Sub
L0:
        ' Any runtime error while loading lands here, and fields already filled stay as they are.
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub
    ''' <summary>
    ''' Builds one statement from the current inputs and returns whether ESH_Data.Sql_Command ran
    ''' it.
    ''' </summary>
    Private Function S_Data() As Boolean
        Dim SQL As String = ""
        If EditMode Then
            SQL = " Update C_Azmayesh_Noe Set "
            SQL &= " Code_CAN = " & txtCode.Z_Val
            ' Doubling single quotes keeps the text inside its SQL literal.
            SQL &= ",Name_CAN = '" & txtName.Text.Trim.Replace("'", "''") & "'"
            SQL &= ",Noe_CAN = " & Z_C_Noe.SelectedIndex
            SQL &= ",Code_SL_Vahed = " & Z_SL_Vahed.ID
            Select Case Z_C_Noe.SelectedIndex
                Case 0
                    SQL &= ",Min_Can = " & Z_C_Neghative.SelectedIndex
                    SQL &= ",Max_Can = 0"
                    SQL &= ",Normal_Can = ''"
                Case 1, 2
                    SQL &= ",Min_Can = " & txtMin.Z_Val
                    SQL &= ",Max_Can = " & txtMax.Z_Val
                    SQL &= ",Normal_Can = ''"
                Case 3
                    SQL &= ",Min_Can = 0"
                    SQL &= ",Max_Can = 0"
                    SQL &= ",Normal_Can = '" & txtMin.Text.Trim.Replace("'", "''") & "'"
            End Select
            SQL &= ",Matn_CAN = '" & txtMatn.Text.Trim.Replace("'", "''") & "'"
            SQL &= ",Code_User =" & ESH_User.z_User.Code_User
            SQL &= ",Date_Update = Getdate()"
            SQL &= ",Save_Setting =" & Save_Setting
            SQL &= " Where Code_CAN =" & TableCode
        Else
            ' The values carry no column list, so their order must match the table: code, name,
            ' kind, unit, min, max, normal, text, user, date, Save_Setting, then 1.
            SQL = "Insert into C_Azmayesh_Noe values("
            ' Val turns text with no leading number into 0.
            SQL &= " " & Val(txtCode.Text)
            SQL &= ",'" & txtName.Text.Trim.Replace("'", "''") & "'"
            SQL &= "," & Z_C_Noe.SelectedIndex
            SQL &= "," & Z_SL_Vahed.ID
            Select Case Z_C_Noe.SelectedIndex
                Case 0
                    SQL &= ", " & Z_C_Neghative.SelectedIndex
                    SQL &= ", 0"
                    SQL &= ", ''"
                Case 1, 2
                    SQL &= ", " & txtMin.Z_Val
                    SQL &= ", " & txtMax.Z_Val
                    SQL &= ", ''"
                Case 3
                    SQL &= ", 0"
                    SQL &= ", 0"
                    SQL &= ", '" & txtMin.Text.Trim.Replace("'", "''") & "'"
            End Select

            SQL &= ",'" & txtMatn.Text.Trim.Replace("'", "''") & "'"
            SQL &= "," & ESH_User.z_User.Code_User
            SQL &= ",Getdate()"
            SQL &= "," & Save_Setting
            SQL &= ",1)"

        End If
        Return ESH_Data.Sql_Command(Me, SQL, True, "", Nothing)
    End Function
End Class
