''' <summary>
''' Pairs a provider's text UID with its numeric id and carries nothing else.
''' </summary>
Public Class TMT_PROVIDERS_INT
    Public Property PRV_UID As String
    Public Property PRV_ID As Long

End Class
