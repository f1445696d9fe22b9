''' <summary>
''' Carries only a provider's id and name, a reduced form of TMT_PROVIDERS.
''' </summary>
Public Class TMT_PROVIDERS_VL
    Public Property PRV_ID As Long
    Public Property PRV_NAME As String

End Class
