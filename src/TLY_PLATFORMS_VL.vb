' Pairs a platform ID with its description and nothing else.
Imports System.Xml.Serialization
Public Class TLY_PLATFORMS_VL
    Public Property PTF_ID As Long
    Public Property PTF_DESCRIPTION As String

End Class
