''' <summary>
''' Entity record for a system user. Each membership collection starts empty so new users can be
''' linked before saving.
''' </summary>
Public Class TSC_USERS

#Region "Properties Scalar"
    Public Property USR_ID As Long
    Public Property USR_NAME As String
    Public Property USR_PASSWORD As String
    Public Property USR_DESCRIPTION As String
    Public Property USR_CREATED_BY As String
    Public Property USR_CREATED_ON As DateTime
    Public Property USR_MODIFIED_BY As String
    Public Property USR_MODIFIED_ON As DateTime
    Public Property USR_VERSION As Long
    Public Property USR_DELETED As String
    ''' <summary>
    ''' Unlike the audit dates, this one is nullable, so Nothing means no password change has been
    ''' recorded.
    ''' </summary>
    Public Property USR_PWCHANGE_ON As Nullable(Of DateTime)
    Public Property USR_LOCKED As String

#End Region

#Region "Relationships"
    ''' <summary>
    ''' A HashSet compares entries by reference unless the entity overrides Equals.
    ''' TSC_DEPOT_MEMBERS, TSC_OWNER_MEMBERS, TMT_TASKS and TSC_GROUP_MEMBERS don't override it, so
    ''' two separately built rows with equal fields are both kept.
    ''' </summary>
    Public Overridable Property TSC_DEPOT_MEMBERS As ICollection(Of TSC_DEPOT_MEMBERS) = New HashSet(Of TSC_DEPOT_MEMBERS)
    Public Overridable Property TSC_OWNER_MEMBERS As ICollection(Of TSC_OWNER_MEMBERS) = New HashSet(Of TSC_OWNER_MEMBERS)
    Public Overridable Property TMT_TASKS As ICollection(Of TMT_TASKS) = New HashSet(Of TMT_TASKS)
    Public Overridable Property TMT_PRINTER_USERS As ICollection(Of TMT_PRINTER_USERS) = New HashSet(Of TMT_PRINTER_USERS)
    Public Overridable Property TSC_GROUP_MEMBERS As ICollection(Of TSC_GROUP_MEMBERS) = New HashSet(Of TSC_GROUP_MEMBERS)
#End Region


End Class
