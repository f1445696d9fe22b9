''' <summary>
''' Id and name only, enough to fill a selection list of carriers.
''' </summary>
Public Class TMT_CARRIERS_VL
    Public Property CRR_ID As Long
    Public Property CRR_NAME As String
End Class
