''' <summary>
''' Code and description only, enough to fill a selection list of location types.
''' </summary>
Public Class TLY_LOCATION_TYPES_VL
    Public Property LCT_CODE As String
    Public Property LCT_DESCRIPTION As String
End Class
