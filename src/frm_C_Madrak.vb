''' <summary>
''' A form that creates or edits one row of the C_Madarek table, together with an attached image.
''' The constructor uses Noe_Naghd to choose the form kind and caption of Z_Bimar. Load fills
''' default dates, then either reads the row named by TableCode through L_data or proposes the next
''' code. CmdSave_Click checks each input control and the image, then S_Data builds an Update when
''' L_data found the row, or an Insert otherwise, runs it and stores the image under the same code.
''' </summary>
Public Class frm_C_Madrak

    ''' <summary>
    ''' Filled from the Long constructor argument, so the default of 0 becomes "0" and selects a new
    ''' entry.
    ''' </summary>
    Dim TableCode As String
    ''' <summary>
    ''' Set to True only when L_data finds the row, and S_Data uses it to choose between Update and
    ''' Insert.
    ''' </summary>
    Dim EditMode As Boolean = False
    Dim Noe_Naghd As AltaVia.Z_SH.Noe_SMA

    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    Public Sub New(ByVal Noe_Naghd As AltaVia.Z_SH.Noe_SMA, Optional ByVal TableCode As Long = 0)

        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Noe_Naghd = Noe_Naghd

        ' Only the two C_Madarek kinds configure Z_Bimar; any other value leaves its form kind and
        ' caption as they were.
        Select Case Noe_Naghd
            Case Z_SH.Noe_SMA.C_Madarek_Bimar
                Z_Bimar.Noe_Form = Z_SH.Noe_SMA.T_Bimar
                Z_Bimar.Caption = "بیمار"

                Me.Text = "ثبت مدارک پزشکی بیماران"
            Case Z_SH.Noe_SMA.C_Madarek_Ehda

                Z_Bimar.Noe_Form = Z_SH.Noe_SMA.T_Ehda
                Z_Bimar.Caption = "اهداءکننده"

                Me.Text = "ثبت مدارک پزشکی اهداءکنندگان"
        End Select
    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_Date1.Text = MeDate
        Z_Date2.Text = ESH_Date.Mdl_Date_Add(MeDate, 6)

        ' For example, TableCode "15" gives 15 > 0 and loads that row, while "0" takes the
        ' new-entry path.
        If CDbl(TableCode) > 0 Then
            L_data()
        Else
            txtCode.Text = ESH_Data.Max_Data(Me, "C_Madarek", "Code_MD", 1)
        End If
    End Sub
    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Each check stops the save at the first control that fails, and the image is required as
        ' well.
        If Not txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not Z_Bimar.Check_Validate() Then Exit Sub
        If Not Z_Doctor.Check_Validate() Then Exit Sub
        If Not Z_Sl_Noe.Check_Validate() Then Exit Sub
        If Not Z_SL_Mohal.Check_Validate() Then Exit Sub
        If Z_Pic1.Image Is Nothing Then
            ESH_Error.MDL_MsgBox("لطفا تصویر را وارد کنید", ESH.Error.ESH_Error.Noe_Msgbox.Information, "", ESH.Error.ESH_Error.Noe_Button.OK)
            Exit Sub
        End If

        ' The dialog closes with Yes only when S_Data returns True.
        If S_Data() Then Me.DialogResult = System.Windows.Forms.DialogResult.Yes
    End Sub
    Public Sub L_data()
        On Error GoTo L0

        Dim Ds_Data As New DataSet
        Dim Dt_Data As DataTable
        ' If the query fails or returns no rows, EditMode stays False, so a later save inserts
        ' instead of updating.
        If Not ESH_Data.Open_Data(Me, Ds_Data, "Select * from C_Madarek Where Code_MD = " & Val(TableCode), Nothing, "DB") Then Exit Sub

        Dt_Data = Ds_Data.Tables("DB")
        If Dt_Data.Rows.Count = 0 Then
            Exit Sub
        End If
        EditMode = True
        With Dt_Data.Rows(0)
            txtCode.Text = .Item("Code_MD")
            Z_Date1.Text = .Item("Date_MD")
            Z_Date2.Text = .Item("Date_EXP")
            ' Name_Code supplies the column name, so this one read serves both patient and donor
            ' records.
            Z_Bimar.ID = .Item(Z_Bimar.Name_Code)
            Z_Doctor.ID = .Item("Code_Dr")
            Z_Sl_Noe.ID = .Item("Code_SL_Noe")
            Z_SL_Mohal.ID = .Item("Code_SL_Mohal")

            txtMatn.Text = .Item("Matn_MD")
            Z_Pic1.Image = MDL_Load_Image(Me, "C_Madarek", Val(.Item("Code_MD")))
        End With

        Dt_Data = Nothing
        Exit Sub
L0:
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
    End Sub
    Private Function S_Data() As Boolean
        On Error GoTo L0
        Dim Sql As String = ""
        If EditMode Then
            Sql = " Update C_Madarek Set "
            ' Code_MD itself can change here, because the Where clause uses the original TableCode
            ' while the image is saved under the new txtCode value.
            Sql = Sql & " Code_MD = " & txtCode.Z_Val()
            ' Doubling each single quote keeps the text inside one SQL string literal.
            Sql = Sql & ", Date_MD ='" & Replace(Z_Date1.Text, "'", "''") & "'"
            Sql = Sql & ", " & Z_Bimar.Name_Code & " = " & Val(Z_Bimar.ID)
            Sql = Sql & ", Code_Dr = " & Val(Z_Doctor.ID)
            Sql = Sql & ", Code_SL_Noe = " & Z_Sl_Noe.ID
            Sql = Sql & ", Code_SL_Mohal = " & Z_SL_Mohal.ID
            Sql = Sql & ", Matn_MD ='" & Replace(txtMatn.Text, "'", "''") & "'"
            Sql = Sql & ", BGN = 1"
            Sql = Sql & ", Code_User = " & ESH_User.z_User.Code_User
            Sql = Sql & ", Date_Edit = GetDate()"
            Sql = Sql & ", Save_Setting = " & Save_Setting
            Sql = Sql & ", Date_EXP='" & Replace(Z_Date2.Text, "'", "''") & "' "
            Sql = Sql & "  Where Code_MD =" & Val(TableCode)

        Else
            ' When New_Find_Code returns True, the function leaves with its default False and
            ' nothing is written.
            If ESH_Data.New_Find_Code(Me, txtCode, "C_Madarek", "Code_MD") Then Exit Function
            ' There is no column list, so the values must follow the table's column order exactly.
            Sql = "Insert into C_Madarek values("
            Sql = Sql & "  " & txtCode.Z_Val()
            Sql = Sql & ", '" & Replace(Z_Date1.Text, "'", "''") & "'"
            ' With C_Madarek_Bimar the ID goes in the first of the two columns and Null in the
            ' second; any other kind reverses them.
            If Noe_Naghd = Z_SH.Noe_SMA.C_Madarek_Bimar Then
                Sql = Sql & ", " & Val(Z_Bimar.ID)
                Sql = Sql & ", Null "
            Else
                Sql = Sql & ", Null "
                Sql = Sql & ", " & Val(Z_Bimar.ID)
            End If
            Sql = Sql & ", " & Val(Z_Doctor.ID)
            Sql = Sql & ", " & Z_Sl_Noe.ID
            Sql = Sql & ", " & Z_SL_Mohal.ID
            Sql = Sql & ", '" & Replace(txtMatn.Text, "'", "''") & "'"
            Sql = Sql & ",1"
            Sql = Sql & ", " & ESH_User.z_User.Code_User
            Sql = Sql & ", GetDate()"
            Sql = Sql & ", " & Save_Setting
            Sql = Sql & ", '" & Replace(Z_Date2.Text, "'", "''") & "' "

            Sql = Sql & ")"

        End If

        If Not ESH_Data.Sql_Command(Me, Sql, True, "", Nothing) Then Exit Function

        ' The image is stored only after the SQL command succeeds, keyed by the code in txtCode.
        MDL_SaveImage(Me, Z_Pic1.Image, "C_Madarek", txtCode.Z_Val())

        Return True
L0:
        ' After the error box, S_Data still holds False, so the caller treats the save as failed.
        ESH_Error.Error_Box(Err, Me, "S_Data_" & Me.Text, True, "")
        Return S_Data

    End Function

End Class
