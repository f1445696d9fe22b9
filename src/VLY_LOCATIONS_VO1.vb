''' <summary>
''' Holds values without logic; no property is Nullable, so unset Longs read as zero and unset
''' Strings as Nothing.
''' </summary>
Public Class VLY_LOCATIONS_VO1
    Public Property LOC_ID As Long
    Public Property LOC_DEPOT_ID As Long
    Public Property LOC_TYPE As String
    Public Property LOC_REFERENCE As Long
    Public Property LOC_CODE As String
    Public Property LOC_DESCRIPTION As String
    Public Property LOC_STATE As String
End Class
