' Pairs a platform area ID with its description and nothing else.
Imports System.Xml.Serialization
Public Class TLY_PLATFORMS_AREAS_VL
    Public Property PTA_ID As Long
    Public Property PTA_DESCRIPTION As String

End Class
