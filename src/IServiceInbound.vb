''' <summary>
''' Declares the operations a service offers for inbound work: orders and their lines, tasks,
''' packing slips, providers, items, locations, users, printers and lookup lists, most of them
''' scoped by owner and depot ids. Paged queries take Skip, Take and usually a sort expression. Most
''' have a count method that takes the same filters without the paging arguments, so a grid fetches
''' one page and the total in two calls that must get identical filter values. Several task and
''' packing-slip actions come as a Boolean function ending in Vld plus a Sub that performs the
''' action, which lets a caller check first and then act.
''' </summary>
Public Interface IServiceInbound
    ''' <summary>
    ''' Both arguments and the result are typed Object, so the compiler checks no type match between
    ''' source and destination, and callers must cast the returned value.
    ''' </summary>
    Function CopyObject(src As Object, dst As Object) As Object
    ''' <summary>
    ''' The count counterpart takes the same filters but puts OrderTypeId and Note before
    ''' PurchaseOrder and Invoice, so positional argument lists cannot be copied between the two
    ''' calls; named arguments avoid the mismatch.
    ''' </summary>
    Function TibInboundOrdersGetList(OwnerId As Long, DepotId As Long, Document As String, ProviderId As Long, State As String, ServiceDate As DateTime, Id As Long, PurchaseOrder As String, Invoice As String, Skip As Long, Take As Long, SortExpression As String, OrderTypeId As Long, Note As String) As List(Of VIB_INBOUND_ORDERS_VO1)
    Function TibInboundOrdersGetStates() As List(Of TIB_INBOUNDORDERS_ST)
    Function TibInboundOrdersCountGetList(OwnerId As Long, DepotId As Long, Document As String, ProviderId As Long, State As String, ServiceDate As DateTime, Id As Long, OrderTypeId As Long, Note As String, PurchaseOrder As String, Invoice As String) As Long
    Sub TibInboundOrdersDeleted(Id As Long, UName As String)
    Function TibInboundOrdersCopy(InboundOrderId As Long, User As String) As Long
    ''' <summary>
    ''' The DataRow is untyped, so which columns it must carry is set by the implementation, not by
    ''' this signature.
    ''' </summary>
    Function TibInboundOrdersUpdInterface(Row As DataRow, UName As String) As TIB_INBOUND_ORDERS
    ''' <summary>
    ''' AllState is a separate flag beside the six per-state flags. Unlike most other methods here,
    ''' PackingSlipId and OrderId are strings rather than Long ids.
    ''' </summary>
    Function TibInboundTasksGetListVO1(OwnerId As Long, DepotId As Long, Skip As Long, Take As Long, SortExpression As String, PackingSlipId As String, OrderId As String, TaskId As Long, TaskUserName As String, AllState As Boolean, PendingState As Boolean, ActiveState As Boolean, PausedState As Boolean, WPState As Boolean, CompleteState As Boolean, CanceledState As Boolean) As List(Of VIB_INBOUND_TASKS_VO1)
    ''' <summary>
    ''' The parameter order matches the list method with Skip, Take and SortExpression removed.
    ''' </summary>
    Function TibInboundTasksGetCountListVO1(OwnerId As Long, DepotId As Long, PackingSlipId As String, OrderId As String, TaskId As Long, TaskUserName As String, AllState As Boolean, PendingState As Boolean, ActiveState As Boolean, PausedState As Boolean, WPState As Boolean, CompleteState As Boolean, CanceledState As Boolean) As Long
    Function TibInboundOrderLinesGetList(InboundOrderId As Long) As List(Of TIB_INBOUND_ORDERLINES)
    ''' <summary>
    ''' With the optional defaults (Skip 0, Take 0, SortExpression Nothing), a caller can pass only
    ''' the order id; any paging meaning of Take 0 belongs to the implementation.
    ''' </summary>
    Function TibInboundOrderLinesGetListVO1(InboundOrderId As Long, Optional Skip As Long = 0, Optional Take As Long = 0, Optional SortExpression As String = Nothing) As List(Of VIB_INBOUND_ORDERLINES_VO1)
    Function TibInboundOrderLinesGetListVO1Count(InboundOrderId As Long) As Long
    ''' <summary>
    ''' This method and the next return plain string arrays rather than typed rows.
    ''' </summary>
    Function SpUnfilledOrders(OwnerId As Long, DepotId As Long, OrderId As String, UName As String) As String()
    Function SpEnabledOrders(OwnerId As Long, DepotId As Long, OrderId As String, User As String) As String()
    Function TmtProvidersGetCList(OwnerId As Long) As List(Of TMT_PROVIDERS_VL)
    ''' <summary>
    ''' This is the unpaged form. The _Mod pair below adds Skip, Take and SortExpression plus a
    ''' count, with the same four optional string filters defaulting to Nothing.
    ''' </summary>
    Function TmtProvidersGetByFilter(OwnerId As Long, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As List(Of VMT_PROVIDERS_VO1)
    Function TmtProvidersGetByFilter_Mod(OwnerId As Long, Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As List(Of VMT_PROVIDERS_VO1)
    Function TmtProvidersGetCountByFilter_Mod(OwnerId As Long, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As Long
    ''' <summary>
    ''' The count method adds an optional Deleted filter before Sku2 that this list lacks.
    ''' Positional arguments after Price therefore do not line up between the two, and Sku2 should
    ''' be passed by name.
    ''' </summary>
    Function TmtItemsGetFilter(OwnerId As Long, Skip As Long, Take As Long, Optional Sku As String = Nothing, Optional Description As String = Nothing, Optional ItemTypeId As Long = 0, Optional Ean13 As String = Nothing, Optional Price As Decimal = 0D, Optional Sku2 As String = Nothing) As List(Of VMT_ITEMS_VO1)
    Function TmtItemsGetCountByFilter(OwnerId As Long, Optional Sku As String = Nothing, Optional Description As String = Nothing, Optional ItemTypeId As Long = 0, Optional Ean13 As String = Nothing, Optional Price As Decimal = 0D, Optional Deleted As String = Nothing, Optional Sku2 As String = Nothing) As Long
    Function TmtItemTypesGetCList(OwnerId As Long) As List(Of TMT_ITEM_TYPES_VL)
    Function TinUomsGetCList() As List(Of TIN_UOMS_VL)
    Function TmtInboundTypesGetCList(OwnerId As Long, DepotId As Long) As List(Of TMT_INBOUND_TYPES_VL)
    ''' <summary>
    ''' The platform query below takes a PlatformAreaId rather than a depot, so listing platforms is
    ''' a two-step lookup starting from this depot-level list.
    ''' </summary>
    Function TlyPlatformsAreasGetCList(DepotId As Long) As List(Of TLY_PLATFORMS_AREAS_VL)
    Function TlyPlatformsGetCList(PlatformAreaId As Long) As List(Of TLY_PLATFORMS_VL)
    Function TscUsersGetList(OwnerId As Long, DepotId As Long) As List(Of TSC_USERS)
    ''' <summary>
    ''' TaskTypes is a single string, and AllTypes is a separate Boolean defaulting to False.
    ''' </summary>
    Function TscUsersGetByTaskType(OwnerId As Long, DepotId As Long, SortExpression As String, Optional User As String = Nothing, Optional LogType As String = Nothing, Optional AllTypes As Boolean = False, Optional TaskTypes As String = Nothing) As List(Of VRP_TMCONNECTED_USERS_VO2)
    ''' <summary>
    ''' TaskId is ByRef, so the implementation may change the caller's variable. Pass a variable
    ''' whose value you do not rely on afterwards. UserId is nullable, so Nothing can be passed.
    ''' </summary>
    Sub TmtTasksUpdateUser(ByRef TaskId As Long, UserId As Long?, UName As String)
    ''' <summary>
    ''' The All variant takes TaskId as a string instead of a Long, and it too is ByRef.
    ''' </summary>
    Sub TmtTasksUpdateUserAll(ByRef TaskId As String, UserId As Long?, UName As String)
    Sub TmtTasksUpdateState(ByRef TaskId As Long, State As String, UName As String)
    ''' <summary>
    ''' Returns a Boolean for the same TaskId and Value that SpTasksPriorityChange takes, so the
    ''' check can run before the change.
    ''' </summary>
    Function SpTasksPriorityChangeVld(TaskId As Long, Value As Long) As Boolean
    Sub SpTasksPriorityChange(TaskId As Long, Value As Long, User As String)
    Function SpTasksEnableVld(TaskId As Long) As Boolean
    Sub SpTasksEnable(TaskId As Long, User As String)
    ''' <summary>
    ''' Like CompleteAll and CancelAll below, this takes TaskId as a string, while the single-task
    ''' forms and their Vld checks take a Long.
    ''' </summary>
    Sub SpTasksEnableAll(TaskId As String, User As String)
    Function SpTasksCompleteVld(TaskId As Long) As Boolean
    Sub SpTasksComplete(TaskId As Long, User As String)
    Sub SpTasksCompleteAll(TaskId As String, User As String)
    Function SpTasksCancelVld(TaskId As Long) As Boolean
    Sub SpTasksCancel(TaskId As Long, User As String)
    Sub SpTasksCancelAll(TaskId As String, User As String)
    ''' <summary>
    ''' Unlike most methods here, the parameters carry a p_ prefix. Enabled tasks are passed as one
    ''' string.
    ''' </summary>
    Sub SpUserTaskChange(p_OwnerId As Long, p_DepotId As Long, p_TaskId As Long, p_TaskType As String, p_EnabledTasks As String, p_UserId As Long, p_UName As String)
    Sub SpTasksDivide(p_tib_id As Long, p_username As String)
    Function TinPackingSlipUnconfirmedGetList(OwnerId As Long, DepotId As Long) As List(Of TIN_PACKING_SLIP)
    ''' <summary>
    ''' PackinSlipDate is a non-nullable DateTime, so a date is always supplied. The count method
    ''' takes the same filters in the same order without Skip, Take and SortExpression.
    ''' </summary>
    Function VinPackingSlipGetListVo1(OwnerId As Long, DepotId As Long, Id As Long, OrderTypeId As Long, OrderId As Long, PackinSlipDate As DateTime, State As String, Skip As Long, Take As Long, Optional SortExpression As String = Nothing) As List(Of VIN_INBOUND_PACKINGSLIP_VO1)
    ''' <summary>
    ''' CloseInboundOrder is a string flag, and the same three arguments go to
    ''' TinPackingSlipConfirm, so the check and the action should receive identical values.
    ''' </summary>
    Function TinPackingSlipConfirmVld(PackingSlipId As Long, CloseInboundOrder As String, UName As String) As Boolean
    Sub TinPackingSlipConfirm(PackingSlipId As Long, CloseInboundOrder As String, UName As String)
    Function TinPackingSlipIsCompleteOrder(InboundOrderId As Long) As Boolean
    Function VinPackingSlipCountGetListVo1(OwnerId As Long, DepotId As Long, Id As Long, OrderTypeId As Long, OrderId As Long, PackinSlipDate As DateTime, State As String) As Long
    Function GetInboundLabels(OwnerId As Long, DepotId As Long, PackingSlipId As Long) As List(Of String)
    Sub SpDeletedPackingSlip(p_PackingSlipId As Long, p_OwnerId As Long, p_DepotId As Long, p_User As String)
    ''' <summary>
    ''' As with the order upsert above, the columns the DataRow must carry are set by the
    ''' implementation.
    ''' </summary>
    Function TibInboundPackingSlipUpdInterface(Row As DataRow, UName As String) As TIN_PACKING_SLIP
    Function VibInboundOrderLinesVO2DaoGetList(Id As Long, Skip As Long, Take As Long, Optional SortExpression As String = Nothing) As List(Of VIB_INBOUND_ORDERLINES_VO2)
    Function VibInboundOrderLinesVO2DaoGetListCount(Id As Long) As Long
    ''' <summary>
    ''' Returns a Long for a given order id, code, quantity and user.
    ''' </summary>
    Function sp_process_inbound_line(p_ibo_id As Long, p_code As String, p_qty As Decimal, p_username As String) As Long
    Function TinPackingSlipLinesGetList(PackingSlipId As Long) As List(Of TIN_PACKING_SLIPLINES)
    Function TinPackingSlipLinesGetListVo1(PackingSlipId As Long) As List(Of VIN_PACKING_SLIPLINES_VO1)
    ''' <summary>
    ''' This differs from the single-argument Vo1 list only by the extra InOrderId argument, and
    ''' returns the same row type.
    ''' </summary>
    Function TinPackingSlipLinesGetListVo1_2(PackingSlipId As Long, InOrderId As Long) As List(Of VIN_PACKING_SLIPLINES_VO1)
    Function TinPackingSlipLinesGetListVo2(PackingSlipId As Long, OrderId As Long) As List(Of TIN_PACKING_SLIPLINES_VO2)
    Function TmtTrafficControlGetByFilter(Optional PlantId As Long = 0, Optional Carriers As String = Nothing, Optional Trucker As String = Nothing, Optional TrkUid As Long = 0, Optional Plate As String = Nothing, Optional State As String = Nothing) As List(Of VMT_TRAFFIC_CONTROL_VO1)
    ''' <summary>
    ''' Unlike the previous method, this takes a leading owner id (named OwnerI). Otherwise its
    ''' optional filters and defaults match.
    ''' </summary>
    Function TmtTrafficControlGetByFilterCheckInNull(OwnerI As Long, Optional PlantId As Long = 0, Optional Carriers As String = Nothing, Optional Trucker As String = Nothing, Optional TrkUid As Long = 0, Optional Plate As String = Nothing, Optional State As String = Nothing) As List(Of VMT_TRAFFIC_CONTROL_VO1)
    Function TmtCarriersGetCList(Optional State As String = Nothing) As List(Of TMT_CARRIERS_VL)
    Function TmtTruckersGetCList(Optional State As String = Nothing) As List(Of TMT_TRUCKERS_VL)
    Function TlyLocationTypesGetCList() As List(Of TLY_LOCATION_TYPES_VL)
    Function TlyLocationStatesGetCList() As List(Of TLY_LOCATION_STATES_VL)
    Function vlyLocationsVo1(OwnerId As Long, DepotId As Long, Optional LocType As String = Nothing, Optional LocDescription As String = Nothing, Optional State As String = Nothing) As List(Of VLY_LOCATIONS_VO1)
    Function VlyLocationsVo1GetById(LocationId As Long, LocationType As String) As VLY_LOCATIONS_VO1
    ''' <summary>
    ''' Takes a rack position id and a state string, and returns the updated TLY_RACK_POSITIONS row.
    ''' </summary>
    Function TlyRackPositionsUpdateState(RackPositionId As Long, State As String, UName As String) As TLY_RACK_POSITIONS
    ''' <summary>
    ''' Every filter is optional. Ids default to 0, strings to Nothing and all seven state flags to
    ''' False. The count method mirrors this list in the same order without Skip, Take and
    ''' SortExpression.
    ''' </summary>
    Function TinPutwayTasksGetListVO1(OwnerId As Long, DepotId As Long, Skip As Long, Take As Long, Optional SortExpression As String = Nothing, Optional LocationType As String = Nothing, Optional LocationCode As String = Nothing, Optional LpnCode As String = Nothing, Optional Sku As String = Nothing, Optional TaskId As Long = 0, Optional TaskUserName As String = Nothing, Optional AllState As Boolean = False, Optional PendingState As Boolean = False, Optional ActiveState As Boolean = False, Optional PausedState As Boolean = False, Optional WPState As Boolean = False, Optional CompleteState As Boolean = False, Optional CanceledState As Boolean = False, Optional PWT_PACKINGSLIP_ID As Long = 0, Optional IBO_ID As Long = 0, Optional IBO_ORDER As String = Nothing) As List(Of VIN_PUTAWAY_TASKS_VO1)
    ''' <summary>
    ''' Takes the whole TIN_PUTAWAY_TASKS object and returns a TIN_PUTAWAY_TASKS. Callers should use
    ''' the returned object rather than assume the argument was changed.
    ''' </summary>
    Function TinPutawayTasksUpdate(o As TIN_PUTAWAY_TASKS, UName As String) As TIN_PUTAWAY_TASKS
    Function TinPutwayTasksGetCountListVO1(OwnerId As Long, DepotId As Long, Optional LocationType As String = Nothing, Optional LocationCode As String = Nothing, Optional LpnCode As String = Nothing, Optional Sku As String = Nothing, Optional TaskId As Long = 0, Optional TaskUserName As String = Nothing, Optional AllState As Boolean = False, Optional PendingState As Boolean = False, Optional ActiveState As Boolean = False, Optional PausedState As Boolean = False, Optional WPState As Boolean = False, Optional CompleteState As Boolean = False, Optional CanceledState As Boolean = False, Optional PWT_PACKINGSLIP_ID As Long = 0, Optional IBO_ID As Long = 0, Optional IBO_ORDER As String = Nothing) As Long
    Function TmtOwnersGetById(OwnerId As Long) As TMT_OWNERS
    Function TmtDepotById(DepotId As Long) As TMT_DEPOTS
    Function VrpTmConnectedUsersVo3GetOnlyTerminal(OwnerId As Long, DepotId As Long, SortExpression As String, Optional User As String = Nothing, Optional LogType As String = Nothing) As List(Of VRP_TMCONNECTED_USERS_VO3)
    ''' <summary>
    ''' This method and the terminal-only one above share the same parameters, so a screen can
    ''' switch between them without changing its filter arguments.
    ''' </summary>
    Function VrpConnectedUsersVo2GetAllUsers(OwnerId As Long, DepotId As Long, SortExpression As String, Optional User As String = Nothing, Optional LogType As String = Nothing) As List(Of VRP_CONNECTED_USERS_VO2)
    Function VscUsersTaskVo1GetList(OwnerId As Long, DepotId As Long, TaskTypeCode As String) As List(Of VSC_USERS_TASKS_VO1)
    Function TmtStateTypes() As List(Of TMT_STATE_TYPES_VL)
    Function TlyStateTypes() As List(Of TLY_STATE_TYPES_VL)
    Function TmtGetStatesTruckers() As List(Of TMT_STATE_TYPES_VL)
    Function TmtGetStatesPackingSlip() As List(Of TMT_STATE_TYPES_VL)
    Function TmtGetResults() As List(Of TMT_GET_RESULTS_VL)
    Function TmtPrintersGetByUser(PlantId As Long, UName As String) As TMT_PRINTERS
    Function TscResourcesByUserList(UName As String) As List(Of String)
    ''' <summary>
    ''' TpsId is a Long here but a Decimal in SpInboundAutomaticSim, which returns preview rows for
    ''' the same owner, depot and user.
    ''' </summary>
    Sub TmtInboundAutomatic(TpsId As Long, OwnerId As Long, DepotId As Long, UserName As String)
    Function SpInboundAutomaticSim(TpsId As Decimal, OwnerId As Long, DepotId As Long, User As String) As List(Of VIB_INBOUND_ORDERS_PREVIEW_VO1)
#Region "TOB_INTERFACE_OUTBOUND_ORDERS"
    Function TobInterfaceOutboundOrdersGetSecuence() As Long
    ''' <summary>
    ''' InsertedRows and ReadRows are ByRef nullable integers that serve as outputs. Callers must
    ''' pass variables and allow for Nothing coming back.
    ''' </summary>
    Sub TobInterfaceExecuteImportOrders(Uid As Decimal, UName As String, ByRef InsertedRows As Integer?, ByRef ReadRows As Integer?)
    ''' <summary>
    ''' Takes the same Uid and user name as the import call above.
    ''' </summary>
    Function TobInterfaceGetLogImportOrders(Uid As Decimal, UName As String) As List(Of VMT_LOADER_LOG_VO1)

#End Region
    ''' <summary>
    ''' Returns a single string for an owner, depot and code rather than a list.
    ''' </summary>
    Function TmtDocumentFilGetList(OwnerId As Long, DepotId As Long, Code As String) As String
    ''' <summary>
    ''' The count method takes the same filters in the same order without Skip, Take and
    ''' SortExpression.
    ''' </summary>
    Function VibInboundWorksTaskGetList(OwnerId As Long, DepotId As Long, Skip As Long, Take As Long, SortExpression As String, TaskId As Long, TaskUserName As String, LpnCode As String, Sku As String, Serial As String, AllState As Boolean, PendingState As Boolean, ActiveState As Boolean, PausedState As Boolean, WPState As Boolean, CompleteState As Boolean, CanceledState As Boolean) As List(Of VIB_INBOUNDWORK_TASKS_VO1)
    Function VibInboundWorksTaskGetListCount(OwnerId As Long, DepotId As Long, TaskId As Long, TaskUserName As String, LpnCode As String, Sku As String, Serial As String, AllState As Boolean, PendingState As Boolean, ActiveState As Boolean, PausedState As Boolean, WPState As Boolean, CompleteState As Boolean, CanceledState As Boolean) As Long
    ''' <summary>
    ''' Same parameters as VrpTmConnectedUsersVo3GetOnlyTerminal, but it returns an untyped
    ''' DataTable instead of a typed list.
    ''' </summary>
    Function VrpTmConnectedUsersVo3GetOnlyTerminalDt(OwnerId As Long, DepotId As Long, SortExpression As String, Optional User As String = Nothing, Optional LogType As String = Nothing) As DataTable
    ''' <summary>
    ''' DateFrom and DateTo are nullable, so either end of the date range can be left as Nothing.
    ''' The count method takes the same four filters.
    ''' </summary>
    Function VinPutwayTaskVo2GetList(OwnerId As Long, DepotId As Long, DateFrom As DateTime?, DateTo As DateTime?, Skip As Long, Take As Long, Optional SortExpression As String = Nothing) As List(Of VIN_PUTAWAY_TASKS_VO2)
    Function VinPutwayTaskVo2GetListCount(OwnerId As Long, DepotId As Long, DateFrom As DateTime?, DateTo As DateTime?) As Long
    ''' <summary>
    ''' Returns an untyped Hashtable, so keys and values must be cast by the caller.
    ''' </summary>
    Function QueryHashTables() As Hashtable
    Function TinInboundPslLinesGetListVo1(PackingSlipId As Long) As List(Of VIN_INBOUND_PSL_LINES_VO1)
    ''' <summary>
    ''' Every parameter except the strings is nullable. The two dates travel as strings, and the
    ''' result is a single InboundLine rather than a list.
    ''' </summary>
    Function sp_Inbound2(p_TPS_ID As Integer?, p_ITEM_CODE As String, p_LPN_CODE As String, p_QTY As Decimal?, p_LOT As String, p_CREATED_DATE As String, p_EXP_DATE As String, p_WHEIGH As Decimal?, p_FIELDS As String, p_SERIAL_NUMBERS As String, p_QA_STATE_ID As Decimal?, p_OWNER_ID As Decimal?, p_DEPOT_ID As Decimal?, p_USER As String) As InboundLine
    ''' <summary>
    ''' Takes the packing-slip id, an id named p_OBO_ID and a string flag for closing the inbound
    ''' order, and returns nothing.
    ''' </summary>
    Sub sp_close_inbound_tps(OwnerId As Long, DepotId As Long, p_TPS_ID As Long, p_OBO_ID As Long, p_CLOSE_INBOUND_ORDER As String, p_username As String)
    Function sp_label_inboundorder(OwnerId As Long, DepotId As Long, p_ibo_id As Long, p_item_id As Long, p_qty As Long, p_username As String) As String
    ''' <summary>
    ''' FilterDate is a Boolean beside two non-nullable dates, so both dates are always supplied.
    ''' The count method takes the same filters in the same order without paging.
    ''' </summary>
    Function VinPackingSlipGetListVo3(OwnerId As Long, DepotId As Long, Id As Long, OrderId As Long, FilterDate As Boolean, PackinSlipDateFrom As DateTime, PackinSlipDateTo As DateTime, Skip As Long, Take As Long, Optional SortExpression As String = Nothing) As List(Of VIN_INBOUND_PACKINGSLIP_VO3)
    Function VinPackingSlipCountGetListVo3(OwnerId As Long, DepotId As Long, Id As Long, OrderId As Long, FilterDate As Boolean, PackinSlipDateFrom As DateTime, PackinSlipDateTo As DateTime) As Long
End Interface
