''' <summary>
''' Inbound packing slips with their count of LPNs and received quantity.
''' </summary>
Public Class VIN_INBOUND_PACKINGSLIP_VO3
    Public Property TPS_ID As Long
    Public Property TPS_OWNER_ID As Long
    Public Property TPS_DEPOT_ID As Long
    Public Property TPS_DATE As Date
    Public Property TPS_ORDER_ID As Long
    Public Property IBO_ORDER As String
    Public Property PRV_NAME As String
    Public Property TPS_STATE As String
    Public Property TPS_DOCUMENT As String
    Public Property QTY_LPNS As Decimal
    Public Property QTY_RECEIVED As Decimal
    Public Property TPS_CREATED_BY As String
    Public Property TPS_CREATED_ON As Date
End Class
