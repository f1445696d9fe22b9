''' <summary>
''' Carries one country's code, name, state, audit and version fields, plus the departments whose
''' TMT_COUNTRIES reference points back to it.
''' </summary>
Public Class TMT_COUNTRIES

#Region "Properties"

    Public Property COU_ID() As Long
    Public Property COU_CODE() As String
    Public Property COU_NAME() As String
    Public Property COU_STATE() As String
    Public Property COU_CREATED_BY() As String
    ''' <summary>
    ''' Creation date can be Nothing, while COU_MODIFIED_ON is a plain Date that reads Date.MinValue
    ''' when never set.
    ''' </summary>
    Public Property COU_CREATED_ON() As Nullable(Of Date)
    Public Property COU_MODIFIED_BY() As String
    Public Property COU_MODIFIED_ON() As Date
    Public Property COU_VERSION() As Long
    Public Property COU_DELETED() As String

#End Region

#Region "Navigation Properties"

    Public Overridable Property TMT_DEPARTMENTS() As ICollection(Of TMT_DEPARTMENTS) = New HashSet(Of TMT_DEPARTMENTS)

#End Region

End Class
