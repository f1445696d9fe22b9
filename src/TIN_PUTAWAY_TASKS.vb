''' <summary>
''' Putaway of one LPN: the task, and the location it goes to (type, id and code).
''' </summary>
Public Class TIN_PUTAWAY_TASKS

    Public Property PWT_ID As Long
    Public Property PWT_TASK_ID As Long
    Public Property PWT_LPN_ID As Long
    Public Property PWT_LOCATION_TYPE As String
    Public Property PWT_LOCATION_ID As Long?
    Public Property PWT_LOCATION As String
    Public Property PWT_PACKINGSLIP_ID As Long?
    Public Property PWT_CREATED_BY As String
    Public Property PWT_CREATED_ON As Date
    Public Property PWT_MODIFIED_BY As String
    Public Property PWT_MODIFIED_ON As Date
    Public Property PWT_VERSION As Long
    Public Property PWT_DELETED As String

End Class
