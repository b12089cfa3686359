' Stand-in for ESH.Tools.ESHDataGridView, the library's list grid: Initialize fills a Janus GridEX (Grid)
' from a query on xCon; money columns get thousands separators and, with Is_Sum, a totals line; a top
' toolbar (_ToolBar) holds the find box, refresh, the archive-column toggle (BGN) and the row count.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX

Namespace ESH.Tools

    Public Class ESHDataGridView
        Inherits UserControl

        Private ReadOnly _Grid As New GridEX
        Private ReadOnly Tools As New ToolStrip
        Private ReadOnly Lbl_Find As New ToolStripLabel("جستجو:")
        Private WithEvents Find_Box As New ToolStripTextBox
        Private WithEvents Cmd_Next As New ToolStripButton("بعدی")
        Private WithEvents Cmd_Refresh As New ToolStripButton("بازخوانی")
        Private WithEvents _BGN As New ToolStripButton("بایگانی") With {.CheckOnClick = True, .Checked = True}
        Private ReadOnly Lbl_Count As New ToolStripLabel
        Private ReadOnly Lbl_Total As New Label
        Private Last_Init As Action
        Private Sum_Columns As New List(Of Integer)
        Private ReadOnly Aggregates As New Dictionary(Of Integer, AggregateFunction)
        Private Show_Sum As Boolean
        Private _Toolbar_Expand As Boolean = True
        Private Base_Filter As String = ""

        Public Sub New()
            _Grid.Dock = DockStyle.Fill
            Tools.Dock = DockStyle.Top
            Tools.GripStyle = ToolStripGripStyle.Hidden
            Tools.Items.AddRange({Lbl_Find, Find_Box, Cmd_Next, Cmd_Refresh, _BGN, Lbl_Count})
            Lbl_Total.Dock = DockStyle.Bottom
            Lbl_Total.Height = 22
            Lbl_Total.Visible = False
            Controls.Add(_Grid)
            Controls.Add(Tools)
            Controls.Add(Lbl_Total)
            AddHandler _Grid.View.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler _Grid.View.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler _Grid.View.DataBindingComplete, Sub() Show_Totals()
        End Sub

        Public Property xCon As SqlConnection
        Public ReadOnly Property Grid As GridEX
            Get
                Return _Grid
            End Get
        End Property
        Public ReadOnly Property _ToolBar As ToolStrip
            Get
                Return Tools
            End Get
        End Property
        ''' <summary>The toolbar toggle that shows or hides a BGN (archive flag) column.</summary>
        Public ReadOnly Property BGN As ToolStripButton
            Get
                Return _BGN
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return _Grid.DataSource
            End Get
            Set(ByVal v As Object)
                _Grid.DataSource = v
            End Set
        End Property

        Public Property RowHeaders As InheritableBoolean
            Get
                Return _Grid.RowHeaders
            End Get
            Set(ByVal v As InheritableBoolean)
                _Grid.RowHeaders = v
            End Set
        End Property

        Public Property VisualStyle As VisualStyle
            Get
                Return _Grid.VisualStyle
            End Get
            Set(ByVal v As VisualStyle)
                _Grid.VisualStyle = v
            End Set
        End Property

        Public Property Visible_Top_Tools As Boolean
            Get
                Return Tools.Visible
            End Get
            Set(ByVal v As Boolean)
                Tools.Visible = v
            End Set
        End Property

        ''' <summary>True: the toolbar shows all its buttons; False: only the find box and the row count.</summary>
        Public Property Toolbar_Expand As Boolean
            Get
                Return _Toolbar_Expand
            End Get
            Set(ByVal v As Boolean)
                _Toolbar_Expand = v
                Cmd_Refresh.Visible = v
                _BGN.Visible = v
            End Set
        End Property

        Public Property Find_Visible As Boolean
            Get
                Return Find_Box.Visible
            End Get
            Set(ByVal v As Boolean)
                Find_Box.Visible = v
                Lbl_Find.Visible = v
                Cmd_Next.Visible = v
            End Set
        End Property

        Public Property Find_text As String
            Get
                Return Find_Box.Text
            End Get
            Set(ByVal v As String)
                Find_Box.Text = v
            End Set
        End Property

        Public ReadOnly Property Columns(ByVal Name As String) As DataGridViewColumn
            Get
                Return _Grid.View.Columns(Name)
            End Get
        End Property

        Public ReadOnly Property Rows As DataGridViewRow()
            Get
                Return _Grid.View.Rows.Cast(Of DataGridViewRow).ToArray
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return _Grid.View.Rows.Count
            End Get
        End Property

        ''' <summary>A cell of the current row, by column position or name (Nothing when no row is current).</summary>
        Public ReadOnly Property CurrentDataRow(ByVal Column As Object) As Object
            Get
                Dim r = _Grid.View.CurrentRow
                If r Is Nothing Then Return Nothing
                Dim c = If(TypeOf Column Is String, r.Cells(CStr(Column)), r.Cells(CInt(Column)))
                Return c.Value
            End Get
        End Property

        Public Property CurrentRowIndex As Integer
            Get
                Return If(_Grid.View.CurrentRow Is Nothing, -1, _Grid.View.CurrentRow.Index)
            End Get
            Set(ByVal v As Integer)
                Dim Col = _Grid.View.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.Visible)
                If v >= 0 AndAlso v < _Grid.View.Rows.Count AndAlso Col IsNot Nothing Then _Grid.View.CurrentCell = _Grid.View.Rows(v).Cells(Col.Index)
            End Set
        End Property

        ''' <summary>The same as CurrentRowIndex: the chosen row.</summary>
        Public Property SelectedIndex As Integer
            Get
                Return CurrentRowIndex
            End Get
            Set(ByVal v As Integer)
                CurrentRowIndex = v
            End Set
        End Property

        ''' <summary>
        ''' Fills the grid with the rows of Sql on xCon. Sum_Cols, Sum_Cols2, Sum_Cols3 are comma lists of column
        ''' positions holding money (shown with thousands separators; totalled below the grid when Is_Sum).
        ''' Sort_Col (-1: none) sorts by that position, Params are SqlParameters of Sql, Filter a row filter.
        ''' </summary>
        Public Sub Initialize(ByVal Sql As String, Optional ByVal Is_Sum As Boolean = False, Optional ByVal Sum_Cols As String = "",
                              Optional ByVal Sum_Cols2 As String = "", Optional ByVal Sum_Cols3 As String = "", Optional ByVal Sort_Col As Integer = -1,
                              Optional ByVal Params As Object = Nothing, Optional ByVal Filter As String = "")
            Last_Init = Sub() Initialize(Sql, Is_Sum, Sum_Cols, Sum_Cols2, Sum_Cols3, Sort_Col, Params, Filter)
            Dim Dt As New DataTable
            Try
                Using Cmd As New SqlCommand(Sql, If(xCon, Set_New.xData?.Con)), Da As New SqlDataAdapter(Cmd)
                    If Params IsNot Nothing Then
                        For Each p As SqlParameter In Params
                            Cmd.Parameters.Add(p)
                        Next
                    End If
                    Da.Fill(Dt)
                    Cmd.Parameters.Clear()
                End Using
            Catch ex As Exception
                Show_Error(ex)
            End Try
            Show_Sum = Is_Sum
            Sum_Columns = (Sum_Cols & "," & Sum_Cols2 & "," & Sum_Cols3).Split(","c).Where(Function(s) s.Trim <> "").Select(Function(s) CInt(Val(s))).ToList
            Aggregates.Clear()
            Base_Filter = Filter
            If Sort_Col >= 0 AndAlso Sort_Col < Dt.Columns.Count Then Dt.DefaultView.Sort = "[" & Dt.Columns(Sort_Col).ColumnName & "]"
            _Grid.DataSource = Dt
            Apply_Find()
            For Each i In Sum_Columns.Where(Function(x) x < _Grid.View.Columns.Count)
                _Grid.View.Columns(i).DefaultCellStyle.Format = "#,0"
                _Grid.View.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next
            If _Grid.View.Columns.Contains("BGN") Then _Grid.View.Columns("BGN").Visible = _BGN.Checked
            AddHandler Dt.DefaultView.ListChanged, Sub() Show_Totals()
            Show_Totals()
        End Sub

        ''' <summary>Widths of the columns in order, from a comma list; Captions (a comma list) renames their headers.</summary>
        Public Sub Resize_Grid(ByVal Widths As String, Optional ByVal Captions As String = "")
            Dim w = Widths.Split(","c), c = If(Captions, "").Split(","c)
            For i = 0 To _Grid.View.Columns.Count - 1
                If i < w.Length AndAlso Val(w(i)) > 0 Then _Grid.View.Columns(i).Width = CInt(Val(w(i)))
                If Captions <> "" AndAlso i < c.Length AndAlso c(i).Trim <> "" Then _Grid.View.Columns(i).HeaderText = c(i).Trim
            Next
        End Sub

        ''' <summary>Shows column Column in the font Font_Name, with its Aggregate (count, sum …) in the totals line.</summary>
        Public Sub Format_Number(ByVal Column As Integer, ByVal Font_Name As String, ByVal Aggregate As AggregateFunction, Optional ByVal Format As Object = Nothing)
            If Column >= _Grid.View.Columns.Count Then Return
            With _Grid.View.Columns(Column).DefaultCellStyle
                .Font = New Font(Font_Name, _Grid.View.Font.Size)
                If Format IsNot Nothing Then .Format = CStr(Format)
            End With
            Aggregates(Column) = Aggregate
            Show_Totals()
        End Sub

        Private Sub Show_Totals()
            Dim View = _Grid.View
            Lbl_Count.Text = "تعداد: " & View.Rows.Count
            Dim Parts As New List(Of String)
            Dim Cols = Aggregates.Keys.ToList
            If Show_Sum Then Cols.AddRange(Sum_Columns.Where(Function(i) Not Aggregates.ContainsKey(i)))
            For Each i In Cols.Where(Function(x) x < View.Columns.Count)
                Dim Agg = If(Aggregates.ContainsKey(i), Aggregates(i), AggregateFunction.Sum)
                If Agg = AggregateFunction.None Then Continue For
                Dim Vals = View.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(i).Value).Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v)).ToList
                Dim Nums = Vals.Select(Function(v) Val(v.ToString)).ToList
                Dim Result As Double
                Select Case Agg
                    Case AggregateFunction.Count : Result = Vals.Count
                    Case AggregateFunction.Sum : Result = Nums.Sum
                    Case AggregateFunction.Average : Result = If(Nums.Count = 0, 0, Nums.Average)
                    Case AggregateFunction.Max : Result = If(Nums.Count = 0, 0, Nums.Max)
                    Case AggregateFunction.Min : Result = If(Nums.Count = 0, 0, Nums.Min)
                End Select
                Dim Name = {"", "تعداد", "جمع", "میانگین", "بیشترین", "کمترین"}(Agg)
                Parts.Add(Name & " " & View.Columns(i).HeaderText & ": " & Result.ToString("#,0.##"))
            Next
            Lbl_Total.Text = String.Join("   |   ", Parts)
            Lbl_Total.Visible = Parts.Count > 0
        End Sub

        ''' <summary>Moves to the next row (after the current one, wrapping round) that has the find text in any cell.</summary>
        Private Sub Find_Next()
            Dim View = _Grid.View, s = Find_Box.Text.Trim
            If s = "" OrElse View.Rows.Count = 0 Then Return
            Dim Start = CurrentRowIndex
            For k = 1 To View.Rows.Count
                Dim i = (Start + k) Mod View.Rows.Count
                If View.Rows(i).Cells.Cast(Of DataGridViewCell).Any(Function(c) If(c.FormattedValue, "").ToString.Contains(s)) Then
                    CurrentRowIndex = i
                    Return
                End If
            Next
        End Sub

        ''' <summary>Shows only the rows that have the find text in one of their values (and pass the Initialize filter).</summary>
        Private Sub Apply_Find()
            Dim Dt = TryCast(_Grid.DataSource, DataTable)
            If Dt Is Nothing Then Return
            Dim s = Find_Box.Text.Trim, Filter = Base_Filter
            If s <> "" Then
                Dim Like_s = "'*" & System.Text.RegularExpressions.Regex.Replace(s.Replace("'", "''"), "[\*%\[\]]", "[$0]") & "*'"
                Dim Find = String.Join(" OR ", Dt.Columns.Cast(Of DataColumn).Select(Function(c) "Convert([" & c.ColumnName.Replace("]", "\]") & "], 'System.String') LIKE " & Like_s))
                Filter = If(Filter = "", Find, "(" & Filter & ") AND (" & Find & ")")
            End If
            Dt.DefaultView.RowFilter = Filter
        End Sub

        Private Sub Find_Box_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Find_Box.TextChanged
            Apply_Find()
        End Sub

        Private Sub Find_Box_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Find_Box.KeyDown
            If e.KeyCode = Keys.Enter Then Find_Next() : e.SuppressKeyPress = True
        End Sub

        Private Sub Cmd_Next_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Next.Click
            Find_Next()
        End Sub

        Private Sub Cmd_Refresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Refresh.Click
            If Last_Init IsNot Nothing Then Last_Init()
        End Sub

        Private Sub BGN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _BGN.Click
            If _Grid.View.Columns.Contains("BGN") Then _Grid.View.Columns("BGN").Visible = _BGN.Checked
        End Sub
    End Class

End Namespace
