' Records one trust entry in table N_Naghd, either as a new row or as an edit of the row whose
' code is passed in. The constructor takes a kind value, which sets the captions and picks which
' person list Z_Bimar offers. Frm_Load either reads the row through L_data or proposes the next
' code. CmdSave_Click checks the controls and then calls S_Data, which builds an UPDATE or a
' positional INSERT, runs it and then saves the picture. Changing the person in Z_Bimar fills the
' read-only summary fields.
Imports System.Data.SqlClient
Imports ESH.Public

Public Class frm_N_Naghd
    ''' <summary>
    ''' Held as text even though the constructor takes a Long. Frm_Load compares it numerically, and
    ''' L_data and S_Data pass it through Val, so 0 leads to a new entry.
    ''' </summary>
    Dim TableCode As String
    ''' <summary>
    ''' Decides the captions, whether Z_Bimar.ID is saved in Code_M or Code_EH, and the extra 1 or 0
    ''' flag in an insert.
    ''' </summary>
    Dim Noe_Naghd As Z_SH.Noe_SMA
    ''' <summary>
    ''' Set only by L_data once the row is found, so a missing row makes a later save insert rather
    ''' than update.
    ''' </summary>
    Dim EditMode As Boolean = False
    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
    Public Sub New(ByVal Noe_Naghd As Z_SH.Noe_SMA, Optional ByVal TableCode As Long = 0)

        Me.TableCode = TableCode
        Me.Noe_Naghd = Noe_Naghd

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim Matn As String
        Matn = "پرداختهای امانی به "
        ' The default text serves the two P kinds and the two D kinds replace it. A kind outside
        ' the Select leaves Z_Bimar and the form caption untouched.
        If Noe_Naghd = Z_SH.Noe_SMA.N_Naghd_D_Ehda Or Noe_Naghd = Z_SH.Noe_SMA.N_Naghd_D_Bimar Then
            Matn = "دریافتهای امانی از "
        End If
        Select Case Noe_Naghd
            Case Z_SH.Noe_SMA.N_Naghd_P_Bimar, Z_SH.Noe_SMA.N_Naghd_D_Bimar
                Z_Bimar.Noe_Form = Z_SH.Noe_SMA.T_Bimar
                Z_Bimar.Caption = "بیمار"
                Me.Text = "ثبت " & Matn & "بیماران"

            Case Z_SH.Noe_SMA.N_Naghd_P_Ehda, Z_SH.Noe_SMA.N_Naghd_D_Ehda
                Z_Bimar.Noe_Form = Z_SH.Noe_SMA.T_Ehda
                Z_Bimar.Caption = "اهداءکننده"
                Me.Text = "ثبت " & Matn & "اهداءکنندگان"

        End Select
    End Sub
    ''' <summary>
    ''' Both dates start at MeDate. L_data then overwrites them from the stored row when a code was
    ''' given.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Z_Date1.Text = MeDate
        Z_Date2.Text = MeDate
        If TableCode > 0 Then
            L_data()
        Else
            txtCode.Text = ESH_Data.Max_Data(Me, "N_Naghd", "Code_NP", 1)
        End If
    End Sub

    ''' <summary>
    ''' Stops at the first control that fails. A zero price is reported against Label3's text.
    ''' Z_SL_Khayer is checked only when Checkbox2 is ticked, matching what S_Data saves.
    ''' </summary>
    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If txtCode.Check_Validate() = False Then Exit Sub
        If Z_SL_Sandogh.Check_Validate = False Then Exit Sub


        If Z_Price_Vahed.z_Price = 0 Then
            ESH_Error.EmptyError(Z_Price_Vahed, Label3.Text, "")
            Exit Sub
        End If
        If Z_Bimar.Check_Validate = False Then Exit Sub
        If Z_Sl_Komak.Check_Validate() = False Then Exit Sub
        If Checkbox2.Checked AndAlso Z_SL_Khayer.Check_Validate = False Then Exit Sub
        ' DialogResult Yes lets the caller that opened the form as a dialog see that the save
        ' succeeded.
        If S_Data() Then Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub
    Private Sub Price_Vahed_Z_Change(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Z_Price_Vahed.Z_Change
        ' Sender.name is late-bound, so the sender must expose a Name member.
        If Sender.name = Z_Price_Vahed.Name Then
            lblHorof.Text = Z_Price_Vahed.z_Horof()
        End If
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Setting CheckBox1 in L_data fires this handler, so the cheque fields follow the loaded
        ' IS_Check value.
        txtCheck.Enabled = CheckBox1.Checked
        txtBank.Enabled = CheckBox1.Checked
        Z_Date2.Enabled = CheckBox1.Checked
    End Sub
    Private Sub Z_Price_Vahed_Z_KeyLost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Price_Vahed.Z_KeyLost
        Z_SL_Sandogh.Focus()
    End Sub

    Private Sub Checkbox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox2.CheckedChanged
        Z_SL_Khayer.Enabled = Checkbox2.Checked

    End Sub
    Public Sub L_data()
        On Error GoTo L0
        Dim Da As New DataSet
        ' When the query fails or returns no row, the method exits with EditMode still False.
        If ESH_Data.Open_Data(Me, Da, "Select * from N_Naghd Where Code_NP = " & Val(TableCode), , "DB") = False Then Exit Sub
        With Da.Tables("DB")
            If .Rows.Count = 0 Then Exit Sub
            EditMode = True


            txtCode.Text = .Rows(0)("Code_NP")
            Z_Date1.Text = .Rows(0)("Date_NP")
            Z_Price_Vahed.z_Price = .Rows(0)("Price")
            Z_SL_Sandogh.ID = .Rows(0)("Code_SL_Sandogh")

            ' S_Data fills only one of Code_M and Code_EH and writes Null to the other, so the sum
            ' picks up whichever one was set.
            Z_Bimar.ID = ESH_Public.Null_Load(.Rows(0)("Code_M")) + ESH_Public.Null_Load(.Rows(0)("Code_EH"))

            txtCheck.Text = .Rows(0)("Code_Check").ToString()
            txtBank.Text = .Rows(0)("Bank_Check").ToString()
            Z_Date2.Text = .Rows(0)("Date_Check").ToString()
            Z_Sl_Komak.ID = .Rows(0)("Code_SL_Naghd")

            Z_SL_Khayer.ID = ESH_Public.Null_Load(.Rows(0)("Code_SL_Khayer"))
            ' Ticking Checkbox2 here runs its handler, which enables Z_SL_Khayer.
            If Z_SL_Khayer.Code > 0 Then Checkbox2.Checked = True

            txtMatn.Text = .Rows(0)("Matn_NP").ToString()

            CheckBox1.Checked = .Rows(0)("IS_Check")
        End With
        ' The picture is looked up by the row's own Code_NP after the fields are filled.
        Z_Pic1.Image = MDL_Load_Image(Me, "N_Naghd", Val(Da.Tables("DB").Rows(0).Item("Code_NP")))
        Exit Sub
L0:
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub
    Private Function S_Data() As Boolean
        On Error GoTo L0
        Dim C_sql As String = ""
        If EditMode = True Then
            C_sql = " Update N_Naghd Set "
            ' Code_NP can itself be changed here, while the WHERE clause still matches the
            ' original TableCode.
            C_sql += " Code_NP = " & Val(txtCode.Text)

            C_sql += ", Date_NP ='" & Z_Date1.Text.Replace("'", "''") & "'"
            C_sql += ", Price = " & Val(Z_Price_Vahed.z_Price)

            C_sql += ", Code_SL_Sandogh = " & Z_SL_Sandogh.ID
            If Noe_Naghd = Z_SH.Noe_SMA.N_Naghd_P_Bimar Or Noe_Naghd = Z_SH.Noe_SMA.N_Naghd_D_Bimar Then
                C_sql += ", Code_M = " & Z_Bimar.ID
                C_sql += ", Code_EH = Null"
            Else
                C_sql += ", Code_M = Null"
                C_sql += ", Code_EH =" & Z_Bimar.ID
            End If

            ' CheckState goes in as its number, so ticked gives 1 and unticked gives 0.
            C_sql += ", IS_Check = " & CheckBox1.CheckState
            C_sql += ", Code_Check ='" & txtCheck.Text.Trim.Replace("'", "''") & "'"
            C_sql += ", Bank_Check ='" & txtBank.Text.Trim.Replace("'", "''") & "'"
            C_sql += ", Date_Check ='" & Z_Date2.Text.Replace("'", "''") & "'"
            C_sql += ", Code_SL_Naghd = " & Z_Sl_Komak.ID
            If Checkbox2.Checked Then
                C_sql += ", Code_SL_Khayer = " & Z_SL_Khayer.ID
            Else
                C_sql += ", Code_SL_Khayer = Null "
            End If

            C_sql += ", Matn_NP ='" & txtMatn.Text.Trim.Replace("'", "''") & "'"

            ' The insert also writes 1 here. The update leaves the P/D flag column as it was.
            C_sql += ", BGN = 1"
            C_sql += ", Code_User = " & z_User.Code_User
            C_sql += ", Date_Edit = GetDate()"
            C_sql += ", Save_Setting = " & Save_Setting
            C_sql += "  Where Code_NP =" & Val(TableCode)
        Else
            ' When this returns True, nothing is written and the form stays open.
            If ESH_Data.New_Find_Code(Me, txtCode, "N_Naghd", "Code_NP") Then Return False
            ' The values have no column list, so their order must match the table's column order
            ' exactly.
            C_sql = "Insert into N_Naghd values("
            C_sql += "  " & Val(txtCode.Text)
            C_sql += ", '" & Z_Date1.Text.Replace("'", "''") & "'"
            C_sql += ", " & Val(Z_Price_Vahed.z_Price)
            C_sql += ", " & Z_SL_Sandogh.ID
            If Noe_Naghd = Z_SH.Noe_SMA.N_Naghd_P_Bimar Or Noe_Naghd = Z_SH.Noe_SMA.N_Naghd_D_Bimar Then
                C_sql += ", " & Z_Bimar.ID
                C_sql += ", Null"
            Else
                C_sql += ", Null"
                C_sql += ", " & Z_Bimar.ID
            End If
            C_sql += ", " & CheckBox1.CheckState
            C_sql += ", '" & txtCheck.Text.Trim.Replace("'", "''") & "'"
            C_sql += ", '" & txtBank.Text.Trim.Replace("'", "''") & "'"
            C_sql += ", '" & Z_Date2.Text.Replace("'", "''") & "'"
            C_sql += ", " & Z_Sl_Komak.ID
            If Checkbox2.Checked Then
                C_sql += ", " & Z_SL_Khayer.ID
            Else
                C_sql += ", Null "
            End If
            C_sql += ", '" & txtMatn.Text.Trim().Replace("'", "''") & "'"
            ' The P kinds store 1 and the D kinds store 0.
            If Noe_Naghd = Z_SH.Noe_SMA.N_Naghd_P_Bimar Or Noe_Naghd = Z_SH.Noe_SMA.N_Naghd_P_Ehda Then
                C_sql += ", 1"
            Else
                C_sql += ", 0"
            End If

            C_sql += ", 1"

            C_sql += ", " & z_User.Code_User
            C_sql += ", GetDate()"
            C_sql += ", " & Save_Setting

            C_sql &= ")"

        End If
        ' On an error the handler below runs and the function returns False by default, so the
        ' form stays open. The picture is saved after the row, under the code in txtCode.
        If Not ESH_Data.Sql_Command(Me, C_sql) Then Return False
        ' The picture is keyed by the current txtCode, so after an edit that changes the code it
        ' is saved under the new code.
        MDL_SaveImage(Me, Me.Z_Pic1.Image, "N_Naghd", Me.txtCode.Z_Val)
        Return True
L0:
        ESH_Error.Error_Box(Err, Me, "S_Data_" & Me.Text)
    End Function


    ''' <summary>
    ''' Name_Table and Name_Code come from Z_Bimar, so every lookup here hits the person table and
    ''' N_Naghd column that match the current kind. With no person chosen, Val gives 0.
    ''' </summary>
    Private Sub Z_S_Hesab_Z_Change(ByVal sender As Object) Handles Z_Bimar.Z_Change
        Dim S_Date, S_Date2 As String
        Dim S_Price, S_Price2, S_Mande As Double
        ' The first selected column goes to the text box, and the following ones come back through
        ' the extra arguments. Here the father's name goes to the box and the total from
        ' Get_Jame_Naghd goes to S_Mande.
        xtxtAdd.Text = ESH_Data.Find_Dual_Data(Me, "Select Name_Father,dbo.Get_Jame_Naghd(" & Z_Bimar.Name_Code & ",'" & Z_Bimar.Name_Table & "') From " & Z_Bimar.Name_Table & " Where " & Z_Bimar.Name_Code & " = " & Val(Z_Bimar.ID), S_Mande, )


        ' Shows the latest entry by Date_NP with IS_Pardakht = 1. The next query does the same for
        ' IS_Pardakht = 0.
        xTXTCode.Text = ESH_Data.Find_Dual_Data(Me, "Select Top 1 Code_NP,Date_NP,Price From N_Naghd Where IS_Pardakht = 1 AND " & Z_Bimar.Name_Code & " =" & Val(Z_Bimar.ID) & " Order By Date_NP Desc", S_Date, S_Price)
        xTxtDate.Text = S_Date
        xtxtPrice.z_Price = S_Price
        xTXTCode2.Text = ESH_Data.Find_Dual_Data(Me, "Select Top 1 Code_NP,Date_NP,Price From N_Naghd Where IS_Pardakht = 0 AND " & Z_Bimar.Name_Code & " =" & Val(Z_Bimar.ID) & " Order By Date_NP Desc", S_Date2, S_Price2)
        xTxtDate2.Text = S_Date2
        xtxtPrice2.z_Price = S_Price2

        xTxtMande.z_Price = S_Mande

    End Sub


End Class
