''' <summary>
''' Order lines that are not deleted, with item and unit.
''' </summary>
Public Class VIB_INBOUND_ORDERLINES_VO1
    Public Property IOL_ID As Long
    Public Property IOL_INORDER_ID As Long
    Public Property IOL_ITEM_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_SKU2 As String
    Public Property MAI_DESCRIPTION As String
    ''' <summary>
    ''' The line's unit id; UOM_CODE and UOM_DESCRIPTION below describe that same unit.
    ''' </summary>
    Public Property IOL_UOM_ID As Long
    Public Property UOM_CODE As String
    Public Property UOM_DESCRIPTION As String
    ''' <summary>
    ''' The quantity always holds a value, while IOL_VALUE is nullable and may be Nothing.
    ''' </summary>
    Public Property IOL_QTY As Decimal
    Public Property IOL_VALUE As Decimal?
    Public Property IOL_REFERENCE As String
    Public Property IOL_SERIAL As String
    Public Property IOL_STATE As String
    Public Property IOL_CREATED_BY As String
    Public Property IOL_CREATED_ON As Date
    Public Property IOL_MODIFIED_BY As String
    Public Property IOL_MODIFIED_ON As Date
    Public Property IOL_VERSION As Long
End Class
