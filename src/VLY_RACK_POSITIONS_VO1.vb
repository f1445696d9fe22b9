''' <summary>
''' Rack positions with owner, item and state names.
''' </summary>
Public Class VLY_RACK_POSITIONS_VO1
    Public Property RCP_ID As Long
    Public Property RCP_DEPOT_ID As Long
    Public Property RCP_CODE As String
    Public Property RCP_TYPE As String
    ''' <summary>
    ''' Owner and item ids are nullable, so a position can have neither; OWN_NAME and MAI_SKU name
    ''' them when present.
    ''' </summary>
    Public Property RCP_OWNER_ID As Long?
    Public Property OWN_NAME As String
    Public Property RCP_ITEM_ID As Long?
    Public Property MAI_SKU As String
    Public Property RCP_STATE As String
    Public Property RLS_NAME As String
    Public Property RCP_DELETED As String
End Class
