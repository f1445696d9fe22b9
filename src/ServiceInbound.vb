Imports NorroNor.ReportsDao

''' <summary>
''' Each member opens its own ContextInbound in a Using block and disposes it before returning. No
''' change tracking or transaction spans two calls, and returned entities outlive the context that
''' loaded them.
''' </summary>
Friend Class ServiceInbound
    Implements IServiceInbound


    ''' <summary>
    ''' Get list of TIB_INBOUND_ORDERS
    ''' </summary>
    ''' <returns></returns>
    ''' <history>
    ''' 04/04/2017   Created
    ''' </history>
    Private Function TibInboundOrdersGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Document As String, ByVal ProviderId As Long, ByVal State As String, ByVal ServiceDate As Date, ByVal Id As Long, ByVal PurchaseOrder As String, ByVal Invoice As String, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByVal OrderTypeId As Long, ByVal Note As String) As List(Of VIB_INBOUND_ORDERS_VO1) Implements IServiceInbound.TibInboundOrdersGetList
        ' This method is Private and has an Implements clause, so callers reach it only through an
        ' IServiceInbound reference, never as a ServiceInbound member. All fourteen arguments, the
        ' paging values included, go to TibInboundOrdersDao.GetList in the order declared here.
        ' How empty strings, zero ids or a zero Take are treated is left to the DAO.
        Try
            ' A new context is created for this call and disposed when execution leaves the Using
            ' block, including by Return. The DAO therefore builds its List result before the
            ' context is disposed.
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TibInboundOrdersDao(_dbContext)
                ' ServiceDate is a plain Date, so a caller with no date can only pass Date's
                ' default value, which is forwarded unchanged.
                Return _dao.GetList(OwnerId, DepotId, Document, ProviderId, State, ServiceDate, Id, PurchaseOrder, Invoice, Skip, Take, SortExpression, OrderTypeId, Note)
            End Using
        Catch ex As Exception
            ' Throw ex rethrows the same exception object, but its stack trace restarts at this
            ' line. A trace then shows this method as the origin rather than the DAO frame that
            ' failed. Members that end in a bare Throw keep the original trace.
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The filters come in a different order than in TibInboundOrdersGetList: OrderTypeId and Note
    ''' precede PurchaseOrder and Invoice. Positional callers must follow this signature. The
    ''' filters must stay in step with the list for page counts to match the rows returned.
    ''' </summary>
    Private Function TibInboundOrdersCountGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Document As String, ByVal ProviderId As Long, ByVal State As String, ByVal ServiceDate As Date, ByVal Id As Long, ByVal OrderTypeId As Long, ByVal Note As String, ByVal PurchaseOrder As String, ByVal Invoice As String) As Long Implements IServiceInbound.TibInboundOrdersCountGetList
        ' The count opens its own context, separate from the one that served the page. Rows
        ' inserted or removed between the two calls can make the count and the page disagree.
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TibInboundOrdersDao(_dbContext)
                ' There is no Skip, Take or SortExpression because only a total is wanted. The
                ' remaining filters reach GetListCount in this method's own order.
                Return _dao.GetListCount(OwnerId, DepotId, Document, ProviderId, State, ServiceDate, Id, OrderTypeId, Note, PurchaseOrder, Invoice)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Get list of States
    ''' </summary>
    ''' <returns></returns>
    ''' <history>
    ''' 04/04/2017   Created
    ''' </history>
    Private Function TibInboundOrdersGetStates() As List(Of Models.TIB_INBOUNDORDERS_ST) Implements IServiceInbound.TibInboundOrdersGetStates
        ' Takes no arguments. What the states list contains is decided entirely by GetStates, yet
        ' a fresh context is still opened on every call.
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TibInboundOrdersDao(_dbContext)
                Return _dao.GetStates()
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' This member is Public and also implements IServiceInbound, so it can be called directly on
    ''' ServiceInbound or through the interface. One context serves the removal of an order and its
    ''' lines, and UName is handed unchanged to both DAO calls.
    ''' </summary>
    Public Sub TibInboundOrdersDeleted(ByVal Id As Long, ByVal UName As String) Implements IServiceInbound.TibInboundOrdersDeleted
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TibInboundOrdersDao(_dbContext)
                ' The lines DAO is built on the same _dbContext as the order DAO. If it were given
                ' its own context, whatever it staged there would not be written by the
                ' SaveChanges below.
                Dim _daoLine As New TibInboundOrderLinesDao(_dbContext)
                ' Both DAOs share _dbContext, so the single SaveChanges below writes whatever the
                ' line removal and the order removal staged. The lines are handed over before
                ' their order.
                _daoLine.DeleteByOrder(Id, UName)
                ' This runs only if DeleteByOrder returned normally. An exception from the lines
                ' step skips both the order step and SaveChanges.
                _dao.Delete(Id, UName)
                ' This is the only save in the method. If it throws, the Catch below converts the
                ' failure, and the staged removals are discarded with the context.
                _dbContext.SaveChanges()
            End Using
        Catch ex As Exception
            ' Callers receive a plain Exception holding only the text
            ' Util.GetInnerExceptionMessage builds from the innermost exception. The caught exception
            ' is not attached as InnerException and its type is not kept.
            Throw New Exception(Util.GetInnerExceptionMessage(ex))
        End Try
    End Sub

    ''' <summary>
    ''' This member has no access modifier and no Implements clause. It is Public by default but is
    ''' not part of IServiceInbound, and because the class is Friend, only code in this assembly
    ''' that holds a ServiceInbound reference can call it.
    ''' </summary>
    Function TibInboundOrdersGetById(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal OrderId As Long) As VIB_INBOUND_ORDERS_VO1
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TibInboundOrdersDao(_dbContext)
                ' GetById decides what comes back when no order matches the three ids, whether
                ' Nothing or an exception.
                Return _dao.GetById(OwnerId, DepotId, OrderId)
            End Using
        Catch ex As Exception
            ' A bare Throw rethrows the caught exception with its original stack trace, unlike the
            ' Throw ex used in several neighbouring members.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' OrderId is a String here, unlike the Long OrderId taken by TibInboundOrdersGetById.
    ''' </summary>
    Public Function SpUnfilledOrders(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal OrderId As String, ByVal User As String) As String() Implements IServiceInbound.SpUnfilledOrders
        ' Returns the String array produced by the DAO's SpUnfilledOrders. This method neither
        ' inspects the array nor saves anything, and User is passed through unchanged.
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TibInboundOrdersDao(_dbContext)
                Return _dao.SpUnfilledOrders(OwnerId, DepotId, OrderId, User)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Takes the same arguments as SpUnfilledOrders and returns the same array type. Its Catch uses
    ''' a bare Throw, so the DAO's stack trace survives here, while SpUnfilledOrders restarts it.
    ''' </summary>
    Public Function SpEnabledOrders(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal OrderId As String, ByVal User As String) As String() Implements IServiceInbound.SpEnabledOrders
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TibInboundOrdersDao(_dbContext)
                Return _dao.SpEnabledOrders(OwnerId, DepotId, OrderId, User)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' This is a Private Implements member. The copy is produced entirely by CopyInboundOrder
    ''' inside a single context, and User is handed to it unchanged.
    ''' </summary>
    Private Function TibInboundOrdersCopy(ByVal InboundOrderId As Long, ByVal User As String) As Long Implements IServiceInbound.TibInboundOrdersCopy
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TibInboundOrdersDao(dbContext)
                ' Nothing is saved in this method. The returned id refers to a stored order only
                ' if CopyInboundOrder itself wrote the copy.
                Dim nOrderId = dao.CopyInboundOrder(InboundOrderId, User)
                ' nOrderId takes its type from CopyInboundOrder's return value, and Return
                ' converts it to the Long the signature declares.
                Return nOrderId
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Row is a raw DataRow, so its column names and types must match what UpdInterface reads.
    ''' Nothing here checks them before the DAO sees the row.
    ''' </summary>
    Private Function TibInboundOrdersUpdInterface(ByVal Row As DataRow, ByVal UName As String) As Models.TIB_INBOUND_ORDERS Implements IServiceInbound.TibInboundOrdersUpdInterface
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TibInboundOrdersDao(_dbContext)
                ' SaveChanges writes what UpdInterface staged before the result is returned. If it
                ' throws, no entity is returned.
                Dim result = _dao.UpdInterface(Row, UName)
                _dbContext.SaveChanges()
                Return result
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Seven Boolean state flags select task states, and they are forwarded in declared order. A
    ''' positional caller that swaps two adjacent flags silently filters on the wrong states.
    ''' PackingSlipId and OrderId are Strings here, unlike the Long ids taken elsewhere.
    ''' </summary>
    Private Function TibInboundTasksGetListVO1(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String,
                                               ByVal PackingSlipId As String, ByVal OrderId As String, ByVal TaskId As Long, ByVal TaskUserName As String,
                                               ByVal AllState As Boolean, ByVal PendingState As Boolean, ByVal ActiveState As Boolean, ByVal PausedState As Boolean,
                                               ByVal WPState As Boolean, ByVal CompleteState As Boolean, ByVal CanceledState As Boolean) As List(Of VIB_INBOUND_TASKS_VO1) Implements IServiceInbound.TibInboundTasksGetListVO1
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TibInboundTasksDao(_dbContext)
                Return _dao.GetListVO1(OwnerId, DepotId, Skip, Take, SortExpression, PackingSlipId, OrderId, TaskId, TaskUserName,
                                       AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' This is the count partner of TibInboundTasksGetListVO1. It takes the same filters, in the
    ''' same order, without Skip, Take and SortExpression. Change the two together or the page
    ''' counts will disagree with the rows.
    ''' </summary>
    Private Function TibInboundTasksGetCountListVO1(ByVal OwnerId As Long, ByVal DepotId As Long,
                                                    ByVal PackingSlipId As String, ByVal OrderId As String, ByVal TaskId As Long, ByVal TaskUserName As String,
                                                    ByVal AllState As Boolean, ByVal PendingState As Boolean, ByVal ActiveState As Boolean, ByVal PausedState As Boolean,
                                                    ByVal WPState As Boolean, ByVal CompleteState As Boolean, ByVal CanceledState As Boolean) As Long Implements IServiceInbound.TibInboundTasksGetCountListVO1
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TibInboundTasksDao(_dbContext)
                Return _dao.GetCountListVO1(OwnerId, DepotId, PackingSlipId, OrderId, TaskId, TaskUserName,
                                            AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#Region "INBOUND ORDER LINES"
    ''' <summary>
    ''' Get list of TIB_INBOUND_ORDERLINES
    ''' </summary>
    ''' <returns></returns>
    ''' <history>
    ''' 04/04/2017   Created
    ''' </history>
    Private Function TibInboundOrderLinesGetList(ByVal InboundOrderId As Long) As List(Of Models.TIB_INBOUND_ORDERLINES) Implements IServiceInbound.TibInboundOrderLinesGetList
        ' Returns the entity rows for one order, unpaged. TibInboundOrderLinesGetListVO1 returns
        ' view rows instead and can page.
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TibInboundOrderLinesDao(_dbContext)
                Return _dao.GetList(InboundOrderId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Skip and Take default to 0 and SortExpression to Nothing, so a caller may omit all three.
    ''' GetListVO1 decides whether a Take of 0 means no limit or an empty page.
    ''' </summary>
    Private Function TibInboundOrderLinesGetListVO1(ByVal InboundOrderId As Long, Optional ByVal Skip As Long = 0,
                                                              Optional ByVal Take As Long = 0,
                                                              Optional ByVal SortExpression As String = Nothing) As List(Of VIB_INBOUND_ORDERLINES_VO1) Implements IServiceInbound.TibInboundOrderLinesGetListVO1
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TibInboundOrderLinesDao(_dbContext)
                Return _dao.GetListVO1(InboundOrderId, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The count is keyed by InboundOrderId alone. It ignores the paging the VO1 list applies and
    ''' uses its own context.
    ''' </summary>
    Private Function TibInboundOrderLinesGetListVO1Count(ByVal InboundOrderId As Long) As Long Implements IServiceInbound.TibInboundOrderLinesGetListVO1Count
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TibInboundOrderLinesDao(dbContext)
                Return dao.GetListVO1Count(InboundOrderId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function


#End Region

#Region "PROVIDERS"

    ''' <summary>
    ''' TmtProvidersGetCList
    ''' </summary>
    ''' <returns></returns>
    ''' <history>
    ''' 03/04/2017   Created
    ''' </history>
    Private Function TmtProvidersGetCList(ByVal OwnerId As Long) As List(Of Models.TMT_PROVIDERS_VL) Implements IServiceInbound.TmtProvidersGetCList
        ' Returns the provider lookup list for one owner. Each call opens a new context and asks
        ' the DAO again.
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _daoProviders As New TmtProvidersDao(_dbContext)
                Return _daoProviders.GetCList(OwnerId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' This member is Public by default. Name, Contact, Uid and State default to Nothing, which for
    ''' a String stays a null reference, so an omitted string filter can be told apart from an empty
    ''' one, unlike value-type filters.
    ''' </summary>
    Function TmtProvidersGetByFilter(ByVal OwnerId As Long, Optional ByVal Name As String = Nothing, Optional ByVal Contact As String = Nothing, Optional ByVal Uid As String = Nothing, Optional ByVal State As String = Nothing) As List(Of VMT_PROVIDERS_VO1) Implements IServiceInbound.TmtProvidersGetByFilter
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _daoProviders As New TmtProvidersDao(_dbContext)
                Return _daoProviders.GetByFilter(OwnerId, Name, Contact, Uid, State)
            End Using
        Catch ex As Exception
            ' The bare Throw keeps the DAO's stack trace intact.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' This is the paged form of TmtProvidersGetByFilter. Skip, Take and SortExpression come before
    ''' the optional filters, which keep the order Name, Contact, Uid, State.
    ''' </summary>
    Function TmtProvidersGetByFilter_Mod(ByVal OwnerId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional ByVal Name As String = Nothing,
                                        Optional ByVal Contact As String = Nothing, Optional ByVal Uid As String = Nothing, Optional ByVal State As String = Nothing) As List(Of VMT_PROVIDERS_VO1) Implements IServiceInbound.TmtProvidersGetByFilter_Mod
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _daoProviders As New TmtProvidersDao(_dbContext)

                Return _daoProviders.GetByFilter_Mod(OwnerId, Skip, Take, SortExpression, Name, Contact, Uid, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' This is the count partner of TmtProvidersGetByFilter_Mod. It takes the same optional filters
    ''' and no paging, in a context separate from the list's.
    ''' </summary>
    Function TmtProvidersGetCountByFilter_Mod(ByVal OwnerId As Long, Optional ByVal Name As String = Nothing, Optional ByVal Contact As String = Nothing, Optional ByVal Uid As String = Nothing, Optional ByVal State As String = Nothing) As Long Implements IServiceInbound.TmtProvidersGetCountByFilter_Mod
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _daoProviders As New TmtProvidersDao(_dbContext)

                Return _daoProviders.GetCountByFilter_Mod(OwnerId, Name, Contact, Uid, State)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "ITEMS"

    ''' <summary>
    ''' ItemTypeId and Price default to Nothing, which is 0 for Long and Decimal. A caller cannot
    ''' tell "no filter" from an explicit zero.
    ''' </summary>
    Private Function TmtItemsGetFilter(ByVal OwnerId As Long, ByVal Skip As Long, ByVal Take As Long, Optional ByVal Sku As String = Nothing, Optional ByVal Description As String = Nothing, Optional ByVal ItemTypeId As Long = Nothing, Optional ByVal Ean13 As String = Nothing, Optional ByVal Price As Decimal = Nothing, Optional ByVal Sku2 As String = Nothing) As List(Of VMT_ITEMS_VO1) Implements IServiceInbound.TmtItemsGetFilter
        ' Skip and Take are required here, unlike the optional paging of
        ' TibInboundOrderLinesGetListVO1. No SortExpression is taken, so the ordering is whatever
        ' GetByFilter applies.
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TmtItemsDao(_dbContext)
                Return _dao.GetByFilter(OwnerId, Skip, Take, Sku, Description, ItemTypeId, Ean13, Price, Sku2)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Takes a Deleted filter that TmtItemsGetFilter lacks, and Sku2 comes after it. With Deleted
    ''' set, the count need not match the listed pages.
    ''' </summary>
    Private Function TmtItemsGetCountByFilter(ByVal OwnerId As Long, Optional ByVal Sku As String = Nothing, Optional ByVal Description As String = Nothing, Optional ByVal ItemTypeId As Long = Nothing, Optional ByVal Ean13 As String = Nothing, Optional ByVal Price As Decimal = Nothing, Optional ByVal Deleted As String = Nothing, Optional ByVal Sku2 As String = Nothing) As Long Implements IServiceInbound.TmtItemsGetCountByFilter
        ' Deleted is a String, not a Boolean. When omitted it stays a null reference and reaches
        ' GetCountByFilter that way.
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TmtItemsDao(_dbContext)
                Return _dao.GetCountByFilter(OwnerId, Sku, Description, ItemTypeId, Ean13, Price, Deleted, Sku2)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "ITEMS TYPE"
    ''' <summary>
    ''' Returns the item types for one owner as TMT_ITEM_TYPES_VL rows. No other filter is applied
    ''' here.
    ''' </summary>
    Private Function TmtItemTypesGetCList(ByVal OwnerId As Long) As List(Of Models.TMT_ITEM_TYPES_VL) Implements IServiceInbound.TmtItemTypesGetCList
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TmtItemTypesDao(_dbContext)
                Return _dao.GetCList(OwnerId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#Region "UOMS"

    '18/07/2016
    Function TinUomsGetCList() As List(Of Models.TIN_UOMS_VL) Implements IServiceInbound.TinUomsGetCList
        ' Takes no arguments and calls GetCList without parentheses, which VB allows for a
        ' parameterless method. The list is not scoped by owner or depot.
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TinUomsDao(_dbContext)
                Return _dao.GetCList
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#Region "TYPES"

    ''' <summary>
    ''' Unlike the item-type and unit-of-measure lookups, inbound types are scoped by both OwnerId
    ''' and DepotId.
    ''' </summary>
    Function TmtInboundTypesGetCList(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of Models.TMT_INBOUND_TYPES_VL) Implements IServiceInbound.TmtInboundTypesGetCList
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TmtInboundTypesDao(_dbContext)
                Return _dao.GetCList(OwnerId, DepotId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

#Region "PLATFORMS"

    '03/09/2016
    Function TlyPlatformsAreasGetCList(ByVal DepotId As Long) As List(Of Models.TLY_PLATFORMS_AREAS_VL) Implements IServiceInbound.TlyPlatformsAreasGetCList
        ' Lists platform areas for a single depot. No owner filter is passed.
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TlyPlatformsAreasDao(_dbContext)
                Return _dao.GetCList(DepotId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    '03/09/2016
    Function TlyPlatformsGetCList(ByVal PlatformAreaId As Long) As List(Of Models.TLY_PLATFORMS_VL) Implements IServiceInbound.TlyPlatformsGetCList
        ' Keyed by PlatformAreaId alone, with no owner or depot, so the scope is whatever area id
        ' the caller supplies.
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TlyPlatformsDao(_dbContext)
                Return _dao.GetCList(PlatformAreaId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

#Region "USERS"

    ''' <summary>
    ''' Get list of TSC_USERS
    ''' </summary>
    ''' <returns></returns>
    ''' <history>
    ''' 04/04/2017   Created
    ''' </history>
    Private Function TscUsersGetList(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of Models.TSC_USERS) Implements IServiceInbound.TscUsersGetList
        ' Returns full TSC_USERS entities, not a lookup view, for one owner and depot.
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TscUsersDao(_dbContext)
                Return _dao.GetList(OwnerId, DepotId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Get list of Users by task type
    ''' </summary>
    ''' <returns></returns>
    ''' <history>
    ''' 03/18/2016   Created
    ''' </history>
    Function TscUsersGetByTaskType(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal SortExpression As String,
                                          Optional ByVal User As String = Nothing, Optional ByVal LogType As String = Nothing,
                                          Optional ByVal AllTypes As Boolean = Nothing, Optional ByVal TaskTypes As String = Nothing) As List(Of VRP_TMCONNECTED_USERS_VO2) Implements IServiceInbound.TscUsersGetByTaskType
        ' AllTypes defaults to Nothing, which is False for a Boolean, so omitting it and passing
        ' False reach GetByTaskType identically. User, LogType and TaskTypes stay null references
        ' when omitted, and SortExpression is required.
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TscUsersDao(_dbContext)
                Return _dao.GetByTaskType(OwnerId, DepotId, SortExpression, User, LogType, AllTypes, TaskTypes)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function


#End Region

#Region "TASKS"

    ''' <summary>
    ''' TaskId is ByRef but not reassigned here. The caller sees a change only if UpdateUser's
    ''' parameter is ByRef too.
    ''' </summary>
    Private Sub TmtTasksUpdateUser(ByRef TaskId As Long, ByVal UserId As Long?, ByVal UName As String) Implements IServiceInbound.TmtTasksUpdateUser
        ' UserId is Long?, so a caller can pass Nothing. UpdateUser decides what an empty user id
        ' does to the task.
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TmtTasksDao(_dbContext)
                _dao.UpdateUser(TaskId, UserId, UName)
                ' SaveChanges writes whatever UpdateUser staged. Unsaved changes would be
                ' discarded when the context is disposed.
                _dbContext.SaveChanges()
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The All variants take task ids as one String rather than a Long. Its format is whatever
    ''' TmtTasksDao accepts.
    ''' </summary>
    Private Sub TmtTasksUpdateUserAll(ByRef TaskId As String, ByVal UserId As Long?, ByVal UName As String) Implements IServiceInbound.TmtTasksUpdateUserAll
        ' UserId is nullable here, as in TmtTasksUpdateUser. If the SaveChanges below throws, the
        ' exception is rethrown and the method does not complete.
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TmtTasksDao(_dbContext)
                _dao.UpdateUserAll(TaskId, UserId, UName)
                ' A single save follows the batch call in the same context, so every task that
                ' UpdateUserAll staged is written by this one call.
                _dbContext.SaveChanges()
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' TaskId is ByRef but is not reassigned here. State is a String, and its allowed values are
    ''' checked, if at all, by UpdateState.
    ''' </summary>
    Private Sub TmtTasksUpdateState(ByRef TaskId As Long, ByVal State As String, ByVal UName As String) Implements IServiceInbound.TmtTasksUpdateState
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TmtTasksDao(_dbContext)
                _dao.UpdateState(TaskId, State, UName)
                _dbContext.SaveChanges()
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


#Region "ENABLE"

    ''' <summary>
    ''' Returns the DAO's Boolean verdict on moving TaskId to priority Value. Nothing is changed or
    ''' saved.
    ''' </summary>
    Function SpTasksPriorityChangeVld(ByVal TaskId As Long, ByVal Value As Long) As Boolean Implements IServiceInbound.SpTasksPriorityChangeVld
        ' Each Vld function and its matching action open separate contexts, so nothing ties the
        ' check to the later change and the state can move in between.
        Try
            ' This context is disposed as soon as the verdict is returned. The matching action in
            ' SpTasksPriorityChange opens a new one.
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtTasksDao(dbContext)
                Return dao.SpTasksPriorityChangeVld(TaskId, Value)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' This is the action paired with SpTasksPriorityChangeVld. This Sub never calls the check, so
    ''' a caller that wants validation must call the Vld function first.
    ''' </summary>
    Sub SpTasksPriorityChange(ByVal TaskId As Long, ByVal Value As Long, ByVal User As String) Implements IServiceInbound.SpTasksPriorityChange
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtTasksDao(dbContext)
                ' No SaveChanges is called here, so the DAO call must write to the database
                ' itself. Anything it only staged on the context is discarded when the context is
                ' disposed.
                dao.SpTasksPriorityChange(TaskId, Value, User)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Checks, without changing anything, whether TaskId can be enabled. SpTasksEnable does not
    ''' consult this result.
    ''' </summary>
    Function SpTasksEnableVld(ByVal TaskId As Long) As Boolean Implements IServiceInbound.SpTasksEnableVld
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtTasksDao(dbContext)
                Return dao.SpTasksEnableVld(TaskId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Enables one task by id. No SaveChanges follows the DAO call, so any write comes from the DAO
    ''' itself.
    ''' </summary>
    Sub SpTasksEnable(ByVal TaskId As Long, ByVal User As String) Implements IServiceInbound.SpTasksEnable
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtTasksDao(dbContext)
                dao.SpTasksEnable(TaskId, User)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' This is the batch form of SpTasksEnable. TaskId is one String carrying the ids in the DAO's
    ''' format, and this class offers no Vld check for the batch.
    ''' </summary>
    Sub SpTasksEnableAll(ByVal TaskId As String, ByVal User As String) Implements IServiceInbound.SpTasksEnableAll
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtTasksDao(dbContext)
                dao.SpTasksEnableAll(TaskId, User)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region


#Region "COMPLETE"

    ''' <summary>
    ''' Checks, without changing anything, whether one task can be completed. SpTasksComplete is the
    ''' matching action.
    ''' </summary>
    Function SpTasksCompleteVld(ByVal TaskId As Long) As Boolean Implements IServiceInbound.SpTasksCompleteVld
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtTasksDao(dbContext)
                Return dao.SpTasksCompleteVld(TaskId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Completes one task in its own context, with no SaveChanges afterwards and no call to
    ''' SpTasksCompleteVld.
    ''' </summary>
    Sub SpTasksComplete(ByVal TaskId As Long, ByVal User As String) Implements IServiceInbound.SpTasksComplete
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtTasksDao(dbContext)
                dao.SpTasksComplete(TaskId, User)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Completes several tasks, given as one String of ids, in a single DAO call on a single
    ''' context.
    ''' </summary>
    Sub SpTasksCompleteAll(ByVal TaskId As String, ByVal User As String) Implements IServiceInbound.SpTasksCompleteAll
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtTasksDao(dbContext)
                dao.SpTasksCompleteAll(TaskId, User)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region "ANULATE"

    ''' <summary>
    ''' Checks, without changing anything, whether one task can be cancelled. SpTasksCancel performs
    ''' the cancellation separately.
    ''' </summary>
    Function SpTasksCancelVld(ByVal TaskId As Long) As Boolean Implements IServiceInbound.SpTasksCancelVld
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtTasksDao(dbContext)
                Return dao.SpTasksCancelVld(TaskId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Cancels one task. It does not call SpTasksCancelVld, and no SaveChanges follows the DAO
    ''' call.
    ''' </summary>
    Sub SpTasksCancel(ByVal TaskId As Long, ByVal User As String) Implements IServiceInbound.SpTasksCancel
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtTasksDao(dbContext)
                dao.SpTasksCancel(TaskId, User)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' This is the batch form of SpTasksCancel. The ids arrive as one String, and the whole batch
    ''' goes to the DAO in one call.
    ''' </summary>
    Sub SpTasksCancelAll(ByVal TaskId As String, ByVal User As String) Implements IServiceInbound.SpTasksCancelAll
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtTasksDao(dbContext)
                dao.SpTasksCancelAll(TaskId, User)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' All seven p_ arguments reach the DAO's SpUserTaskChange in the declared order, p_TaskType
    ''' and p_EnabledTasks as Strings. No save is made here.
    ''' </summary>
    Public Sub SpUserTaskChange(ByVal p_OwnerId As Long, ByVal p_DepotId As Long, ByVal p_TaskId As Long, ByVal p_TaskType As String, ByVal p_EnabledTasks As String, ByVal p_UserId As Long, ByVal p_UName As String) Implements IServiceInbound.SpUserTaskChange
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtTasksDao(dbContext)
                dao.SpUserTaskChange(p_OwnerId, p_DepotId, p_TaskId, p_TaskType, p_EnabledTasks, p_UserId, p_UName)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Forwards p_tib_id and p_username to the DAO's spTasksDivide. The DAO's method name starts
    ''' with a lower-case s, which VB resolves regardless of case. Nothing is saved here.
    ''' </summary>
    Public Sub SpTasksDivide(ByVal p_tib_id As Long, ByVal p_username As String) Implements IServiceInbound.SpTasksDivide
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtTasksDao(dbContext)
                dao.spTasksDivide(p_tib_id, p_username)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region "Inbound PACKING SLIP"

    ''' <remarks>17/09/2016</remarks>
    Function TinPackingSlipUnconfirmedGetList(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of Models.TIN_PACKING_SLIP) Implements IServiceInbound.TinPackingSlipUnconfirmedGetList
        ' Returns full TIN_PACKING_SLIP entities for one owner and depot, as selected by
        ' GetInboundUnconfirmedList.
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPackingSlipDao(dbContext)
                Return dao.GetInboundUnconfirmedList(OwnerId, DepotId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' PackinSlipDate is a non-nullable Date. A caller with no date must pass Date's default value,
    ''' which is forwarded unchanged.
    ''' </summary>
    Function VinPackingSlipGetListVo1(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Id As Long, ByVal OrderTypeId As Long, ByVal OrderId As Long,
                                      ByVal PackinSlipDate As Date, ByVal State As String, ByVal Skip As Long,
                                      ByVal Take As Long, Optional ByVal SortExpression As String = Nothing) As List(Of VIN_INBOUND_PACKINGSLIP_VO1) Implements IServiceInbound.VinPackingSlipGetListVo1
        ' Ten arguments reach GetListVO1 in declared order. SortExpression is the only optional
        ' one and defaults to Nothing.
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPackingSlipDao(dbContext)
                Return dao.GetListVO1(OwnerId, DepotId, Id, OrderTypeId, OrderId, PackinSlipDate, State, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reuses the GetListVO1 overload without paging and sort arguments and returns its result as
    ''' the Long count.
    ''' </summary>
    Function VinPackingSlipCountGetListVo1(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Id As Long, ByVal OrderTypeId As Long, ByVal OrderId As Long,
                                           ByVal PackinSlipDate As Date, ByVal State As String) As Long Implements IServiceInbound.VinPackingSlipCountGetListVo1
        ' Id, OrderTypeId and OrderId are plain Longs, so a caller can only give them as numbers.
        ' How the DAO reads 0 is its own rule.
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPackingSlipDao(dbContext)
                Return dao.GetListVO1(OwnerId, DepotId, Id, OrderTypeId, OrderId, PackinSlipDate, State)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Validation and TinPackingSlipConfirm each open their own context, so nothing holds the slip
    ''' between the two calls.
    ''' </summary>
    Public Function TinPackingSlipConfirmVld(ByVal PackingSlipId As Long, ByVal CloseInboundOrder As String, ByVal UName As String) As Boolean Implements IServiceInbound.TinPackingSlipConfirmVld
        ' CloseInboundOrder is a String flag passed through unchanged. TinPackingSlipConfirm takes
        ' the same three arguments.
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPackingSlipDao(dbContext)
                Return dao.SpClosePackingSlipVld(PackingSlipId, CloseInboundOrder, UName)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' No SaveChanges is called here, so SpClosePackingSlip must write to the database itself.
    ''' </summary>
    Public Sub TinPackingSlipConfirm(ByVal PackingSlipId As Long, ByVal CloseInboundOrder As String, ByVal UName As String) Implements IServiceInbound.TinPackingSlipConfirm
        ' Takes the same arguments as TinPackingSlipConfirmVld but never calls it, so validation
        ' happens only if the caller runs it first.
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPackingSlipDao(dbContext)
                dao.SpClosePackingSlip(PackingSlipId, CloseInboundOrder, UName)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Answers a read-only question about one inbound order through the packing slip DAO. It opens
    ''' no transaction and makes no save.
    ''' </summary>
    Public Function TinPackingSlipIsCompleteOrder(ByVal InboundOrderId As Long) As Boolean Implements IServiceInbound.TinPackingSlipIsCompleteOrder
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPackingSlipDao(dbContext)
                Return dao.IsCompleteInboundOrder(InboundOrderId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the label texts for one packing slip as a List(Of String). Their format is whatever
    ''' GetInboundLabels produces.
    ''' </summary>
    Public Function GetInboundLabels(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal PackingSlipId As Long) As List(Of String) Implements IServiceInbound.GetInboundLabels
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPackingSlipDao(dbContext)
                Return dao.GetInboundLabels(OwnerId, DepotId, PackingSlipId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The packing slip id comes first here, before OwnerId and DepotId, unlike most members of
    ''' this class.
    ''' </summary>
    Public Sub SpDeletedPackingSlip(ByVal p_PackingSlipId As Long, ByVal p_OwnerId As Long, ByVal p_DepotId As Long, ByVal p_User As String) Implements IServiceInbound.SpDeletedPackingSlip
        ' Forwards all four arguments unchanged to SpDeletePackingSlip. No SaveChanges follows.
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPackingSlipDao(dbContext)
                dao.SpDeletePackingSlip(p_PackingSlipId, p_OwnerId, p_DepotId, p_User)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Works like TibInboundOrdersUpdInterface but for packing slips. The DAO applies the DataRow,
    ''' the context saves, and then the TIN_PACKING_SLIP is returned.
    ''' </summary>
    Private Function TibInboundPackingSlipUpdInterface(ByVal Row As DataRow, ByVal UName As String) As Models.TIN_PACKING_SLIP Implements IServiceInbound.TibInboundPackingSlipUpdInterface
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPackingSlipDao(dbContext)
                Dim result = dao.UpdInterface(Row, UName)
                dbContext.SaveChanges()
                Return result
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

#Region "Inbound PACKING SLIP LINES"

    ''' <remarks>17/09/2016</remarks>
    Function TinPackingSlipLinesGetList(ByVal PackingSlipId As Long) As List(Of Models.TIN_PACKING_SLIPLINES) Implements IServiceInbound.TinPackingSlipLinesGetList
        ' Returns the entity lines of one slip. The VO1 and VO2 members below return view rows
        ' instead.
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPackingSlipLinesDao(dbContext)
                Return dao.GetList(PackingSlipId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Returns view rows for one slip, keyed by PackingSlipId alone.
    ''' </summary>
    Function TinPackingSlipLinesGetListVo1(ByVal PackingSlipId As Long) As List(Of VIN_PACKING_SLIPLINES_VO1) Implements IServiceInbound.TinPackingSlipLinesGetListVo1
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPackingSlipLinesDao(dbContext)
                Return dao.GetListVO1(PackingSlipId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the same VO1 row type as TinPackingSlipLinesGetListVo1, but GetListVO1_2 also
    ''' receives InOrderId.
    ''' </summary>
    Function TinPackingSlipLinesGetListVo1_2(ByVal PackingSlipId As Long, ByVal InOrderId As Long) As List(Of VIN_PACKING_SLIPLINES_VO1) Implements IServiceInbound.TinPackingSlipLinesGetListVo1_2
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPackingSlipLinesDao(dbContext)
                Return dao.GetListVO1_2(PackingSlipId, InOrderId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns TIN_PACKING_SLIPLINES_VO2 rows for a slip and an OrderId. PackingSlipId and OrderId
    ''' are both required.
    ''' </summary>
    Function TinPackingSlipLinesGetListVo2(ByVal PackingSlipId As Long, ByVal OrderId As Long) As List(Of TIN_PACKING_SLIPLINES_VO2) Implements IServiceInbound.TinPackingSlipLinesGetListVo2
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPackingSlipLinesDao(dbContext)
                Return dao.GetListVO2(PackingSlipId, OrderId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region


#Region "TRAFFIC CONTROL"

    ''' <summary>
    ''' Every parameter is optional. PlantId and TrkUid are Longs, so omitting them passes 0, while
    ''' the four String filters pass Nothing. No owner is taken, unlike
    ''' TmtTrafficControlGetByFilterCheckInNull.
    ''' </summary>
    Public Function TmtTrafficControlGetByFilter(Optional ByVal PlantId As Long = Nothing,
                                                 Optional ByVal Carriers As String = Nothing,
                                                 Optional ByVal Trucker As String = Nothing,
                                                 Optional ByVal TrkUid As Long = Nothing,
                                                 Optional ByVal Plate As String = Nothing,
                                                 Optional ByVal State As String = Nothing) As List(Of VMT_TRAFFIC_CONTROL_VO1) Implements IServiceInbound.TmtTrafficControlGetByFilter
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtTrafficControlDao(dbContext)
                Return dao.GetByFilter(PlantId, Carriers, Trucker, TrkUid, Plate, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Takes the same optional filters as TmtTrafficControlGetByFilter, preceded by a required
    ''' OwnerId. The DAO's GetByFilterCheckInNull decides how its result differs.
    ''' </summary>
    Function TmtTrafficControlGetByFilterCheckInNull(ByVal OwnerId As Long,
                                             Optional ByVal PlantId As Long = Nothing, Optional ByVal Carriers As String = Nothing,
                                                  Optional ByVal Trucker As String = Nothing, Optional ByVal TrkUid As Long = Nothing,
                                                 Optional ByVal Plate As String = Nothing, Optional ByVal State As String = Nothing) As List(Of VMT_TRAFFIC_CONTROL_VO1) Implements IServiceInbound.TmtTrafficControlGetByFilterCheckInNull
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TmtTrafficControlDao(_dbContext)
                Return _dao.GetByFilterCheckInNull(OwnerId, PlantId, Carriers, Trucker, TrkUid, Plate, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' State defaults to Nothing, and GetCList receives a null String when it is omitted.
    ''' </summary>
    Public Function TmtCarriersGetCList(Optional ByVal State As String = Nothing) As List(Of TMT_CARRIERS_VL) Implements IServiceInbound.TmtCarriersGetCList
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtCarriersDao(dbContext)
                Return dao.GetCList(State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Calls GetByCList on the trucker DAO, not GetCList, with the same optional State.
    ''' </summary>
    Public Function TmtTruckersGetCList(Optional ByVal State As String = Nothing) As List(Of TMT_TRUCKERS_VL) Implements IServiceInbound.TmtTruckersGetCList
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtTruckersDao(dbContext)
                Return dao.GetByCList(State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "INOUT LOCATIONS"

    '13/09/2016
    Private Function TlyLocationTypesGetCList() As List(Of TLY_LOCATION_TYPES_VL) Implements IServiceInbound.TlyLocationTypesGetCList
        ' The two arguments to GetCList are fixed here as 0 and Nothing, so callers cannot narrow
        ' the location types list.
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TlyLocationTypesDao(dbContext)
                Return dao.GetCList(0, Nothing)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "LOCATIONS"

    ''' <summary>
    ''' Forwards to GetLocationsForPutaway. LocType, LocDescription and State stay null references
    ''' when omitted.
    ''' </summary>
    Function vlyLocationsVo1(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal LocType As String = Nothing, Optional ByVal LocDescription As String = Nothing, Optional ByVal State As String = Nothing) As List(Of VLY_LOCATIONS_VO1) Implements IServiceInbound.vlyLocationsVo1
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New VlyLocationDao(dbContext)
                Return dao.GetLocationsForPutaway(OwnerId, DepotId, LocType, LocDescription, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The lookup takes both LocationId and LocationType. The result is returned without any check.
    ''' </summary>
    Public Function VlyLocationsVo1GetById(ByVal LocationId As Long, ByVal LocationType As String) As VLY_LOCATIONS_VO1 Implements IServiceInbound.VlyLocationsVo1GetById
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New VlyLocationDao(dbContext)
                Return dao.GetById(LocationId, LocationType)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "RACK POSITIONS"

    ''' <summary>
    ''' SaveChanges writes the state change staged by UpdateState before the row is returned. If it
    ''' throws, nothing is returned.
    ''' </summary>
    Function TlyRackPositionsUpdateState(ByVal RackPositionId As Long, ByVal State As String, ByVal UName As String) As Models.TLY_RACK_POSITIONS Implements IServiceInbound.TlyRackPositionsUpdateState
        ' The update and the save share one context, and the row returned is the instance
        ' UpdateState produced.
        Try
            Using _dbContext As New Models.ContextInbound
                Dim result As Models.TLY_RACK_POSITIONS
                Dim _dao As New TlyRackPositionsDao(_dbContext)
                result = _dao.UpdateState(RackPositionId, State, UName)
                _dbContext.SaveChanges()
                Return result
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "LOCATION STATES"

    '18/09/2016
    Function TlyLocationStatesGetCList() As List(Of TLY_LOCATION_STATES_VL) Implements IServiceInbound.TlyLocationStatesGetCList
        ' Takes no arguments and returns whatever GetCList yields for location states.
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TlyLocationStatesDao(dbContext)
                Return dao.GetCList()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function


#End Region

#Region "TASKS"

    ''' <summary>
    ''' Nothing on a value type means its default. Omitted Boolean state flags therefore arrive as
    ''' False and omitted Long filters as 0, indistinguishable from explicit values.
    ''' </summary>
    Function TinPutwayTasksGetListVO1(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Skip As Long, ByVal Take As Long,
                                      Optional ByVal SortExpression As String = Nothing, Optional ByVal LocationType As String = Nothing,
                                      Optional ByVal LocationCode As String = Nothing, Optional ByVal LpnCode As String = Nothing,
                                      Optional ByVal Sku As String = Nothing,
                                      Optional ByVal TaskId As Long = Nothing, Optional ByVal TaskUserName As String = Nothing,
                                      Optional ByVal AllState As Boolean = Nothing, Optional ByVal PendingState As Boolean = Nothing,
                                      Optional ByVal ActiveState As Boolean = Nothing, Optional ByVal PausedState As Boolean = Nothing,
                                      Optional ByVal WPState As Boolean = Nothing, Optional ByVal CompleteState As Boolean = Nothing,
                                      Optional ByVal CanceledState As Boolean = Nothing, Optional ByVal PWT_PACKINGSLIP_ID As Long = Nothing,
                                      Optional ByVal IBO_ID As Long = Nothing, Optional ByVal IBO_ORDER As String = Nothing
                                      ) As List(Of VIN_PUTAWAY_TASKS_VO1) Implements IServiceInbound.TinPutwayTasksGetListVO1
        ' Twenty-one arguments go to GetByFilter in declared order. Only OwnerId, DepotId, Skip
        ' and Take are required.
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPutawayTasksDao(dbContext)
                Return dao.GetByFilter(OwnerId, DepotId, Skip, Take, SortExpression, LocationType, LocationCode,
                                       LpnCode, Sku,
                                       TaskId, TaskUserName, AllState, PendingState, ActiveState,
                                       PausedState, WPState, CompleteState, CanceledState, PWT_PACKINGSLIP_ID,
                                       IBO_ID, IBO_ORDER
                                       )
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' o comes from outside this context, and the DAO Update decides how it is tracked. SaveChanges
    ''' then writes whatever was staged, and the returned entity belongs to a disposed context.
    ''' </summary>
    Function TinPutawayTasksUpdate(ByVal o As Models.TIN_PUTAWAY_TASKS, ByVal UName As String) As Models.TIN_PUTAWAY_TASKS Implements IServiceInbound.TinPutawayTasksUpdate
        ' o and UName go straight to Update. Nothing is copied or checked here first.
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPutawayTasksDao(dbContext)
                Dim Result = dao.Update(o, UName)
                dbContext.SaveChanges()
                Return Result
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Same filters as TinPutwayTasksGetListVO1 minus Skip, Take and SortExpression. Change both
    ''' together so the count matches the listed rows.
    ''' </summary>
    Function TinPutwayTasksGetCountListVO1(ByVal OwnerId As Long, ByVal DepotId As Long,
                                           Optional ByVal LocationType As String = Nothing,
                                           Optional ByVal LocationCode As String = Nothing, Optional ByVal LpnCode As String = Nothing,
                                           Optional ByVal Sku As String = Nothing,
                                           Optional ByVal TaskId As Long = Nothing, Optional ByVal TaskUserName As String = Nothing,
                                           Optional ByVal AllState As Boolean = Nothing, Optional ByVal PendingState As Boolean = Nothing,
                                           Optional ByVal ActiveState As Boolean = Nothing, Optional ByVal PausedState As Boolean = Nothing,
                                           Optional ByVal WPState As Boolean = Nothing, Optional ByVal CompleteState As Boolean = Nothing,
                                           Optional ByVal CanceledState As Boolean = Nothing, Optional ByVal PWT_PACKINGSLIP_ID As Long = Nothing,
                                           Optional ByVal IBO_ID As Long = Nothing, Optional ByVal IBO_ORDER As String = Nothing
                                           ) As Long Implements IServiceInbound.TinPutwayTasksGetCountListVO1
        ' Eighteen filters go to GetByCountFilter, in the order the list member uses after its
        ' paging arguments.
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPutawayTasksDao(dbContext)
                Return dao.GetByCountFilter(OwnerId, DepotId, LocationType, LocationCode, LpnCode, Sku,
                                            TaskId, TaskUserName, AllState, PendingState, ActiveState,
                                            PausedState, WPState, CompleteState, CanceledState, PWT_PACKINGSLIP_ID,
                                            IBO_ID, IBO_ORDER)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "OWNERS"
    ''' <summary>
    ''' Reads one owner entity by id. GetById decides what an unknown id yields.
    ''' </summary>
    Function TmtOwnersGetById(ByVal OwnerId As Long) As Models.TMT_OWNERS Implements IServiceInbound.TmtOwnersGetById
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _daoOwners As New TmtOwnersDao(_dbContext)
                Return _daoOwners.GetById(OwnerId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "DEPOTS"

    ''' <summary>
    ''' This is a Private Implements member, reachable only through IServiceInbound. It returns one
    ''' depot entity.
    ''' </summary>
    Private Function TmtDepotById(ByVal DepotId As Long) As Models.TMT_DEPOTS Implements IServiceInbound.TmtDepotById
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _daoDepot As New TmtDepotsDao(_dbContext)
                Return _daoDepot.GetById(DepotId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "CONNECTED USERS"

    ''' <summary>
    ''' SortExpression is required, while User and LogType default to Nothing. GetOnlyTerminal
    ''' applies the restriction on owner and depot.
    ''' </summary>
    Function VrpTmConnectedUsersVo3GetOnlyTerminal(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal SortExpression As String, Optional ByVal User As String = Nothing, Optional ByVal LogType As String = Nothing) As List(Of VRP_TMCONNECTED_USERS_VO3) Implements IServiceInbound.VrpTmConnectedUsersVo3GetOnlyTerminal
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New VrpTmConnectedUsersVo3Dao(dbContext)
                Return dao.GetOnlyTerminal(OwnerId, DepotId, SortExpression, User, LogType)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Takes the same parameters as VrpTmConnectedUsersVo3GetOnlyTerminal but uses a different DAO
    ''' and returns VO2 rows.
    ''' </summary>
    Function VrpConnectedUsersVo2GetAllUsers(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal SortExpression As String, Optional ByVal User As String = Nothing, Optional ByVal LogType As String = Nothing) As List(Of VRP_CONNECTED_USERS_VO2) Implements IServiceInbound.VrpConnectedUsersVo2GetAllUsers
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New VrpConnectedUsersVo2Dao(dbContext)
                Return dao.GetAllUsers(OwnerId, DepotId, SortExpression, User, LogType)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "STATES Types"

    ''' <summary>
    ''' TmtStateTypes and TlyStateTypes both use TmtStatesDao but return different view row types.
    ''' </summary>
    Function TmtStateTypes() As List(Of TMT_STATE_TYPES_VL) Implements IServiceInbound.TmtStateTypes
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtStatesDao(dbContext)
                Return dao.GetTmtStateTypes()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns TLY_STATE_TYPES_VL rows from GetTlyStateTypes and takes no filter.
    ''' </summary>
    Function TlyStateTypes() As List(Of TLY_STATE_TYPES_VL) Implements IServiceInbound.TlyStateTypes
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtStatesDao(dbContext)
                Return dao.GetTlyStateTypes()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Returns the same TMT_STATE_TYPES_VL row type as TmtStateTypes, but the rows come from
    ''' GetStatesTruckers.
    ''' </summary>
    Function TmtGetStatesTruckers() As List(Of TMT_STATE_TYPES_VL) Implements IServiceInbound.TmtGetStatesTruckers
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TmtStatesDao(_dbContext)
                Return _dao.GetStatesTruckers()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Also returns TMT_STATE_TYPES_VL rows, this time from GetStatesPackingSlip.
    ''' </summary>
    Function TmtGetStatesPackingSlip() As List(Of TMT_STATE_TYPES_VL) Implements IServiceInbound.TmtGetStatesPackingSlip
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtStatesDao(dbContext)
                Return dao.GetStatesPackingSlip()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function


#End Region

#Region "USERS AND TASK"

    ''' <summary>
    ''' TaskTypeCode is a String code passed along with the owner and depot.
    ''' </summary>
    Function VscUsersTaskVo1GetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal TaskTypeCode As String) As List(Of VSC_USERS_TASKS_VO1) Implements IServiceInbound.VscUsersTaskVo1GetList
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New VscUsersTasksVo1Dao(dbContext)
                Return dao.GetList(OwnerId, DepotId, TaskTypeCode)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region


#Region "REPORTS"

    ''' <summary>
    ''' Takes no arguments and returns the TMT_GET_RESULTS_VL rows from ReportsDao.GetResults.
    ''' </summary>
    Public Function TmtGetResults() As List(Of TMT_GET_RESULTS_VL) Implements IServiceInbound.TmtGetResults
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New ReportsDao(_dbContext)
                Return _dao.GetResults()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "PRINTERS"

    ''' <summary>
    ''' Returns a single printer entity for a plant id and a user name.
    ''' </summary>
    Function TmtPrintersGetByUser(ByVal PlantId As Long, ByVal UName As String) As Models.TMT_PRINTERS Implements IServiceInbound.TmtPrintersGetByUser
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TmtPrintersDao(_dbContext)
                Return _dao.GetByUser(PlantId, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region


#Region "RESOURCES"

    ''' <summary>
    ''' This is Private with Implements. It returns the resource names for UName as plain Strings.
    ''' </summary>
    Private Function TscResourcesByUserList(ByVal UName As String) As List(Of String) Implements IServiceInbound.TscResourcesByUserList
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TmtResourcesDao(dbContext)
                Return dao.GetListByUser(UName)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

#Region "LPNS"


#End Region

#Region "VibInboundOrderLinesVO2Dao"
    ''' <summary>
    ''' Id, Skip and Take are required, and SortExpression defaults to Nothing.
    ''' </summary>
    Function VibInboundOrderLinesVO2DaoGetList(ByVal Id As Long, ByVal Skip As Long, ByVal Take As Long, Optional ByVal SortExpression As String = Nothing) As List(Of VIB_INBOUND_ORDERLINES_VO2) Implements IServiceInbound.VibInboundOrderLinesVO2DaoGetList
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New VibInboundOrderLinesVO2Dao(_dbContext)
                Return _dao.GetList(Id, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' This count is keyed by Id alone and ignores the paging the list applies.
    ''' </summary>
    Function VibInboundOrderLinesVO2DaoGetListCount(ByVal Id As Long) As Long Implements IServiceInbound.VibInboundOrderLinesVO2DaoGetListCount
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New VibInboundOrderLinesVO2Dao(_dbContext)
                Return _dao.GetListCount(Id)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The Long returned is whatever sp_process_picking_line3 gives. This method adds no step of
    ''' its own.
    ''' </summary>
    Function sp_process_inbound_line(ByVal p_ibo_id As Long, ByVal p_code As String, ByVal p_qty As Decimal, ByVal p_username As String) As Long Implements IServiceInbound.sp_process_inbound_line
        ' There is no Try block, so DAO exceptions reach the caller unchanged. The Using still
        ' disposes the context.
        Using _dbContext As New Models.ContextInbound
            Dim _dao As New VibInboundOrderLinesVO2Dao(_dbContext)
            Dim result As Long
            result = _dao.sp_process_picking_line3(p_ibo_id, p_code, p_qty, p_username)
            Return result
        End Using
    End Function
#End Region

#Region "OrderInterfaz"

    ''' <summary>
    ''' Runs TmtInboundAutomatic in its own context with no SaveChanges. SpInboundAutomaticSim takes
    ''' the same ids and returns preview rows instead of acting.
    ''' </summary>
    Public Sub TmtInboundAutomatic(ByVal TpsId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal UserName As String) Implements IServiceInbound.TmtInboundAutomatic
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TibInboundOrdersDao(dbContext)
                dao.TmtInboundAutomatic(TpsId, OwnerId, DepotId, UserName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' TpsId is Decimal here but Long in TmtInboundAutomatic. A Long converts to Decimal without
    ''' loss.
    ''' </summary>
    Public Function SpInboundAutomaticSim(ByVal TpsId As Decimal, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal User As String) As List(Of VIB_INBOUND_ORDERS_PREVIEW_VO1) Implements IServiceInbound.SpInboundAutomaticSim
        ' Returns VIB_INBOUND_ORDERS_PREVIEW_VO1 rows and saves nothing.
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TibInboundOrdersDao(dbContext)
                Return dao.SpInboundAutomaticSim(TpsId, OwnerId, DepotId, User)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region


#Region "Interface Importar Ordenes externas DB/EXCEL a la tabla TOB_INTERFACE"

    ''' <summary>
    ''' There is no Try block, so GetUID's exceptions reach the caller with their stack trace
    ''' intact.
    ''' </summary>
    Public Function TobInterfaceOutboundOrdersGetSecuence() As Long Implements IServiceInbound.TobInterfaceOutboundOrdersGetSecuence
        ' A Long widens to Decimal without loss. This value can go straight into the Decimal Uid
        ' of TobInterfaceExecuteImportOrders and TobInterfaceGetLogImportOrders.
        Using dbContext As New Models.ContextInbound
            Dim dao As New TibInboundOrdersDao(dbContext)
            Return dao.GetUID()
        End Using

    End Function


    ''' <summary>
    ''' There is no Try block. InsertedRows and ReadRows are nullable Integers that the caller reads
    ''' after the call returns.
    ''' </summary>
    Public Sub TobInterfaceExecuteImportOrders(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As Integer?, ByRef ReadRows As Integer?) Implements IServiceInbound.TobInterfaceExecuteImportOrders
        Using dbContext As New Models.ContextInbound
            Dim dao As New TibInboundOrdersDao(dbContext)
            ' ExecuteImportOrders takes InsertedRows and ReadRows ByRef and sets them from the
            ' procedure's counts; a count the procedure leaves null keeps the caller's value.
            dao.ExecuteImportOrders(Uid, UName, InsertedRows, ReadRows)
        End Using

    End Sub

    ''' <summary>
    ''' The three import members share only the Uid value the caller passes between them. Nothing
    ''' here stops the log from being read before an import has run.
    ''' </summary>
    Public Function TobInterfaceGetLogImportOrders(ByVal Uid As Decimal, ByVal UName As String) As List(Of VMT_LOADER_LOG_VO1) Implements IServiceInbound.TobInterfaceGetLogImportOrders
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TibInboundOrdersDao(dbContext)
                Return dao.GetLogImportOrders(Uid, UName)
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "TMT_DOCUMENTFILE"
    ''' <summary>
    ''' Get list of TmtDocumentFile on inbound
    ''' </summary>
    ''' <history>
    ''' 20/06/2017   Created
    ''' </history>
    Function TmtDocumentFilGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Code As String) As String Implements IServiceInbound.TmtDocumentFilGetList
        ' Returns one String built by the DAO's GetList from the owner, depot and Code.
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New TmtDocumentFileDao(_dbContext)
                Return _dao.GetList(OwnerId, DepotId, Code)

            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "VIB_INBOUNDWORK_TASKS"

    ''' <summary>
    ''' Serial is a filter that no other task list in this class takes. The seven state flags follow
    ''' it in the same order as in TibInboundTasksGetListVO1.
    ''' </summary>
    Private Function VibInboundWorksTaskGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String _
       , ByVal TaskId As Long, ByVal TaskUserName As String, ByVal LpnCode As String _
       , ByVal Sku As String, ByVal Serial As String, ByVal AllState As Boolean _
       , ByVal PendingState As Boolean, ByVal ActiveState As Boolean _
       , ByVal PausedState As Boolean, ByVal WPState As Boolean _
       , ByVal CompleteState As Boolean, ByVal CanceledState As Boolean) As List(Of VIB_INBOUNDWORK_TASKS_VO1) Implements IServiceInbound.VibInboundWorksTaskGetList
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New VibInboundWorksTaskDao(dbContext)
                Return dao.GetList(OwnerId, DepotId, Skip, Take, SortExpression, TaskId, TaskUserName, LpnCode,
                                  Sku, Serial, AllState, PendingState, ActiveState, PausedState, WPState,
                                  CompleteState, CanceledState)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' This is the count partner of VibInboundWorksTaskGetList. It takes the same filters without
    ''' Skip, Take and SortExpression.
    ''' </summary>
    Private Function VibInboundWorksTaskGetListCount(ByVal OwnerId As Long, ByVal DepotId As Long _
       , ByVal TaskId As Long, ByVal TaskUserName As String, ByVal LpnCode As String _
       , ByVal Sku As String, ByVal Serial As String, ByVal AllState As Boolean _
       , ByVal PendingState As Boolean, ByVal ActiveState As Boolean _
       , ByVal PausedState As Boolean, ByVal WPState As Boolean _
       , ByVal CompleteState As Boolean, ByVal CanceledState As Boolean) As Long Implements IServiceInbound.VibInboundWorksTaskGetListCount
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New VibInboundWorksTaskDao(dbContext)
                Return dao.GetListCount(OwnerId, DepotId, TaskId, TaskUserName, LpnCode,
                                 Sku, Serial, AllState, PendingState, ActiveState, PausedState, WPState,
                                 CompleteState, CanceledState)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

   

    ''' <summary>
    ''' Takes the same arguments as VrpTmConnectedUsersVo3GetOnlyTerminal, but GetOnlyTerminalDt
    ''' returns a DataTable, which is handed out after the context is disposed.
    ''' </summary>
    Function VrpTmConnectedUsersVo3GetOnlyTerminalDt(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal SortExpression As String, Optional ByVal User As String = Nothing, Optional ByVal LogType As String = Nothing) As DataTable Implements IServiceInbound.VrpTmConnectedUsersVo3GetOnlyTerminalDt
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New VrpTmConnectedUsersVo3Dao(dbContext)
                Return dao.GetOnlyTerminalDt(OwnerId, DepotId, SortExpression, User, LogType)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' DateFrom and DateTo are Date?, so a caller can pass Nothing, which the plain Date filters of
    ''' the packing slip lists cannot carry.
    ''' </summary>
    Function VinPutwayTaskVo2GetList(ByVal OwnerId As Long, ByVal DepotId As Long _
                                    , ByVal DateFrom As Date? _
                                    , ByVal DateTo As Date? _
                                    , ByVal Skip As Long, ByVal Take As Long, Optional ByVal SortExpression As String = Nothing) As List(Of VIN_PUTAWAY_TASKS_VO2) Implements IServiceInbound.VinPutwayTaskVo2GetList
        Try
            Using _dbContext As New Models.ContextInbound
                Dim _dao As New VinPutawayTaskDao(_dbContext)
                Return _dao.GetList(OwnerId, DepotId _
                                    , DateFrom _
                                    , DateTo, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' This is the count partner of VinPutwayTaskVo2GetList. It takes the same owner, depot and
    ''' date range, with no paging.
    ''' </summary>
    Function VinPutwayTaskVo2GetListCount(ByVal OwnerId As Long, ByVal DepotId As Long _
                                    , ByVal DateFrom As Date? _
                                    , ByVal DateTo As Date?) As Long Implements IServiceInbound.VinPutwayTaskVo2GetListCount
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New VinPutawayTaskDao(dbContext)
                Return dao.GetListCount(OwnerId, DepotId _
                                    , DateFrom _
                                    , DateTo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Builds four lookups in one context, each DAO called with "A". The keys are "lc" for the city
    ''' list, "hi" for plants grouped by PLT_CITY_ID, "ha" for depots grouped by DPT_PLANT_ID and
    ''' "hp" for owners grouped by ODP_DEPOT_ID.
    ''' </summary>
    Public Function QueryHashTables() As Hashtable Implements IServiceInbound.QueryHashTables
        Try

            ' All four DAOs share this context, and it stays open until Result is built.
            Using dbContext As New Models.ContextInbound
                Dim DaoTmtCities As New TmtCitiesDao(dbContext)
                Dim DaoTmtPlants As New TmtPlantsDao(dbContext)
                Dim DaoTmtDepot As New TmtDepotsDao(dbContext)
                Dim DaoTmtOwnerDepot As New TmtOwnerDepotsDao(dbContext)
                ' lc is only stored under "lc"; the groupings below do not use it.
                Dim lc = DaoTmtCities.GetListOnPlants("A")
                ' Keys are the boxed id values compared with Equals, so a later lookup must use
                ' the same numeric type. For example, a boxed Integer 5 does not equal a boxed
                ' Long 5.
                Dim hi As New Hashtable
                For Each o In DaoTmtPlants.GetList("A")
                    ' A key's list is created the first time the key appears. For example, plants
                    ' P1 and P2 in city 5 and P3 in city 7 give hi(5) = {P1, P2} and hi(7) = {P3}.
                    If Not hi.ContainsKey(o.PLT_CITY_ID) Then
                        ' If a PLT_CITY_ID were Nothing, the ContainsKey call above would already
                        ' throw ArgumentNullException, because Hashtable rejects a null key.
                        hi.Add(o.PLT_CITY_ID, New List(Of TMT_PLANTS))
                    End If
                    ' Hashtable values are Object, so this add is late-bound and an element of the
                    ' wrong type fails only at run time.
                    hi(o.PLT_CITY_ID).add(o)
                Next
                Dim ha As New Hashtable
                For Each o In DaoTmtDepot.GetList("A")
                    ' Depots are grouped under DPT_PLANT_ID in the same way. A plant with no
                    ' depots gets no key at all, so looking it up yields Nothing rather than an
                    ' empty list.
                    If Not ha.ContainsKey(o.DPT_PLANT_ID) Then
                        ha.Add(o.DPT_PLANT_ID, New List(Of TMT_DEPOTS))
                    End If
                    ha(o.DPT_PLANT_ID).add(o)
                Next
                Dim hp As New Hashtable
                ' Groups by ODP_DEPOT_ID. Each list element is an owner, not the owner-depot row.
                For Each o In DaoTmtOwnerDepot.GetList("A")
                    If Not hp.ContainsKey(o.ODP_DEPOT_ID) Then
                        hp.Add(o.ODP_DEPOT_ID, New List(Of TMT_OWNERS))
                    End If
                    ' Stores the owner reached through each owner-depot row's TMT_OWNERS, read
                    ' while the context is still open. An owner lands in the list of every depot
                    ' it has a row for, and no duplicate check is made.
                    hp(o.ODP_DEPOT_ID).add(o.TMT_OWNERS)
                Next
                ' The outer Hashtable holds four fixed String keys. Its values come back as
                ' Object, so the caller must cast them to a List or a Hashtable.
                Dim Result As New Hashtable
                Result.Add("lc", lc)
                Result.Add("hi", hi)
                Result.Add("ha", ha)
                Result.Add("hp", hp)
                Return Result
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    '''  Copy property values  
    ''' </summary>
    ''' <param name="src">Entity Object Source</param>
    ''' <param name="dst">Entity Object Destination</param>
    ''' <returns>Object </returns>
    ''' <history>
    ''' created   11/05/2017   
    ''' </history>
    ''' 
    Public Function CopyObject(ByVal src As Object, ByVal dst As Object) Implements IServiceInbound.CopyObject
        ' Shallow copy by reflection. Each readable source property whose type name does not
        ' contain "Collection" is written to the writable destination property of the same name.
        ' Reference values are shared, not cloned, and the same dst instance is returned.
        Dim PropetiesSrc = src.GetType().GetProperties()
        ' GetProperties() returns only public properties, inherited ones included, so private and
        ' protected properties are never copied. If dst is Nothing, this call throws
        ' NullReferenceException, as src.GetType() does on the line before.
        Dim PropetiesDst As Reflection.PropertyInfo() = dst.GetType().GetProperties()
        For Each ps In PropetiesSrc
            ' This is a substring test on the type name. ICollection`1, and any other type whose
            ' name contains "Collection", is skipped whatever it holds.
            If ps.CanRead And Not ps.PropertyType.Name.Contains("Collection") Then
                ' Every destination property is scanned for each source property, so the cost is
                ' source count times destination count.
                For Each pd In PropetiesDst
                    ' A destination property qualifies only when its name matches and it is
                    ' writable. For example, if src has Id, Name and Lines As ICollection(Of X),
                    ' and dst has Id and a read-only Name, then only Id is copied.
                    If ps.Name = pd.Name AndAlso pd.CanWrite Then
                        Try
                            ' A failing GetValue or SetValue is swallowed and the destination
                            ' property keeps its value. That covers a type mismatch, an indexed
                            ' property or a throwing accessor. Source properties with no writable
                            ' namesake are ignored.
                            pd.SetValue(dst, ps.GetValue(src, Nothing), Nothing)
                        Catch
                        End Try
                    End If
                Next
            End If
        Next
        Return dst
    End Function

    ''' <summary>
    ''' Forwards to GetInboundLinesListVO1 on the packing slip lines DAO.
    ''' </summary>
    Public Function TinInboundPslLinesGetListVo1(PackingSlipId As Long) As List(Of VIN_INBOUND_PSL_LINES_VO1) Implements IServiceInbound.TinInboundPslLinesGetListVo1
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPackingSlipLinesDao(dbContext)
                Return dao.GetInboundLinesListVO1(PackingSlipId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function


#Region "sp_Inbound2 "
    ''' <summary>
    ''' p_TPS_ID is Integer? here, while the close and automatic members take a Long or Decimal TPS
    ''' id. A caller moving an id between them must convert it.
    ''' </summary>
    Function sp_Inbound2(p_TPS_ID As Integer?, p_ITEM_CODE As String, p_LPN_CODE As String, p_QTY As Decimal?, p_LOT As String, p_CREATED_DATE As String, p_EXP_DATE As String, p_WHEIGH As Decimal?, p_FIELDS As String, p_SERIAL_NUMBERS As String, p_QA_STATE_ID As Decimal?, p_OWNER_ID As Decimal?, p_DEPOT_ID As Decimal?, p_USER As String) As InboundLine Implements IServiceInbound.sp_Inbound2
        ' There is no Try block, so DAO exceptions propagate as thrown. The nullable arguments are
        ' forwarded as given, including Nothing.
        Using dbContext As New Models.ContextInbound
            Dim dao As New TibInboundOrdersDao(dbContext)
            Return dao.sp_Inbound2(p_TPS_ID, p_ITEM_CODE, p_LPN_CODE, p_QTY, p_LOT, p_CREATED_DATE, p_EXP_DATE, p_WHEIGH, p_FIELDS, p_SERIAL_NUMBERS, p_QA_STATE_ID, p_OWNER_ID, p_DEPOT_ID, p_USER)

        End Using

    End Function


#End Region

    ''' <summary>
    ''' OwnerId and DepotId have no p_ prefix and the rest do. All six arguments go to the DAO in
    ''' this order.
    ''' </summary>
    Public Sub sp_close_inbound_tps(OwnerId As Long, DepotId As Long, p_TPS_ID As Long, p_OBO_ID As Long, p_CLOSE_INBOUND_ORDER As String, p_username As String) Implements IServiceInbound.sp_close_inbound_tps
        ' There is no Try block, and no SaveChanges is called. sp_close_inbound_tps must write to
        ' the database itself.
        Using dbContext As New Models.ContextInbound
            Dim dao As New TibInboundOrdersDao(dbContext)
            dao.sp_close_inbound_tps(OwnerId, DepotId, p_TPS_ID, p_OBO_ID, p_CLOSE_INBOUND_ORDER, p_username)

        End Using

    End Sub

    ''' <summary>
    ''' p_qty is a Long here, whereas sp_process_inbound_line takes a Decimal quantity.
    ''' </summary>
    Public Function sp_label_inboundorder(OwnerId As Long, DepotId As Long, p_ibo_id As Long, p_item_id As Long, p_qty As Long, p_username As String) As String Implements IServiceInbound.sp_label_inboundorder
        ' There is no Try block. The label string is whatever sp_label_inboundorder returns, and
        ' DAO exceptions reach the caller unchanged.
        Using dbContext As New Models.ContextInbound
            Dim dao As New TibInboundOrdersDao(dbContext)
            Return dao.sp_label_inboundorder(OwnerId, DepotId, p_ibo_id, p_item_id, p_qty, p_username)

        End Using

    End Function

    ''' <summary>
    ''' FilterDate is passed along with two plain Date bounds. GetListVO3 decides how the bounds are
    ''' used when FilterDate is False.
    ''' </summary>
    Public Function VinPackingSlipGetListVo3(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Id As Long, ByVal OrderId As Long,
                                      ByVal FilterDate As Boolean, ByVal PackinSlipDateFrom As Date, ByVal PackinSlipDateTo As Date,
                                      ByVal Skip As Long, ByVal Take As Long,
                                      Optional ByVal SortExpression As String = Nothing) As List(Of VIN_INBOUND_PACKINGSLIP_VO3) Implements IServiceInbound.VinPackingSlipGetListVo3
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPackingSlipDao(dbContext)
                Return dao.GetListVO3(OwnerId, DepotId, Id, OrderId, FilterDate, PackinSlipDateFrom, PackinSlipDateTo, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reuses the GetListVO3 overload without paging and sort arguments and returns its result as
    ''' the Long count.
    ''' </summary>
    Public Function VinPackingSlipCountGetListVo3(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Id As Long, ByVal OrderId As Long,
                                      ByVal FilterDate As Boolean, ByVal PackinSlipDateFrom As Date, ByVal PackinSlipDateTo As Date) As Long Implements IServiceInbound.VinPackingSlipCountGetListVo3
        ' Takes the same filters as VinPackingSlipGetListVo3 without paging. Change the two
        ' together so the count matches the listed rows.
        Try
            Using dbContext As New Models.ContextInbound
                Dim dao As New TinPackingSlipDao(dbContext)
                Return dao.GetListVO3(OwnerId, DepotId, Id, OrderId, FilterDate, PackinSlipDateFrom, PackinSlipDateTo)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
