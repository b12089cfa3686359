' Stands in for the user part of the maker's ESH library (the ESH_User object): the logged-in user,
' the screen/permission table Short_z_Obj, the permission checks and the level list.
Namespace ESH.[Public]

    Public Class User

        ' Operations of the user log, in the order of the database function Get_User_OP (Noe_SU).
        Public Enum ZS_User_Log
            Login = 0
            Logout = 1
            Reprot = 2
            Delete = 3
            Save = 4
            Reprot_Edit = 5
        End Enum

        ' User levels as stored (level combo index + 1).
        Public Enum ZS_User_Levle
            Admin = 1
            Level_2 = 2
            Level_3 = 3
        End Enum

        Private Shared ReadOnly Level_Caption() As String = {"مدير سيستم", "كاربر ارشد", "كاربر عادي"}
        Private ReadOnly xUser As New UserInfo
        Private ReadOnly xObj(500) As Short_Obj

        ''' <summary>Raised with the text to show when a permission is refused.</summary>
        Public Event MSG_Box(ByVal Msg As String)

        Public Sub New()
            For i As Integer = 0 To xObj.Length - 1
                xObj(i) = New Short_Obj
            Next
        End Sub

        Public ReadOnly Property z_User As UserInfo
            Get
                Return xUser
            End Get
        End Property

        Public ReadOnly Property Short_z_Obj(ByVal i As Integer) As Short_Obj
            Get
                Return xObj(i)
            End Get
        End Property

        ''' <summary>Makes Code/Name/Level the logged-in user (after a good log-in).</summary>
        Public Sub Set_User(ByVal Code As Long, ByVal Name As String, ByVal Level As Integer)
            xUser.Code_User = Code
            xUser.Name_User = Name
            xUser.Level_User = Level
        End Sub

        ''' <summary>
        ''' Is the screen (or permission) Form_Name open to the logged-in user: the Visible flag of its
        ''' Short_z_Obj entry. When refused and Show_Msg, MSG_Box is raised.
        ''' </summary>
        Public Function Mdl_User_FormS(ByVal Form_Name As String, ByVal Show_Msg As Boolean) As Boolean
            For Each O As Short_Obj In xObj
                If String.Equals(O.zName, Form_Name, StringComparison.OrdinalIgnoreCase) AndAlso O.Visible Then Return True
            Next
            If Show_Msg Then RaiseEvent MSG_Box("شما اجازه دسترسي به اين قسمت را نداريد")
            Return False
        End Function

        ''' <summary>May the logged-in user print reports (permission entry User_Report).</summary>
        Public ReadOnly Property Mdl_User_Report As Boolean
            Get
                Return Mdl_User_FormS("User_Report", True)
            End Get
        End Property

        ''' <summary>Fills Cmb with the user levels (item i is level i + 1); Clear empties it first.</summary>
        Public Sub Mdl_Lelvel_Local(ByVal Cmb As ComboBox, ByVal Clear As Boolean)
            If Clear Then Cmb.Items.Clear()
            Cmb.Items.AddRange(Level_Caption)
        End Sub

    End Class

    ''' <summary>The logged-in user.</summary>
    Public Class UserInfo
        Public Property Code_User As Long
        Public Property Name_User As String = ""
        Public Property Level_User As Integer
    End Class

    ''' <summary>One entry of the screen/permission table.</summary>
    Public Class Short_Obj
        Public Property zName As String
        Public Property zCaption As String
        Public Property zID_Sc As Integer
        Public Property Visible As Boolean
    End Class

End Namespace
