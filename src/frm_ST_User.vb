Imports ESH.Error.ESH_Error


''' <summary>
''' Adds or edits one User_Setting row, including the user's name, password, level, contact details,
''' date and four groups of permission checkboxes. On load the form first builds the checkboxes on
''' four tab pages from ranges of Short_z_Obj. This must happen before L_data, because Load_Check
''' finds each box by its name. L_data fills the fields from an existing row and sets EditMode,
''' which later makes S_Data write an Update instead of an Insert. Each page's checked boxes are
''' saved as an encrypted, space-separated list of IDs taken from the box names, and loading
''' reverses this.
''' </summary>
Public Class frm_ST_User
    ''' <summary>
    ''' The Code_User of the row being edited, or 0 for a new user. The Update's Where clause uses
    ''' this value, so editing TextBox1 renumbers that row.
    ''' </summary>
    Private TableCode As Long
    ''' <summary>
    ''' Set True only by L_data when a matching row is found, which makes S_Data update instead of
    ''' insert.
    ''' </summary>
    Private EditMode As Boolean = False
    Public Sub New(Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        InitializeComponent()
    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MdlsPoblic.ESH_User.Mdl_Lelvel_Local(cmbUser, True)

        ' Sets the default level for a new user; L_data overrides it when editing.
        cmbUser.SelectedIndex = 2

        ' Each page takes its own slot range, so an ID belongs to exactly one page's saved list.
        Load_CheckBox(TP_Hesab, 1, 89)
        Load_CheckBox(TP_Modir, 90, 150)
        Load_CheckBox(TP_SMS, 151, 199)
        Load_CheckBox(TP_User, 200, 220)

        If TableCode > 0 Then
            L_data()
        Else
            ' For a new record the code comes from Max_Data over Code_User; EditMode stays False,
            ' so saving inserts.
            TextBox1.Text = MdlsPoblic.ESH_Data.Max_Data(Me, "User_Setting", "Code_User", 1)
        End If
    End Sub

    ''' <summary>
    ''' Creates one checkbox per slot with a non-empty zName. j counts only the boxes created, so
    ''' empty slots leave no gaps. Boxes fill three columns from right to left, 18 per column; from
    ''' the 55th box on no case matches, so the position is left unset.
    ''' </summary>
    Private Sub Load_CheckBox(ByVal xTp As Object, ByVal xMin As Integer, ByVal xMax As Integer, Optional ByVal j As Integer = 0)
        Dim i As Integer
        Dim optV As CheckBox
        For i = xMin To xMax
            If MdlsPoblic.ESH_User.Short_z_Obj(i).zName <> vbNullString Then
                optV = New CheckBox
                xTp.Controls.Add(optV)
                optV.Tag = MdlsPoblic.ESH_User.Short_z_Obj(i).zName
                ' The "C" prefix plus ID is what Save_Check strips and Load_Check looks up.
                optV.Name = "C" & MdlsPoblic.ESH_User.Short_z_Obj(i).zID_Sc
                optV.Text = MdlsPoblic.ESH_User.Short_z_Obj(i).zCaption
                optV.Height = 22
                ' Every page is sized from TP_Hesab. For example, a width of 640 gives (640-40)/3
                ' = 200. Then j=0 sits at left 430, and j=18 at left 220 with top 15 again.
                optV.Width = (TP_Hesab.Width - 40) / 3
                optV.Font = New Font(optV.Font.FontFamily, 10, FontStyle.Bold)
                Select Case j
                    Case Is < 18
                        ' Rows step by 22*1.1 = 24.2, so j=1 has top 39.2, which is rounded to 39
                        ' when assigned.
                        optV.Top = 15 + (j * optV.Height * 1.1)
                        optV.Left = TP_Hesab.Width - optV.Width - 10
                    Case Is < 36
                        optV.Top = 15 + ((j - 18) * optV.Height * 1.1)
                        optV.Left = TP_Hesab.Width - (optV.Width * 2) - 20
                    Case Is < 54
                        optV.Top = 15 + ((j - 36) * optV.Height * 1.1)
                        optV.Left = TP_Hesab.Width - (optV.Width * 3) - 30
                End Select
                j += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Resets TableCode and EditMode, so a later save would insert. It also empties cmbUser's
    ''' items, not just its selection.
    ''' </summary>
    Public Sub Empty()
        TextBox1.Clear()
        TextBox2.Clear()
        txtPass.Clear()
        txtPass2.Clear()
        txtEmail.Clear()
        txtMobile.Clear()
        Z_Date1.Text = "1300/12/31"
        cmbUser.Items.Clear()
        TableCode = 0
        EditMode = False
    End Sub

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If TextBox1.Check_Validate() = False Then : Exit Sub : End If
        If TextBox2.Check_Validate() = False Then : Exit Sub : End If
        If txtPass.Check_Validate() = False Then : Exit Sub : End If

        ' The password and its repeat must match exactly before anything is written.
        If txtPass.Text <> txtPass2.Text Then
            MdlsPoblic.ESH_Error.MDL_MsgBox("كلمه عبور با تكرار آن يكسان نمي باشد", Noe_Msgbox.OKOnly)
            MouseKeybord.Focus_(txtPass)
            Exit Sub
        End If


        If S_Data() = True Then
            ' Only when the saved code equals the code in z_User is Mdl_UserCheck run again with
            ' the new password.
            If MdlsPoblic.ESH_User.z_User.Code_User = Val(TextBox1.Text) Then
                Mdl_UserCheck(Me, MdlsPoblic.ESH_User.z_User.Code_User, txtPass.Text)
            End If
            ' Fields are reset before DialogResult is set; setting it on a modal form closes the
            ' form.
            Empty()
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        Else
            MouseKeybord.Focus_(TextBox1)
        End If
    End Sub

    ''' <summary>
    ''' Reads the row for TableCode. If the row is missing, EditMode stays False. Any error jumps to
    ''' L0 and is reported by Error_Box.
    ''' </summary>
    Public Sub L_data()
        On Error GoTo L0
        Dim Ds As New DataSet
        If MdlsPoblic.ESH_Data.Open_Data(Me, Ds, "Select * from User_Setting Where Code_User = '" & TableCode & "'") = False Then Exit Sub
        With Ds.Tables(0)
            If .Rows.Count = 0 Then Exit Sub
            EditMode = True
            ' Code and name are read by column position, 0 and 1, not by name.
            TextBox1.Text = .Rows(0).Item(0).ToString
            TextBox2.Text = .Rows(0).Item(1).ToString
            txtPass.Text = MdlsPoblic.ESH_Public.Mdl_DecryptStr(.Rows(0).Item("ID_S").ToString, Encript_Pass)
            txtPass2.Text = txtPass.Text
            ' The level is stored 1-based; a decrypted "3" selects index 2, mirroring the +1 in
            ' S_Data.
            cmbUser.SelectedIndex = Val(MdlsPoblic.ESH_Public.Mdl_DecryptStr(.Rows(0).Item("LVU").ToString, Encript_Level)) - 1
            txtTel.Text = .Rows(0).Item("Tel_User").ToString()
            txtMobile.Text = .Rows(0).Item("Mobile_User").ToString()
            txtEmail.Text = .Rows(0).Item("Email_User").ToString()
            Z_Date1.Text = .Rows(0).Item("Date_User").ToString

            ' Each decrypted string is a list such as "12 15 " that Load_Check turns back into
            ' ticks.
            Load_Check(TP_Hesab, MdlsPoblic.ESH_Public.Mdl_DecryptStr(.Rows(0).Item("EN_H").ToString, Encript_Level))
            Load_Check(TP_Modir, MdlsPoblic.ESH_Public.Mdl_DecryptStr(.Rows(0).Item("EN_M").ToString, Encript_Level))
            Load_Check(TP_SMS, MdlsPoblic.ESH_Public.Mdl_DecryptStr(.Rows(0).Item("EN_S").ToString, Encript_Level))
            Load_Check(TP_User, MdlsPoblic.ESH_Public.Mdl_DecryptStr(.Rows(0).Item("PLW").ToString, Encript_Level))
        End With
        Exit Sub
L0:
        MdlsPoblic.ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub

    ''' <summary>
    ''' Walks every control on the page. For example, ticked C12 and C15 give "12 15 " with a
    ''' trailing space. If nothing is ticked it returns Nothing.
    ''' </summary>
    Private Function Save_Check(ByVal xTP As Object)
        Dim Str As String = Nothing
        Dim i As Object
        For i = 0 To (xTP.Controls.Count - 1)
            If xTP.Controls.Item(i).Checked = True Then
                Str = Str & Mid(xTP.Controls.Item(i).Name, 2) & " "
            End If
        Next
        Return Str
    End Function

    ''' <summary>
    ''' Splits on spaces and ticks "C"+ID. The empty item after the trailing space, or an ID with no
    ''' box on this page, fails the lookup; On Error Resume Next skips it.
    ''' </summary>
    Private Sub Load_Check(ByVal xTP As Object, ByVal xSTR As String)
        On Error Resume Next
        Dim Str As String = Nothing
        Dim str2 As String() = Split(xSTR, " ")
        Dim j As Integer = LBound(str2)
        Dim k As Integer = UBound(str2)
        Dim l As Integer
        For l = j To k
            xTP.Controls.Item("C" & str2(l)).Checked = True
        Next
    End Sub

    ''' <summary>
    ''' Builds one Insert or Update from the form and returns Sql_Command's result. The level and
    ''' permission values are encrypted before On Error is set. If an error reaches L0, the function
    ''' returns False.
    ''' </summary>
    Private Function S_Data() As Boolean
        Dim SC As String
        Dim Sl As String = MdlsPoblic.ESH_Public.Mdl_EncryptStr((cmbUser.SelectedIndex + 1), Encript_Level)

        Dim EN_H As String = MdlsPoblic.ESH_Public.Mdl_EncryptStr(Save_Check(TP_Hesab), Encript_Level)
        Dim EN_M As String = MdlsPoblic.ESH_Public.Mdl_EncryptStr(Save_Check(TP_Modir), Encript_Level)
        Dim EN_S As String = MdlsPoblic.ESH_Public.Mdl_EncryptStr(Save_Check(TP_SMS), Encript_Level)


        Dim PLW As String = MdlsPoblic.ESH_Public.Mdl_EncryptStr(Save_Check(TP_User), Encript_Level)

        On Error GoTo L0

        SC = ""
        Dim xPass As String = MdlsPoblic.ESH_Public.Mdl_EncryptStr(txtPass.Text, Encript_Pass)
        If EditMode = True Then
            SC = "Update User_Setting Set "
            SC = SC & "Code_User = " & Val(TextBox1.Text)
            SC = SC & ",Name_User ='" & TextBox2.Text.Trim.Replace("'", "''") & "'"
            ' The Pass column gets Mdl_EncryptStr(MeDate, Now); the typed password goes to ID_S.
            SC = SC & ",Pass='" & MdlsPoblic.ESH_Public.Mdl_EncryptStr(MeDate, Now) & "'"
            SC = SC & ",ID_S ='" & xPass & "'"
            SC = SC & ",LVU ='" & Sl & "'"
            SC = SC & ",En_H ='" & EN_H & "'"
            SC = SC & ",En_M ='" & EN_M & "'"
            SC = SC & ",En_S ='" & EN_S & "'"
            SC = SC & ",PLW ='" & PLW & "'"
            ' Text fields are trimmed and single quotes doubled so they fit inside the quoted
            ' literals.
            SC = SC & ",Tel_User ='" & txtTel.Text.Trim.Replace("'", "''") & "'"
            SC = SC & ",Mobile_User ='" & txtMobile.Text.Trim.Replace("'", "''") & "'"
            SC = SC & ",Email_User ='" & txtEmail.Text.Trim.Replace("'", "''") & "'"
            SC = SC & ",Date_User ='" & Z_Date1.Text.Replace("'", "''") & "'"

            SC = SC & " Where Code_User = " & TableCode
        Else
            ' The values below must follow this column order; note LVU comes after PLW.
            SC = "Insert into User_Setting (Code_User, Name_User, Pass, ID_S, En_H, EN_M,EN_S, PLW, LVU,Tel_User,Mobile_User,Email_User,Date_User) "
            SC = SC & "values(" & Val(TextBox1.Text)
            SC = SC & ",'" & TextBox2.Text.Trim.Replace("'", "''") & "'"
            SC = SC & ",'" & MdlsPoblic.ESH_Public.Mdl_EncryptStr(MeDate, Now) & "'"
            SC = SC & ",'" & xPass & "'"
            SC = SC & ",'" & EN_H & "'"
            SC = SC & ",'" & EN_M & "'"
            SC = SC & ",'" & EN_S & "'"
            SC = SC & ",'" & PLW & "'"
            SC = SC & ",'" & Sl & "'"
            SC = SC & ",'" & txtTel.Text.Trim.Replace("'", "''") & "'"
            SC = SC & ",'" & txtMobile.Text.Trim.Replace("'", "''") & "'"
            SC = SC & ",'" & txtEmail.Text.Trim.Replace("'", "''") & "'"
            SC = SC & ",'" & Z_Date1.Text.Replace("'", "''") & "'"
            SC = SC & ")"
        End If

        If MdlsPoblic.ESH_Data.Sql_Command(Me, SC) = True Then
            Return True
        Else
            Return False
        End If
        Exit Function
L0:
        MdlsPoblic.ESH_Error.Error_Box(Err, Me, "S_Data_" & Me.Text)
    End Function

    ''' <summary>
    ''' Pressing Enter in Z_Date1 moves focus to txtTel; the handler is wired to the control's
    ''' Z_KeyLost event.
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Date1.Z_KeyLost
        If e.KeyChar = Chr(13) Then
            Select Case sender.Name
                Case Z_Date1.Name : MouseKeybord.Focus_(txtTel)
            End Select
        End If
    End Sub
End Class
