Public Class TscUsersDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The users that are members of both the owner and the depot.
    ''' </summary>
    Public Function GetList(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of TSC_USERS)
        Try
            Return (From u In Context.TSC_USERS
                    Where u.USR_DELETED = "N" _
                    And Context.TSC_OWNER_MEMBERS.Any(Function(m) m.OWM_USER_ID = u.USR_ID And m.OWM_OWNER_ID = OwnerId And m.OWM_DELETED = "N") _
                    And Context.TSC_DEPOT_MEMBERS.Any(Function(m) m.DPM_USER_ID = u.USR_ID And m.DPM_DEPOT_ID = DepotId And m.DPM_DELETED = "N")
                    Order By u.USR_NAME
                    Select u).ToList()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Connected users with their task counts. User matches on a part of the name, LogType "I"
    ''' keeps the logged-in ones, and unless AllTypes only the rows of the TaskTypes code (such as
    ''' "IB") are kept. Nothing or "" leaves a filter out.
    ''' </summary>
    Public Function GetByTaskType(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal SortExpression As String, ByVal User As String, ByVal LogType As String, ByVal AllTypes As Boolean, ByVal TaskTypes As String) As List(Of VRP_TMCONNECTED_USERS_VO2)
        Try
            Dim query As IQueryable(Of VRP_TMCONNECTED_USERS_VO2) = From o In Context.VRP_TMCONNECTED_USERS_VO2
                                                                    Where o.LOG_OWNER_ID = OwnerId And o.LOG_DEPOT_ID = DepotId
                                                                    Select o
            If Not String.IsNullOrEmpty(User) Then query = query.Where(Function(o) o.USR_NAME.Contains(User))
            If Not String.IsNullOrEmpty(LogType) Then query = query.Where(Function(o) o.LOG_LOG_TYPE = LogType)
            If Not AllTypes AndAlso Not String.IsNullOrEmpty(TaskTypes) Then query = query.Where(Function(o) o.TTT_CODE = TaskTypes)
            If Not String.IsNullOrEmpty(SortExpression) Then query = query.OrderBy(SortExpression)
            Return query.ToList()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
