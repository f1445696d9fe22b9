''' <summary>
''' Links a receiving task (TMT_TASKS) to the packing slip it receives.
''' </summary>
Public Class TIB_INBOUND_TASKS

    Public Property TIB_ID As Long
    Public Property TIB_TASK_ID As Long
    Public Property TIB_PACKINGSLIP_ID As Long
    Public Property TIB_CREATED_BY As String
    Public Property TIB_CREATED_ON As Date
    Public Property TIB_MODIFIED_BY As String
    Public Property TIB_MODIFIED_ON As Date
    Public Property TIB_VERSION As Long
    Public Property TIB_DELETED As String

End Class
