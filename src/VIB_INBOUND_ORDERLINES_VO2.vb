''' <summary>
''' An order's quantities per item and unit: ordered, received on its packing slips, and still pending.
''' </summary>
Public Class VIB_INBOUND_ORDERLINES_VO2
    Public Property IOL_INORDER_ID As Long
    Public Property MAI_ID As Long
    Public Property IOL_UOM_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    Public Property UOM_DESCRIPTION As String
    Public Property QTY_ORDER As Decimal
    Public Property QTY_RECEIVED As Decimal
    Public Property QTY_PENDING As Decimal
End Class
