' Stand-in for ESH.Tools.Z_List, the library's multi-pick box: its "..." button lists the values of one
' SUB_Child category (Noe_SC; or the users when IS_User_List, or the rows of SH_SQL) with check marks;
' ID is the comma list of the picked codes (ID("") the same list in brackets, to follow IN), ID_Full
' their names as shown.
Imports System.Data.SqlClient

Namespace ESH.Tools

    Public Class Z_List
        Inherits UserControl

        Private ReadOnly Lbl As New Label
        Private ReadOnly Box As New System.Windows.Forms.TextBox
        Private WithEvents Cmd As New Button
        Private _ID As String = ""

        Public Sub New()
            Lbl.AutoSize = True
            Lbl.Dock = DockStyle.Right
            Cmd.Text = "..."
            Cmd.Width = 30
            Cmd.Dock = DockStyle.Left
            Box.ReadOnly = True
            Box.Dock = DockStyle.Fill
            Controls.Add(Box)
            Controls.Add(Cmd)
            Controls.Add(Lbl)
        End Sub

        Public Property Caption As String
            Get
                Return Lbl.Text
            End Get
            Set(ByVal v As String)
                Lbl.Text = v
            End Set
        End Property

        Public Property Caption_Visible As Boolean
            Get
                Return Lbl.Visible
            End Get
            Set(ByVal v As Boolean)
                Lbl.Visible = v
            End Set
        End Property

        ''' <summary>The SUB_Child category listed.</summary>
        Public Property Noe_SC As Integer
        ''' <summary>Lists the program's users (User_Setting) instead of a category.</summary>
        Public Property IS_User_List As Boolean
        ''' <summary>When set, the list is the rows of this query (code, name) and SH_Caption titles it.</summary>
        Public Property SH_SQL As String
        Public Property SH_Caption As String

        ''' <summary>The picked codes as "1,2,3"; with an argument (any text, e.g. "") as "(1,2,3)" — "(NULL)" when none.</summary>
        Public Property ID(Optional ByVal In_List As String = Nothing) As Object
            Get
                If In_List Is Nothing Then Return _ID
                Return "(" & If(_ID = "", "NULL", _ID) & ")"
            End Get
            Set(ByVal v As Object)
                _ID = If(v Is Nothing OrElse IsDBNull(v), "", CStr(v).Trim)
                Show_Names()
            End Set
        End Property

        Public Property Value As Object
            Get
                Return _ID
            End Get
            Set(ByVal v As Object)
                ID = v
            End Set
        End Property

        ''' <summary>The names of the picked values, as the box shows them.</summary>
        Public Property ID_Full As String
            Get
                Return Box.Text
            End Get
            Set(ByVal v As String)
                Box.Text = v
            End Set
        End Property

        Private Function Items() As DataTable
            If Set_New.xData Is Nothing Then Return Nothing
            If SH_SQL <> "" Then Return Read_Table(SH_SQL)
            If IS_User_List Then Return Read_Table("Select Code_User,Name_User From User_Setting Order By Code_User")
            Return Read_Table("Select ID_SC,Name_SC From SUB_Child Where ltrim(ID_SC) Like @p0 AND ID_SC <> @p1 Order By ID_SC",
                              New SqlParameter("@p0", Noe_SC & "%"), New SqlParameter("@p1", Noe_SC))
        End Function

        Private Sub Show_Names()
            Dim Codes = _ID.Split({","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) s.Trim).ToList
            Dim Dt = If(Codes.Count = 0, Nothing, Items())
            If Dt Is Nothing Then
                Box.Text = _ID
                Return
            End If
            Box.Text = String.Join("، ", Codes.Select(Function(c) If(Dt.Rows.Cast(Of DataRow).FirstOrDefault(Function(r) r(0).ToString = c)?(1).ToString, c)))
        End Sub

        Private Sub Cmd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd.Click
            Dim Dt = Items()
            If Dt Is Nothing Then Return
            Dim Picked = _ID.Split(","c).Select(Function(s) s.Trim).ToList
            Using Dlg As New System.Windows.Forms.Form, Lst As New CheckedListBox, Ok As New Button
                Dlg.Text = If(SH_Caption <> "", SH_Caption, Caption)
                Dlg.RightToLeft = RightToLeft.Yes
                Dlg.StartPosition = FormStartPosition.CenterParent
                Dlg.Size = New Size(320, 420)
                Lst.Dock = DockStyle.Fill
                Lst.CheckOnClick = True
                Ok.Text = "تایید"
                Ok.Dock = DockStyle.Bottom
                Ok.DialogResult = DialogResult.OK
                Dlg.Controls.Add(Lst)
                Dlg.Controls.Add(Ok)
                Dlg.AcceptButton = Ok
                For Each r As DataRow In Dt.Rows
                    Lst.Items.Add(r(1).ToString, Picked.Contains(r(0).ToString))
                Next
                If Dlg.ShowDialog(Me) <> DialogResult.OK Then Return
                ID = String.Join(",", Lst.CheckedIndices.Cast(Of Integer).Select(Function(i) Dt.Rows(i)(0).ToString))
            End Using
        End Sub
    End Class

End Namespace
