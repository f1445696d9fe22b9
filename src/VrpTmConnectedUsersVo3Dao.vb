Public Class VrpTmConnectedUsersVo3Dao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Users of the owner and depot; User matches on a part of the name and LogType "I" keeps the
    ''' logged-in ones. Nothing or "" leaves a filter out.
    ''' </summary>
    Public Function GetOnlyTerminal(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal SortExpression As String, ByVal User As String, ByVal LogType As String) As List(Of VRP_TMCONNECTED_USERS_VO3)
        Try
            Dim query As IQueryable(Of VRP_TMCONNECTED_USERS_VO3) = From o In Context.VRP_TMCONNECTED_USERS_VO3
                                                                    Where o.LOG_OWNER_ID = OwnerId And o.LOG_DEPOT_ID = DepotId
                                                                    Select o
            If Not String.IsNullOrEmpty(User) Then query = query.Where(Function(o) o.USR_NAME.Contains(User))
            If Not String.IsNullOrEmpty(LogType) Then query = query.Where(Function(o) o.LOG_LOG_TYPE = LogType)
            If Not String.IsNullOrEmpty(SortExpression) Then query = query.OrderBy(SortExpression)
            Return query.ToList()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The same rows as GetOnlyTerminal, one column per VO3 property.
    ''' </summary>
    Public Function GetOnlyTerminalDt(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal SortExpression As String, ByVal User As String, ByVal LogType As String) As DataTable
        Try
            Dim Table As New DataTable("VRP_TMCONNECTED_USERS_VO3")
            Dim Properties = GetType(VRP_TMCONNECTED_USERS_VO3).GetProperties()
            For Each p In Properties
                Table.Columns.Add(p.Name, If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType))
            Next
            For Each o In GetOnlyTerminal(OwnerId, DepotId, SortExpression, User, LogType)
                Table.Rows.Add(Properties.Select(Function(p) If(p.GetValue(o, Nothing), DBNull.Value)).ToArray())
            Next
            Return Table
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
