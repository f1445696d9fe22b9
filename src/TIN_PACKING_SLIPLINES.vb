''' <summary>
''' Received line of a packing slip: item, quantity, LPN, lot, serial and quality state.
''' </summary>
Public Class TIN_PACKING_SLIPLINES

    Public Property PSL_ID As Long
    Public Property PSL_PACKINGSLIP_ID As Long
    Public Property PSL_ITEM_ID As Long
    Public Property PSL_UOM_PR_ID As Long
    ''' <summary>
    ''' PSL_UOM_PR_ID and PSL_QTY_PR are always set. The SC unit and quantity are nullable, so a
    ''' line may carry only the first pair.
    ''' </summary>
    Public Property PSL_QTY_PR As Decimal
    Public Property PSL_UOM_SC_ID As Long?
    Public Property PSL_QTY_SC As Decimal?
    ''' <summary>
    ''' The LPN, expiry date, weight and PSL_QST_ID are nullable, so a received line can lack any of
    ''' them.
    ''' </summary>
    Public Property PSL_LPN_ID As Long?
    Public Property PSL_LOT As String
    Public Property PSL_EXPIRY_DATE As Date?
    Public Property PSL_CREATED_DATE As Date?
    Public Property PSL_SERIAL As String
    Public Property PSL_PRICETAX As Decimal
    Public Property PSL_WEIGHT As Long?
    Public Property PSL_QST_ID As Long?
    Public Property PSL_STATE As String
    Public Property PSL_CREATED_BY As String
    Public Property PSL_CREATED_ON As Date
    Public Property PSL_MODIFIED_BY As String
    Public Property PSL_MODIFIED_ON As Date
    Public Property PSL_VERSION As Long
    Public Property PSL_DELETED As String

End Class
