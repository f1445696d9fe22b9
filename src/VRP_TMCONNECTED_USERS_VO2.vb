''' <summary>
''' Property-only record that combines log, user and TTT_ fields. Unlike the other connected-users
''' holder it has no date, and its QTY_TASKS is nullable, so the quantity can be absent.
''' </summary>
Public Class VRP_TMCONNECTED_USERS_VO2

    Public Property LOG_ID As Long
    Public Property USR_ID As Long
    Public Property USR_NAME As String
    Public Property LOG_OWNER_ID As Long
    Public Property LOG_DEPOT_ID As Long
    Public Property LOG_LOG_TYPE As String
    Public Property TTT_NAME As String
    Public Property TTT_CODE As String
    Public Property TTT_ID As Long
    Public Property QTY_TASKS As Nullable(Of Decimal)

End Class
