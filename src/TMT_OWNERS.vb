''' <summary>
''' Holds one owner record as plain auto-properties: identifiers, contact data, audit stamps and a
''' logo, plus a single city reference and collections of related records. The constructor gives
''' every collection property an empty HashSet, so children can be added to a new instance at once,
''' while the city reference starts as Nothing. Nothing here validates any value or keeps fields
''' consistent with each other.
''' </summary>
Public Class TMT_OWNERS

    Public Sub New()
        ' Each of the thirteen collections gets its own HashSet, so new instances never share
        ' child sets, and adding an object already present is ignored under the element type's
        ' equality.
        Me.TMT_INBOUND_TYPES = New HashSet(Of TMT_INBOUND_TYPES)
        Me.TMT_ITEM_TYPES = New HashSet(Of TMT_ITEM_TYPES)
        Me.TSC_OWNER_MEMBERS = New HashSet(Of TSC_OWNER_MEMBERS)
        Me.TMT_TASKS = New HashSet(Of TMT_TASKS)
        Me.TIN_UOMS = New HashSet(Of TIN_UOMS)
        Me.TLY_RACK_POSITIONS = New HashSet(Of TLY_RACK_POSITIONS)
        Me.TMT_CARRIERS = New HashSet(Of TMT_CARRIERS)
        Me.TMT_PROVIDERS = New HashSet(Of TMT_PROVIDERS)
        Me.TMT_ITEMS = New HashSet(Of TMT_ITEMS)
        Me.TMT_OWNER_DEPOTS = New HashSet(Of TMT_OWNER_DEPOTS)
        Me.TMT_DOCUMENT_FILES = New HashSet(Of TMT_DOCUMENT_FILES)
        Me.TIB_INBOUND_ORDERS = New HashSet(Of TIB_INBOUND_ORDERS)
        Me.TIN_PACKING_SLIP = New HashSet(Of TIN_PACKING_SLIP)
    End Sub

    Public Property OWN_ID As Long
    Public Property OWN_UID As String
    Public Property OWN_NAME As String
    Public Property OWN_STATE As String
    Public Property OWN_PCL As String
    Public Property OWN_EMAIL As String
    Public Property OWN_PHONE1 As String
    Public Property OWN_PHONE2 As String
    Public Property OWN_ADDRESS As String
    Public Property OWN_CONTACT As String
    ''' <summary>
    ''' OWN_CITY_ID and the TMT_CITIES reference are independent auto-properties, so setting one
    ''' does not change the other.
    ''' </summary>
    Public Property OWN_CITY_ID As Long
    Public Property OWN_CREATED_BY As String
    ''' <summary>
    ''' As non-nullable Date values, unset audit stamps read as Date.MinValue rather than Nothing.
    ''' </summary>
    Public Property OWN_CREATED_ON As Date
    Public Property OWN_MODIFIED_BY As String
    Public Property OWN_MODIFIED_ON As Date
    Public Property OWN_VERSION As Long
    Public Property OWN_DELETED As String
    Public Property OWN_CODE As String
    Public Property OWN_EAN13 As String
    Public Property OWN_LOGO As Byte()

    Public Overridable Property TMT_INBOUND_TYPES As ICollection(Of TMT_INBOUND_TYPES)
    Public Overridable Property TMT_ITEM_TYPES As ICollection(Of TMT_ITEM_TYPES)
    Public Overridable Property TMT_CITIES As TMT_CITIES
    Public Overridable Property TSC_OWNER_MEMBERS As ICollection(Of TSC_OWNER_MEMBERS)
    Public Overridable Property TMT_TASKS As ICollection(Of TMT_TASKS)
    Public Overridable Property TIN_UOMS As ICollection(Of TIN_UOMS)
    Public Overridable Property TLY_RACK_POSITIONS As ICollection(Of TLY_RACK_POSITIONS)
    Public Overridable Property TMT_CARRIERS As ICollection(Of TMT_CARRIERS)
    Public Overridable Property TMT_PROVIDERS As ICollection(Of TMT_PROVIDERS)
    Public Overridable Property TMT_ITEMS As ICollection(Of TMT_ITEMS)
    Public Overridable Property TMT_OWNER_DEPOTS As ICollection(Of TMT_OWNER_DEPOTS)
    Public Overridable Property TMT_DOCUMENT_FILES As ICollection(Of TMT_DOCUMENT_FILES)
    Public Overridable Property TIB_INBOUND_ORDERS As ICollection(Of TIB_INBOUND_ORDERS)
    Public Overridable Property TIN_PACKING_SLIP As ICollection(Of TIN_PACKING_SLIP)

End Class
