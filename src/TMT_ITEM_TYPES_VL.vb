''' <summary>
''' Pairs an ITT_ID with its description, both copied from TMT_ITEM_TYPES.
''' </summary>
Public Class TMT_ITEM_TYPES_VL

    Property ITT_ID As Long
    Property ITT_DESCRIPTION As String

End Class
