''' <summary>
''' Record picker: a code box and a name box over Name_Table / Name_Code / Name_Name (a SQL
''' expression), filtered by SQL and SQL_Shobe (conditions written " AND ..."). Typing a code shows
''' the name; the button or F2 opens the list screen of Noe_Form in select mode.
''' </summary>
Public Class Z_SH
    Inherits UserControl
    ''' <summary>
    ''' Screens and permission flags. The value is the entry's index in ESH_User.Short_z_Obj
    ''' (MDL_Short_Load); frm_ST_User shows 1-89 as screens, 90-150 management, 151-199
    ''' communication, 200-220 permissions. The member name is the permission name.
    ''' </summary>
    Public Enum Noe_SMA
        ''' <summary>
        ''' MdlsGraphic casts a shortcut id to this enum and treats it as a list screen only when
        ''' the entry's name equals the member name. Renaming a member therefore changes how its
        ''' shortcut opens.
        ''' </summary>
        T_Doctor = 1
        T_Hosbital = 2
        T_Bimar = 3
        T_Kartex = 4
        T_Ehda = 5
        T_Jasad = 6
        T_Rezayat = 7
        T_S_Bimar = 8
        A_Naghd_Bimar = 9
        A_Naghd_Ehda = 10
        A_Vizit = 11
        A_Daro_Bimar = 12
        A_Daro_Ehda = 13
        N_Naghd_P_Bimar = 14
        N_Naghd_D_Bimar = 15
        N_Naghd_P_Ehda = 16
        N_Naghd_D_Ehda = 17
        AN_Contact = 18
        AN_Send = 19
        AN_Recive = 20
        AN_S_Send = 21
        AN_S_Recive = 22
        M_Naghd_Bimar = 23
        M_Naghd_Ehda = 24
        C_Azmayesh_Dializ = 25
        C_Azmayesh_Bimar = 26
        C_Azmayesh_Ehda = 27
        C_Azmayesh_Noe = 28
        C_Madarek_Bimar = 29
        C_Madarek_Ehda = 30
        C_Moshavere_Bimar = 31
        C_Moshavere_Ehda = 32
        D_Dializ = 33
        D_Lists_Dializ = 34
        D_Kala = 35
        D_Havale_In = 36
        D_Havale_Out = 37
        D_Havale_Masraf = 38
        C_Peyvand = 39
        C_Mojavez_P = 40
        C_Reject = 41
        C_Offer = 42
        C_List_Jasad = 43
        C_List = 44
        G_Bimar = 45
        G_Peyvand = 46
        G_Komak = 47
        G_Naghd = 48
        G_Daro = 49
        G_Dializ = 50
        G_Anbar = 51
        G_Anbar_Dializ = 52
        D_Nobat = 53
        D_Nobat_M = 54
        ST_G_Taghvim = 90
        ST_Setting = 91
        ST_Back_UP_Setting = 92
        ST_Taghvim = 93
        ST_Back_Up = 94
        ST_Restore_Data = 95
        ST_SQL = 96
        User_Setting = 97
        ST_G_User = 98
        Subsystem = 99
        ST_User = 100
        EM_Send = 151
        EM_Setting = 152
        EM_Recive = 153
        EM_List_Recive = 154
        EM_User = 155
        SMS_Setting = 156
        SMS_Panel = 157
        SMS_Internet = 158
        SMS_INBOX = 159
        SMS_OutBox = 160
        G_SMS = 161
        SMS_Sarfasl = 162
        ''' <summary>
        ''' These run 200-214. Visible_Email, Visible_SMS and Visible_Chat are read by the panel
        ''' properties in MdlsPoblic.
        ''' </summary>
        User_Delete = 200
        User_BGN = 201
        User_Edit = 202
        User_New = 203
        User_Report = 204
        User_SMS = 205
        User_Report_Edit = 206
        User_Report_Save = 207
        User_SMS_Timer = 208
        Visible_Email = 209
        Visible_SMS = 210
        Visible_Chat = 211
        MSH_Print = 212
        MSH_Excel = 213
        Alert = 214
    End Enum
    ''' <summary>
    ''' Khali is the only member. Any other NoeCode value makes an empty code box show "0".
    ''' </summary>
    Public Enum Noe_Cod
        ''' <summary>The code box stays empty instead of showing 0 while no record is chosen.</summary>
        Khali = 1
    End Enum
    ''' <summary>
    ''' Raised on each real change of the code, after the name lookup, including when the code is
    ''' cleared.
    ''' </summary>
    Public Event Z_Change(ByVal sender As Object)
    Public Event Z_KeyLost(ByVal sender As Object, ByVal e As KeyPressEventArgs)
    Friend WithEvents lblCaption As New Label
    Friend WithEvents txtCode As New TextBox
    Friend WithEvents cmdList As New Button
    Friend WithEvents txtName As New TextBox
    Private xNoe As Noe_SMA
    ''' <summary>
    ''' xNoe_Set records that Noe_Form has been set once. xFound is true only when the last lookup
    ''' returned a row. xLast is the last numeric code, where "" and "0" are both 0.
    ''' </summary>
    Private xNoe_Set As Boolean
    Private xNoeCode As Integer
    Private xFound As Boolean
    Private xLast As Long
    Public Property Name_Table As String
    Public Property Name_Code As String
    Public Property Name_Name As String
    Public Property SQL As String
    Public Property SQL_Shobe As String
    Public Property IS_NextFocus As Boolean

    Public Sub New()
        lblCaption.AutoSize = True
        lblCaption.Dock = DockStyle.Right
        lblCaption.Padding = New Padding(0, 4, 0, 0)
        txtCode.Dock = DockStyle.Right
        txtCode.Width = 70
        ' Starting at "0" matches xLast = 0, so creating the control runs no lookup.
        txtCode.Text = "0"
        cmdList.Dock = DockStyle.Right
        cmdList.Width = 30
        cmdList.Text = "..."
        cmdList.TabStop = False
        txtName.Dock = DockStyle.Fill
        txtName.ReadOnly = True
        txtName.TabStop = False
        Controls.Add(txtName)
        Controls.Add(cmdList)
        ' The right-docked controls are docked in reverse order of adding. From the right edge
        ' this gives caption, code box, button, and then the name box filling the rest.
        Controls.Add(txtCode)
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

    ''' <summary>
    ''' The first setting (the designer's) keeps the designer's table and columns; a later change
    ''' to another kind of record points the control at that record's table.
    ''' </summary>
    Public Property Noe_Form As Noe_SMA
        Get
            Return xNoe
        End Get
        Set(ByVal value As Noe_SMA)
            ' Only patient, Ehda and user records switch the table. Any other kind changes only
            ' the list screen that cmdList opens. Setting the same kind again changes nothing.
            If xNoe_Set AndAlso value <> xNoe Then
                Select Case value
                    Case Noe_SMA.T_Bimar : Set_Table("T_Bimaran", "Code_M", "Name_M + ' ' + Fame_M")
                    Case Noe_SMA.T_Ehda : Set_Table("T_Ehda", "Code_EH", "Name_EH + ' ' + Fame_EH")
                    Case Noe_SMA.User_Setting : Set_Table("User_Setting", "Code_User", "Name_User")
                End Select
            End If
            xNoe = value
            xNoe_Set = True
        End Set
    End Property

    Private Sub Set_Table(ByVal sTable As String, ByVal sCode As String, ByVal sName As String)
        Name_Table = sTable
        Name_Code = sCode
        Name_Name = sName
        ' Clearing the code through ID runs txtCode_TextChanged, which empties the name and raises
        ' Z_Change if a code was showing.
        ID = "0"
    End Sub

    Public Property NoeCode As Integer
        Get
            Return xNoeCode
        End Get
        Set(ByVal value As Integer)
            xNoeCode = value
            ' Only an empty or zero code box is rewritten, so a chosen record survives a change of
            ' NoeCode.
            If Val(txtCode.Text) = 0 Then txtCode.Text = If(xNoeCode = Noe_Cod.Khali, "", "0")
        End Set
    End Property

    ''' <summary>The chosen record's code as text ("0" when none); setting it shows that record's name.</summary>
    Public Property ID As String
        Get
            ' An empty box reads as "0", so ID never returns an empty string.
            If txtCode.Text.Trim = "" Then Return "0"
            Return txtCode.Text.Trim
        End Get
        Set(ByVal value As String)
            ' Val of non-numeric text is 0, so such text is cleared too. Both "" and "0" give
            ' xLast = 0.
            If value Is Nothing OrElse Val(value) = 0 Then value = If(xNoeCode = Noe_Cod.Khali, "", "0")
            txtCode.Text = value
        End Set
    End Property

    Public Property Value As Long
        Get
            ' Val reads the leading digits, so a code box holding "12a" gives 12.
            Return CLng(Val(ID))
        End Get
        Set(ByVal value As Long)
            ID = CStr(value)
        End Set
    End Property

    ''' <summary>The chosen record's name.</summary>
    Public Overrides Property Text As String
        Get
            Return txtName.Text
        End Get
        Set(ByVal value As String)
            ' Writing Text sets the UserControl's own text. The getter keeps returning the
            ' looked-up name.
            MyBase.Text = value
        End Set
    End Property

    Public Sub Clear()
        ID = "0"
    End Sub

    ''' <summary>False (after the empty-field message) unless the code names a record.</summary>
    Public Function Check_Validate() As Boolean
        ' xFound comes from the last lookup, so a typed code that has no row, or is filtered out
        ' by SQL or SQL_Shobe, fails.
        If xFound Then Return True
        ESH_Error.EmptyError(Me, Caption)
        Return False
    End Function

    Private Sub txtCode_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtCode.TextChanged
        ' "" and "0" are both "no record": switching between them is no change.
        If CLng(Val(txtCode.Text)) = xLast Then Exit Sub
        xLast = CLng(Val(txtCode.Text))
        xFound = False
        txtName.Text = ""
        If xLast <> 0 AndAlso Not DesignMode Then
            ' For a patient with code 25 this runs Select Name_M + ' ' + Fame_M From T_Bimaran
            ' Where Code_M = @p0 with @p0 = 25. SQL and SQL_Shobe are appended as text, so each
            ' must be empty or start with " AND". If the query fails, Get_Table reports it and
            ' returns an empty table, which leaves xFound False.
            Dim dt As DataTable = Z_Select.Get_Table(Me, "Select " & Name_Name & " From " & Name_Table & " Where " & Name_Code & " = @p0 " & SQL & SQL_Shobe, xLast)
            If dt.Rows.Count > 0 Then
                xFound = True
                txtName.Text = dt.Rows(0)(0).ToString
            End If
        End If
        ' Raised even when the code is 0 and no lookup ran.
        RaiseEvent Z_Change(Me)
    End Sub

    Private Sub cmdList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdList.Click
        ' The list screen gets the same combined filter as the lookup. A return of 0 leaves the
        ' current code untouched.
        Dim iCode As Long = MDL_Form_SMA(FindForm, Noe_Form, True, False, SQL & SQL_Shobe)
        If iCode = 0 Then Exit Sub
        ' Setting ID fires txtCode_TextChanged, which looks up and shows the name.
        ID = CStr(iCode)
        Z_Select.Z_Next(Me, IS_NextFocus)
    End Sub

    Private Sub txtCode_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCode.KeyDown
        ' F2 takes the same path as a click on the list button.
        If e.KeyCode = Keys.F2 Then cmdList.PerformClick()
    End Sub

    Private Sub txtCode_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtCode.KeyPress
        If e.KeyChar <> Chr(13) Then Exit Sub
        e.Handled = True
        Z_Select.Z_Next(Me, IS_NextFocus)
        RaiseEvent Z_KeyLost(Me, e)
    End Sub
End Class
