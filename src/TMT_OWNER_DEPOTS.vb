''' <summary>
''' Which owners work in which depot.
''' </summary>
Public Class TMT_OWNER_DEPOTS

    Public Property ODP_ID As Long
    Public Property ODP_OWNER_ID As Long
    Public Property ODP_DEPOT_ID As Long
    Public Property ODP_STATE As String
    Public Property ODP_CREATED_BY As String
    ''' <summary>
    ''' The audit dates are non-nullable, so a date that was never set reads as Date.MinValue, not
    ''' Nothing.
    ''' </summary>
    Public Property ODP_CREATED_ON As Date
    Public Property ODP_MODIFIED_BY As String
    Public Property ODP_MODIFIED_ON As Date
    Public Property ODP_VERSION As Long
    Public Property ODP_DELETED As String

    Public Overridable Property TMT_OWNERS As TMT_OWNERS
    Public Overridable Property TMT_DEPOTS As TMT_DEPOTS

End Class
