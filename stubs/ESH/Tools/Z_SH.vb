' Stand-in for ESH.Tools.Z_SH, the library's record picker: type a record's code (Name_Code of Name_Table)
' and its name (Name_Name) shows beside it, or pick it from the "..." list (its own small dialog over
' Name_Table, or over the query SQL when one is given); ID is the chosen code, Z_Change tells of a new
' choice, Check_Validate refuses an empty or unknown code.
Imports System.Data.SqlClient

Namespace ESH.Tools

    Public Class Z_SH
        Inherits UserControl

        ''' <summary>The list screen the record belongs to (kept; this picker opens its own list).</summary>
        Public Enum Noe_SMA
            D_Kala = 1
        End Enum

        Public Event Z_Change(ByVal sender As Object)

        Private ReadOnly Lbl As New Label
        Private ReadOnly Lbl_Name As New Label
        Private WithEvents Box As New System.Windows.Forms.TextBox
        Private WithEvents Cmd As New Button
        Private Found As Boolean
        Private Shown_ID As String = "0"

        Public Sub New()
            Lbl.AutoSize = True
            Lbl.Dock = DockStyle.Right
            Box.Dock = DockStyle.Right
            Box.Width = 80
            Box.RightToLeft = RightToLeft.No
            Box.Text = "0"
            Cmd.Text = "..."
            Cmd.Width = 30
            Cmd.Dock = DockStyle.Right
            Lbl_Name.Dock = DockStyle.Fill
            Lbl_Name.TextAlign = ContentAlignment.MiddleRight
            Lbl_Name.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            Controls.Add(Lbl_Name)
            Controls.Add(Cmd)
            Controls.Add(Box)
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

        Public Property IS_NextFocus As Boolean = True
        Public Property Name_Table As String
        Public Property Name_Code As String
        Public Property Name_Name As String
        Public Property Noe_Form As Noe_SMA
        Public Property NoeCode As Integer
        ''' <summary>A query for the list (its first two columns: code, name); empty for all of Name_Table.</summary>
        Public Property SQL As String

        ''' <summary>The chosen record's code ("0" for none).</summary>
        Public Property ID As Object
            Get
                Return If(Box.Text.Trim = "", "0", Box.Text.Trim)
            End Get
            Set(ByVal v As Object)
                Box.Text = If(v Is Nothing OrElse IsDBNull(v), "0", CStr(v))
                Show_Name()
            End Set
        End Property

        Public Sub Clear()
            ID = "0"
        End Sub

        Public Function Check_Validate() As Boolean
            Show_Name()
            If Found Then Return True
            Empty_Message(Me, Caption)
            Return False
        End Function

        Private Function List_Sql() As String
            If SQL <> "" Then Return SQL
            Return "Select [" & Name_Code & "],[" & Name_Name & "] From " & Name_Table
        End Function

        ''' <summary>Looks the code up, shows its name and raises Z_Change when the choice changed.</summary>
        Private Sub Show_Name()
            Dim Code = ID.ToString
            Found = False
            Lbl_Name.Text = ""
            If Val(Code) <> 0 AndAlso Name_Table <> "" AndAlso Set_New.xData IsNot Nothing Then
                Dim Dt = Read_Table("Select [" & Name_Name & "] From " & Name_Table & " Where [" & Name_Code & "] = @p0", New SqlParameter("@p0", Code))
                If Dt IsNot Nothing AndAlso Dt.Rows.Count > 0 Then
                    Found = True
                    Lbl_Name.Text = Dt.Rows(0)(0).ToString
                End If
            End If
            If Code <> Shown_ID Then
                Shown_ID = Code
                RaiseEvent Z_Change(Me)
            End If
        End Sub

        Private Sub Box_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Box.KeyPress
            If e.KeyChar <> ChrW(13) Then Return
            e.Handled = True
            Show_Name()
            If IS_NextFocus Then Next_Focus(Me)
        End Sub

        Private Sub Box_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles Box.Leave
            Show_Name()
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            Box.Focus()
        End Sub

        ''' <summary>The list dialog: typing filters the rows by name, Enter or a double click picks one.</summary>
        Private Sub Cmd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd.Click
            Dim Dt = Read_Table(List_Sql())
            If Dt Is Nothing Then Return
            Using Dlg As New System.Windows.Forms.Form, Find As New System.Windows.Forms.TextBox, Grid As New DataGridView
                Dlg.Text = Caption
                Dlg.RightToLeft = RightToLeft.Yes
                Dlg.StartPosition = FormStartPosition.CenterParent
                Dlg.Size = New Size(450, 450)
                Find.Dock = DockStyle.Top
                Grid.Dock = DockStyle.Fill
                Grid.ReadOnly = True
                Grid.AllowUserToAddRows = False
                Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                Grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                Grid.DataSource = Dt
                Dlg.Controls.Add(Grid)
                Dlg.Controls.Add(Find)
                Dim Pick = Sub()
                               If Grid.CurrentRow Is Nothing Then Return
                               ID = Grid.CurrentRow.Cells(0).Value
                               Dlg.DialogResult = DialogResult.OK
                           End Sub
                AddHandler Find.TextChanged, Sub() Dt.DefaultView.RowFilter = "Convert([" & Dt.Columns(1).ColumnName.Replace("]", "\]") & "], 'System.String') LIKE '%" &
                                                   String.Concat(Find.Text.Replace("'", "''").Select(Function(c) If("[]*%".Contains(c), "[" & c & "]", c.ToString))) & "%'"
                AddHandler Grid.CellDoubleClick, Sub() Pick()
                AddHandler Grid.KeyDown, Sub(s, k) If k.KeyCode = Keys.Enter Then k.SuppressKeyPress = True : Pick()
                AddHandler Find.KeyDown, Sub(s, k) If k.KeyCode = Keys.Enter Then k.SuppressKeyPress = True : Pick()
                Dlg.ShowDialog(Me)
            End Using
        End Sub
    End Class

End Namespace
