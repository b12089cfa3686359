Imports System.Data.SqlClient
''' <summary>
''' Pick list of the SUB_Child values of one category. The category is the designer's ID (or Value,
''' or Noe_Form, whose numbers are the category ids); its items are the rows whose ID_SC begins with
''' it (ID_SC = category &amp; child number, e.g. 1011 = '101' &amp; '1').
''' </summary>
Public Class Z_Select
    Inherits UserControl
    Public Enum Noe_SMA
        D_Takhasos = 100
        D_Onvan_PezesK = 101
        M_Meliat = 103
        M_City = 104
        M_Tahsilat = 105
        M_Tahol = 106
        M_Jop = 107
        M_Bime = 109
        M_Bime_Takmili = 110
        M_Taht_Poshesh = 111
        M_Maskan = 112
        M_Nesbat = 113
        M_Vaziat = 114
        M_Pardakht = 115
        M_Bank = 116
        M_Fote = 117
        M_Rezayat = 118
        M_Elat_Ehda = 119
        B_Noe_Dializ = 120
        B_Hepatit = 121
        B_Elat = 122
        B_Other = 123
        B_Jesmi = 124
        B_Rejim = 125
        T_Hosbital = 126
        B_Etiad = 128
        B_Dializ = 129
        B_Vaziat = 130
        A_Noe_Contact = 135
        A_Noe_Komak = 140
        A_Sandogh = 141
        A_DrugStore = 142
        A_Noe_Naghd = 143
        A_Khayer = 144
        A_Daro_Noe = 145
        A_Madad = 146
        AN_Mozo = 150
        AN_Noe_Send = 151
        AN_Mohal = 152
        C_Peyvand = 160
        C_ElatFoteJ = 161
        C_Moshaver_Noe = 162
        C_Moshaver_Natije = 163
        C_Noe_Madrak = 170
        C_Mohal_Madrak = 171
        C_Azmayesh_Vahed = 175
        C_Reject_Noe = 178
        C_List_Noe = 180
        C_Visit = 181
        D_Nurse = 190
        D_Ragh = 191
        D_Vahed = 192
        D_Bimar_Noe = 193
        D_Bime_Khas = 196
        D_Safi = 197
        D_Mahlol = 198
        BGN = 200
        Ostan = 201
    End Enum
    Public Event Z_KeyLost(ByVal sender As Object, ByVal e As KeyPressEventArgs)
    Friend WithEvents lblCaption As New Label
    Friend WithEvents cmbList As New ComboBox
    Private xCat As Long
    Private xCode As Long
    Private xTable As DataTable
    Private xSync As Boolean
    ''' <summary>True: the list never stays empty; the first item is chosen when nothing is.</summary>
    Public Property IS_Check As Boolean
    Public Property IS_NextFocus As Boolean
    ''' <summary>Extra condition added as written after the category condition (" AND ...").</summary>
    Public Property SQL_Filter As String

    Public Sub New()
        lblCaption.AutoSize = True
        lblCaption.Dock = DockStyle.Right
        lblCaption.Padding = New Padding(0, 4, 0, 0)
        cmbList.Dock = DockStyle.Fill
        cmbList.DropDownStyle = ComboBoxStyle.DropDownList
        Controls.Add(cmbList)
        Controls.Add(lblCaption)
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

    Public Property Noe_Form As Noe_SMA
        Get
            Return CType(xCat, Noe_SMA)
        End Get
        Set(ByVal value As Noe_SMA)
            Me.Value = value
        End Set
    End Property

    ''' <summary>The category id.</summary>
    Public Property Value As Long
        Get
            Return xCat
        End Get
        Set(ByVal value As Long)
            If value = xCat Then Exit Property
            xCat = value
            If xTable IsNot Nothing Then Load_Items()
        End Set
    End Property

    ''' <summary>The chosen item's ID_SC, 0 when nothing is chosen.</summary>
    Public Property Code As Long
        Get
            Return xCode
        End Get
        Set(ByVal value As Long)
            xCode = value
            Sync()
        End Set
    End Property

    ''' <summary>
    ''' Read: the chosen item's ID_SC, or the category id when nothing is chosen. Write: an ID_SC
    ''' chooses that item; a three-digit number is a category (the designer's value) and clears the
    ''' choice, as does 0.
    ''' </summary>
    Public Property ID As Long
        Get
            If xCode > 0 Then Return xCode
            Return xCat
        End Get
        Set(ByVal value As Long)
            If value > 999 Then
                Code = value
            Else
                If value > 0 Then Me.Value = value
                Code = 0
            End If
        End Set
    End Property

    ''' <summary>False (after the empty-field message) while nothing is chosen.</summary>
    Public Function Check_Validate() As Boolean
        If xCode > 0 Then Return True
        ESH_Error.EmptyError(Me, Caption)
        Return False
    End Function

    Private Sub Z_Select_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If xTable Is Nothing AndAlso Not DesignMode Then Load_Items()
    End Sub

    Private Sub Load_Items()
        xTable = Get_Items(Me, xCat, SQL_Filter)
        xSync = True
        cmbList.Items.Clear()
        For Each r As DataRow In xTable.Rows
            cmbList.Items.Add(r("Name_SC").ToString)
        Next
        xSync = False
        If IS_Check AndAlso xCode = 0 AndAlso xTable.Rows.Count > 0 Then xCode = CLng(xTable.Rows(0)("ID_SC"))
        Sync()
    End Sub

    Private Sub Sync()
        If xTable Is Nothing Then Exit Sub
        Dim i As Integer = -1
        For j As Integer = 0 To xTable.Rows.Count - 1
            If CLng(xTable.Rows(j)("ID_SC")) = xCode Then i = j
        Next
        xSync = True
        cmbList.SelectedIndex = i
        xSync = False
    End Sub

    Private Sub cmbList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbList.SelectedIndexChanged
        If xSync Then Exit Sub
        If cmbList.SelectedIndex < 0 Then xCode = 0 Else xCode = CLng(xTable.Rows(cmbList.SelectedIndex)("ID_SC"))
    End Sub

    Private Sub cmbList_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cmbList.KeyPress
        If e.KeyChar <> Chr(13) Then Exit Sub
        e.Handled = True
        Z_Next(Me, IS_NextFocus)
        RaiseEvent Z_KeyLost(Me, e)
    End Sub

    ''' <summary>Enter in a control of this file: focus moves on when the control asks for it.</summary>
    Friend Shared Sub Z_Next(ByVal ctl As Control, ByVal IS_NextFocus As Boolean)
        If IS_NextFocus AndAlso ctl.Parent IsNot Nothing Then ctl.Parent.SelectNextControl(ctl, True, True, True, True)
    End Sub

    ''' <summary>The SUB_Child rows (ID_SC, Name_SC) of a category, plus the extra condition.</summary>
    Friend Shared Function Get_Items(ByVal ctl As Control, ByVal Cat As Long, ByVal Filter As String) As DataTable
        Return Get_Table(ctl, "Select ID_SC,Name_SC From SUB_Child Where ltrim(ID_SC) Like @p0 AND ID_SC <> @p1 " & Filter & " Order By ID_SC", Cat & "%", Cat)
    End Function

    ''' <summary>Runs a query whose values are the parameters @p0, @p1 ... on ESH_Data.Con.</summary>
    Friend Shared Function Get_Table(ByVal ctl As Control, ByVal Sql As String, ByVal ParamArray Values() As Object) As DataTable
        Dim dt As New DataTable
        Try
            Using cmd As New SqlCommand(Sql, ESH_Data.Con)
                For i As Integer = 0 To Values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, Values(i))
                Next
                Using da As New SqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
        Catch ex As Exception
            ESH_Error.Error_Box(ex, ctl.FindForm)
        End Try
        Return dt
    End Function
End Class
