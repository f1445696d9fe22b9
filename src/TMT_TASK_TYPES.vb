' Holds one task type record with its code, name, state and audit columns, and collects the
' TMT_TASKS that point to it.
Partial Public Class TMT_TASK_TYPES
    Public Property TTT_ID As Long
    Public Property TTT_CODE As String
    Public Property TTT_NAME As String
    Public Property TTT_STATE As String
    Public Property TTT_CREATED_BY As String
    Public Property TTT_CREATED_ON As Date
    Public Property TTT_MODIFIED_BY As String
    Public Property TTT_MODIFIED_ON As Date
    Public Property TTT_VERSION As Long
    Public Property TTT_DELETED As String

    ''' <summary>
    ''' Starts as an empty HashSet, so callers can count or enumerate tasks without a null check.
    ''' </summary>
    Public Overridable Property TMT_TASKS As ICollection(Of TMT_TASKS) = New HashSet(Of TMT_TASKS)

End Class
