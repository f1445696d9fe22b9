''' <summary>
''' A resource row with its audit columns and an optional type id, each linked to the security
''' groups that grant it. TSC_GROUP_RESOURCES starts as an empty set, so a new instance can take
''' grants before any are loaded.
''' </summary>
Public Class TSC_RESOURCES

#Region "Properties Scalar"
    Public Property RSC_ID As Long
    Public Property RSC_NAME As String
    Public Property RSC_DESCRIPTION As String
    Public Property RSC_CREATED_BY As String
    Public Property RSC_CREATED_ON As DateTime
    Public Property RSC_MODIFIED_BY As String
    Public Property RSC_MODIFIED_ON As DateTime
    Public Property RSC_VERSION As Long
    Public Property RSC_DELETED As String
    Public Property RCS_TYPE_ID As Nullable(Of Long)

#End Region

#Region "Relationships"
    Public Overridable Property TSC_GROUP_RESOURCES As ICollection(Of TSC_GROUP_RESOURCES) = New HashSet(Of TSC_GROUP_RESOURCES)

#End Region
End Class
