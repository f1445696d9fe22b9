''' <summary>
''' Pairs an IBT_ID with its description, both copied from TMT_INBOUND_TYPES.
''' </summary>
Public Class TMT_INBOUND_TYPES_VL

    Property IBT_ID As Long
    Property IBT_DESCRIPTION As String

End Class
