''' <summary>
''' Several SUB_Child values of one category (Noe_SC, or Noe_Form whose numbers are the category
''' ids), checked in a drop-down list; the box shows the checked names. ID_Full is the comma list
''' of their ID_SC, ID the comma list of their child numbers (ID_SC without the category).
''' </summary>
Public Class Z_Select_List
    Inherits UserControl
    Friend WithEvents lblCaption As New Label
    Friend WithEvents txtList As New TextBox
    Friend WithEvents cmdList As New Button
    Friend WithEvents chkList As New CheckedListBox
    ''' <summary>
    ''' The drop-down hosts chkList. It is built once in the constructor and shown under txtList by
    ''' cmdList_Click.
    ''' </summary>
    Private xDrop As New ToolStripDropDown
    Private xTable As DataTable
    ''' <summary>
    ''' Full ID_SC values, kept sorted and without duplicates. Codes not in the loaded list stay
    ''' selected but show no name.
    ''' </summary>
    Private xSel As New List(Of Long)
    Private xCat As Long
    ''' <summary>
    ''' True while the code itself changes the list or its checks, so chkList_ItemCheck leaves xSel
    ''' alone.
    ''' </summary>
    Private xSync As Boolean
    ''' <summary>
    ''' No property sets these, so unless a derived class does, the filter is empty and Enter does
    ''' not move focus.
    ''' </summary>
    Protected xFilter As String
    Protected xNextFocus As Boolean

    Public Sub New()
        lblCaption.AutoSize = True
        lblCaption.Dock = DockStyle.Right
        lblCaption.Padding = New Padding(0, 4, 0, 0)
        txtList.Dock = DockStyle.Fill
        txtList.ReadOnly = True
        cmdList.Dock = DockStyle.Left
        cmdList.Width = 24
        cmdList.Text = "..."
        cmdList.TabStop = False
        Controls.Add(txtList)
        Controls.Add(cmdList)
        Controls.Add(lblCaption)
        chkList.CheckOnClick = True
        chkList.Size = New Size(250, 200)
        Dim h As New ToolStripControlHost(chkList)
        h.AutoSize = False
        h.Size = chkList.Size
        xDrop.Padding = Padding.Empty
        xDrop.Items.Add(h)
    End Sub

    Public Property Caption As String
        Get
            Return lblCaption.Text
        End Get
        Set(ByVal value As String)
            lblCaption.Text = value
        End Set
    End Property

    Public Property Caption_Visible As Boolean
        Get
            Return lblCaption.Visible
        End Get
        Set(ByVal value As Boolean)
            lblCaption.Visible = value
        End Set
    End Property

    Public Property Noe_SC As Integer
        Get
            Return CInt(xCat)
        End Get
        Set(ByVal value As Integer)
            ' The list reloads only if it was already loaded. Before that, the Load event or the
            ' first button click loads it.
            If value = xCat Then Exit Property
            xCat = value
            If xTable IsNot Nothing Then Load_Items()
        End Set
    End Property

    Public Property Noe_Form As Z_Select.Noe_SMA
        Get
            Return CType(xCat, Z_Select.Noe_SMA)
        End Get
        Set(ByVal value As Z_Select.Noe_SMA)
            Noe_SC = CInt(value)
        End Set
    End Property

    Public Property ID_Full As String
        Get
            ' A selection of 1011 and 1013 reads as "1011,1013".
            Return String.Join(",", xSel)
        End Get
        Set(ByVal value As String)
            xSel.Clear()
            For Each s As String In Split(CStr(value), ",")
                ' Non-numeric, zero and repeated entries are dropped, so "1013,x,1011,1013" keeps
                ' 1011 and 1013.
                If Val(s) > 0 AndAlso Not xSel.Contains(CLng(Val(s))) Then xSel.Add(CLng(Val(s)))
            Next
            xSel.Sort()
            Sync()
        End Set
    End Property

    Public Property ID As String
        Get
            Dim n As New List(Of String)
            For Each c As Long In xSel
                ' Strips as many leading characters as the category has digits. With category 101,
                ' the code 1013 gives "3". This relies on each ID_SC starting with its category.
                n.Add(Mid(CStr(c), Len(CStr(xCat)) + 1))
            Next
            Return String.Join(",", n)
        End Get
        Set(ByVal value As String)
            Dim n As New List(Of String)
            For Each s As String In Split(CStr(value), ",")
                ' The reverse step: with category 101, "3,12" becomes "1013,10112", which then
                ' goes through ID_Full.
                If Val(s) > 0 Then n.Add(xCat & CLng(Val(s)))
            Next
            ID_Full = String.Join(",", n)
        End Set
    End Property

    Private Sub Z_Select_List_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If xTable Is Nothing AndAlso Not DesignMode Then Load_Items()
    End Sub

    Private Sub Load_Items()
        xTable = Z_Select.Get_Items(Me, xCat, xFilter)
        xSync = True
        chkList.Items.Clear()
        For Each r As DataRow In xTable.Rows
            chkList.Items.Add(r("Name_SC").ToString)
        Next
        xSync = False
        Sync()
    End Sub

    ''' <summary>Checks the chosen items in the list and shows their names.</summary>
    Private Sub Sync()
        If xTable Is Nothing Then Exit Sub
        xSync = True
        For i As Integer = 0 To xTable.Rows.Count - 1
            ' Row i is item i, because Load_Items adds one item per row in table order.
            chkList.SetItemChecked(i, xSel.Contains(CLng(xTable.Rows(i)("ID_SC"))))
        Next
        xSync = False
        Show_Text()
    End Sub

    Private Sub Show_Text()
        Dim Names As New List(Of String)
        For Each r As DataRow In xTable.Rows
            If xSel.Contains(CLng(r("ID_SC"))) Then Names.Add(r("Name_SC").ToString)
        Next
        ' The names are joined with the Arabic comma, in table order.
        txtList.Text = String.Join("، ", Names)
    End Sub

    Private Sub chkList_ItemCheck(ByVal sender As Object, ByVal e As ItemCheckEventArgs) Handles chkList.ItemCheck
        If xSync Then Exit Sub
        ' ItemCheck fires before the check changes, so e.NewValue is the state being set. Removing
        ' before adding keeps one copy of the code.
        Dim c As Long = CLng(xTable.Rows(e.Index)("ID_SC"))
        xSel.Remove(c)
        If e.NewValue = CheckState.Checked Then xSel.Add(c)
        xSel.Sort()
        Show_Text()
    End Sub

    Private Sub cmdList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdList.Click
        If xTable Is Nothing Then Load_Items()
        ' The list is as wide as the box but at least 150 pixels, with its height fixed at 200.
        ' The host is resized by hand because its AutoSize is off.
        chkList.Width = Math.Max(txtList.Width, 150)
        xDrop.Items(0).Size = chkList.Size
        xDrop.Show(txtList, New Point(0, txtList.Height))
    End Sub

    Private Sub txtList_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtList.KeyDown
        If e.KeyCode = Keys.F2 Then cmdList.PerformClick()
        ' Enter is handled here in KeyDown and only moves focus; no Z_KeyLost event is raised.
        If e.KeyCode = Keys.Enter Then Z_Select.Z_Next(Me, xNextFocus)
    End Sub
End Class
