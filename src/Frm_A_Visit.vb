''' <summary>
''' Dialog that creates or edits one N_Visit record. The constructor stores the record code, and on
''' Load a positive code makes L_data fill the controls and switch on EditMode, while zero asks
''' ESH_Data.Max_Data for a code to show for a new row. Four radio buttons choose the IS_Madad
''' category (1 to 4), and each enables one detail control whose value goes with that category.
''' CmdSave validates the controls that apply, then S_Data builds an UPDATE or an INSERT depending
''' on EditMode. Only a successful save sets DialogResult to Yes; a failed save leaves the form
''' open.
''' </summary>
Public Class frm_A_Visit
    Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        ' Closes the dialog without setting DialogResult, so the caller sees no Yes.
        Me.Dispose()
    End Sub

#Region " Dec_Var "
#Region " Form "
    ''' <summary>
    ''' Record code being edited, with 0 meaning a new record. It is stored as a String but compared
    ''' with 0 in Frm_Load and passed through Val when building SQL.
    ''' </summary>
    Dim TableCode As String
    ''' <summary>
    ''' Set to True only by L_data once a row has been found. S_Data reads it to choose UPDATE over
    ''' INSERT.
    ''' </summary>
    Private EditMode As Boolean = False
#End Region
#End Region

#Region " Form_Event "
    Public Sub New(Optional ByVal TableCode As Long = 0)
        MyBase.New()
        Me.TableCode = TableCode
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The date box starts at MeDate and is overwritten by the stored date when an existing
        ' record loads.
        Z_Date1.Text = MeDate
        If TableCode > 0 Then
            L_data()
        Else
            ' For a new record the code box gets the value ESH_Data.Max_Data returns for Code_NV
            ' in N_Visit. S_Data checks it again with New_Find_Code before inserting.
            txtCode.Text = ESH_Data.Max_Data(Me, "N_Visit", "Code_NV", 1)
        End If
    End Sub
#End Region

#Region " KeyIsNumKeyLost "
    Private Sub TextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioButton1.KeyPress, _
                                                 RadioButton2.KeyPress, RadioButton3.KeyPress, RadioButton4.KeyPress, Z_Price_Vahed.Z_KeyLost
        ' Enter moves focus through the form. On a checked radio it goes to that option's detail
        ' control, on an unchecked one to the next radio, and from the price box to Save.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Select Case sender.Name
                Case RadioButton1.Name
                    If sender.Checked = True Then
                        Z_Bimar.Focus()
                    Else
                        RadioButton2.Focus()
                    End If

                Case RadioButton2.Name
                    If sender.Checked = True Then
                        Z_Ehda.Focus()
                    Else
                        RadioButton3.Focus()
                    End If

                Case RadioButton3.Name
                    If sender.Checked = True Then
                        txtAzad.Focus()
                    Else
                        RadioButton4.Focus()
                    End If

                ' The last radio falls through to the price box when it is unchecked, which ends
                ' the radio chain.
                Case RadioButton4.Name
                    If sender.Checked = True Then
                        Z_Bimar_T.Focus()
                    Else
                        Z_Price_Vahed.Focus()
                    End If

                Case Z_Price_Vahed.Name
                    CmdSave.Focus()
            End Select

        End If
    End Sub

    Private Sub Price_Vahed_Z_Change(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Z_Price_Vahed.Z_Change
        If Sender.name = Z_Price_Vahed.Name Then
            ' Shows the current price in words in lblHorof each time the price control reports a
            ' change.
            lblHorof.Text = Z_Price_Vahed.z_Horof(ESH.[Public].Adad_To_Harf.Exchange.Auto)
        End If
    End Sub
#End Region

#Region " Button "
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged, RadioButton4.CheckedChanged
        'Radio
        Z_Bimar.Enabled = False
        ' Every detail control is disabled first and then only the checked option's control is
        ' re-enabled, so exactly one stays usable. Because all four radios share this handler, it
        ' runs for both the radio being unchecked and the one being checked.
        Z_Bimar_T.Enabled = False
        Z_Ehda.Enabled = False
        txtAzad.Enabled = False

        If RadioButton1.Checked = True Then
            Z_Bimar.Enabled = True
        End If
        If RadioButton2.Checked = True Then
            Z_Ehda.Enabled = True
        End If
        If RadioButton3.Checked = True Then
            txtAzad.Enabled = True
        End If
        If RadioButton4.Checked = True Then
            Z_Bimar_T.Enabled = True
        End If

    End Sub
    Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Each check exits on the first failed validation, in form order. Only the detail control
        ' of the checked category is validated; if no radio is checked, none is.
        If txtCode.Check_Validate Then : Else : Exit Sub : End If
        If Z_SL_Sandogh.Check_Validate Then : Else : Exit Sub : End If
        If Z_SL_Visit.Check_Validate Then : Else : Exit Sub : End If
        If Z_Doctor.Check_Validate Then : Else : Exit Sub : End If
        If RadioButton1.Checked Then
            If Z_Bimar.Check_Validate Then : Else : Exit Sub : End If
        End If
        If RadioButton2.Checked Then
            If Z_Ehda.Check_Validate Then : Else : Exit Sub : End If
        End If
        If RadioButton3.Checked Then
            If txtAzad.Check_Validate Then : Else : Exit Sub : End If
        End If
        If RadioButton4.Checked Then
            If Z_Bimar_T.Check_Validate Then : Else : Exit Sub : End If
        End If

        ' DialogResult is set to Yes only when S_Data returns True, which closes the modal form
        ' and signals success to the caller.
        If S_Data() Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub
#End Region

#Region " Load_Data "
    Public Sub L_data()
        On Error GoTo ErrH
        Dim ds As New DataSet
        ' Reads the whole row by code into table "DB". If the query fails or no row matches, the
        ' form stays in insert mode with the values set on Load.
        If ESH_Data.Open_Data(Me, ds, "Select * from N_Visit Where Code_NV = " & Val(TableCode), Nothing, "DB") = False Then Exit Sub
        Dim dt As DataTable = ds.Tables("DB")
        If dt.Rows.Count = 0 Then Exit Sub

        EditMode = True
        txtCode.Text = dt.Rows(0)("Code_NV")
        Z_Date1.Text = CStr(dt.Rows(0)("Date_NV"))
        Z_SL_Sandogh.ID = CLng(dt.Rows(0)("Code_SL_Sandogh"))
        Z_SL_Visit.ID = CLng(dt.Rows(0)("Code_SL_Visit"))
        Z_Doctor.ID = dt.Rows(0)("Code_Dr")
        Z_Time_I.Text = dt.Rows(0)("Time_NV")
        txt_Bime.Text = ESH_Public.Null_Load(dt.Rows(0)("Code_Bime"))
        Z_Price_Vahed.z_Price = CDbl(dt.Rows(0)("Price"))
        ' IS_Madad picks which detail column to load and which radio to check. For example, 3 puts
        ' the Azad text in txtAzad and checks RadioButton3, which through CheckedChanged enables
        ' only txtAzad.
        Select Case dt.Rows(0)("IS_Madad")
            Case 1
                Z_Bimar.ID = dt.Rows(0)("Code_M")
                RadioButton1.Checked = True
            Case 2
                Z_Ehda.ID = dt.Rows(0)("Code_EH")
                RadioButton2.Checked = True
            Case 3
                txtAzad.Text = dt.Rows(0)("Azad")
                RadioButton3.Checked = True
            Case 4
                Z_Bimar_T.ID = dt.Rows(0)("Code_TM")
                RadioButton4.Checked = True
        End Select
        dt = Nothing
        Exit Sub
' Any runtime error in the load jumps here and is reported with the form title. EditMode keeps
' whatever value it had reached.
ErrH:   ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
    End Sub
#End Region

#Region " Save_Data "
    Private Function S_Data() As Boolean
        On Error GoTo ErrH
        Dim sqlstr As String = ""
        ' In edit mode every column is rewritten, and the row is matched by the original
        ' TableCode. Code_NV itself can therefore be changed to the value in txtCode.
        If EditMode Then
            sqlstr = " Update N_Visit Set "
            sqlstr &= " Code_NV = " & txtCode.Z_Val
            sqlstr &= ", Date_NV ='" & CStr(Z_Date1.Text).Replace("'", "''") & "'"
            sqlstr &= ", Code_SL_Sandogh = " & Z_SL_Sandogh.ID
            sqlstr &= ", Code_SL_Visit= " & Z_SL_Visit.ID
            sqlstr &= ", Price = " & Val(Z_Price_Vahed.z_Price)
            sqlstr &= ", Code_Dr = " & Val(Z_Doctor.ID)
            sqlstr &= ", Time_NV = '" & Z_Time_I.Text.Replace("'", "''") & "'"
            sqlstr &= ", Code_Bime = '" & txt_Bime.Text.Replace("'", "''") & "'"
            ' The category columns left unused are cleared, so a record moved from 1 to 2 ends
            ' with IS_Madad = 2, Code_M Null, Code_EH = Val(Z_Ehda.ID) and Azad empty.
            If RadioButton1.Checked Then
                sqlstr &= ", IS_Madad = 1"
                sqlstr &= ", Code_M = " & Val(Z_Bimar.ID)
                sqlstr &= ", Code_TM = Null "
                sqlstr &= ", Code_EH = Null"
                sqlstr &= ", Azad = ''"
            End If
            If RadioButton2.Checked Then
                sqlstr &= ", IS_Madad = 2"
                sqlstr &= ", Code_M = Null"
                sqlstr &= ", Code_TM = Null "
                sqlstr &= ", Code_EH =" & Val(Z_Ehda.ID)
                sqlstr &= ", Azad = ''"
            End If
            If RadioButton3.Checked Then
                sqlstr &= ", IS_Madad = 3"
                sqlstr &= ", Code_M = Null"
                sqlstr &= ", Code_TM = Null "
                sqlstr &= ", Code_EH =Null"
                sqlstr &= ", Azad = '" & txtAzad.Text.Trim.Replace("'", "''") & "'"
            End If
            If RadioButton4.Checked Then
                sqlstr &= ", IS_Madad = 4"
                sqlstr &= ", Code_M = Null "
                sqlstr &= ", Code_TM =" & Val(Z_Bimar_T.ID)
                sqlstr &= ", Code_EH = Null"
                sqlstr &= ", Azad = ''"
            End If
            sqlstr &= ", BGN = 1"
            sqlstr &= ", Code_User = " & ESH_User.z_User.Code_User
            sqlstr &= ", Date_Edit = GetDate()"
            sqlstr &= ", Save_Setting = " & Save_Setting
            sqlstr &= "  Where Code_NV =" & Val(TableCode)
        Else
            ' Before inserting, the entered code is checked with New_Find_Code, and a True result
            ' stops the save with False.
            If ESH_Data.New_Find_Code(Me, txtCode, "N_Visit", "Code_NV") Then Return False
            ' The INSERT lists no column names, so the values must follow the table's column order
            ' exactly. Here that is: code, date, Sandogh, price, doctor, time, IS_Madad, Code_M,
            ' Code_EH, Azad, BGN, user, edit date, Save_Setting, Code_TM, Code_SL_Visit,
            ' Code_Bime.
            sqlstr = "Insert into N_Visit values("
            sqlstr &= "  " & txtCode.Z_Val
            sqlstr &= ", '" & CStr(Z_Date1.Text).Replace("'", "''") & "'"
            sqlstr &= ", " & Z_SL_Sandogh.ID
            sqlstr &= ", " & Val(Z_Price_Vahed.z_Price)
            sqlstr &= ", " & Val(Z_Doctor.ID)
            sqlstr &= ", '" & Z_Time_I.Text.Replace("'", "''") & "'"
            If RadioButton1.Checked Then
                sqlstr &= ", 1"
                sqlstr &= ", " & Val(Z_Bimar.ID)
                sqlstr &= ", Null"
                sqlstr &= ", ''"
            End If
            If RadioButton2.Checked Then
                sqlstr &= ",  2"
                sqlstr &= ",  Null"
                sqlstr &= ", " & Val(Z_Ehda.ID)
                sqlstr &= ", ''"
            End If
            If RadioButton3.Checked Then
                sqlstr &= ",  3"
                sqlstr &= ",  Null"
                sqlstr &= ",  Null"
                sqlstr &= ", '" & txtAzad.Text.Trim.Replace("'", "''") & "'"
            End If
            ' Category 4 puts Nulls in the Code_M and Code_EH slots here. Its Z_Bimar_T value is
            ' written later in the Code_TM position after Save_Setting.
            If RadioButton4.Checked Then
                sqlstr &= ",  4"
                sqlstr &= ",  Null"
                sqlstr &= ",  Null"
                sqlstr &= ",  ''"
            End If
            sqlstr &= ", 1"
            sqlstr &= ", " & ESH_User.z_User.Code_User
            sqlstr &= ", GetDate()"
            sqlstr &= ", " & Save_Setting
            If RadioButton4.Checked Then
                sqlstr &= ", " & Val(Z_Bimar_T.ID)
            Else
                sqlstr &= ",  Null"
            End If
            sqlstr &= ", " & Z_SL_Visit.ID
            sqlstr &= ", '" & txt_Bime.Text.Replace("'", "''") & "'"
            sqlstr &= ")"
        End If
        ' The function returns True only when Sql_Command succeeds.
        If ESH_Data.Sql_Command(Me, sqlstr, True, "", Nothing) = False Then Return False
        Return True
' When an error jumps here, the function ends without a Return, so it yields False and CmdSave
' leaves the form open.
ErrH:   ESH_Error.Error_Box(Err, Me, "S_Data_" & Me.Text, True, "")
    End Function
#End Region

End Class
