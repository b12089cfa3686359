' Creates or edits one N_Daro row for whichever of two Z_Bimar kinds the constructor selects. On
' load, a positive TableCode makes L_data read that row and switch on EditMode; otherwise
' ESH_Data.Max_Data fills the starting Code_DV. Saving validates four controls, then S_Data builds
' an UPDATE or a positional INSERT, runs it, and stores the picture under the entered code.
' Choosing a Z_Bimar shows its Get_Jame_Daro total and its most recent N_Daro entry.
Imports ESH.Public

Public Class frm_A_Daro
    ''' <summary>
    ''' Code_DV of the row to edit, passed as a Long and kept as text; the default 0 means a new
    ''' record.
    ''' </summary>
    Private TableCode As String
    ''' <summary>
    ''' Set True only by L_data after it finds the row; S_Data uses it to choose UPDATE over INSERT.
    ''' </summary>
    Private EditMode As Boolean = False
    ''' <summary>
    ''' Mode fixed at construction; it sets Z_Bimar's form type and decides which id column receives
    ''' Z_Bimar.ID on insert.
    ''' </summary>
    Private Noe_Naghd As Z_SH.Noe_SMA

    ''' <summary>
    ''' Closes without setting DialogResult, so a caller sees no Yes result.
    ''' </summary>
    Public Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The fields are stored before InitializeComponent, but Z_Bimar can only be configured after
    ''' it, once the control exists.
    ''' </summary>
    Public Sub New(ByVal Noe_Naghd As Z_SH.Noe_SMA, Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        Me.Noe_Naghd = Noe_Naghd
        Me.InitializeComponent()

        ' Only these two modes are handled; any other value leaves Z_Bimar and the title at their
        ' designer defaults.
        Select Case Noe_Naghd
            Case Z_SH.Noe_SMA.A_Daro_Bimar
                Me.Z_Bimar.Noe_Form = Z_SH.Noe_SMA.T_Bimar
                Me.Z_Bimar.Caption = "بیمار"
                Me.Text = "ثبت حواله دارو به بیماران"
            Case Z_SH.Noe_SMA.A_Daro_Ehda
                Me.Z_Bimar.Noe_Form = Z_SH.Noe_SMA.T_Ehda
                Me.Z_Bimar.Caption = "اهداءکننده"
                Me.Text = "ثبت حواله دارو به اهداءکنندگان"

        End Select

    End Sub

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Starts at today's date; L_data overwrites it when editing.
        Me.Z_Date1.Text = MdlsDate.MeDate

        If Me.TableCode > 0 Then
            Me.L_data()
        Else
            Me.txtCode.Text = ESH_Data.Max_Data(Me, "N_Daro", "Code_DV", 1)
        End If
    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Price_Anjoman.Z_KeyLost, Z_Price_Daro.Z_KeyLost
        ' Enter (character 13) moves focus from Z_Price_Anjoman to Z_Price_Daro, then to Save;
        ' Z_Price_Madad is not in the Handles list, so Enter there is ignored here.
        If e.KeyChar = Chr(13) Then
            Select Case sender.Name
                Case Me.Z_Price_Anjoman.Name
                    Me.Z_Price_Daro.Focus()
                Case Me.Z_Price_Daro.Name
                    Me.CmdSave.Focus()
            End Select
        End If

    End Sub

    Private Sub Price_Vahed_Z_Change(ByVal Sender As System.Object, ByVal e As System.EventArgs) _
 Handles Z_Price_Anjoman.Z_Change, Z_Price_Daro.Z_Change, Z_Price_Madad.Z_Change
        ' A change in any one price rewrites all three labels, each showing its amount in words as
        ' Rial.
        Me.lblHorof1.Text = Z_Price_Anjoman.z_Horof(Adad_To_Harf.Exchange.Rial)
        Me.lblHorof2.Text = Z_Price_Daro.z_Horof(Adad_To_Harf.Exchange.Rial)
        Me.lblHorof3.Text = Z_Price_Madad.z_Horof(Adad_To_Harf.Exchange.Rial)
    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Checks run in this order and the first failure stops the save.
        If Not Me.txtCode.Check_Validate(Nothing) Then Exit Sub
        If Not Me.Z_SL_DrugStore.Check_Validate() Then Exit Sub
        If Not Me.Z_Bimar.Check_Validate Then Exit Sub
        If Not Me.Z_Sl_Komak.Check_Validate Then Exit Sub

        ' Yes is set only when S_Data succeeds, so a caller can refresh on that result.
        If Me.S_Data() Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Public Sub L_data()
        On Error GoTo Err_Renamed

        Dim DSt As New DataSet
        ' If Open_Data fails the form stays in new-record mode with no further message here.
        If Not ESH_Data.Open_Data(Me, DSt, "Select * from N_Daro Where Code_DV = " & Val(Me.TableCode), Nothing, "DB") Then Exit Sub
        Dim DTb As DataTable
        DTb = DSt.Tables("DB")

        ' With no matching row EditMode stays False, so a later save inserts instead.
        If DTb.Rows.Count = 0 Then Exit Sub
        Me.EditMode = True

        Me.txtCode.Text = DTb.Rows(0).Item("Code_DV")
        Me.Z_Date1.Text = DTb.Rows(0).Item("Date_DV")

        Me.Z_SL_DrugStore.ID = DTb.Rows(0).Item("Code_SL_DrugStore")
        ' The column name comes from Z_Bimar.Name_Code, so reading follows the mode chosen in the
        ' constructor.
        Me.Z_Bimar.ID = DTb.Rows(0).Item(Me.Z_Bimar.Name_Code)
        Me.Z_Sl_Komak.ID = DTb.Rows(0).Item("Code_SL_Noe")

        Me.Z_Price_Anjoman.z_Price = DTb.Rows(0).Item("Price")
        Me.Z_Price_Daro.z_Price = DTb.Rows(0).Item("Price_D")
        Me.Z_Price_Madad.z_Price = DTb.Rows(0).Item("Price_M")

        Me.txtMatn.Text = DTb.Rows(0).Item("Matn_DV")
        Z_Pic1.Image = MDL_Load_Image(Me, "N_Daro", Val(DTb.Rows(0).Item("Code_DV")))
        DTb = Nothing
        Exit Sub
Err_Renamed:
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text, True, "")
    End Sub

    Private Function S_Data() As Boolean
        On Error GoTo Err_Renamed

        Dim Str_Sql As String = ""
        ' The WHERE uses the original TableCode while Code_DV takes the text box value, so editing
        ' 15 and typing 20 renumbers that row to 20.
        If Me.EditMode Then
            Str_Sql = " Update N_Daro Set "
            Str_Sql = Str_Sql & " Code_DV = " & Me.txtCode.Z_Val
            ' Doubling single quotes keeps text inside the SQL literal: a'b is written as a''b.
            Str_Sql = Str_Sql & ", Date_DV ='" & Replace(Me.Z_Date1.Text, "'", "''") & "'"
            Str_Sql = Str_Sql & ", Code_SL_DrugStore = " & Me.Z_SL_DrugStore.ID
            Str_Sql = Str_Sql & ", " & Me.Z_Bimar.Name_Code & " = " & Me.Z_Bimar.ID
            Str_Sql = Str_Sql & ", Code_SL_Noe = " & Me.Z_Sl_Komak.ID

            Str_Sql = Str_Sql & ", Price = " & Me.Z_Price_Anjoman.z_Price
            Str_Sql = Str_Sql & ", Price_D = " & Me.Z_Price_Daro.z_Price
            Str_Sql = Str_Sql & ", Price_M = " & Me.Z_Price_Madad.z_Price

            Str_Sql = Str_Sql & ", Matn_DV ='" & Replace(Me.txtMatn.Text, "'", "''") & "'"

            Str_Sql = Str_Sql & ", BGN = 1"
            Str_Sql = Str_Sql & ", Code_User = " & ESH_User.z_User.Code_User
            Str_Sql = Str_Sql & ", Date_Edit = GetDate()"
            Str_Sql = Str_Sql & ", Save_Setting = " & Mdls_Amval.Save_Setting
            Str_Sql = Str_Sql & "  Where Code_DV =" & Val(Me.TableCode)

        Else
            ' When New_Find_Code returns True the insert is abandoned and S_Data returns False.
            If ESH_Data.New_Find_Code(Me, Me.txtCode, "N_Daro", "Code_DV") Then Exit Function
            ' No column list is given, so the values below must match N_Daro's column order
            ' exactly.
            Str_Sql = "Insert into N_Daro values("
            Str_Sql = Str_Sql & "  " & Me.txtCode.Z_Val
            Str_Sql = Str_Sql & ", '" & Replace(Me.Z_Date1.Text, "'", "''") & "'"
            Str_Sql = Str_Sql & ", " & Me.Z_SL_DrugStore.ID

            ' The id fills the first of two id columns in A_Daro_Bimar mode and the second
            ' otherwise; the unused column gets Null.
            If Me.Noe_Naghd = Z_SH.Noe_SMA.A_Daro_Bimar Then
                Str_Sql = Str_Sql & ", " & Me.Z_Bimar.ID
                Str_Sql = Str_Sql & ", Null "
            Else
                Str_Sql = Str_Sql & ", Null "
                Str_Sql = Str_Sql & ", " & Me.Z_Bimar.ID
            End If

            Str_Sql = Str_Sql & ", " & Me.Z_Sl_Komak.ID

            Str_Sql = Str_Sql & ", " & Me.Z_Price_Anjoman.z_Price
            Str_Sql = Str_Sql & ", " & Me.Z_Price_Daro.z_Price
            Str_Sql = Str_Sql & ", " & Me.Z_Price_Madad.z_Price

            Str_Sql = Str_Sql & ", '" & Replace(Me.txtMatn.Text, "'", "''") & "'"

            ' Two fixed values; the second matches the BGN = 1 that the update writes.
            Str_Sql = Str_Sql & ",0,1"
            Str_Sql = Str_Sql & ", " & ESH_User.z_User.Code_User
            Str_Sql = Str_Sql & ", GetDate()"
            Str_Sql = Str_Sql & ", " & Mdls_Amval.Save_Setting
            Str_Sql = Str_Sql & ")"
        End If

        ' A failed command returns False before the image is saved, so the picture is written only
        ' after its row.
        If Not ESH_Data.Sql_Command(Me, Str_Sql, True, "", Nothing) Then Exit Function
        MDL_SaveImage(Me, Me.Z_Pic1.Image, "N_Daro", Me.txtCode.Z_Val)

        Return True
' Any runtime error lands here, reports through Error_Box, and leaves the result False.
Err_Renamed:
        ESH_Error.Error_Box(Err, Me, "S_Data_" & Me.Text, True, "")
    End Function

    Private Sub Z_S_Hesab_Z_Change(ByVal sender As Object) Handles Z_Bimar.Z_Change
        ' Val turns an empty or non-numeric lookup result into 0, so Mande shows 0 when nothing is
        ' found.
        Dim Date_Renamed As String = Nothing, Mande As Double = Val(ESH_Data.Find_Data(Me, "Select dbo.Get_Jame_Daro(" & Me.Z_Bimar.Name_Code & ",'" & Me.Z_Bimar.Name_Table & "') From " & Me.Z_Bimar.Name_Table & " Where " & Me.Z_Bimar.Name_Code & " = " & Val(Me.Z_Bimar.ID)))
        Dim Price As Double
        ' Takes the newest row by Date_DV; its code fills xTXTCode, while Date_Renamed and Price
        ' receive that row's date and price.
        Me.xTXTCode.Text = ESH_Data.Find_Dual_Data(Me, "Select Top 1 Code_DV,Date_DV,Price From N_Daro Where " & Me.Z_Bimar.Name_Code & " =" & Val(Me.Z_Bimar.ID) & " Order By Date_DV Desc", Date_Renamed, Price, Nothing, Nothing, Nothing)
        Me.xTxtDate.Text = Date_Renamed
        Me.xTxtMande.z_Price = Mande
        Me.xtxtPrice.z_Price = Price
    End Sub

    Private Sub cmdKartex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKartex.Click
        ' ID 0 means no Z_Bimar is chosen, so no frm_Kartex is opened.
        If Me.Z_Bimar.ID = 0 Then Exit Sub
        MDL_Form_Load(Me, New frm_Kartex(Me, Me.Z_Bimar.ID), True, True)
    End Sub

    Private Sub Z_Sl_Komak_Z_KeyLost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Sl_Komak.Z_KeyLost
        ' Leaving Z_Sl_Komak continues the keyboard path into the price fields.
        Me.Z_Price_Anjoman.Focus()
    End Sub
End Class
