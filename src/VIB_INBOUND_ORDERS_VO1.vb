''' <summary>
''' Inbound orders with provider, type and state description.
''' </summary>
Public Class VIB_INBOUND_ORDERS_VO1
    Public Property IBO_ID As Long
    Public Property IBO_OWNER_ID As Long
    Public Property IBO_DEPOT_ID As Long
    ''' <summary>
    ''' Provider id, with PRV_NAME carrying that provider's name so a list needs no second lookup.
    ''' </summary>
    Public Property IBO_PROVIDER_ID As Long
    Public Property PRV_NAME As String
    Public Property IBO_INBOUNDTYPE_ID As Long
    Public Property IBT_DESCRIPTION As String
    Public Property IBO_ORDER As String
    Public Property IBO_ORDER2 As String
    Public Property IBO_PURCHASE_ORDER As String
    Public Property IBO_INVOICE As String
    Public Property IBO_ORDER_DATE As Date
    Public Property IBO_SERVICE_DATE As Date
    Public Property IBO_NOTE As String
    ''' <summary>
    ''' The state code, with IOS_DESCRIPTION carrying its readable text.
    ''' </summary>
    Public Property IBO_STATE As String
    Public Property IOS_DESCRIPTION As String
    Public Property IBO_CREATED_BY As String
    Public Property IBO_CREATED_ON As Date
    Public Property IBO_MODIFIED_BY As String
    Public Property IBO_MODIFIED_ON As Date
End Class
