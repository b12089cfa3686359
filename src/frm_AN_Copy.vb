Imports System.Data.SqlClient

''' <summary>
''' The carbon copies of a letter: the rows of the letter's work table (made by frm_AN_Recive /
''' frm_AN_Send, copied into AN_Copy when the letter is saved), added and edited through
''' frm_AN_Copy_Dtl, to a contact (Code_TC) or to a member of staff (Code_User).
''' </summary>
Public Class frm_AN_Copy

    Private TMP_Ronevesht As String

    Public Sub New(ByVal TMP_Ronevesht As String)
        Me.TMP_Ronevesht = TMP_Ronevesht
        InitializeComponent()
        MSH.xCon = ESH_Data.Con
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SMA()
    End Sub

    Public Sub SMA()
        MSH.Initialize("Select Code_ANC,isnull(Code_User,0) as Code_User,dbo.Get_Name_Contact(Code_TC) as [مخاطب],dbo.Get_Name_User(Code_User) as [پرسنل],Matn_ANC as [توضیحات] From " & TMP_Ronevesht & " Order By Code_ANC")
        MSH.Columns("Code_ANC").Visible = False
        MSH.Columns("Code_User").Visible = False
        MSH.Grid.GroupByBoxVisible = False
    End Sub

    ''' <summary>A copy to a contact (CmdNew) or to a member of staff (CmdNewUser).</summary>
    Public Sub CmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdNew.Click, CmdNewUser.Click
        MDL_Form_Load(Me, New frm_AN_Copy_Dtl(TMP_Ronevesht, sender Is CmdNewUser, 0), False)
        SMA()
    End Sub

    Public Sub CmdSEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSEdit.Click, MSH.DoubleClick
        If MSH.RowCount = 0 OrElse MSH.CurrentRowIndex < 0 Then Exit Sub
        MDL_Form_Load(Me, New frm_AN_Copy_Dtl(TMP_Ronevesht, Val(MSH.CurrentDataRow("Code_User")) > 0, Val(MSH.CurrentDataRow("Code_ANC"))), False)
        SMA()
    End Sub

    Public Sub CmdSDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSDelete.Click
        If MSH.RowCount = 0 OrElse MSH.CurrentRowIndex < 0 Then Exit Sub
        If ESH_Error.MDL_MsgBox("ردیف انتخاب شده حذف شود؟", ESH.Error.ESH_Error.Noe_Msgbox.YesNo, Me.Text, ESH.Error.ESH_Error.Noe_Button._1) <> MsgBoxResult.Yes Then Exit Sub
        Dim Cmd As New SqlCommand("Delete From " & TMP_Ronevesht & " Where Code_ANC = @ID", ESH_Data.Con)
        Cmd.Parameters.Add("@ID", SqlDbType.Int).Value = Val(MSH.CurrentDataRow("Code_ANC"))
        If ESH_Data._Save_Command(Me, Cmd) Then SMA()
    End Sub

    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

End Class
