''' <summary>
''' Inbound order header. IBO_STATE is PE (pending), RE (received in part) or CO (confirmed).
''' </summary>
Public Class TIB_INBOUND_ORDERS

    Public Property IBO_ID As Long
    Public Property IBO_OWNER_ID As Long
    Public Property IBO_DEPOT_ID As Long
    Public Property IBO_PROVIDER_ID As Long
    Public Property IBO_INBOUNDTYPE_ID As Long
    ''' <summary>
    ''' IBO_ORDER is the field the putaway screen shows in its IBO_ORDER column and sends as its
    ''' order filter. IBO_ORDER2 is a separate string.
    ''' </summary>
    Public Property IBO_ORDER As String
    Public Property IBO_ORDER2 As String
    Public Property IBO_PURCHASE_ORDER As String
    Public Property IBO_INVOICE As String
    ''' <summary>
    ''' Both dates are non-nullable Date values, so an order row always holds an order date and a
    ''' service date.
    ''' </summary>
    Public Property IBO_ORDER_DATE As Date
    Public Property IBO_SERVICE_DATE As Date
    Public Property IBO_NOTE As String
    Public Property IBO_STATE As String
    Public Property IBO_CREATED_BY As String
    Public Property IBO_CREATED_ON As Date
    Public Property IBO_MODIFIED_BY As String
    Public Property IBO_MODIFIED_ON As Date
    Public Property IBO_VERSION As Long
    Public Property IBO_DELETED As String

    Public Overridable Property TMT_OWNERS As TMT_OWNERS
    Public Overridable Property TMT_DEPOTS As TMT_DEPOTS
    Public Overridable Property TMT_PROVIDERS As TMT_PROVIDERS
    Public Overridable Property TMT_INBOUND_TYPES As TMT_INBOUND_TYPES

End Class
