''' <summary>
''' Report filter: several SUB_Child values of the category Noe_Form; ID gives them as the SQL list
''' "(a,b,…)" that follows IN.
''' </summary>
Public Class Z_Select_Report
    Inherits Z_Select_List

    Public Property IS_NextFocus As Boolean
        Get
            Return xNextFocus
        End Get
        Set(ByVal value As Boolean)
            xNextFocus = value
        End Set
    End Property

    ''' <summary>Extra condition added as written to the item query (" AND ...").</summary>
    Public Property SQL_Filter As String
        Get
            Return xFilter
        End Get
        Set(ByVal value As String)
            xFilter = value
        End Set
    End Property

    ''' <summary>"(ID_SC,ID_SC,…)" of the checked values; "(0)", which matches no row, when none is checked.</summary>
    Public Shadows ReadOnly Property ID(Optional ByVal Noe As String = "") As String
        Get
            If ID_Full = "" Then Return "(0)"
            Return "(" & ID_Full & ")"
        End Get
    End Property
End Class
