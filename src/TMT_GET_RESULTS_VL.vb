''' <summary>
''' Carries a code and its description as a two-string pair.
''' </summary>
Public Class TMT_GET_RESULTS_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
