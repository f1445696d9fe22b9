''' <summary>
''' Warehouse task. TSK_USER_ID is Nothing while no user is assigned; TSK_STATE is PE, AC, PS, WP, CO or CA.
''' </summary>
Public Class TMT_TASKS

    Public Property TSK_ID As Long
    Public Property TSK_OWNER_ID As Long
    Public Property TSK_DEPOT_ID As Long
    Public Property TSK_TASKTYPE_ID As Long
    Public Property TSK_USER_ID As Long?
    Public Property TSK_PRIORITY As Long
    Public Property TSK_ENABLED_DATE As Date?
    Public Property TSK_START_DATE As Date?
    Public Property TSK_END_DATE As Date?
    Public Property TSK_STATE As String
    Public Property TSK_CREATED_BY As String
    Public Property TSK_CREATED_ON As Date
    Public Property TSK_MODIFIED_BY As String
    Public Property TSK_MODIFIED_ON As Date
    Public Property TSK_VERSION As Long
    Public Property TSK_DELETED As String

    Public Overridable Property TMT_OWNERS As TMT_OWNERS
    Public Overridable Property TMT_DEPOTS As TMT_DEPOTS
    Public Overridable Property TMT_TASK_TYPES As TMT_TASK_TYPES
    Public Overridable Property TSC_USERS As TSC_USERS

End Class
