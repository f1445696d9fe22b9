''' <summary>
''' Finds, through the caller's ContextInbound, the resource names a user may use. It chains the
''' user to group memberships, group grants and resources with inner joins, and each of those rows
''' must be not deleted.
''' </summary>
Public Class TmtResourcesDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The names of the resources granted to the groups the user belongs to, each once.
    ''' </summary>
    Public Function GetListByUser(ByVal UName As String) As List(Of String)
        Try
            Return (From u In Context.TSC_USERS
                    Join gm In Context.TSC_GROUP_MEMBERS On u.USR_ID Equals gm.GRM_USER_ID
                    Join gr In Context.TSC_GROUP_RESOURCES On gm.GRM_GROUP_ID Equals gr.GRR_GROUP_ID
                    Join r In Context.TSC_RESOURCES On gr.GRR_RESOURCE_ID Equals r.RSC_ID
                    Where u.USR_NAME = UName And u.USR_DELETED = "N" And gm.GRM_DELETED = "N" And gr.GRR_DELETED = "N" And r.RSC_DELETED = "N"
                    Select r.RSC_NAME).Distinct().OrderBy(Function(n) n).ToList()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
