''' <summary>
''' Id and name only, enough to fill a selection list of drivers.
''' </summary>
Public Class TMT_TRUCKERS_VL
    Public Property TRK_ID As Long
    Public Property TRK_NAME As String
End Class
