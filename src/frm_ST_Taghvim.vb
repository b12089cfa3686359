''' <summary>
''' مناسبتها
''' </summary>
Public Class frm_ST_Taghvim
    Inherits ESH.Tools.Form

    ''' <summary>
    ''' Zero means a new entry; a positive value is the ID_STG of the row that the Load handler
    ''' reads back for editing.
    ''' </summary>
    Private TableCode As Long 'این متغير ذخيره کد جدول است
    ''' <summary>
    ''' Date text shown in Z_Date1 with a fixed "1999" year; the fifth character is expected to be
    ''' the separator, because only the text from the sixth character on is stored.
    ''' </summary>
    Private TableName As String
    ''' <summary>
    ''' Set to True only when L_data finds the row, and S_Data then chooses UPDATE over INSERT.
    ''' </summary>
    Private EditMode As Boolean = False
    Public SetFoucos As Boolean = True
    Public TextColor As Color
    Public SelectColor As Color = Color.LightCyan
    Public LBLColor As Color

    Sub New(Optional ByVal TableCode As Long = 0, Optional ByVal TableName As String = Nothing)
        Me.TableName = TableName
        Me.TableCode = TableCode
        InitializeComponent()

    End Sub
    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles Me.Load
        TextColor = cmb_Noe.BackColor
        cmb_Noe.SelectedIndex = 0
        cmb_Tatil.SelectedIndex = 0
        ' In VB, Nothing compares equal to "", so a missing date falls back to 1999 plus today's
        ' date from its fifth character on.
        If TableName = "" Then TableName = "1999" & Mid(MdlsDate.MeDate, 5)
        Z_Date1.Text = TableName
        ' The combo defaults are set first, so the values loaded here override them.
        If TableCode > 0 Then L_data()

    End Sub

    Sub CmdSave_Click(sender As Object, e As EventArgs) Handles CmdSave.Click
        If Not txtMatn.Check_Validate(Nothing) Then Exit Sub
        ' Looks for another row with the same type and stored date. Excluding the current ID keeps
        ' an edited row from matching itself; a match returns its Matn text for the message.
        Dim I As String = MdlsPoblic.ESH_Data.Find_Data(Me, "Select Matn From ST_Taghvim Where ID_STG <> " & Val(TableCode) & " AND Noe_STG =" & cmb_Noe.SelectedIndex & " And Date_STG ='" & Replace(Mid(Z_Date1.Text, 6), "'", "''") & "'")
        If I <> Nothing Then
            MdlsPoblic.ESH_Error.MDL_MsgBox("اين تاريخ قبلا ذخيره شده است" & vbNewLine & I, , "")
            Exit Sub
        End If
        S_Data()
        cmb_Noe.Focus()
    End Sub

    Sub L_data()
        On Error GoTo L0
        Dim DT As New DataSet
        If MdlsPoblic.ESH_Data.Open_Data(Me, DT, "Select * from ST_Taghvim Where ID_STG = " & TableCode, Nothing, "DB") = False Then Exit Sub

        With DT.Tables("DB")
            ' With no row, EditMode stays False, so a later save inserts a new row.
            If .Rows.Count = 0 Then Exit Sub
            EditMode = True

            cmb_Noe.SelectedIndex = .Rows.Item(0)("Noe_STG")

            ' Restores the placeholder year so the date control gets a full date.
            Z_Date1.Text = "1999" & "/" & .Rows.Item(0)("Date_STG").ToString
            cmb_Tatil.SelectedIndex = .Rows.Item(0)("Noe_Tatil")

            txtMatn.Text = .Rows.Item(0)("Matn").ToString

        End With
        Exit Sub
L0:
        MdlsPoblic.ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
    End Sub

    ''' <summary>
    ''' Builds the SQL by concatenation with single quotes doubled. On success it sets DialogResult
    ''' to Yes, which the caller can test.
    ''' </summary>
    Private Function S_Data() As Boolean
        On Error GoTo L0

        Dim St As String = ""
        If EditMode Then
            St = " Update ST_Taghvim Set "
            St &= " Noe_STG = " & Val(cmb_Noe.SelectedIndex)
            St &= ",Date_STG = '" & Replace(Mid(Z_Date1.Text, 6), "'", "''") & "'"
            St &= ",Noe_Tatil = " & Val(cmb_Tatil.SelectedIndex)
            St &= ",Matn = '" & Replace(txtMatn.Text.Trim, "'", "''") & "'"
            St &= ",Name_Noe_STG = '" & cmb_Noe.Text & "'"
            St &= ",Name_Noe_Tatil = '" & cmb_Tatil.Text & "'"
            St &= " Where ID_STG =" & TableCode
        Else
            St = "Insert into ST_Taghvim(Noe_STG,Date_STG,Noe_Tatil,Matn,Name_Noe_STG,Name_Noe_Tatil) values(" & Val(cmb_Noe.SelectedIndex)
            St &= ",'" & Replace(Mid(Z_Date1.Text, 6), "'", "''") & "' "
            St &= "," & Val(cmb_Tatil.SelectedIndex) & " "
            St &= ",'" & Replace(txtMatn.Text.Trim, "'", "''") & "' "
            St &= ",'" & cmb_Noe.Text & "' "
            St &= ",'" & cmb_Tatil.Text & "' "
            St &= ")"
        End If

        If MdlsPoblic.ESH_Data.Sql_Command(Me, St, True, "", Nothing) = False Then Exit Function
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        ' Returning here keeps a successful save from falling through into the error handler.
        Return True
L0:
        MdlsPoblic.ESH_Error.Error_Box(Err, Me, "S_Data_" & Me.Text, True, "")
    End Function

    Private Sub TextBox_KeyPress(ByVal sender As Object, e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtMatn.KeyPress, cmb_Tatil.KeyPress, cmb_Noe.KeyPress, Z_Date1.Z_KeyLost
        ' Enter moves focus from type to date to holiday to text. txtMatn has no case, so Enter
        ' there does nothing.
        If e.KeyChar <> Chr(13) Then Exit Sub
        Select Case sender.Name
            Case cmb_Noe.Name
                Z_Date1.Focus()
            Case Z_Date1.Name
                cmb_Tatil.Focus()
            Case cmb_Tatil.Name
                txtMatn.Focus()
        End Select
    End Sub

End Class
