''' <summary>
''' A user's membership of a security group.
''' </summary>
Public Class TSC_GROUP_MEMBERS

    Public Property GRM_ID As Long
    Public Property GRM_GROUP_ID As Long
    Public Property GRM_USER_ID As Long
    Public Property GRM_CREATED_BY As String
    Public Property GRM_CREATED_ON As Date
    Public Property GRM_MODIFIED_BY As String
    Public Property GRM_MODIFIED_ON As Date
    Public Property GRM_VERSION As Long
    Public Property GRM_DELETED As String

    ''' <summary>
    ''' The user is the only navigation; the group can be reached only through GRM_GROUP_ID.
    ''' </summary>
    Public Overridable Property TSC_USERS As TSC_USERS

End Class
