''' <summary>
''' Id and description only, enough to fill a selection list of units.
''' </summary>
Public Class TIN_UOMS_VL
    Public Property UOM_ID As Long
    Public Property UOM_DESCRIPTION As String
End Class
