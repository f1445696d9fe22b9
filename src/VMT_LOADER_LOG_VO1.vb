''' <summary>
''' Messages that an import process wrote for its lines.
''' </summary>
Public Class VMT_LOADER_LOG_VO1
    Public Property LDL_ID As Long
    Public Property LDL_PROCESS_ID As Long
    Public Property LDL_LINE_IDX As Long?
    Public Property LDL_LOG_TYPE As String
    Public Property LDL_MESSAGE As String
    Public Property LDL_CREATED_BY As String
    Public Property LDL_CREATED_ON As Date
End Class
