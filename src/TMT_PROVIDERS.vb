' Holds one provider record with contact details, state and audit columns, and links it to a city,
' an owner and the TIB_INBOUND_ORDERS raised against it.
Partial Public Class TMT_PROVIDERS
    Public Property PRV_ID As Long
    ''' <summary>
    ''' The text UID sits beside the numeric PRV_ID, and TMT_PROVIDERS_INT carries just this pair.
    ''' </summary>
    Public Property PRV_UID As String
    Public Property PRV_NAME As String
    Public Property PRV_CONTACT As String
    Public Property PRV_CITY_ID As Long
    Public Property PRV_ADDRESS As String
    Public Property PRV_PHONE1 As String
    Public Property PRV_PHONE2 As String
    Public Property PRV_EMAIL As String
    Public Property PRV_STATE As String
    Public Property PRV_CREATED_BY As String
    Public Property PRV_CREATED_ON As Date
    Public Property PRV_MODIFIED_BY As String
    Public Property PRV_MODIFIED_ON As Date
    Public Property PRV_VERSION As Long
    Public Property PRV_DELETED As String
    ''' <summary>
    ''' Nullable, unlike the city id, so a provider can exist with no owner id set.
    ''' </summary>
    Public Property PRV_OWNER_ID As Nullable(Of Long)

    Public Overridable Property TMT_CITIES As TMT_CITIES

    Public Overridable Property TMT_OWNERS As TMT_OWNERS

    ''' <summary>
    ''' Starts as an empty HashSet, so a new provider has zero orders rather than Nothing.
    ''' </summary>
    Public Overridable Property TIB_INBOUND_ORDERS As ICollection(Of TIB_INBOUND_ORDERS) = New HashSet(Of TIB_INBOUND_ORDERS)
End Class
