''' <summary>
''' Inbound order line: item, unit and ordered quantity.
''' </summary>
Public Class TIB_INBOUND_ORDERLINES

    Public Property IOL_ID As Long
    Public Property IOL_INORDER_ID As Long
    Public Property IOL_ITEM_ID As Long
    Public Property IOL_UOM_ID As Long
    Public Property IOL_QTY As Decimal
    ''' <summary>
    ''' IOL_QTY is always set. IOL_VALUE is nullable, so a line may carry no value.
    ''' </summary>
    Public Property IOL_VALUE As Decimal?
    Public Property IOL_REFERENCE As String
    Public Property IOL_SERIAL As String
    Public Property IOL_STATE As String
    Public Property IOL_CREATED_BY As String
    Public Property IOL_CREATED_ON As Date
    Public Property IOL_MODIFIED_BY As String
    Public Property IOL_MODIFIED_ON As Date
    Public Property IOL_VERSION As Long
    Public Property IOL_DELETED As String

End Class
