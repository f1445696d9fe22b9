''' <summary>
''' Property-only record of user and log fields with a nullable TOTAL_QTY_TASKS and no TTT_ columns.
''' </summary>
Public Class VRP_TMCONNECTED_USERS_VO3

    Public Property USR_ID As Long
    Public Property USR_NAME As String
    Public Property LOG_OWNER_ID As Long
    Public Property LOG_DEPOT_ID As Long
    Public Property LOG_LOG_TYPE As String
    Public Property TOTAL_QTY_TASKS As Nullable(Of Decimal)

End Class
