''' <summary>
''' One row of TinPackingSlipLinesDao.GetListVO2: the names equal the aliases of its SQL.
''' </summary>
Public Class TIN_PACKING_SLIPLINES_VO2
    Public Property MAI_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    Public Property UOM_DESCRIPTION As String
    Public Property QTY_ORDERLINE As Decimal
    Public Property QTY_RECEIVED As Decimal
    Public Property QTY_TOTAL As Decimal
End Class
