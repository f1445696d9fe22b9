''' <summary>
''' A resource (menu entry) granted to a security group.
''' </summary>
Public Class TSC_GROUP_RESOURCES

    Public Property GRR_ID As Long
    Public Property GRR_GROUP_ID As Long
    Public Property GRR_RESOURCE_ID As Long
    Public Property GRR_CREATED_BY As String
    Public Property GRR_CREATED_ON As Date
    Public Property GRR_MODIFIED_BY As String
    Public Property GRR_MODIFIED_ON As Date
    Public Property GRR_VERSION As Long
    Public Property GRR_DELETED As String

    Public Overridable Property TSC_RESOURCES As TSC_RESOURCES

End Class
