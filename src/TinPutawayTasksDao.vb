''' <summary>
''' Builds filtered queries over the putaway task view for a paged grid and its total, and stages
''' destination changes on stored putaway tasks. Filter holds every condition and is shared by
''' GetByFilter and GetByCountFilter, so a page and its count agree. The state flags are turned into
''' codes by TibInboundTasksDao.StateCodes, the helper the inbound task list also uses. Update
''' changes the entity tracked by the injected context and never saves, so the caller's SaveChanges
''' decides when the change is written.
''' </summary>
Public Class TinPutawayTasksDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' 0 and empty texts leave a filter out; codes and names match on a part, and Sku keeps the
    ''' tasks whose LPN holds a slip line of such an item. The state flags are those of the inbound
    ''' task list.
    ''' </summary>
    Private Function Filter(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LocationType As String, ByVal LocationCode As String, ByVal LpnCode As String, ByVal Sku As String, ByVal TaskId As Long, ByVal TaskUserName As String, ByVal AllState As Boolean, ByVal PendingState As Boolean, ByVal ActiveState As Boolean, ByVal PausedState As Boolean, ByVal WPState As Boolean, ByVal CompleteState As Boolean, ByVal CanceledState As Boolean, ByVal PWT_PACKINGSLIP_ID As Long, ByVal IBO_ID As Long, ByVal IBO_ORDER As String) As IQueryable(Of VIN_PUTAWAY_TASKS_VO1)
        ' Owner and depot always apply. Each other argument adds a Where only when it is given.
        Dim query As IQueryable(Of VIN_PUTAWAY_TASKS_VO1) = From o In Context.VIN_PUTAWAY_TASKS_VO1
                                                            Where o.TSK_OWNER_ID = OwnerId And o.TSK_DEPOT_ID = DepotId
                                                            Select o
        If Not String.IsNullOrEmpty(LocationType) Then query = query.Where(Function(o) o.PWT_LOCATION_TYPE = LocationType)
        ' Contains matches any part of the text, so "A1" keeps a location "RA12".
        If Not String.IsNullOrEmpty(LocationCode) Then query = query.Where(Function(o) o.PWT_LOCATION.Contains(LocationCode))
        If Not String.IsNullOrEmpty(LpnCode) Then query = query.Where(Function(o) o.LPN_CODE.Contains(LpnCode))
        ' A task is kept when any undeleted slip line on its LPN has an item whose SKU contains
        ' Sku. Because this is an existence test, several matching lines do not repeat the task.
        If Not String.IsNullOrEmpty(Sku) Then query = query.Where(Function(o) Context.TIN_PACKING_SLIPLINES.Any(Function(l) l.PSL_LPN_ID = o.PWT_LPN_ID And l.PSL_DELETED = "N" And Context.TMT_ITEMS.Any(Function(m) m.MAI_ID = l.PSL_ITEM_ID And m.MAI_SKU.Contains(Sku))))
        If TaskId <> 0 Then query = query.Where(Function(o) o.TSK_ID = TaskId)
        If Not String.IsNullOrEmpty(TaskUserName) Then query = query.Where(Function(o) o.USR_NAME.Contains(TaskUserName))
        ' o.PWT_PACKINGSLIP_ID is the view column and the bare name is the method argument. The
        ' same holds for IBO_ID and IBO_ORDER below.
        If PWT_PACKINGSLIP_ID <> 0 Then query = query.Where(Function(o) o.PWT_PACKINGSLIP_ID = PWT_PACKINGSLIP_ID)
        If IBO_ID <> 0 Then query = query.Where(Function(o) o.IBO_ID = IBO_ID)
        If Not String.IsNullOrEmpty(IBO_ORDER) Then query = query.Where(Function(o) o.IBO_ORDER.Contains(IBO_ORDER))
        Dim Codes = TibInboundTasksDao.StateCodes(AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState)
        ' When StateCodes returns Nothing, states are not filtered. Otherwise only tasks whose
        ' state is among the codes are kept.
        If Codes IsNot Nothing Then query = query.Where(Function(o) Codes.Contains(o.TSK_STATE))
        Return query
    End Function

    Public Function GetByFilter(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByVal LocationType As String, ByVal LocationCode As String, ByVal LpnCode As String, ByVal Sku As String, ByVal TaskId As Long, ByVal TaskUserName As String, ByVal AllState As Boolean, ByVal PendingState As Boolean, ByVal ActiveState As Boolean, ByVal PausedState As Boolean, ByVal WPState As Boolean, ByVal CompleteState As Boolean, ByVal CanceledState As Boolean, ByVal PWT_PACKINGSLIP_ID As Long, ByVal IBO_ID As Long, ByVal IBO_ORDER As String) As List(Of VIN_PUTAWAY_TASKS_VO1)
        Try
            Dim query = Filter(OwnerId, DepotId, LocationType, LocationCode, LpnCode, Sku, TaskId, TaskUserName, AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState, PWT_PACKINGSLIP_ID, IBO_ID, IBO_ORDER)
            ' The default order is TSK_ID ascending, unlike the packing slip lists. A grid can
            ' pass another sort expression as text.
            query = query.OrderBy(If(String.IsNullOrEmpty(SortExpression), "TSK_ID", SortExpression))
            ' Skip and Take both 0 return every matching task.
            If Take = 0 AndAlso Skip = 0 Then
                Return query.ToList()
            Else
                Return query.Skip(Skip).Take(Take).ToList()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetByCountFilter(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LocationType As String, ByVal LocationCode As String, ByVal LpnCode As String, ByVal Sku As String, ByVal TaskId As Long, ByVal TaskUserName As String, ByVal AllState As Boolean, ByVal PendingState As Boolean, ByVal ActiveState As Boolean, ByVal PausedState As Boolean, ByVal WPState As Boolean, ByVal CompleteState As Boolean, ByVal CanceledState As Boolean, ByVal PWT_PACKINGSLIP_ID As Long, ByVal IBO_ID As Long, ByVal IBO_ORDER As String) As Long
        Try
            Return Filter(OwnerId, DepotId, LocationType, LocationCode, LpnCode, Sku, TaskId, TaskUserName, AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState, PWT_PACKINGSLIP_ID, IBO_ID, IBO_ORDER).Count()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Copies the destination location of o onto the tracked task and bumps its version; the caller
    ''' saves.
    ''' </summary>
    Public Function Update(ByVal o As TIN_PUTAWAY_TASKS, ByVal UName As String) As TIN_PUTAWAY_TASKS
        Try
            ' o.PWT_ID must name a stored task, because Find returns Nothing otherwise and the
            ' next line throws. Only the three location fields are taken from o.
            Dim objPutawayTask As TIN_PUTAWAY_TASKS = Context.TIN_PUTAWAY_TASKS.Find(o.PWT_ID)
            objPutawayTask.PWT_LOCATION_TYPE = o.PWT_LOCATION_TYPE
            objPutawayTask.PWT_LOCATION_ID = o.PWT_LOCATION_ID
            objPutawayTask.PWT_LOCATION = o.PWT_LOCATION
            objPutawayTask.PWT_MODIFIED_BY = UName
            objPutawayTask.PWT_MODIFIED_ON = GetCurrentDate(Context)
            ' The version rises by one per call, so 4 becomes 5.
            objPutawayTask.PWT_VERSION += 1
            Return objPutawayTask
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
