''' <summary>
''' A plain property bag with no validation or behaviour; callers alone decide which of its Nullable
''' and non-Nullable fields get filled.
''' </summary>
Public Class VIN_PUTAWAY_TASKS_VO1
    Public Property PWT_ID As Long
    Public Property TSK_ID As Long
    Public Property TSK_USER_ID As Nullable(Of Long)
    Public Property LPN_CODE As String
    Public Property PWT_LOCATION_TYPE As String
    Public Property PWT_LOCATION_ID As Nullable(Of Long)
    Public Property PWT_LPN_ID As Long
    Public Property PWT_TASK_ID As Long
    Public Property PWT_LOCATION As String
    Public Property PWT_PACKINGSLIP_ID As Nullable(Of Long)
    Public Property IBO_ID As Long
    Public Property IBO_ORDER As String
    Public Property TTT_NAME As String
    Public Property TSK_OWNER_ID As Long
    Public Property TSK_DEPOT_ID As Long
    Public Property USR_NAME As String
    Public Property TSK_PRIORITY As Long
    Public Property TSK_ENABLED_DATE As Nullable(Of Date)
    Public Property TSK_ELAPSED_TIME As String
    Public Property TSK_STATE As String
    Public Property TSK_CREATED_BY As String
    Public Property TSK_MODIFIED_BY As String
    ''' <summary>
    ''' This is a plain Date, not Nullable like TSK_ENABLED_DATE, so an unset value reads as
    ''' Date.MinValue rather than Nothing; the same holds for TSK_CREATED_ON.
    ''' </summary>
    Public Property TSK_MODIFIED_ON As Date
    Public Property TSK_VERSION As Long
    Public Property TSK_CREATED_ON As Date
End Class
