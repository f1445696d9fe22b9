''' <summary>
''' Receiving tasks with the lines received under them (one row per received line, or one row with PSL_ID 0 while none is).
''' </summary>
Public Class VIB_INBOUNDWORK_TASKS_VO1
    Public Property TIB_ID As Long
    Public Property PSL_ID As Long
    Public Property TIB_PACKINGSLIP_ID As Long
    Public Property TPS_ORDER_ID As Long
    Public Property IBO_ORDER As String
    Public Property LPN_CODE As String
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    Public Property PSL_QTY_PR As Decimal?
    Public Property PSL_LOT As String
    Public Property PSL_SERIAL As String
    Public Property TSK_ID As Long
    Public Property TSK_OWNER_ID As Long
    Public Property TSK_DEPOT_ID As Long
    Public Property TSK_USER_ID As Long?
    Public Property USR_NAME As String
    Public Property TTT_NAME As String
    Public Property TSK_PRIORITY As Long
    Public Property TSK_ENABLED_DATE As Date?
    Public Property ELAPSED_TIME As String
    Public Property TSK_STATE As String
    Public Property TSK_CREATED_BY As String
    Public Property TSK_CREATED_ON As Date
    Public Property TSK_MODIFIED_BY As String
    Public Property TSK_MODIFIED_ON As Date
    Public Property TSK_VERSION As Long
End Class
