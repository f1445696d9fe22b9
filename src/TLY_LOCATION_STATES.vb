''' <summary>
''' Location state, keyed by its code; TLY_RACK_POSITIONS.RCP_STATE holds the code.
''' </summary>
Public Class TLY_LOCATION_STATES

    Public Property RLS_CODE As String
    Public Property RLS_NAME As String
    Public Property RLS_CREATED_BY As String
    Public Property RLS_CREATED_ON As Date
    Public Property RLS_MODIFIED_BY As String
    Public Property RLS_MODIFIED_ON As Date
    Public Property RLS_VERSION As Long
    Public Property RLS_DELETED As String

    Public Overridable Property TLY_RACK_POSITIONS As ICollection(Of TLY_RACK_POSITIONS) = New HashSet(Of TLY_RACK_POSITIONS)

End Class
