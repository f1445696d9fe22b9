''' <summary>
''' Unit of measure of an owner.
''' </summary>
Public Class TIN_UOMS

    Public Property UOM_ID As Long
    Public Property UOM_OWNER_ID As Long
    ''' <summary>
    ''' TIN_UOMS_VL keeps only UOM_ID and UOM_DESCRIPTION, so UOM_CODE does not reach the selection
    ''' lists.
    ''' </summary>
    Public Property UOM_CODE As String
    Public Property UOM_DESCRIPTION As String
    Public Property UOM_STATE As String
    Public Property UOM_CREATED_BY As String
    Public Property UOM_CREATED_ON As Date
    Public Property UOM_MODIFIED_BY As String
    Public Property UOM_MODIFIED_ON As Date
    Public Property UOM_VERSION As Long
    Public Property UOM_DELETED As String

    Public Overridable Property TMT_OWNERS As TMT_OWNERS

End Class
