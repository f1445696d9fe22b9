''' <summary>
''' Carries one department's fields, its country both as the key DEP_COUNTRY_ID and as a
''' TMT_COUNTRIES object reference, and the cities under it.
''' </summary>
Public Class TMT_DEPARTMENTS

#Region "Properties"

    Public Property DEP_ID() As Long
    Public Property DEP_CODE() As String
    Public Property DEP_NAME() As String
    ''' <summary>
    ''' Nothing in this class keeps this key and the TMT_COUNTRIES reference in step, so setting one
    ''' leaves the other as it was.
    ''' </summary>
    Public Property DEP_COUNTRY_ID() As Long
    Public Property DEP_STATE() As String
    Public Property DEP_CREATED_BY() As String
    Public Property DEP_CREATED_ON() As Date
    Public Property DEP_MODIFIED_BY() As String
    Public Property DEP_MODIFIED_ON() As Date
    Public Property DEP_VERSION() As Long
    Public Property DEP_DELETED() As String
    Public Property DEP_ABBR() As String

#End Region

#Region "Navigation Properties"

    Public Overridable Property TMT_CITIES() As ICollection(Of TMT_CITIES) = New HashSet(Of TMT_CITIES)
    Public Overridable Property TMT_COUNTRIES() As TMT_COUNTRIES

#End Region

End Class
