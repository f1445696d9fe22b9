''' <summary>
''' Lists and counts rows of the inbound work task view for one owner and depot. The private Filter
''' composes the optional conditions, with the state codes chosen by TibInboundTasksDao.StateCodes
''' from the seven flags. GetList sorts, by TSK_ID unless told otherwise, and then pages, while
''' GetListCount counts the same filter. Because Count counts view rows rather than distinct
''' TSK_IDs, a task spread over three rows adds three.
''' </summary>
Public Class VibInboundWorksTaskDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' A 0 TaskId and empty texts leave a filter out; texts match on a part. The state flags are
    ''' those of the inbound task list.
    ''' </summary>
    Private Function Filter(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal TaskId As Long, ByVal TaskUserName As String, ByVal LpnCode As String, ByVal Sku As String, ByVal Serial As String, ByVal AllState As Boolean, ByVal PendingState As Boolean, ByVal ActiveState As Boolean, ByVal PausedState As Boolean, ByVal WPState As Boolean, ByVal CompleteState As Boolean, ByVal CanceledState As Boolean) As IQueryable(Of VIB_INBOUNDWORK_TASKS_VO1)
        Dim query As IQueryable(Of VIB_INBOUNDWORK_TASKS_VO1) = From o In Context.VIB_INBOUNDWORK_TASKS_VO1
                                                                Where o.TSK_OWNER_ID = OwnerId And o.TSK_DEPOT_ID = DepotId
                                                                Select o
        ' TaskId 0 keeps every task.
        If TaskId <> 0 Then query = query.Where(Function(o) o.TSK_ID = TaskId)
        If Not String.IsNullOrEmpty(TaskUserName) Then query = query.Where(Function(o) o.USR_NAME.Contains(TaskUserName))
        If Not String.IsNullOrEmpty(LpnCode) Then query = query.Where(Function(o) o.LPN_CODE.Contains(LpnCode))
        If Not String.IsNullOrEmpty(Sku) Then query = query.Where(Function(o) o.MAI_SKU.Contains(Sku))
        ' The LPN, SKU and serial filters test line columns, so they keep only a task's matching
        ' rows, not all of its rows.
        If Not String.IsNullOrEmpty(Serial) Then query = query.Where(Function(o) o.PSL_SERIAL.Contains(Serial))
        Dim Codes = TibInboundTasksDao.StateCodes(AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState)
        ' StateCodes decides the set: Nothing adds no state filter, and otherwise only rows whose
        ' TSK_STATE is among Codes remain, with the membership test translated into the query.
        If Codes IsNot Nothing Then query = query.Where(Function(o) Codes.Contains(o.TSK_STATE))
        Return query
    End Function

    Public Function GetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByVal TaskId As Long, ByVal TaskUserName As String, ByVal LpnCode As String, ByVal Sku As String, ByVal Serial As String, ByVal AllState As Boolean, ByVal PendingState As Boolean, ByVal ActiveState As Boolean, ByVal PausedState As Boolean, ByVal WPState As Boolean, ByVal CompleteState As Boolean, ByVal CanceledState As Boolean) As List(Of VIB_INBOUNDWORK_TASKS_VO1)
        Try
            Dim query = Filter(OwnerId, DepotId, TaskId, TaskUserName, LpnCode, Sku, Serial, AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState)
            ' Ordered before paging, as Skip needs sorted input; TSK_ID applies when no sort is
            ' given.
            query = query.OrderBy(If(String.IsNullOrEmpty(SortExpression), "TSK_ID", SortExpression))
            ' Both 0 returns all rows; Skip 40 with Take 20 returns rows 41 to 60.
            If Take = 0 AndAlso Skip = 0 Then
                Return query.ToList()
            Else
                Return query.Skip(Skip).Take(Take).ToList()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetListCount(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal TaskId As Long, ByVal TaskUserName As String, ByVal LpnCode As String, ByVal Sku As String, ByVal Serial As String, ByVal AllState As Boolean, ByVal PendingState As Boolean, ByVal ActiveState As Boolean, ByVal PausedState As Boolean, ByVal WPState As Boolean, ByVal CompleteState As Boolean, ByVal CanceledState As Boolean) As Long
        Try
            ' Same Filter, unsorted and unpaged, so the pager total matches the pages GetList
            ' returns.
            Return Filter(OwnerId, DepotId, TaskId, TaskUserName, LpnCode, Sku, Serial, AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState).Count()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
