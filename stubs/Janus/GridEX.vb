' Stand-in for Janus.Windows.GridEX (Janus Systems' GridEX grid control): a grid on a DataGridView with the
' members the program and the library's ESHDataGridView use: data binding, row headers, visual style,
' the automatic filter row (FilterMode, FilterRow.Cells(i).Column.FilterEditType) and GroupByBoxVisible.
Namespace Janus.Windows.GridEX

    Public Enum InheritableBoolean
        [False] = 0
        [True] = 1
        [Default] = 2
    End Enum

    Public Enum VisualStyle
        Standard = 0
        VS2005 = 1
        Office2003 = 2
        Office2007 = 3
    End Enum

    Public Enum FilterMode
        None = 0
        Automatic = 1
    End Enum

    ''' <summary>How a filter cell is edited: typed text (matched anywhere in the value) or a pick from the column's values.</summary>
    Public Enum FilterEditType
        NoEdit = 0
        TextBox = 1
        Combo = 2
        DropDownList = 3
    End Enum

    ''' <summary>
    ''' Only declared: nothing in this stub computes totals, whereas Janus' GridEX can show
    ''' aggregates in a total row.
    ''' </summary>
    Public Enum AggregateFunction
        None = 0
        Count = 1
        Sum = 2
        Average = 3
        Max = 4
        Min = 5
    End Enum

    Public Class GridEX
        Inherits UserControl

        Public ReadOnly View As New DataGridView
        Private ReadOnly FilterPanel As New Panel
        Private _FilterMode As FilterMode = FilterMode.Automatic
        Private _RowHeaders As InheritableBoolean = InheritableBoolean.Default
        Private _VisualStyle As VisualStyle = VisualStyle.Office2007
        Private _FilterRow As GridEXRow

        Public Sub New()
            View.Dock = DockStyle.Fill
            View.AllowUserToAddRows = False
            View.AllowUserToDeleteRows = False
            View.ReadOnly = True
            View.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            View.MultiSelect = False
            View.BackgroundColor = Color.White
            FilterPanel.Dock = DockStyle.Top
            FilterPanel.Height = 24
            Controls.Add(View)
            Controls.Add(FilterPanel)
            AddHandler View.DataBindingComplete, Sub() Build_Filter()
            AddHandler View.ColumnWidthChanged, Sub() Place_Filter()
            AddHandler View.Scroll, Sub() Place_Filter()
            AddHandler View.Resize, Sub() Place_Filter()
            Apply_Style()
        End Sub

        ''' <summary>The box above the grid where columns are dragged to group rows; no grouping is offered here, so it stays hidden.</summary>
        Public Property GroupByBoxVisible As Boolean

        Public Property DataSource As Object
            Get
                Return View.DataSource
            End Get
            Set(value As Object)
                View.DataSource = value
                Build_Filter()
            End Set
        End Property

        Public Property FilterMode As FilterMode
            Get
                Return _FilterMode
            End Get
            Set(value As FilterMode)
                _FilterMode = value
                Build_Filter()
            End Set
        End Property

        Public ReadOnly Property FilterRow As GridEXRow
            Get
                Return _FilterRow
            End Get
        End Property

        Public Property RowHeaders As InheritableBoolean
            Get
                Return _RowHeaders
            End Get
            Set(value As InheritableBoolean)
                _RowHeaders = value
                View.RowHeadersVisible = value <> InheritableBoolean.False
            End Set
        End Property

        Public Property VisualStyle As VisualStyle
            Get
                Return _VisualStyle
            End Get
            Set(value As VisualStyle)
                _VisualStyle = value
                Apply_Style()
            End Set
        End Property

        Private Sub Apply_Style()
            ' Office styles draw flat blue headers and alternate row shading; Standard keeps the system look.
            View.EnableHeadersVisualStyles = (_VisualStyle = VisualStyle.Standard)
            If _VisualStyle = VisualStyle.Standard Then
                View.AlternatingRowsDefaultCellStyle.BackColor = Color.Empty
            Else
                View.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(213, 228, 242)
                View.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(240, 245, 250)
            End If
        End Sub

        Private ReadOnly Property Table_View As DataView
            Get
                If TypeOf View.DataSource Is DataTable Then Return CType(View.DataSource, DataTable).DefaultView
                Return TryCast(View.DataSource, DataView)
            End Get
        End Property

        Private Sub Build_Filter()
            FilterPanel.Controls.Clear()
            Dim Cells As New List(Of GridEXCell)
            For Each col As DataGridViewColumn In View.Columns
                Cells.Add(New GridEXCell(New GridEXColumn(Me, col)))
            Next
            _FilterRow = New GridEXRow(Cells)
            ' The filter editors appear only when the source is a DataTable or DataView. They sit
            ' in a separate strip above the grid rather than in a filter row inside the grid as in
            ' Janus' GridEX.
            FilterPanel.Visible = _FilterMode = FilterMode.Automatic AndAlso Table_View IsNot Nothing
            For Each c In Cells
                c.Column.Make_Editor()
            Next
            Place_Filter()
        End Sub

        Friend Sub Place_Filter()
            If _FilterRow Is Nothing Then Return
            For Each c In _FilterRow.Cells
                Dim ed = c.Column.Editor
                If ed Is Nothing Then Continue For
                Dim r = View.GetColumnDisplayRectangle(c.Column.Column.Index, False)
                ed.Visible = r.Width > 0 AndAlso c.Column.Column.Visible
                ed.SetBounds(r.X, 1, r.Width, FilterPanel.Height - 2)
            Next
        End Sub

        Friend Sub Add_Editor(ed As Control)
            FilterPanel.Controls.Add(ed)
        End Sub

        ''' <summary>Shows only the rows whose values match every filled filter cell.</summary>
        Friend Sub Apply_Filter()
            Dim dv = Table_View
            If dv Is Nothing OrElse _FilterRow Is Nothing Then Return
            Dim Parts As New List(Of String)
            For Each c In _FilterRow.Cells
                Dim col = c.Column
                If col.Editor Is Nothing OrElse col.Editor.Text = "" Then Continue For
                Dim Val_Text = col.Editor.Text.Replace("'", "''")
                Dim Expr = "Convert([" & col.Column.DataPropertyName.Replace("]", "\]") & "], 'System.String')"
                If col.FilterEditType = FilterEditType.DropDownList Then
                    Parts.Add(Expr & " = '" & Val_Text & "'")
                Else
                    Val_Text = String.Concat(Val_Text.Select(Function(ch) If("[]*%".Contains(ch), "[" & ch & "]", ch.ToString)))
                    Parts.Add(Expr & " LIKE '%" & Val_Text & "%'")
                End If
            Next
            dv.RowFilter = String.Join(" AND ", Parts)
        End Sub

        Friend Function Column_Values(col As DataGridViewColumn) As String()
            Dim dv = Table_View
            If dv Is Nothing OrElse col.DataPropertyName = "" Then Return New String() {}
            Return dv.Table.Rows.Cast(Of DataRow)().Select(Function(r) r(col.DataPropertyName).ToString).Distinct().OrderBy(Function(s) s).ToArray
        End Function
    End Class

    Public Class GridEXRow
        Public ReadOnly Cells As List(Of GridEXCell)
        Friend Sub New(cells As List(Of GridEXCell))
            Me.Cells = cells
        End Sub
    End Class

    Public Class GridEXCell
        Public ReadOnly Column As GridEXColumn
        Friend Sub New(column As GridEXColumn)
            Me.Column = column
        End Sub
    End Class

    Public Class GridEXColumn
        Private ReadOnly Grid As GridEX
        Public ReadOnly Column As DataGridViewColumn
        Friend Editor As Control
        Private _FilterEditType As FilterEditType = FilterEditType.TextBox

        Friend Sub New(grid As GridEX, column As DataGridViewColumn)
            Me.Grid = grid
            Me.Column = column
        End Sub

        Public Property FilterEditType As FilterEditType
            Get
                Return _FilterEditType
            End Get
            Set(value As FilterEditType)
                _FilterEditType = value
                Make_Editor()
                Grid.Place_Filter()
                Grid.Apply_Filter()
            End Set
        End Property

        Friend Sub Make_Editor()
            If Editor IsNot Nothing Then Editor.Dispose()
            Editor = Nothing
            Select Case _FilterEditType
                Case FilterEditType.NoEdit
                    Return
                Case FilterEditType.DropDownList, FilterEditType.Combo
                    Dim cb As New System.Windows.Forms.ComboBox
                    cb.DropDownStyle = If(_FilterEditType = FilterEditType.Combo, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
                    cb.Items.Add("")
                    cb.Items.AddRange(Grid.Column_Values(Column))
                    AddHandler cb.SelectedIndexChanged, Sub() Grid.Apply_Filter()
                    Editor = cb
                Case Else
                    Editor = New System.Windows.Forms.TextBox
            End Select
            AddHandler Editor.TextChanged, Sub() Grid.Apply_Filter()
            Grid.Add_Editor(Editor)
        End Sub
    End Class

End Namespace
