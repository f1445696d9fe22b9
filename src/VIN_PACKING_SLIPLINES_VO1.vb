''' <summary>
''' A plain property bag with no logic of its own; callers set and read every value, and nothing
''' here checks or links one field against another.
''' </summary>
Public Class VIN_PACKING_SLIPLINES_VO1
    Public Property PSL_ID As Long
    Public Property PSL_PACKINGSLIP_ID As Long
    Public Property PSL_ITEM_ID As Long
    Public Property PSL_ITEM_SKU As String
    Public Property PSL_ITEM_SKU2 As String
    Public Property PSL_ITEM_DESCRIPTION As String
    Public Property PSL_LOT As String
    Public Property PSL_EXPIRY_DATE As Nullable(Of Date)
    Public Property PSL_SERIAL As String
    Public Property PSL_PRICETAX As Decimal
    Public Property PSL_UOM_PR_NAME As String
    ''' <summary>
    ''' This is a plain Decimal, so an unset value reads as 0, whereas PSL_QTY_SC below is Nullable
    ''' and can hold Nothing instead.
    ''' </summary>
    Public Property PSL_QTY_PR As Decimal
    Public Property PSL_QTY_SC As Nullable(Of Decimal)
    Public Property PSL_QST_ID As Nullable(Of Long)
    Public Property PSL_QST_CODE As String
    Public Property PSL_QST_NAME As String
    Public Property ITT_CODE As String
    Public Property ITT_DESCRIPTION As String
    Public Property PSL_CREATED_DATE As Nullable(Of Date)
    Public Property PSL_WEIGHT As Nullable(Of Long)
End Class
