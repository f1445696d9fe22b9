''' <summary>
''' Item (SKU) of an owner. MAI_UOM_PR_ID is the primary unit of measure.
''' </summary>
Public Class TMT_ITEMS

    Public Property MAI_ID As Long
    Public Property MAI_OWNER_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_SKU2 As String
    Public Property MAI_DESCRIPTION As String
    Public Property MAI_ITEMTYPE_ID As Long
    Public Property MAI_UOM_PR_ID As Long
    Public Property MAI_EAN13 As String
    ''' <summary>
    ''' Decimal, so prices are added and compared in exact base ten, without the rounding drift a
    ''' Double would bring.
    ''' </summary>
    Public Property MAI_PRICE As Decimal
    Public Property MAI_STATE As String
    Public Property MAI_CREATED_BY As String
    Public Property MAI_CREATED_ON As Date
    Public Property MAI_MODIFIED_BY As String
    Public Property MAI_MODIFIED_ON As Date
    Public Property MAI_VERSION As Long
    Public Property MAI_DELETED As String

    ''' <summary>
    ''' A new instance has this navigation set to Nothing until it is assigned or loaded.
    ''' Overridable lets Entity Framework override it in a proxy subclass.
    ''' </summary>
    Public Overridable Property TMT_OWNERS As TMT_OWNERS
    Public Overridable Property TMT_ITEM_TYPES As TMT_ITEM_TYPES
    ''' <summary>
    ''' Starts as an empty HashSet, so rack positions can be added without a Nothing check.
    ''' </summary>
    Public Overridable Property TLY_RACK_POSITIONS As ICollection(Of TLY_RACK_POSITIONS) = New HashSet(Of TLY_RACK_POSITIONS)

End Class
