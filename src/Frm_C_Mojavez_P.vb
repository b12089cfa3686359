' Edits one row of the C_Mojavez table: the constructor stores the record code, and the Load
' handler either reads that row or fetches a fresh code for a new record. The save button
' validates the input controls, then S_Data builds one SQL Update or Insert statement from the
' control values. The EditMode flag links these steps: L_data sets it when the row is found, and
' S_Data uses it to choose between updating and inserting. The form reports success to its caller
' by setting DialogResult to Yes.
Imports ESH.Tools
Public Class frm_C_Mojavez_P
    Private TableCode As String
    ''' <summary>
    ''' Set to True only after L_data finds the row, so it stays False for new records and whenever
    ''' loading fails.
    ''' </summary>
    Dim EditMode As Boolean = False


    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The default of zero opens the form for a new record, and a positive code loads an existing
    ''' one.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets a default date first; L_data may then replace it with the stored date.
        Z_Date1.Text = MeDate
        If TableCode > 0 Then
            L_data()
        Else
            txtCode.Text = ESH_Data.Max_Data(Me, "C_Mojavez", "Code_MP", 1)
        End If
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, so the checkbox can be used only under RadioButton1,
    ''' and Z_Ehda only when that checkbox is also ticked.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        Z_Ehda.Enabled = False
        CHB_Ehda.Enabled = False
        If RadioButton1.Checked Then
            Z_Ehda.Enabled = CHB_Ehda.Checked
            CHB_Ehda.Enabled = True
        End If

    End Sub

    Private Sub CHB_Ehda_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHB_Ehda.CheckedChanged
        Z_Ehda.Enabled = sender.Checked
    End Sub


    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click

        ' Each check stops the save at the first failure. Z_Ehda is checked only when its checkbox
        ' is ticked, because only then can its ID be saved.
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Bimar.Check_Validate Then Exit Sub
        If Not Z_Doctor.Check_Validate Then Exit Sub
        If CHB_Ehda.Checked Then
            If Not Z_Ehda.Check_Validate Then Exit Sub
        End If


        ' DialogResult is set only when the save succeeds, so on failure the form stays open.
        If S_Data() Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub


    Sub L_data()
        On Error GoTo Err_Renamed
        Dim Data_DataTable As DataSet = New DataSet
        ' If the query fails or returns no row, EditMode stays False and a later save inserts a
        ' new record.
        If Not ESH_Data.Open_Data(Me, Data_DataTable, "Select * from C_Mojavez Where Code_MP = " & Val(TableCode), Nothing, "DB") Then Exit Sub

        With Data_DataTable.Tables("DB")
            If .Rows.Count = 0 Then Exit Sub
            EditMode = True
            txtCode.Text = .Rows(0).Item("Code_MP")
            Z_Date1.Text = .Rows(0).Item("Date_MP")
            Z_Bimar.ID = .Rows(0).Item("Code_M")
            Z_Doctor.ID = .Rows(0).Item("Code_DR")
            ' The stored priority counts from 1 but the combo index counts from 0, so a stored 2
            ' selects index 1; S_Data adds the 1 back.
            Z_C_Foriat.SelectedIndex = .Rows(0).Item("Olaveiat_MP") - 1
            ' Noe_MP 1 means RadioButton1 with the checkbox and a Code_EH; 2 means RadioButton1
            ' without it; 3 means RadioButton2. Any other value leaves both radios unchanged.
            Select Case .Rows(0).Item("Noe_MP")
                Case 1
                    RadioButton1.Checked = True
                    CHB_Ehda.Checked = True
                    Z_Ehda.ID = ESH_Public.Null_Load(.Rows(0).Item("Code_EH"))
                Case 2
                    RadioButton1.Checked = True
                    CHB_Ehda.Checked = False
                Case 3
                    RadioButton2.Checked = True
                    CHB_Ehda.Checked = False
            End Select


            txtMatn.Text = .Rows(0).Item("Matn_MP")
        End With
        Exit Sub
' Runtime errors while loading are reported with a label built from the form caption.
Err_Renamed:
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
    End Sub

    Private Function S_Data() As Boolean
        On Error GoTo Err_Renamed
        Dim Sql As String
        If EditMode Then
            Sql = " Update C_Mojavez Set "
            ' Code_MP can be changed here, while the Where clause still matches the code the form
            ' was opened with.
            Sql &= " Code_MP = " & txtCode.Z_Val()
            ' Doubling single quotes keeps the text inside the SQL literal, so it's becomes it''s.
            Sql &= ", Date_MP ='" & Replace(Z_Date1.Text, "'", "''") & "'"
            Sql &= ", Code_M = " & Z_Bimar.ID
            Sql &= ", Code_DR = " & Z_Doctor.ID
            Sql &= ", Olaveiat_MP = " & Z_C_Foriat.SelectedIndex + 1
            If RadioButton1.Checked Then
                If CHB_Ehda.Checked Then
                    Sql &= ", Noe_MP = 1"
                    Sql &= ", Code_EH = " & Z_Ehda.ID
                Else

                    Sql &= ", Noe_MP = 2"
                    Sql &= ", Code_EH = Null"
                End If
            Else
                Sql &= ", Noe_MP = 3"
                Sql &= ", Code_EH = Null "
            End If
            Sql &= ", Matn_MP ='" & Replace(txtMatn.Text, "'", "''") & "'"
            Sql &= ", BGN = 1"
            Sql &= ", Code_User = " & ESH_User.z_User.Code_User
            Sql &= ", Date_Edit = GetDate()"
            Sql &= ", Save_Setting = " & Save_Setting
            Sql &= "  Where Code_MP =" & Val(TableCode)
        Else

            ' When New_Find_Code returns True, the function exits without saving and returns
            ' False.
            If ESH_Data.New_Find_Code(Me, txtCode, "C_Mojavez", "Code_MP") Then
                Exit Function
            End If

            ' No column list is given, so the values must follow the table's column order exactly.
            Sql = "Insert into C_Mojavez values("
            Sql &= "  " & txtCode.Z_Val()
            Sql &= ", '" & Replace(Z_Date1.Text, "'", "''") & "'"
            Sql &= ", " & Z_Bimar.ID
            Sql &= ", " & Z_Doctor.ID
            Sql &= ", " & Z_C_Foriat.SelectedIndex + 1
            If RadioButton1.Checked Then
                If CHB_Ehda.Checked Then
                    Sql &= ", 1"
                    Sql &= ", " & Z_Ehda.ID
                Else
                    Sql &= ", 2"
                    Sql &= ", Null"
                End If
            Else
                Sql &= ", 3"
                Sql &= ", Null "
            End If
            Sql &= ", '" & Replace(txtMatn.Text, "'", "''") & "'"
            Sql &= ",1"
            Sql &= ", " & ESH_User.z_User.Code_User
            Sql &= ", GetDate()"
            Sql &= ", " & Save_Setting
            Sql &= ")"
        End If
        ' True is returned only after the command succeeds; any earlier exit returns the default
        ' False.
        If Not ESH_Data.Sql_Command(Me, Sql, True, "", Nothing) Then Exit Function
        Return True

' After the error is shown, the function ends and returns False.
Err_Renamed:
        ESH_Error.Error_Box(Err, Me, "S_Data_" & Me.Text, True, "")
    End Function

End Class
