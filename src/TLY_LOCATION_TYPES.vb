''' <summary>
''' Location type, keyed by its code (the LOC_TYPE of VLY_LOCATIONS_VO1).
''' </summary>
Public Class TLY_LOCATION_TYPES

    Public Property LCT_CODE As String
    Public Property LCT_DESCRIPTION As String
    Public Property LCT_STATE As String
    Public Property LCT_CREATED_BY As String
    Public Property LCT_CREATED_ON As Date
    Public Property LCT_MODIFIED_BY As String
    Public Property LCT_MODIFIED_ON As Date
    Public Property LCT_VERSION As Long
    Public Property LCT_DELETED As String

End Class
