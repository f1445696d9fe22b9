Imports System.Data.Entity.Core.Objects

''' <summary>
''' The procedures of db/02_procedures.sql, each through the service member (or, where no service
''' member calls it, the ContextInbound wrapper) that uses it, against the seeded database. Each
''' test makes its own orders, slips and tasks from the seeded owner 1, depot 1, provider 1, item 1
''' (SKU A-100, unit 1), item 2 (A-200) and task types IB (1) and PW (2).
''' </summary>
Public Class ProcedureTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test gets its own service.
    ''' </summary>
    Private ReadOnly Svc As IServiceInbound = New ServiceInbound()

    ''' <summary>
    ''' Each call takes a new id from TMT_TASKS_SEQ and saves a task of owner 1 and depot 1, with
    ''' priority 2 and version 1, in the given state; the type defaults to 1 (IB).
    ''' </summary>
    Private Shared Function NewTask(State As String, Optional TypeId As Long = 1) As Long
        Using Context As New ContextInbound
            Dim Id = Util.GetSequence("TMT_TASKS_SEQ", Context)
            Context.TMT_TASKS.Add(New TMT_TASKS With {.TSK_ID = Id, .TSK_OWNER_ID = 1, .TSK_DEPOT_ID = 1, .TSK_TASKTYPE_ID = TypeId,
                .TSK_PRIORITY = 2, .TSK_STATE = State, .TSK_CREATED_BY = "admin", .TSK_CREATED_ON = Date.Now, .TSK_MODIFIED_BY = "admin",
                .TSK_MODIFIED_ON = Date.Now, .TSK_VERSION = 1, .TSK_DELETED = "N"})
            Context.SaveChanges()
            Return Id
        End Using
    End Function

    ''' <summary>
    ''' A pending order for 10 of item 1 (and 5 of item 2 when asked) and, with SlipQty, a pending
    ''' slip receiving SlipQty of item 1 (in no LPN). Returns {order id, slip id or 0}.
    ''' </summary>
    Private Shared Function NewOrder(Optional SlipQty As Decimal = 0, Optional TwoItems As Boolean = False) As Long()
        Using Context As New ContextInbound
            Dim Now = Date.Now
            Dim OrderId = Util.GetSequence("TIB_INBOUND_ORDERS_SEQ", Context)
            Context.TIB_INBOUND_ORDERS.Add(New TIB_INBOUND_ORDERS With {.IBO_ID = OrderId, .IBO_OWNER_ID = 1, .IBO_DEPOT_ID = 1, .IBO_PROVIDER_ID = 1,
                .IBO_INBOUNDTYPE_ID = 1, .IBO_ORDER = "PT-" & OrderId, .IBO_ORDER_DATE = Now.Date, .IBO_SERVICE_DATE = Now.Date, .IBO_STATE = "PE",
                .IBO_CREATED_BY = "admin", .IBO_CREATED_ON = Now, .IBO_MODIFIED_BY = "admin", .IBO_MODIFIED_ON = Now, .IBO_VERSION = 1, .IBO_DELETED = "N"})
            ' The order is saved before its lines are added; the slip is saved the same way before
            ' its line.
            Context.SaveChanges()
            For Each Item In If(TwoItems, {1L, 2L}, {1L})
                ' The unit id is taken equal to the item id; item 1 is ordered 10 and item 2 is
                ' ordered 5.
                Context.TIB_INBOUND_ORDERLINES.Add(New TIB_INBOUND_ORDERLINES With {.IOL_ID = Util.GetSequence("TIB_INBOUND_ORDERLINES_SEQ", Context),
                    .IOL_INORDER_ID = OrderId, .IOL_ITEM_ID = Item, .IOL_UOM_ID = Item, .IOL_QTY = If(Item = 1, 10, 5), .IOL_STATE = "PE", .IOL_CREATED_BY = "admin",
                    .IOL_CREATED_ON = Now, .IOL_MODIFIED_BY = "admin", .IOL_MODIFIED_ON = Now, .IOL_VERSION = 1, .IOL_DELETED = "N"})
            Next
            ' Stays 0 when SlipQty is 0 or less, which tells callers that no slip was made.
            Dim SlipId As Long = 0
            If SlipQty > 0 Then
                SlipId = Util.GetSequence("TIN_PACKING_SLIP_SEQ", Context)
                Context.TIN_PACKING_SLIP.Add(New TIN_PACKING_SLIP With {.TPS_ID = SlipId, .TPS_OWNER_ID = 1, .TPS_DEPOT_ID = 1, .TPS_ORDER_TYPE = "E",
                    .TPS_ORDER_ID = OrderId, .TPS_DATE = Now.Date, .TPS_ISSUER = "P", .TPS_RECEIVER = "R", .TPS_STATE = "PE", .TPS_CREATED_BY = "admin",
                    .TPS_CREATED_ON = Now, .TPS_MODIFIED_BY = "admin", .TPS_MODIFIED_ON = Now, .TPS_VERSION = 1, .TPS_DELETED = "N"})
                Context.SaveChanges()
                ' The slip line is for item 1 in unit 1, for SlipQty at price 0 and in state A; it
                ' gets no LPN.
                Context.TIN_PACKING_SLIPLINES.Add(New TIN_PACKING_SLIPLINES With {.PSL_ID = Util.GetSequence("TIN_PACKING_SLIPLINES_SEQ", Context),
                    .PSL_PACKINGSLIP_ID = SlipId, .PSL_ITEM_ID = 1, .PSL_UOM_PR_ID = 1, .PSL_QTY_PR = SlipQty, .PSL_PRICETAX = 0,
                    .PSL_STATE = "A", .PSL_CREATED_BY = "admin", .PSL_CREATED_ON = Now, .PSL_MODIFIED_BY = "admin", .PSL_MODIFIED_ON = Now,
                    .PSL_VERSION = 1, .PSL_DELETED = "N"})
            End If
            Context.SaveChanges()
            Return {OrderId, SlipId}
        End Using
    End Function

    ''' <summary>
    ''' A new context for each read has nothing cached, so the row comes from the database as the
    ''' service calls left it.
    ''' </summary>
    Private Shared Function Order(Id As Long) As TIB_INBOUND_ORDERS
        Using Context As New ContextInbound
            Return Context.TIB_INBOUND_ORDERS.Find(Id)
        End Using
    End Function

    Private Shared Function Slip(Id As Long) As TIN_PACKING_SLIP
        Using Context As New ContextInbound
            Return Context.TIN_PACKING_SLIP.Find(Id)
        End Using
    End Function

    ''' <summary>Received quantity of item 1 on the order, as the order-lines view shows it.</summary>
    Private Shared Function Received(OrderId As Long, Optional ItemId As Long = 1) As Decimal
        Using Context As New ContextInbound
            ' Sums QTY_RECEIVED over the view rows for that order and item; the item defaults to
            ' 1.
            Return Context.VIB_INBOUND_ORDERLINES_VO2.Where(Function(v) v.IOL_INORDER_ID = OrderId And v.MAI_ID = ItemId).Sum(Function(v) v.QTY_RECEIVED)
        End Using
    End Function

    ''' <summary>A check refuses by answering False or by throwing its reason.</summary>
    Private Shared Function Refused(Check As Func(Of Boolean)) As Boolean
        Try
            ' Answers True both when the check returns False and when it throws any exception.
            Return Not Check()
        Catch ex As Exception
            Return True
        End Try
    End Function

    ' ---- Tasks ----

    <Fact>
    Public Sub PriorityChangeSetsThePriorityAndItsCheckRefusesZero()
        Dim Id = NewTask("PE")
        ' Setting priority 3 raises the version from 1 to 2; zero is then refused by the check and
        ' by the call, and the priority still being 3 shows the refused call changed nothing.
        Svc.SpTasksPriorityChange(Id, 3, "admin")
        Assert.Equal(3L, TaskScreenTests.StoredTask(Id).TSK_PRIORITY)
        Assert.Equal(2L, TaskScreenTests.StoredTask(Id).TSK_VERSION)
        Assert.True(Refused(Function() Svc.SpTasksPriorityChangeVld(Id, 0)))
        Assert.ThrowsAny(Of Exception)(Sub() Svc.SpTasksPriorityChange(Id, 0, "admin"))
        Assert.Equal(3L, TaskScreenTests.StoredTask(Id).TSK_PRIORITY)
    End Sub

    <Fact>
    Public Sub EnableActivatesAPendingTaskAndItsCheckRefusesAnActiveOne()
        Dim Id = NewTask("PE")
        ' A pending task passes the enable check; once enabled it is AC with an enabled date, and
        ' the same check then refuses it.
        Assert.True(Svc.SpTasksEnableVld(Id))
        Svc.SpTasksEnable(Id, "admin")
        Assert.Equal("AC", TaskScreenTests.StoredTask(Id).TSK_STATE)
        Assert.NotNull(TaskScreenTests.StoredTask(Id).TSK_ENABLED_DATE)
        Assert.True(Refused(Function() Svc.SpTasksEnableVld(Id)))
    End Sub

    <Fact>
    Public Sub CompleteEndsAnActiveTaskAndItsCheckRefusesAPendingOne()
        Dim Id = NewTask("AC")
        ' Only an active task completes, and completing it sets CO and an end date; a fresh
        ' pending task is refused by the check.
        Svc.SpTasksComplete(Id, "admin")
        Assert.Equal("CO", TaskScreenTests.StoredTask(Id).TSK_STATE)
        Assert.NotNull(TaskScreenTests.StoredTask(Id).TSK_END_DATE)
        Assert.True(Refused(Function() Svc.SpTasksCompleteVld(NewTask("PE"))))
    End Sub

    <Fact>
    Public Sub CancelCancelsAPausedTaskAndItsCheckRefusesATaskInProcess()
        ' A paused task (PS) can be cancelled, while one in state WP is refused.
        Dim Id = NewTask("PS")
        Assert.True(Svc.SpTasksCancelVld(Id))
        Svc.SpTasksCancel(Id, "admin")
        Assert.Equal("CA", TaskScreenTests.StoredTask(Id).TSK_STATE)
        Assert.True(Refused(Function() Svc.SpTasksCancelVld(NewTask("WP"))))
    End Sub

    <Fact>
    Public Sub TheListVariantsApplyTheirRuleToEveryListedTask()
        Dim A = NewTask("PE"), B = NewTask("PS")
        ' The list is the ids joined by commas, for example ids 17 and 18 give "17,18"; a pending
        ' and a paused task both become AC.
        Svc.SpTasksEnableAll(A & "," & B, "admin")
        Assert.Equal({"AC", "AC"}, {TaskScreenTests.StoredTask(A).TSK_STATE, TaskScreenTests.StoredTask(B).TSK_STATE})
        ' A single id is passed as a one-item list.
        Svc.SpTasksCompleteAll(CStr(A), "admin")
        Svc.SpTasksCancelAll(CStr(B), "admin")
        Assert.Equal({"CO", "CA"}, {TaskScreenTests.StoredTask(A).TSK_STATE, TaskScreenTests.StoredTask(B).TSK_STATE})
    End Sub

    <Fact>
    Public Sub AListHoldingATaskTheRuleRefusesChangesNone()
        Dim A = NewTask("PE"), B = NewTask("CO")
        ' B is already CO, so enabling the list fails with B's id in the message and A stays PE:
        ' one refused task blocks the whole list.
        Dim Ex = Assert.ThrowsAny(Of Exception)(Sub() Svc.SpTasksEnableAll(A & "," & B, "admin"))
        Assert.Contains(CStr(B), Ex.Message)
        Assert.Equal("PE", TaskScreenTests.StoredTask(A).TSK_STATE)
    End Sub

    <Fact>
    Public Sub UserTaskChangeAllSetsAndClearsTheUserOfTheListedTasks()
        Dim A = NewTask("PE"), B = NewTask("AC")
        Using Context As New ContextInbound
            ' One output parameter is reused by all three calls, and each check reads the value
            ' the latest call wrote.
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            ' User 3 is set on both listed tasks.
            Context.PK_MAINTENANCE_SP_USERTASK_CHANGE_ALL(A & "," & B, 3, "admin", p_MSG)
            Assert.Equal(Util.EXIT_SUCCESS, p_MSG.Value)
            Assert.Equal({3L, 3L}, {TaskScreenTests.StoredTask(A).TSK_USER_ID.Value, TaskScreenTests.StoredTask(B).TSK_USER_ID.Value})
            ' Passing Nothing as the user clears it.
            Context.PK_MAINTENANCE_SP_USERTASK_CHANGE_ALL(CStr(A), Nothing, "admin", p_MSG)
            Assert.Null(TaskScreenTests.StoredTask(A).TSK_USER_ID)
            ' An unknown user 999 is reported as a non-success message in P_MSG rather than as an
            ' exception.
            Context.PK_MAINTENANCE_SP_USERTASK_CHANGE_ALL(CStr(A), 999, "admin", p_MSG)
            Assert.NotEqual(Util.EXIT_SUCCESS, p_MSG.Value)
        End Using
    End Sub

    <Fact>
    Public Sub UserTaskChangeAssignsTheUserAndEnablesTheTaskWhenAsked()
        Dim A = NewTask("PE"), B = NewTask("PE")
        ' Both calls assign user 2; with "Y" the task is also enabled to AC, and with "N" it stays
        ' PE.
        Svc.SpUserTaskChange(1, 1, A, "IB", "Y", 2, "admin")
        Svc.SpUserTaskChange(1, 1, B, "IB", "N", 2, "admin")
        Assert.Equal({"AC", "PE"}, {TaskScreenTests.StoredTask(A).TSK_STATE, TaskScreenTests.StoredTask(B).TSK_STATE})
        Assert.Equal(2L, TaskScreenTests.StoredTask(B).TSK_USER_ID.Value)
        ' A task of type 2 (PW) passed together with type code IB is refused.
        Assert.ThrowsAny(Of Exception)(Sub() Svc.SpUserTaskChange(1, 1, NewTask("PE", 2), "IB", "N", 2, "admin"))
    End Sub

    <Fact>
    Public Sub CreatingSlipsGivesEachOpenOrderASlipWithAnInboundTaskThatDivides()
        Dim Open = NewOrder()(0), Closed = NewOrder()(0)
        ' Closing the second order first means the slip creation below processes one order, skips
        ' one and counts no errors: {1, 1, 0}.
        Svc.SpUnfilledOrders(1, 1, CStr(Closed), "admin")
        Using Context As New ContextInbound
            Dim p_PROCESSED As New ObjectParameter("P_PROCESSED", GetType(Decimal)), p_SKIPPED As New ObjectParameter("P_SKIPPED", GetType(Decimal))
            Dim p_ERROR As New ObjectParameter("P_ERROR", GetType(Decimal)), p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Context.PK_INBOUND_SP_CREATE_PACKING_SLIPS(1, 1, Open & "," & Closed, 1, Nothing, Nothing, "nota", "N", "PT", 1, "M01", "admin", "DOC", Nothing,
                                                      p_PROCESSED, p_SKIPPED, p_ERROR, p_MSG)
            Assert.Equal({1D, 1D, 0D}, {CDec(p_PROCESSED.Value), CDec(p_SKIPPED.Value), CDec(p_ERROR.Value)})
            ' The open order gets exactly one slip, and that slip gets one pending inbound task.
            Dim SlipId = Context.TIN_PACKING_SLIP.Single(Function(s) s.TPS_ORDER_ID = Open).TPS_ID
            Dim Tasks = Context.VIB_INBOUND_TASKS_VO1.Where(Function(t) t.TIB_PACKINGSLIP_ID = SlipId).ToList()
            Assert.Equal("PE", Assert.Single(Tasks).TSK_STATE)
            ' Dividing the task leaves two pending tasks on the slip, counted through a second
            ' context.
            Svc.SpTasksDivide(Tasks(0).TIB_ID, "admin")
            Using Fresh As New ContextInbound
                Assert.Equal(2, Fresh.VIB_INBOUND_TASKS_VO1.Count(Function(t) t.TIB_PACKINGSLIP_ID = SlipId And t.TSK_STATE = "PE"))
            End Using
            ' The web-service variant given the order "999999" reports one error and a non-success
            ' message through the reused outputs.
            Context.PK_INBOUND_SP_CREATE_PACKING_SLIPS_WS(Nothing, 1, 1, "999999", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                                                         "admin", Nothing, Nothing, p_PROCESSED, p_SKIPPED, p_ERROR, p_MSG)
            Assert.Equal(1D, CDec(p_ERROR.Value))
            Assert.NotEqual(Util.EXIT_SUCCESS, p_MSG.Value)
        End Using
    End Sub

    ' ---- Orders ----

    <Fact>
    Public Sub UnfilledClosesOpenOrdersAndEnabledReopensThem()
        Dim Id = NewOrder()(0)
        ' One real id and 999999 give {"1", "1", success} and close the real order; reopening that
        ' single id gives {"1", "0", success} and PE again.
        Assert.Equal({"1", "1", Util.EXIT_SUCCESS}, Svc.SpUnfilledOrders(1, 1, Id & ",999999", "admin"))
        Assert.Equal("CO", Order(Id).IBO_STATE)
        Assert.Equal({"1", "0", Util.EXIT_SUCCESS}, Svc.SpEnabledOrders(1, 1, CStr(Id), "admin"))
        Assert.Equal("PE", Order(Id).IBO_STATE)
    End Sub

    <Fact>
    Public Sub CopyMakesAPendingOrderWithTheSameLines()
        Dim Id = NewOrder(TwoItems:=True)(0)
        Dim Copy = Svc.TibInboundOrdersCopy(Id, "admin")
        Assert.NotEqual(Id, Copy)
        Assert.Equal("PE", Order(Copy).IBO_STATE)
        Using Context As New ContextInbound
            Assert.Equal({10D, 5D}, Context.TIB_INBOUND_ORDERLINES.Where(Function(l) l.IOL_INORDER_ID = Copy).OrderBy(Function(l) l.IOL_ITEM_ID).Select(Function(l) l.IOL_QTY).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ImportGathersAnOrdersRowsInOneNewOrderAndRefusesAnOrderThatExisted()
        ' NewOrder names its orders "PT-" plus the id, so this is the number of an order that
        ' already exists.
        Dim Existing = "PT-" & NewOrder()(0)
        Using Context As New ContextInbound
            ' A fresh sequence value serves both as the load process id and inside the new order
            ' number, so earlier runs' rows do not mix in.
            Dim Uid = Util.GetSequence("TIB_INBOUND_ORDERS_SEQ", Context)
            ' Each row reads order|provider|date|SKU|quantity|unit; two rows share the new IMP
            ' order and the third names the existing order.
            Dim Rows = {"IMP-" & Uid & "|PRV001|2026-01-15|A-100|4|UN", "IMP-" & Uid & "|PRV001|2026-01-15|A-200|2|CJ", Existing & "|PRV001|2026-01-15|A-100|1|UN"}
            For i = 0 To Rows.Length - 1
                Dim F = Rows(i).Split("|"c)
                Context.Database.ExecuteSqlCommand("INSERT INTO TIB_INBOUND_ORDERS_LOAD (IBL_PROCESS_ID, IBL_OWNER_ID, IBL_DEPOT_ID, IBL_LINE_IDX, N_ORDER, PROVIDER_UID, ORDER_DATE, INBOUNDTYPE_CODE, SKU, QTY, UOM_CODE, OBL_CREATED_BY) VALUES ({0}, 1, 1, {1}, {2}, {3}, {4}, 'COM', {5}, {6}, {7}, 'admin')",
                                                   Uid, i + 1, F(0), F(1), F(2), F(3), F(4), F(5))
            Next
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String)), p_INSERTED As New ObjectParameter("P_INSERTED_ROWS", GetType(Integer)), p_READ As New ObjectParameter("P_ROWS_READ", GetType(Integer))
            Context.PK_INBOUND_SP_INBOUNDORDERS_IMPORT_WIZARD(Uid, "admin", p_MSG, p_INSERTED, p_READ)
            ' Three rows are read and two inserted, because the row for the existing order is not
            ' imported.
            Assert.Equal({3, 2}, {CInt(p_READ.Value), CInt(p_INSERTED.Value)})
            Dim Imported = Context.TIB_INBOUND_ORDERS.Single(Function(o) o.IBO_ORDER = "IMP-" & Uid)
            Assert.Equal(2, Context.TIB_INBOUND_ORDERLINES.Count(Function(l) l.IOL_INORDER_ID = Imported.IBO_ID))
            Dim Bad = Svc.TobInterfaceGetLogImportOrders(Uid, "admin").Single(Function(l) l.LDL_LOG_TYPE = "E")
            Assert.Equal(3L, Bad.LDL_LINE_IDX.Value)
            Assert.Contains(Existing, Bad.LDL_MESSAGE)
        End Using
    End Sub

    ' ---- Packing slips ----

    <Fact>
    Public Sub ConfirmingPartlyCarriesTheSlipToTheOrderAndCheckRefusesItAgain()
        ' NewOrder(4) makes an order for 10 with a pending slip for 4.
        Dim Ids = NewOrder(4)
        Assert.True(Svc.TinPackingSlipConfirmVld(Ids(1), "N", "admin"))
        ' Confirming with "N" closes the slip but not the order: the order and its line become RE,
        ' and a second confirm is refused.
        Svc.TinPackingSlipConfirm(Ids(1), "N", "admin")
        Assert.Equal("CO", Slip(Ids(1)).TPS_STATE)
        Assert.Equal("RE", Order(Ids(0)).IBO_STATE)
        Using Context As New ContextInbound
            Dim OrderId = Ids(0)
            Assert.Equal("RE", Context.TIB_INBOUND_ORDERLINES.Single(Function(l) l.IOL_INORDER_ID = OrderId).IOL_STATE)
        End Using
        Assert.True(Refused(Function() Svc.TinPackingSlipConfirmVld(Ids(1), "N", "admin")))
    End Sub

    <Fact>
    Public Sub ConfirmingAndClosingClosesTheOrderAndQueuesAPutawayForTheLpn()
        Dim Ids = NewOrder(4)
        ' Receiving 2 into a new LPN before confirming with "Y" closes the order and leaves one
        ' pending putaway task for that LPN.
        Dim Lpn = Svc.sp_Inbound2(CInt(Ids(1)), "A-100", Nothing, 2, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 1, "oper1").Lpn_Code
        Svc.TinPackingSlipConfirm(Ids(1), "Y", "admin")
        Assert.Equal("CO", Order(Ids(0)).IBO_STATE)
        Using Context As New ContextInbound
            Dim SlipId = Ids(1)
            Dim Putaway = Context.VIN_PUTAWAY_TASKS_VO1.Single(Function(p) p.PWT_PACKINGSLIP_ID = SlipId)
            Assert.Equal({Lpn, "PE"}, {Putaway.LPN_CODE, Putaway.TSK_STATE})
        End Using
    End Sub

    <Fact>
    Public Sub DeleteRemovesAPendingSlipOnly()
        Dim Ids = NewOrder(4)
        ' Deleting sets TPS_DELETED to Y, and the slip's 4 no longer counts as received.
        Svc.SpDeletedPackingSlip(Ids(1), 1, 1, "admin")
        Assert.Equal("Y", Slip(Ids(1)).TPS_DELETED)
        Assert.Equal(0D, Received(Ids(0)))
        ' A slip already confirmed cannot be deleted, and its flag stays N.
        Dim Confirmed = NewOrder(4)
        Svc.TinPackingSlipConfirm(Confirmed(1), "N", "admin")
        Assert.ThrowsAny(Of Exception)(Sub() Svc.SpDeletedPackingSlip(Confirmed(1), 1, 1, "admin"))
        Assert.Equal("N", Slip(Confirmed(1)).TPS_DELETED)
    End Sub

    <Fact>
    Public Sub AutomaticReceivesWhatIsPendingAfterItsSimulationShowedIt()
        Dim Ids = NewOrder(4)
        ' The simulation proposes 6, which is 10 ordered less the 4 on the slip, without receiving
        ' anything, so Received stays 4.
        Dim Preview = Svc.SpInboundAutomaticSim(Ids(1), 1, 1, "admin")
        Assert.Equal(6D, Assert.Single(Preview).IBP_QTY)
        Assert.Equal(4D, Received(Ids(0)))
        ' The real run brings the order to 10 and closes the slip; running it again throws.
        Svc.TmtInboundAutomatic(Ids(1), 1, 1, "admin")
        Assert.Equal(10D, Received(Ids(0)))
        Assert.Equal("CO", Slip(Ids(1)).TPS_STATE)
        Assert.ThrowsAny(Of Exception)(Sub() Svc.TmtInboundAutomatic(Ids(1), 1, 1, "admin"))
    End Sub

    <Fact>
    Public Sub Inbound2ReceivesIntoANewLpnUpToWhatIsPendingAndCloseConfirms()
        Dim Ids = NewOrder(4)
        ' Receiving 5 into a new LPN brings the total to 4 + 5 = 9, leaving 1 pending, so adding 2
        ' more to the same LPN is refused.
        Dim Line = Svc.sp_Inbound2(CInt(Ids(1)), "A-100", Nothing, 5, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 1, "oper1")
        Assert.StartsWith("LPN", Line.Lpn_Code)
        Assert.Equal(9D, Received(Ids(0)))
        Assert.ThrowsAny(Of Exception)(Function() Svc.sp_Inbound2(CInt(Ids(1)), "A-100", Line.Lpn_Code, 2, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 1, "oper1"))
        Using Context As New ContextInbound
            Dim p_LPN As New ObjectParameter("P_LPN_CODE", Line.Lpn_Code), p_MSG As New ObjectParameter("P_MSG", GetType(String))
            ' The variant receives the last 1 into the same LPN, with a lot and a date, and
            ' returns that LPN code in its in/out parameter.
            Context.PK_INBOUND_SP_INBOUND21(CInt(Ids(1)), "A-100", p_LPN, 1, "L1", "2026-01-31", Nothing, Nothing, Nothing, Nothing, Nothing, 1, 1, "oper1", p_MSG)
            Assert.Equal(Util.EXIT_SUCCESS, p_MSG.Value)
            Assert.Equal(Line.Lpn_Code, p_LPN.Value)
        End Using
        Assert.Equal(10D, Received(Ids(0)))
        ' Closing with "N" after the order is fully received sets the slip to CO.
        Svc.sp_close_inbound_tps(1, 1, Ids(1), Ids(0), "N", "oper1")
        Assert.Equal("CO", Slip(Ids(1)).TPS_STATE)
    End Sub

    <Fact>
    Public Sub ProcessInboundLineReceivesAReadCodeAndReturnsTheOrderedQuantity()
        Dim Id = NewOrder(TwoItems:=True)(0)
        ' Each read answers the ordered quantity of the item it resolves to: 10 for A-100 by SKU
        ' and 5 for item 2 by the numeric code; 3 and 1 are received.
        Assert.Equal(10L, Svc.sp_process_inbound_line(Id, "A-100", 3, "oper1"))
        Assert.Equal(5L, Svc.sp_process_inbound_line(Id, "8400000000024", 1, "oper1"))
        Assert.Equal({3D, 1D}, {Received(Id, 1), Received(Id, 2)})
        ' An empty code, an unknown SKU and 8 more of item 1 (3 + 8 = 11, above the 10 ordered)
        ' all throw, and item 1 stays at 3.
        Assert.ThrowsAny(Of Exception)(Function() Svc.sp_process_inbound_line(Id, "", 1, "oper1"))
        Assert.ThrowsAny(Of Exception)(Function() Svc.sp_process_inbound_line(Id, "S-300", 1, "oper1"))
        Assert.ThrowsAny(Of Exception)(Function() Svc.sp_process_inbound_line(Id, "A-100", 8, "oper1"))
        Assert.Equal(3D, Received(Id, 1))
    End Sub

    <Fact>
    Public Sub LabelsAreTsplTextForTheOrderItemAndForEachSlipLine()
        Dim Ids = NewOrder(4)
        ' The order label is TSPL text with the quoted SKU and a PRINT 1,3 command.
        Dim Label = Svc.sp_label_inboundorder(1, 1, Ids(0), 1, 3, "admin")
        Assert.Contains("""A-100""", Label)
        Assert.Contains("PRINT 1,3", Label)
        ' The slip gives one label per line, showing "Cant 4"; asking with 2 in place of 1 in the
        ' second argument throws.
        Dim Labels = Svc.GetInboundLabels(1, 1, Ids(1))
        Assert.Contains("Cant 4", Assert.Single(Labels))
        Assert.ThrowsAny(Of Exception)(Function() Svc.GetInboundLabels(1, 2, Ids(1)))
    End Sub

End Class
