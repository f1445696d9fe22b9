''' <summary>
''' Receiving tasks with their packing slip, order, type and user.
''' </summary>
Public Class VIB_INBOUND_TASKS_VO1
    Public Property TIB_ID As Long
    Public Property TIB_PACKINGSLIP_ID As Long
    Public Property TPS_ORDER_ID As Long
    Public Property IBO_ORDER As String
    Public Property TSK_ID As Long
    Public Property TSK_OWNER_ID As Long
    Public Property TSK_DEPOT_ID As Long
    ''' <summary>
    ''' Nullable: Nothing when no user holds the task, as TmtTasksDao.UpdateUser can set it;
    ''' USR_NAME goes with this id.
    ''' </summary>
    Public Property TSK_USER_ID As Long?
    Public Property USR_NAME As String
    Public Property TTT_NAME As String
    Public Property TSK_PRIORITY As Long
    ''' <summary>
    ''' Nullable, so the view can give a task with no enabled date.
    ''' </summary>
    Public Property TSK_ENABLED_DATE As Date?
    Public Property ELAPSED_TIME As String
    Public Property TSK_STATE As String
    Public Property TSK_CREATED_BY As String
    Public Property TSK_CREATED_ON As Date
    Public Property TSK_MODIFIED_BY As String
    Public Property TSK_MODIFIED_ON As Date
    Public Property TSK_VERSION As Long
End Class
