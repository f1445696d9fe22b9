''' <summary>
''' Carries one depot's fields and its plant, held both as the key DPT_PLANT_ID and as the
''' TMT_PLANTS reference, plus eight collections of rows tied to the depot, such as tasks, inbound
''' orders and packing slips.
''' </summary>
Public Class TMT_DEPOTS

#Region "Properties"

    Public Property DPT_ID() As Long
    Public Property DPT_CODE() As String
    Public Property DPT_NAME() As String
    ''' <summary>
    ''' This key and the TMT_PLANTS reference are separate values, and this class does not update
    ''' one when the other changes.
    ''' </summary>
    Public Property DPT_PLANT_ID() As Long
    Public Property DPT_STATE() As String
    Public Property DPT_CREATED_BY() As String
    Public Property DPT_CREATED_ON() As Date
    Public Property DPT_MODIFIED_BY() As String
    Public Property DPT_MODIFIED_ON() As Date
    Public Property DPT_VERSION() As Long
    Public Property DPT_DELETED() As String


#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' Each collection starts as an empty HashSet, so items can be added to a new depot without a
    ''' Nothing check, and an item equal to one already held is not added twice.
    ''' </summary>
    Public Overridable Property TLY_PLATFORMS_AREAS() As ICollection(Of TLY_PLATFORMS_AREAS) = New HashSet(Of TLY_PLATFORMS_AREAS)
    Public Overridable Property TMT_INBOUND_TYPES() As ICollection(Of TMT_INBOUND_TYPES) = New HashSet(Of TMT_INBOUND_TYPES)
    Public Overridable Property TMT_TASKS() As ICollection(Of TMT_TASKS) = New HashSet(Of TMT_TASKS)
    Public Overridable Property TSC_DEPOT_MEMBERS() As ICollection(Of TSC_DEPOT_MEMBERS) = New HashSet(Of TSC_DEPOT_MEMBERS)
    Public Overridable Property TMT_OWNER_DEPOTS() As ICollection(Of TMT_OWNER_DEPOTS) = New HashSet(Of TMT_OWNER_DEPOTS)
    Public Overridable Property TMT_DOCUMENT_FILES() As ICollection(Of TMT_DOCUMENT_FILES) = New HashSet(Of TMT_DOCUMENT_FILES)
    ''' <summary>
    ''' Unlike the collections, this reference has no initializer, so it stays Nothing until it is
    ''' assigned.
    ''' </summary>
    Public Overridable Property TMT_PLANTS() As TMT_PLANTS
    Public Overridable Property TIB_INBOUND_ORDERS() As ICollection(Of TIB_INBOUND_ORDERS) = New HashSet(Of TIB_INBOUND_ORDERS)
    Public Overridable Property TIN_PACKING_SLIP() As ICollection(Of TIN_PACKING_SLIP) = New HashSet(Of TIN_PACKING_SLIP)

#End Region

End Class
