''' <summary>
''' Reads the connected-user view rows of one owner and depot through the context given at
''' construction. It narrows them by optional name and log-type filters and an optional sort, then
''' runs the query once.
''' </summary>
Public Class VrpConnectedUsersVo2Dao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' User matches on a part of the name and LogType "I" keeps the logged-in users. Nothing or ""
    ''' leaves a filter out.
    ''' </summary>
    Public Function GetAllUsers(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal SortExpression As String, ByVal User As String, ByVal LogType As String) As List(Of VRP_CONNECTED_USERS_VO2)
        Try
            Dim query As IQueryable(Of VRP_CONNECTED_USERS_VO2) = From o In Context.VRP_CONNECTED_USERS_VO2
                                                                  Where o.LOG_OWNER_ID = OwnerId And o.LOG_DEPOT_ID = DepotId
                                                                  Select o
            If Not String.IsNullOrEmpty(User) Then query = query.Where(Function(o) o.USR_NAME.Contains(User))
            If Not String.IsNullOrEmpty(LogType) Then query = query.Where(Function(o) o.LOG_LOG_TYPE = LogType)
            ' A sort expression is passed on as given. With none, no ordering is applied, so rows
            ' come in whatever order the source returns them.
            If Not String.IsNullOrEmpty(SortExpression) Then query = query.OrderBy(SortExpression)
            ' The query runs only here; each filter above only composes the expression.
            Return query.ToList()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
