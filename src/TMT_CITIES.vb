''' <summary>
''' City; owners, plants and providers point at it through their *_CITY_ID.
''' </summary>
Public Class TMT_CITIES

    Public Property CIT_ID As Long
    Public Property CIT_CODE As String
    Public Property CIT_NAME As String
    ''' <summary>
    ''' The department id is non-nullable, so every city row names a department.
    ''' </summary>
    Public Property CIT_DEPARTMENT_ID As Long
    Public Property CIT_STATE As String
    Public Property CIT_CREATED_BY As String
    Public Property CIT_CREATED_ON As Date
    Public Property CIT_MODIFIED_BY As String
    Public Property CIT_MODIFIED_ON As Date
    Public Property CIT_VERSION As Long
    Public Property CIT_DELETED As String

    Public Overridable Property TMT_DEPARTMENTS As TMT_DEPARTMENTS
    ''' <summary>
    ''' The three collections start as empty HashSets, so a new city can be enumerated or added to
    ''' without a null check.
    ''' </summary>
    Public Overridable Property TMT_OWNERS As ICollection(Of TMT_OWNERS) = New HashSet(Of TMT_OWNERS)
    Public Overridable Property TMT_PLANTS As ICollection(Of TMT_PLANTS) = New HashSet(Of TMT_PLANTS)
    Public Overridable Property TMT_PROVIDERS As ICollection(Of TMT_PROVIDERS) = New HashSet(Of TMT_PROVIDERS)

End Class
