' Pairs a state code string with its description, keyed by text.
Imports System.Xml.Serialization
Public Class TLY_STATE_TYPES_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String

End Class
