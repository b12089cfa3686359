' Stands in for the set-up call of the maker's ESH library: registers the program's data, public,
' error and user objects, which the library's own controls and forms then use.
Namespace ESH.Tools

    Public Class Set_New
        Private Shared zData As ESH.Data.DataBase
        Private Shared zPublic As ESH.Public.Poblic
        Private Shared zError As ESH.Error.ESH_Error
        Private Shared zUser As ESH.Public.User

        Public Sub New(ByVal Data As ESH.Data.DataBase, ByVal Pub As ESH.Public.Poblic, ByVal Err As ESH.Error.ESH_Error, ByVal User As ESH.Public.User)
            zData = Data
            zPublic = Pub
            zError = Err
            zUser = User
            ' ESH_Public.User is the program's user object from now on.
            If Pub IsNot Nothing AndAlso User IsNot Nothing Then Pub.User = User
        End Sub

        Public Shared ReadOnly Property xData As ESH.Data.DataBase
            Get
                Return zData
            End Get
        End Property
        Public Shared ReadOnly Property xPublic As ESH.Public.Poblic
            Get
                Return zPublic
            End Get
        End Property
        Public Shared ReadOnly Property xError As ESH.Error.ESH_Error
            Get
                Return zError
            End Get
        End Property
        Public Shared ReadOnly Property xUser As ESH.Public.User
            Get
                Return zUser
            End Get
        End Property

    End Class

End Namespace
