''' <summary>
''' Rows an automatic receipt would create, written by the simulation under a process id.
''' </summary>
Public Class VIB_INBOUND_ORDERS_PREVIEW_VO1
    Public Property IBP_ID As Long
    Public Property IBP_PROCESS_ID As Long
    Public Property IBP_TPS_ID As Long
    Public Property IBO_ID As Long
    Public Property IBO_ORDER As String
    Public Property MAI_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    Public Property UOM_DESCRIPTION As String
    Public Property IBP_QTY_ORDER As Decimal
    Public Property IBP_QTY_RECEIVED As Decimal
    Public Property IBP_QTY As Decimal
    Public Property IBP_MSG As String
    Public Property IBP_CREATED_BY As String
    Public Property IBP_CREATED_ON As Date
End Class
