''' <summary>
''' Holds a text code and its description as a plain pair.
''' </summary>
Public Class TMT_STATE_TYPES_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String


End Class
