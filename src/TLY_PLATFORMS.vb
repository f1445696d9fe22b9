''' <summary>
''' Dock platform of a platform area; PTF_TYPE "E" marks an inbound platform.
''' </summary>
Public Class TLY_PLATFORMS

    Public Property PTF_ID As Long
    Public Property PTF_CODE As String
    Public Property PTF_DESCRIPTION As String
    Public Property PTF_PTFAREA_ID As Long
    Public Property PTF_TYPE As String
    Public Property PTF_STATE As String
    Public Property PTF_CREATED_BY As String
    Public Property PTF_CREATED_ON As Date
    Public Property PTF_MODIFIED_BY As String
    Public Property PTF_MODIFIED_ON As Date
    Public Property PTF_VERSION As Long
    Public Property PTF_DELETED As String

    Public Overridable Property TLY_PLATFORMS_AREAS As TLY_PLATFORMS_AREAS

End Class
