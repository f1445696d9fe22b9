''' <summary>
''' Code and name only, enough to fill a selection list of location states.
''' </summary>
Public Class TLY_LOCATION_STATES_VL
    Public Property RLS_CODE As String
    Public Property RLS_NAME As String
End Class
