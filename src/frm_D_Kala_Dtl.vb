' Edits one row of a detail table whose name the caller supplies: it either loads an existing row
' by ID_Kala or starts blank. On load, L_data runs only for a positive TableCode, and a found row
' sets EditMode, so S_Data builds an UPDATE; otherwise it builds an INSERT. A successful save
' clears the inputs, resets EditMode and TableCode so further saves insert new rows, then calls
' the owner form's SMA. Choosing an item fills the unit label and may prefill the quantity.
Imports ESH.Data
Imports ESH.Tools
Imports System.Data.SqlClient

Public Class frm_D_Kala_Dtl
    Inherits ESH.Tools.Form
    ''' <summary>
    ''' ID_Kala of the row being edited; zero means a new row.
    ''' </summary>
    Private TableCode As Long
    Private TableName As String
    Private Parent_Code As Long

    ''' <summary>
    ''' True only after L_data finds a row; Empty resets it.
    ''' </summary>
    Private EditMode As Boolean = False
    '---------------------------------------------------------------------
    Sub New(ByVal TableName As String, ByVal IS_Price As Boolean, ByVal TableCode As Long)

        Parent_Code = Parent_Code
        Me.TableName = TableName
        Me.TableCode = TableCode

        InitializeComponent()

        ' CmdSave validates the price only while it is visible.
        lblPrice.Visible = IS_Price
        Z_Price.Visible = IS_Price
    End Sub

    '---------------------------------------------------------------------
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With TableCode 0 nothing is read and the form opens blank in insert mode.
        If TableCode > 0 Then L_data()
    End Sub
    '---------------------------------------------------------------------
    Sub L_data()
        On Error GoTo L0
        Dim dsPrint As New DataSet
        If Not ESH_Data.Open_Data(Me, dsPrint, "Select Code_Kala,Value,Matn_KA,Price from " & TableName & _
                        " Where ID_Kala = " & CStr(TableCode), , "DB") Then Exit Sub
        With dsPrint.Tables("DB")
            ' No matching row leaves EditMode False, so a save inserts even though TableCode was
            ' given.
            If .Rows.Count = 0 Then Exit Sub

            EditMode = True
            ' Val of the text gives 0 for a null Code_Kala.
            Z_Azmayesh_Noe.ID = Val(.Rows(0).Item("Code_Kala").ToString)
            txtMin.Text = ESH_Public.Null_Load(.Rows(0).Item("Value"))
            txtMatn.Text = .Rows(0).Item("Matn_Ka").ToString
            Z_Price.z_Price = ESH_Public.Null_Load(.Rows(0).Item("Price"))
        End With
        Exit Sub
L0:
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub
    '---------------------------------------------------------------------
    Private Function S_Data() As Boolean
        On Error GoTo L0
        Dim Sql_Text As String = ""
        If EditMode = True Then
            Sql_Text = " Update " & TableName & " Set "
            Sql_Text = Sql_Text & "  Code_Kala = " & Val(Z_Azmayesh_Noe.ID)
            Sql_Text = Sql_Text & ", Value = " & txtMin.Z_Val()
            ' Single quotes are doubled, so a'b is stored via 'a''b'.
            Sql_Text = Sql_Text & ", Matn_KA = '" & txtMatn.Text.Trim.Replace("'", "''") & "'"
            Sql_Text = Sql_Text & ", Price= " & Z_Price.z_Price
            Sql_Text = Sql_Text & "  Where ID_Kala =" & CStr(TableCode)
        Else
            Sql_Text = "Insert into " & TableName & " (Code_Kala,Value,Matn_Ka,Price) values("
            Sql_Text = Sql_Text & "  " & Val(Z_Azmayesh_Noe.ID)
            Sql_Text = Sql_Text & ", " & txtMin.Z_Val()
            Sql_Text = Sql_Text & ",'" & txtMatn.Text.Trim.Replace("'", "''") & "'"
            Sql_Text = Sql_Text & ", " & Z_Price.z_Price
            Sql_Text = Sql_Text & ")"
        End If

        ' On failure the inputs stay filled so the user can retry.
        If Not ESH_Data.Sql_Command(Me, Sql_Text) Then Return False
        Empty()

        ' Owner is typed Object, so SMA is bound at run time; an owner without it raises an error
        ' that goes to L0.
        Dim Frm As Object = Me.Owner
        Frm.SMA()
        Return True
' After the error box the function returns the default False.
L0:
        ESH_Error.Error_Box(Err, Me, "S_Data_" & Me.Text)
    End Function
    '---------------------------------------------------------------------
    Private Sub Empty()
        Z_Azmayesh_Noe.Clear()
        txtMin.Clear()
        txtMatn.Clear()
        Z_Price.Clear()
        ' Nothing for a Long is 0, so the next save inserts.
        TableCode = Nothing
        EditMode = False
    End Sub

    '---------------------------------------------------------------------

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If Not Z_Azmayesh_Noe.Check_Validate Then Exit Sub
        If Z_Price.Visible Then If Not Z_Price.Check_Validate() Then Exit Sub
        S_Data()
        Z_Azmayesh_Noe.Focus()
    End Sub

    '---------------------------------------------------------------------
    Private Sub Z_KH_DTL_Z_Change(ByVal sender As Object) Handles Z_Azmayesh_Noe.Z_Change
        Dim Num_Kala As Long
        lblVahed.Text = ESH_Data.Find_Dual_Data(Me, "Select dbo.Get_Child(Code_SL_Vahed),Num_Kala From D_Kala Where Code_Kala = " & _
                                                CStr(Val(Z_Azmayesh_Noe.ID)), Num_Kala)
        ' Only a zero quantity is replaced, so a typed value survives choosing another item.
        If txtMin.Z_Val() = 0 Then txtMin.Text = Num_Kala
    End Sub

End Class
