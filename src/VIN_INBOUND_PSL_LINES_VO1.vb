''' <summary>
''' Lines received on inbound packing slips, one per LPN line; IOL_CREATED_ON/IOL_MODIFIED_ON are the received line's times.
''' </summary>
Public Class VIN_INBOUND_PSL_LINES_VO1
    Public Property PSL_ID As Long
    Public Property TPS_ID As Long
    Public Property TPS_ORDER_ID As Long
    Public Property LPN_CODE As String
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    Public Property PSL_QTY_PR As Decimal
    Public Property UOM_DESCRIPTION As String
    Public Property PSL_LOT As String
    Public Property PSL_SERIAL As String
    Public Property PSL_EXPIRY_DATE As Date?
    Public Property IOL_CREATED_BY As String
    Public Property IOL_CREATED_ON As Date
    Public Property IOL_MODIFIED_ON As Date
End Class
