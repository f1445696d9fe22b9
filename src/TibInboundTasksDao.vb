''' <summary>
''' Reads rows of the VIB_INBOUND_TASKS_VO1 view for one owner and depot, either as a sorted page or
''' as a total count. Both public queries pass their criteria to the private Filter, which narrows a
''' base query one condition at a time and gets the state condition from StateCodes, so a page and
''' its count always rest on the same conditions. Nothing reaches the database until ToList or Count
''' runs, and every query goes through the ContextInbound passed to the constructor.
''' </summary>
Public Class TibInboundTasksDao
    ''' <summary>
    ''' Set once in the constructor and shared by every query of the instance; nothing here disposes
    ''' it, so its lifetime stays with the caller.
    ''' </summary>
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The task state codes the flags choose: pending PE, active AC, paused PS, work in process WP,
    ''' complete CO and canceled CA. Nothing means every state (AllState).
    ''' </summary>
    Friend Shared Function StateCodes(ByVal AllState As Boolean, ByVal PendingState As Boolean, ByVal ActiveState As Boolean, ByVal PausedState As Boolean, ByVal WPState As Boolean, ByVal CompleteState As Boolean, ByVal CanceledState As Boolean) As List(Of String)
        ' All overrides the other flags: Nothing tells Filter to add no state condition.
        If AllState Then Return Nothing
        ' With All off and no flag set, the list stays empty rather than Nothing, so Filter's
        ' Contains matches no task and the result is empty. Example: only Pending and Complete
        ' give {PE, CO}.
        Dim Codes As New List(Of String)
        If PendingState Then Codes.Add("PE")
        If ActiveState Then Codes.Add("AC")
        If PausedState Then Codes.Add("PS")
        If WPState Then Codes.Add("WP")
        If CompleteState Then Codes.Add("CO")
        If CanceledState Then Codes.Add("CA")
        Return Codes
    End Function

    ''' <summary>
    ''' Empty PackingSlipId, OrderId and TaskUserName and a 0 TaskId leave a filter out; the user
    ''' name matches on a part.
    ''' </summary>
    Private Function Filter(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal PackingSlipId As String, ByVal OrderId As String, ByVal TaskId As Long, ByVal TaskUserName As String, ByVal AllState As Boolean, ByVal PendingState As Boolean, ByVal ActiveState As Boolean, ByVal PausedState As Boolean, ByVal WPState As Boolean, ByVal CompleteState As Boolean, ByVal CanceledState As Boolean) As IQueryable(Of VIB_INBOUND_TASKS_VO1)
        Dim query As IQueryable(Of VIB_INBOUND_TASKS_VO1) = From o In Context.VIB_INBOUND_TASKS_VO1
                                                            Where o.TSK_OWNER_ID = OwnerId And o.TSK_DEPOT_ID = DepotId
                                                            Select o
        If Not String.IsNullOrEmpty(PackingSlipId) Then
            ' CLng throws for text that is not a number, and rounds a decimal text such as "12.5"
            ' to 12 by banker's rounding; the same holds for OrderId below.
            Dim PackingSlip As Long = CLng(PackingSlipId)
            query = query.Where(Function(o) o.TIB_PACKINGSLIP_ID = PackingSlip)
        End If
        If Not String.IsNullOrEmpty(OrderId) Then
            Dim Order As Long = CLng(OrderId)
            query = query.Where(Function(o) o.TPS_ORDER_ID = Order)
        End If
        If TaskId <> 0 Then query = query.Where(Function(o) o.TSK_ID = TaskId)
        ' Contains becomes a substring match in SQL, so whether case matters depends on the
        ' database collation.
        If Not String.IsNullOrEmpty(TaskUserName) Then query = query.Where(Function(o) o.USR_NAME.Contains(TaskUserName))
        Dim Codes = StateCodes(AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState)
        ' The local list is sent as an IN list over TSK_STATE.
        If Codes IsNot Nothing Then query = query.Where(Function(o) Codes.Contains(o.TSK_STATE))
        Return query
    End Function

    Public Function GetListVO1(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByVal PackingSlipId As String, ByVal OrderId As String, ByVal TaskId As Long, ByVal TaskUserName As String, ByVal AllState As Boolean, ByVal PendingState As Boolean, ByVal ActiveState As Boolean, ByVal PausedState As Boolean, ByVal WPState As Boolean, ByVal CompleteState As Boolean, ByVal CanceledState As Boolean) As List(Of VIB_INBOUND_TASKS_VO1)
        Try
            Dim query = Filter(OwnerId, DepotId, PackingSlipId, OrderId, TaskId, TaskUserName, AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState)
            ' Without a sort expression, rows come in ascending TSK_ID. A sort has to come before
            ' Skip, because Entity Framework pages only ordered queries.
            query = query.OrderBy(If(String.IsNullOrEmpty(SortExpression), "TSK_ID", SortExpression))
            ' Only Skip and Take both 0 return every row. Take 0 with a positive Skip returns
            ' nothing. Skip 20, Take 10 gives rows 21 to 30.
            If Take = 0 AndAlso Skip = 0 Then
                Return query.ToList()
            Else
                Return query.Skip(Skip).Take(Take).ToList()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetCountListVO1(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal PackingSlipId As String, ByVal OrderId As String, ByVal TaskId As Long, ByVal TaskUserName As String, ByVal AllState As Boolean, ByVal PendingState As Boolean, ByVal ActiveState As Boolean, ByVal PausedState As Boolean, ByVal WPState As Boolean, ByVal CompleteState As Boolean, ByVal CanceledState As Boolean) As Long
        Try
            ' Counts the unsorted, unpaged filter, so this is the total behind the pager, not the
            ' size of one page.
            Return Filter(OwnerId, DepotId, PackingSlipId, OrderId, TaskId, TaskUserName, AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState).Count()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
