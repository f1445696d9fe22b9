' Holds one printer record with audit columns, and links it to a TMT_PLANTS object and to a
' collection of TMT_PRINTER_USERS entries.
Partial Public Class TMT_PRINTERS
    Public Property PRT_ID As Long
    Public Property PRT_NAME As String
    Public Property PRT_DESCRIPTION As String
    Public Property PRT_PORT As String
    Public Property PRT_PLANT_ID As Long
    Public Property PRT_CREATED_BY As String
    Public Property PRT_CREATED_ON As Date
    Public Property PRT_MODIFIED_BY As String
    Public Property PRT_MODIFIED_ON As Date
    Public Property PRT_VERSION As Long
    Public Property PRT_DELETED As String
    Public Property PRT_PROCESS_CODE As String

    ''' <summary>
    ''' Starts as an empty HashSet, so assignments can be added without a null check, but the set
    ''' keeps no order.
    ''' </summary>
    Public Overridable Property TMT_PRINTER_USERS As ICollection(Of TMT_PRINTER_USERS) = New HashSet(Of TMT_PRINTER_USERS)

    Public Overridable Property TMT_PLANTS As TMT_PLANTS
End Class
