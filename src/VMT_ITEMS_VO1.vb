''' <summary>
''' Items with type and primary unit.
''' </summary>
Public Class VMT_ITEMS_VO1
    Public Property MAI_ID As Long
    Public Property MAI_OWNER_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_SKU2 As String
    Public Property MAI_DESCRIPTION As String
    Public Property MAI_ITEMTYPE_ID As Long
    Public Property ITT_CODE As String
    Public Property ITT_DESCRIPTION As String
    Public Property MAI_UOM_PR_ID As Long
    Public Property UOM_DESCRIPTION As String
    Public Property MAI_EAN13 As String
    Public Property MAI_PRICE As Decimal
    Public Property MAI_STATE As String
    Public Property MAI_DELETED As String
    ''' <summary>
    ''' Not a column: the quantity the user types next to an item on the picker screen.
    ''' </summary>
    Public Property MAI_QTY_AVAILABLE As Decimal?
End Class
