''' <summary>
''' Persian date box, text 'yyyy/MM/dd'. z_IS_No_Sale ("new year"): the box starts on today's date;
''' Z_IS_No_Roz ("Nowruz"): it starts on the first day (yyyy/01/01) of this year. The button opens
''' the calendar (MDL_K_Taghvim).
''' </summary>
Public Class Z_Date
    Inherits UserControl
    Public Event Z_KeyLost(ByVal sender As Object, ByVal e As KeyPressEventArgs)
    Friend WithEvents txtDate As New TextBox
    Friend WithEvents cmdTaghvim As New Button
    Private xNo_Sale, xNo_Roz As Boolean
    Public Property IS_NextFocus As Boolean

    Public Sub New()
        txtDate.Dock = DockStyle.Fill
        ' Ten characters is exactly the yyyy/MM/dd form, so a longer date cannot be typed.
        txtDate.MaxLength = 10
        txtDate.TextAlign = HorizontalAlignment.Center
        cmdTaghvim.Dock = DockStyle.Left
        cmdTaghvim.Width = 24
        cmdTaghvim.Text = "..."
        cmdTaghvim.TabStop = False
        ' The fill-docked box is added before the left-docked button, so the layout docks the
        ' button first and the box fills what is left beside its 24-pixel strip.
        Controls.Add(txtDate)
        Controls.Add(cmdTaghvim)
    End Sub

    ''' <summary>
    ''' Text and Value both read and write the inner box, so either name gives the same date string;
    ''' neither setter checks its format.
    ''' </summary>
    Public Overrides Property Text As String
        Get
            Return txtDate.Text
        End Get
        Set(ByVal value As String)
            txtDate.Text = value
        End Set
    End Property

    Public Property Value As String
        Get
            Return txtDate.Text
        End Get
        Set(ByVal value As String)
            txtDate.Text = value
        End Set
    End Property

    Public Property z_IS_No_Sale As Boolean
        Get
            Return xNo_Sale
        End Get
        Set(ByVal value As Boolean)
            xNo_Sale = value
            Set_Default()
        End Set
    End Property

    Public Property Z_IS_No_Roz As Boolean
        Get
            Return xNo_Roz
        End Get
        Set(ByVal value As Boolean)
            xNo_Roz = value
            Set_Default()
        End Set
    End Property

    Private Sub Set_Default()
        ' At design time the box keeps its text, and only at run time does a switch fill in a
        ' date. When both switches are on, the Nowruz branch is tested first and wins.
        If DesignMode Then Exit Sub
        If xNo_Roz Then
            ' If Mdl_Date_Load gives 1403/05/20, the year prefix "1403" is kept and the box gets
            ' 1403/01/01.
            txtDate.Text = ESH_Date.Mdl_Date_Load(Now).Substring(0, 4) & "/01/01"
        ElseIf xNo_Sale Then
            txtDate.Text = ESH_Date.Mdl_Date_Load(Now)
        End If
    End Sub

    ''' <summary>1403/5/1 becomes 1403/05/01.</summary>
    Private Sub txtDate_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtDate.Leave
        ' Anything that is not three numeric parts, such as an empty box or 1403-05-01, is left as
        ' typed. A part longer than its pattern keeps all its digits, so 1403/123/1 becomes
        ' 1403/123/01.
        Dim s() As String = Split(txtDate.Text, "/")
        If s.Length = 3 AndAlso IsNumeric(s(0)) AndAlso IsNumeric(s(1)) AndAlso IsNumeric(s(2)) Then
            txtDate.Text = Format(Val(s(0)), "0000") & "/" & Format(Val(s(1)), "00") & "/" & Format(Val(s(2)), "00")
        End If
    End Sub

    Private Sub cmdTaghvim_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTaghvim.Click
        ' The calendar starts from the current text. A return of Nothing or an empty string leaves
        ' the box as it was.
        Dim s As Object = MDL_K_Taghvim(FindForm, txtDate.Text)
        If s IsNot Nothing AndAlso CStr(s) <> "" Then txtDate.Text = CStr(s)
    End Sub

    Private Sub txtDate_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtDate.KeyPress
        ' Only Enter is handled. Focus moves first, and then Z_KeyLost gets the same arguments,
        ' already marked Handled.
        If e.KeyChar <> Chr(13) Then Exit Sub
        e.Handled = True
        Z_Select.Z_Next(Me, IS_NextFocus)
        RaiseEvent Z_KeyLost(Me, e)
    End Sub
End Class
