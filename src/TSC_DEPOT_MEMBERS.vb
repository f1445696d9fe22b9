''' <summary>
''' A user's access to a depot.
''' </summary>
Public Class TSC_DEPOT_MEMBERS

    ''' <summary>
    ''' Unlike TMT_OWNER_DEPOTS, this link has no state column, only the DPM_DELETED flag, and it
    ''' navigates to both the depot and the user.
    ''' </summary>
    Public Property DPM_ID As Long
    Public Property DPM_USER_ID As Long
    Public Property DPM_DEPOT_ID As Long
    Public Property DPM_CREATED_BY As String
    Public Property DPM_CREATED_ON As Date
    Public Property DPM_MODIFIED_BY As String
    Public Property DPM_MODIFIED_ON As Date
    Public Property DPM_VERSION As Long
    Public Property DPM_DELETED As String

    Public Overridable Property TMT_DEPOTS As TMT_DEPOTS
    Public Overridable Property TSC_USERS As TSC_USERS

End Class
