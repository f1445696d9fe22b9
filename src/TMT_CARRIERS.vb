''' <summary>
''' Carrier (transport company); the owner is optional.
''' </summary>
Public Class TMT_CARRIERS

    Public Property CRR_ID As Long
    ''' <summary>
    ''' CRR_UID is a string kept apart from the numeric CRR_ID. TMT_CARRIERS_VL carries neither it
    ''' nor the owner.
    ''' </summary>
    Public Property CRR_UID As String
    Public Property CRR_NAME As String
    Public Property CRR_OWNER_ID As Long?
    Public Property CRR_STATE As String
    Public Property CRR_CREATED_BY As String
    Public Property CRR_CREATED_ON As Date
    Public Property CRR_MODIFIED_BY As String
    Public Property CRR_MODIFIED_ON As Date
    Public Property CRR_VERSION As Long
    Public Property CRR_DELETED As String

    Public Overridable Property TMT_OWNERS As TMT_OWNERS

End Class
