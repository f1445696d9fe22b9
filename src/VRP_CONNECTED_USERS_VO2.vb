''' <summary>
''' Plain data holder with no logic that pairs log identifiers, date and type with user fields and a
''' non-nullable decimal task quantity.
''' </summary>
Public Class VRP_CONNECTED_USERS_VO2

    Public Property LOG_ID As Long
    Public Property LOG_OWNER_ID As Long
    Public Property LOG_DEPOT_ID As Long
    Public Property LOG_DATE As Date
    Public Property LOG_LOG_TYPE As String

    Public Property USR_ID As Long
    Public Property USR_NAME As String
    Public Property USR_DESCRIPTION As String
    Public Property QTY_TASKS As Decimal

End Class
