' Pairs a printer id with a user id, along with a default marker, audit columns and references to
' the matching TMT_PRINTERS and TSC_USERS objects.
Partial Public Class TMT_PRINTER_USERS
    Public Property PRM_ID As Long
    Public Property PRM_PRINTER_ID As Long
    Public Property PRM_USER_ID As Long
    Public Property PRM_DEFAULT As String
    Public Property PRM_CREATED_BY As String
    Public Property PRM_CREATED_ON As Date
    Public Property PRM_MODIFIED_BY As String
    Public Property PRM_MODIFIED_ON As Date
    Public Property PRM_VERSION As Long
    Public Property PRM_DELETED As String

    Public Overridable Property TMT_PRINTERS As TMT_PRINTERS

    Public Overridable Property TSC_USERS As TSC_USERS

End Class
