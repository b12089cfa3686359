''' <summary>
''' Edits one C_Peyvand row. A positive TableCode makes the form load that row and save it with an
''' UPDATE; otherwise the form proposes a new code and saves with an INSERT. Loading fills the
''' fields through L_data, and the radio and checkbox handlers keep enabled only the pickers that
''' match the current choices. CmdSave_Click validates the inputs before handing off to S_Data.
''' EditMode is set only by L_data after a row is found, and it decides which SQL S_Data builds.
''' </summary>
Public Class frm_C_Peyvand
    ''' <summary>
    ''' The Long constructor argument is stored as text, so 0 becomes "0", and Val turns it back
    ''' into a number wherever it is compared or written into SQL.
    ''' </summary>
    Dim TableCode As String
    Dim EditMode As Boolean = False

    Public Sub CmdExit_Click(sender As System.Object, e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The default of 0 means no record is loaded and the form starts as a new entry.
    ''' </summary>
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_Date1.Text = MeDate
        ' For example, New(15) loads row 15, while New() leaves "0" and lets ESH_Data.Max_Data
        ' fill txtCode instead.
        If Val(TableCode) > 0 Then
            L_data()
        Else
            txtCode.Text = ESH_Data.Max_Data(Me, "C_Peyvand", "Code_PV", 1)
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton2.CheckedChanged, RadioButton1.CheckedChanged
        ' The handler is bound to both radio buttons, so both pickers are disabled first and then
        ' only the one for the checked button is enabled, whichever button raised the event.
        Z_Ehda.Enabled = False
        Z_Jasad.Enabled = False
        If RadioButton1.Checked = True Then
            Z_Ehda.Enabled = True
        End If
        If RadioButton2.Checked = True Then
            Z_Jasad.Enabled = True
        End If
    End Sub

    Private Sub CHB_Mojavez_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CHB_Mojavez.CheckedChanged
        Z_Mojavez.Enabled = CHB_Mojavez.Checked
    End Sub

    Public Sub CmdSave_Click(sender As System.Object, e As System.EventArgs) Handles CmdSave.Click
        ' The checks stop at the first failing control and nothing is saved; Z_Mojavez is checked
        ' only when its box is ticked, and Z_Jasad is checked whenever RadioButton1 is not
        ' checked.
        If txtCode.Check_Validate(Nothing) = False Then
            Exit Sub
        End If
        If Z_Bimar.Check_Validate() = False Then
            Exit Sub
        End If
        If Z_Doctor.Check_Validate() = False Then
            Exit Sub
        End If
        If Z_Hosbital.Check_Validate() = False Then
            Exit Sub
        End If
        If CHB_Mojavez.Checked = True Then
            If Z_Mojavez.Check_Validate() = False Then
                Exit Sub
            End If
        End If
        If RadioButton1.Checked = True Then
            If Z_Ehda.Check_Validate() = False Then
                Exit Sub
            End If
        Else
            If Z_Jasad.Check_Validate() = False Then
                Exit Sub
            End If
        End If

        If S_Data() = True Then
            ' The dialog result is set only after S_Data reports success, so on a failed save the
            ' form stays open for correction.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_data()
        On Error GoTo L0
        Dim DB As New DataSet
        If ESH_Data.Open_Data(Me, DB, "Select * from C_Peyvand Where Code_PV = " & Val(TableCode)) = False Then
            Exit Sub
        End If
        ' The query result is read from the DataSet table named "DB".
        With DB.Tables("DB")
            If .Rows.Count = 0 Then
                ' When no row matches, EditMode stays False, so a later save inserts a new row
                ' instead of updating one.
                Exit Sub
            Else
                EditMode = True
                txtCode.Text = .Rows(0).Item("Code_PV")
                Z_Date1.Text = .Rows(0).Item("Date_PV")
                txtNum.Text = .Rows(0).Item("NUM_PV")
                Z_Sl_Peyvand.ID = .Rows(0).Item("Code_SL_Noe")
                Z_Bimar.ID = .Rows(0).Item("Code_M")
                Z_Mojavez.ID = ESH_Public.Null_Load(.Rows(0).Item("Code_MP"))
                If Val(Z_Mojavez.ID) > 0 Then
                    ' Ticking the box raises CHB_Mojavez_CheckedChanged, which enables Z_Mojavez;
                    ' a null or zero Code_MP leaves the box as it was.
                    CHB_Mojavez.Checked = True
                End If
                ' A positive Code_EH selects the Z_Ehda branch; otherwise Code_J is loaded and
                ' RadioButton2 is checked, and the radio handler then enables the matching picker.
                If ESH_Public.Null_Load(.Rows(0).Item("Code_EH")) > 0 Then
                    Z_Ehda.ID = .Rows(0).Item("Code_EH")
                    RadioButton1.Checked = True
                Else
                    Z_Jasad.ID = ESH_Public.Null_Load(.Rows(0).Item("Code_J"))
                    RadioButton2.Checked = True
                End If
                Z_Hosbital.ID = .Rows(0).Item("Code_HB")
                Z_Doctor.ID = .Rows(0).Item("Code_DR")
                Z_List_Daro.ID = .Rows(0).Item("Code_List_Daro")
                txtMatn.Text = .Rows(0).Item("Matn_PV")
            End If
        End With
        Exit Sub
L0:
        ' Any error raised in the steps above jumps here and is reported under a label built from
        ' the form title.
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub

    Private Function S_Data() As Boolean
        On Error GoTo L0
        Dim SlQuery As String = ""
        If EditMode = True Then
            SlQuery = " Update C_Peyvand Set "
            ' Code_PV is written from txtCode, but the Where clause uses the original TableCode,
            ' so a row's code can be changed in edit mode.
            SlQuery += " Code_PV = " & txtCode.Z_Val()
            ' Text values are wrapped in single quotes with embedded quotes doubled, so O'Neil
            ' becomes 'O''Neil'; numeric ids are appended unquoted.
            SlQuery += ", Date_PV ='" & Replace(Z_Date1.Text, "'", "''") & "'"
            SlQuery += ", NUM_PV = " & txtNum.Z_Val()
            SlQuery += ", Code_SL_Noe = " & Z_Sl_Peyvand.ID
            SlQuery += ", Code_M = " & Z_Bimar.ID
            If CHB_Mojavez.Checked = True Then
                SlQuery += ", Code_MP = " & Z_Mojavez.ID
            Else
                SlQuery += ", Code_MP = Null"
            End If
            ' Exactly one of Code_EH and Code_J receives an id and the other is set to Null,
            ' following the radio choice just as the validation did.
            If RadioButton1.Checked = True Then
                SlQuery += ", Code_EH = " & Z_Ehda.ID
                SlQuery += ", Code_J = Null "
            Else
                SlQuery += ", Code_EH = Null "
                SlQuery += ", Code_J = " & Z_Jasad.ID
            End If
            SlQuery += ", Code_HB = " & Z_Hosbital.ID
            SlQuery += ", Code_DR = " & Z_Doctor.ID
            SlQuery += ", Code_List_Daro='" & Replace(Z_List_Daro.ID, "'", "''") & "'"
            SlQuery += ", Matn_PV ='" & Replace(txtMatn.Text, "'", "''") & "'"
            SlQuery += ", BGN = 1"
            SlQuery += ", Code_User = " & ESH_User.z_User.Code_User
            SlQuery += ", Date_Edit = GetDate()"
            SlQuery += ", Save_Setting = " & Save_Setting
            SlQuery += "  Where Code_PV =" & Val(TableCode)
        Else
            ' If New_Find_Code returns True, the insert is abandoned and False is returned, so
            ' CmdSave_Click sets no dialog result.
            If ESH_Data.New_Find_Code(Me, txtCode, "C_Peyvand", "Code_PV") = True Then
                Return False
            End If
            ' No column names are listed, so the values are positional and must stay in the
            ' table's column order, which the Update branch mirrors field for field.
            SlQuery = "Insert into C_Peyvand values("
            SlQuery += "  " & txtCode.Z_Val()
            SlQuery += ",'" & Replace(Z_Date1.Text, "'", "''") & "'"
            SlQuery += ", " & txtNum.Z_Val()
            SlQuery += ", " & Z_Sl_Peyvand.ID
            SlQuery += ", " & Z_Bimar.ID
            If CHB_Mojavez.Checked = True Then
                SlQuery += ", " & Z_Mojavez.ID
            Else
                SlQuery += ", Null"
            End If
            If RadioButton1.Checked = True Then
                SlQuery += ", " & Z_Ehda.ID
                SlQuery += ", Null "
            Else
                SlQuery += ", Null "
                SlQuery += ", " & Z_Jasad.ID
            End If
            SlQuery += ", " & Z_Hosbital.ID
            SlQuery += ", " & Z_Doctor.ID
            SlQuery += ", '" & Replace(Z_List_Daro.ID, "'", "''") & "'"
            SlQuery += ", '" & Replace(txtMatn.Text, "'", "''") & "'"
            SlQuery += ",1"
            SlQuery += ", " & ESH_User.z_User.Code_User
            SlQuery += ", GetDate()"
            SlQuery += ", " & Save_Setting
            SlQuery += ")"
        End If
        If ESH_Data.Sql_Command(Me, SlQuery) = False Then
            Return False
        End If
        Return True
L0:
        ' After the error is reported the function ends without a Return, so it yields the Boolean
        ' default False and the caller treats the save as failed.
        ESH_Error.Error_Box(Err, Me, "S_Data_" & Me.Text)
    End Function
End Class
