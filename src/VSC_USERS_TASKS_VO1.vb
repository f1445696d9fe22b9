''' <summary>
''' Property-only record holding a QTY_TASKS and a TOTAL_QTY_TASKS, both nullable, alongside TTU_,
''' TTT_ and user fields. USR_DELETED is typed as a String rather than a Boolean.
''' </summary>
Public Class VSC_USERS_TASKS_VO1
    Public Property TTU_ID As Long
    Public Property USR_ID As Long
    Public Property USR_NAME As String
    Public Property USR_DELETED As String
    Public Property TTT_ID As Long
    Public Property TTU_OWNER_ID As Long
    Public Property TTU_DEPOT_ID As Long
    Public Property TTT_NAME As String
    Public Property TTT_CODE As String
    Public Property QTY_TASKS As Nullable(Of Decimal)
    Public Property TOTAL_QTY_TASKS As Nullable(Of Decimal)
End Class
