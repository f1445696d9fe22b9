''' <summary>
''' Packing slip; TPS_ORDER_TYPE "E" marks an inbound one, whose TPS_ORDER_ID is a TIB_INBOUND_ORDERS.IBO_ID. TPS_STATE is PE (pending) or CO (confirmed).
''' </summary>
Public Class TIN_PACKING_SLIP

    Public Property TPS_ID As Long
    Public Property TPS_OWNER_ID As Long
    Public Property TPS_DEPOT_ID As Long
    Public Property TPS_ORDER_TYPE As String
    Public Property TPS_ORDER_ID As Long
    Public Property TPS_DATE As Date
    ''' <summary>
    ''' The platform and traffic-control ids are nullable, so a slip can exist without either link.
    ''' </summary>
    Public Property TPS_PLATFORM_ID As Long?
    Public Property TPS_TRAFFICCONTROL_ID As Long?
    Public Property TPS_ISSUER As String
    Public Property TPS_RECEIVER As String
    Public Property TPS_NOTES As String
    Public Property TPS_CROSSDOCKING As String
    ''' <summary>
    ''' A location is stored as type, id and code, the same three parts SetLocation copies onto a
    ''' putaway task. The id is nullable, so a slip may hold no location.
    ''' </summary>
    Public Property TPS_LOCATION_TYPE As String
    Public Property TPS_LOCATION_ID As Long?
    Public Property TPS_LOCATION As String
    Public Property TPS_DOCUMENT As String
    Public Property TPS_DOCUMENT2 As String
    Public Property TPS_STATE As String
    Public Property TPS_CREATED_BY As String
    Public Property TPS_CREATED_ON As Date
    Public Property TPS_MODIFIED_BY As String
    Public Property TPS_MODIFIED_ON As Date
    Public Property TPS_VERSION As Long
    Public Property TPS_DELETED As String

    Public Overridable Property TMT_OWNERS As TMT_OWNERS
    Public Overridable Property TMT_DEPOTS As TMT_DEPOTS

End Class
