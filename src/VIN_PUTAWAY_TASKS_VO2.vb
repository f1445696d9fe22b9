''' <summary>
''' A plain property bag without logic; its four Decimal values are Nullable, so Nothing stays
''' distinct from zero.
''' </summary>
Public Class VIN_PUTAWAY_TASKS_VO2
    Public Property TSK_OWNER_ID As Long
    Public Property TSK_DEPOT_ID As Long
    Public Property TSK_DATE As Date
    Public Property TSK_PUTAWAY_TASKS As Nullable(Of Decimal)
    Public Property TSK_COMPLETE_TASKS As Nullable(Of Decimal)
    Public Property TSK_COMPLETELATER_TASKS As Nullable(Of Decimal)
    Public Property TSK_HOURS_TO_COMPLETE As Nullable(Of Decimal)
End Class
