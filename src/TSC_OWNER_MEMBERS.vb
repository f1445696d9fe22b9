''' <summary>
''' A user's access to an owner.
''' </summary>
Public Class TSC_OWNER_MEMBERS

    ''' <summary>
    ''' Has the shape of TSC_DEPOT_MEMBERS with the owner in place of the depot: no state column,
    ''' and navigations to both the owner and the user.
    ''' </summary>
    Public Property OWM_ID As Long
    Public Property OWM_USER_ID As Long
    Public Property OWM_OWNER_ID As Long
    Public Property OWM_CREATED_BY As String
    Public Property OWM_CREATED_ON As Date
    Public Property OWM_MODIFIED_BY As String
    Public Property OWM_MODIFIED_ON As Date
    Public Property OWM_VERSION As Long
    Public Property OWM_DELETED As String

    Public Overridable Property TMT_OWNERS As TMT_OWNERS
    Public Overridable Property TSC_USERS As TSC_USERS

End Class
