' Stands in for the parameter list of the maker's ESH library (ESH.Data.Databank), handed to ESH_Data.ExecuteNonquery.
Imports System.Data.SqlClient

Namespace ESH.Data.Databank

    Public Class ESH_ParametrCollection
        Private ReadOnly xParams As New List(Of SqlParameter)

        Public ReadOnly Property Params As List(Of SqlParameter)
            Get
                Return xParams
            End Get
        End Property

        ''' <summary>Adds a typed parameter; Nothing is sent as NULL.</summary>
        Public Sub Add(ByVal Name As String, ByVal Type As SqlDbType, ByVal Value As Object)
            Dim P As New SqlParameter(Name, Type)
            P.Value = If(Value, DBNull.Value)
            xParams.Add(P)
        End Sub

    End Class

End Namespace
