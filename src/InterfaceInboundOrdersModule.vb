''' <summary>
''' Shared string constants used as column keys for inbound order data, plus one module-wide
''' Hashtable field.
''' </summary>
Module InterfaceInboundOrdersModule

    ''' <summary>
    ''' Declared without New, so it is Nothing until assigned, and any member call on it before then
    ''' throws NullReferenceException.
    ''' </summary>
    Public ht_DgError As Hashtable
 
    ''' <summary>
    ''' Each key is a literal string, so changing a value changes every lookup that uses it.
    ''' </summary>
    Public Const cLinea As String = "LINEA"
    Public Const cAllowed As String = "PERMITIDO"
    Public Const cOrder As String = "N_ORDER"
    Public Const cProvider As String = "PROVIDER_UID"
    Public Const cOrderDate As String = "ORDER_DATE"
    Public Const cServiceDate As String = "SERVICE_DATE"
    Public Const cInboundTypeCode As String = "INBOUNDTYPE_CODE"
    Public Const cNote As String = "NOTE"
    Public Const cProviderId As String = "PRV_ID"
    Public Const cInboundTypeId As String = "IBT_ID"
    Public Const cItemId As String = "MAI_ID"
    Public Const cUomId As String = "UOM_ID"
    Public Const cSku As String = "SKU"
    Public Const cQty As String = "QTY"
    Public Const cUomCode As String = "UOM_CODE"
    Public Const cValue As String = "VALUE"
    Public Const cReference As String = "REFERENCE"


End Module
