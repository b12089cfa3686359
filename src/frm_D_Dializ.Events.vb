Imports System.Data.SqlClient

Partial Public Class frm_D_Dializ
    Inherits ESH.Tools.Form

    ''' <summary>
    ''' Zero or below opens an empty session; a positive code is loaded in Frm_Load.
    ''' </summary>
    Public Sub New(ByVal TableCode As Long)
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        MSH.xCon = ESH_Data.Con
        MSH.ContextMenuStrip = CMS
        ' BGN is stored as the item position + 1 (S_Data, L_data).
        CMC_BGN.Items.AddRange(New Object() {"عادی", "برگشتی"})
        CMC_BGN.SelectedIndex = 0
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only level 3 and the administrator may change the status (L_data shows the stored one to them).
        Select Case ESH_User.z_User.Level_User
            Case ESH_Public.User.ZS_User_Levle.Level_3, ESH_Public.User.ZS_User_Levle.Admin
            Case Else
                CMC_BGN.Enabled = False
        End Select
        ' The supplies are edited in a work table (ID_Kala is the key frm_D_Kala_Dtl edits by); S_Data
        ' copies it into D_Kala_Dtl.
        Name_TMP_Data = ESH_Public.Get_TMP_Name(Name, True)
        If Not ESH_Data.Sql_Command(Me, "CREATE TABLE " & Name_TMP_Data & " (ID_Kala int IDENTITY(1,1) NOT NULL,Code_Kala int NOT NULL,Value int NULL,Matn_Ka varchar(50) NULL,Price bigint NULL) ON [PRIMARY]", True) Then Exit Sub
        ' The default sets of V_Dializ_Kala, in the order of their Noe (cmbUser uses the position).
        Dim DS As New DataSet
        If ESH_Data.Open_Data(Me, DS, "Select Distinct Noe,Name_Noe From V_Dializ_Kala Order By Noe", Nothing, "DB") Then
            For Each R As DataRow In DS.Tables("DB").Rows
                cmbUser.Items.Add(R("Name_Noe"))
            Next
        End If
        If Val(TableCode) > 0 Then
            L_data()
            ' L_data's RadioButton3.Select() checks the free-price choice only when the shown form focuses it.
            If Z_Price_A.z_Price > 0 Then RadioButton3.Checked = True
            Dim Cmd As New SqlCommand("INSERT INTO " & Name_TMP_Data & " (Code_Kala,Value,Matn_Ka) Select Code_Kala,Value,Matn_Ka From D_Kala_Dtl Where Code_Dializ = @Code", ESH_Data.Con)
            Cmd.Parameters.Add("@Code", SqlDbType.Int).Value = Val(TableCode)
            ESH_Data._Save_Command(Me, Cmd)
            SMA()
        Else
            txtCode.Text = ESH_Data.Max_Data(Me, "D_Dializ", "Code_Dializ", 1)
            ' Choosing the first default set fills the work table and the grid (cmbUser_SelectedIndexChanged).
            If cmbUser.Items.Count > 0 Then cmbUser.SelectedIndex = 0 Else SMA()
        End If
        txtCode.Focus()
    End Sub

    Private Sub Frm_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Name_TMP_Data <> "" Then ESH_Data.Sql_Command(Me, "Del_Filde '" & Name_TMP_Data & "'")
    End Sub

    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>Refills the supply grid from the work table.</summary>
    Public Sub SMA()
        MSH.Initialize("Select ID_Kala,Code_Kala as [کد],(Select Name_Kala From D_Kala Where D_Kala.Code_Kala = T.Code_Kala) as [نام کالا],Value as [مقدار],Matn_Ka as [توضیحات] From " & Name_TMP_Data & " AS T Order By ID_Kala")
        MSH.Columns("ID_Kala").Visible = False
        MSH.Grid.GroupByBoxVisible = False
    End Sub

    Public Sub CmdSNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSNew.Click, TMI_New.Click
        ' frm_D_Kala_Dtl calls SMA of its owner after each line it saves.
        MDL_Form_Load(Me, New frm_D_Kala_Dtl(Name_TMP_Data, False, 0), False)
    End Sub

    Public Sub CmdSEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSEdit.Click, TMI_Edit.Click, MSH.DoubleClick
        If MSH.RowCount = 0 OrElse MSH.CurrentRowIndex < 0 Then Exit Sub
        MDL_Form_Load(Me, New frm_D_Kala_Dtl(Name_TMP_Data, False, Val(MSH.CurrentDataRow("ID_Kala"))), False)
    End Sub

    Public Sub CmdSDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSDelete.Click, TMI_Delet.Click
        If MSH.RowCount = 0 OrElse MSH.CurrentRowIndex < 0 Then Exit Sub
        If ESH_Error.MDL_MsgBox("ردیف انتخاب شده حذف شود؟", ESH.Error.ESH_Error.Noe_Msgbox.YesNo, Me.Text, ESH.Error.ESH_Error.Noe_Button._1) <> MsgBoxResult.Yes Then Exit Sub
        Dim Cmd As New SqlCommand("Delete From " & Name_TMP_Data & " Where ID_Kala = @ID", ESH_Data.Con)
        Cmd.Parameters.Add("@ID", SqlDbType.Int).Value = Val(MSH.CurrentDataRow("ID_Kala"))
        If ESH_Data._Save_Command(Me, Cmd) Then SMA()
    End Sub

    Private Sub MSH_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MSH.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : CmdSEdit_Click(CmdSEdit, Nothing)
            Case Keys.Delete : CmdSDelete_Click(CmdSDelete, Nothing)
        End Select
    End Sub

    ''' <summary>بیمه (insurance) asks for the insurer; آزاد (free) for the amount instead.</summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged, RadioButton3.CheckedChanged
        Z_SL_Bime.Enabled = RadioButton2.Checked
        Z_SL_Khas.Enabled = RadioButton2.Checked
        txtBime.Enabled = RadioButton2.Checked
        Z_Price_A.Enabled = RadioButton3.Checked
    End Sub

    Private Sub RadioButton2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioButton2.KeyPress, RadioButton3.KeyPress
        If e.KeyChar <> ChrW(13) Then Exit Sub
        e.Handled = True
        sender.Checked = True
        If sender Is RadioButton2 Then Z_SL_Bime.Focus() Else Z_Price_A.Focus()
    End Sub

    Private Sub Z_Price_A_Z_KeyLost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Price_A.Z_KeyLost
        txt_CCC.Focus()
    End Sub

    ''' <summary>Shows the patient's last other session (آخرین دیالیز) and his sessions in this session's month.</summary>
    Private Sub Z_Bimar_Z_Change(ByVal sender As Object) Handles Z_Bimar.Z_Change
        txt_X_Noe.Text = "" : txt_X_Date.Text = "" : txt_X_Num.Text = "" : txt_X_Mah.Text = ""
        If Val(Z_Bimar.ID) = 0 Then Exit Sub
        Dim dt As DataTable = Z_Select.Get_Table(Me, "Select Top 1 dbo.Get_Child(Code_SL_Khas),Date_Dializ,Code_Bime From D_Dializ Where Code_TM = @p0 AND Code_Dializ <> @p1 Order By Date_Dializ Desc,Code_Dializ Desc", Val(Z_Bimar.ID), Val(TableCode))
        If dt.Rows.Count > 0 Then
            txt_X_Noe.Text = ESH_Public.Null_Load(dt.Rows(0)(0))
            txt_X_Date.Text = ESH_Public.Null_Load(dt.Rows(0)(1))
            txt_X_Num.Text = ESH_Public.Null_Load(dt.Rows(0)(2))
        End If
        dt = Z_Select.Get_Table(Me, "Select Count(*) From D_Dializ Where Code_TM = @p0 AND Left(Date_Dializ,7) = @p1", Val(Z_Bimar.ID), Mid(Z_Date1.Text, 1, 7))
        If dt.Rows.Count > 0 Then txt_X_Mah.Text = dt.Rows(0)(0)
    End Sub

    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Checked in tab order; the tab of the first empty field is shown.
        If Not txtCode.Check_Validate Then
            TabControl1.SelectedTab = TP_1
        ElseIf Not Z_Doctor.Check_Validate Then
            TabControl1.SelectedTab = TP_1
        ElseIf Not Z_SL_Nurse.Check_Validate Then
            TabControl1.SelectedTab = TP_1
        ElseIf Not Z_SL_Nurse_S.Check_Validate Then
            TabControl1.SelectedTab = TP_1
        ElseIf Not Z_Bimar.Check_Validate Then
            TabControl1.SelectedTab = TP_1
        ElseIf RadioButton2.Checked AndAlso Not Z_SL_Bime.Check_Validate Then
            TabControl1.SelectedTab = TP_1
        ElseIf RadioButton2.Checked AndAlso Not Z_SL_Khas.Check_Validate Then
            TabControl1.SelectedTab = TP_1
        ElseIf RadioButton3.Checked AndAlso Not Z_Price_A.Check_Validate Then
            TabControl1.SelectedTab = TP_1
        ElseIf Not txt_CCC.Check_Validate Then
            TabControl1.SelectedTab = TP_1
        ElseIf Not Z_Shift.Check_Validate Then
            TabControl1.SelectedTab = TP_1
        ElseIf Not txtTakht.Check_Validate Then
            TabControl1.SelectedTab = TP_1
        ElseIf Not Z_SL_Ragh.Check_Validate Then
            TabControl1.SelectedTab = TP_Alaem
        ElseIf Not Z_SL_Safi.Check_Validate Then
            TabControl1.SelectedTab = TP_Dast
        ElseIf Not Z_SL_Mahlol.Check_Validate Then
            TabControl1.SelectedTab = TP_Dast
        ElseIf S_Data() Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

End Class
