Imports System.IO

' Every test class reads and writes the one seeded database, so the classes run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The inbound service through its DAOs against the seeded database (owner 1, depot 1).
''' </summary>
Public Class ServiceTests
    ''' <summary>
    ''' The seeded owner and depot that every query of this class is scoped to.
    ''' </summary>
    Private Const Owner As Long = 1, Depot As Long = 1
    Private ReadOnly Service As IServiceInbound = New ServiceInbound()

    ''' <summary>
    ''' Ids of the owner's and depot's orders matching the given filters, sorted by IBO_ID; with
    ''' every filter left out the seeded orders 1 to 4 are listed, as the first test shows.
    ''' </summary>
    Private Function Orders(Optional Document As String = Nothing, Optional ProviderId As Long = 0, Optional State As String = Nothing, Optional ServiceDate As Date = Nothing,
                            Optional PurchaseOrder As String = Nothing, Optional OrderTypeId As Long = 0) As Long()
        Return Service.TibInboundOrdersGetList(Owner, Depot, Document, ProviderId, State, ServiceDate, 0, PurchaseOrder, Nothing, 0, 0, "IBO_ID", OrderTypeId, Nothing).Select(Function(o) o.IBO_ID).ToArray()
    End Function

    ''' <summary>
    ''' Lists the orders of the filter, checks that every row passes Keep and that the count of the
    ''' same filter agrees, and returns their ids.
    ''' </summary>
    Private Function Agreeing(Keep As Func(Of VIB_INBOUND_ORDERS_VO1, Boolean), Optional Document As String = Nothing, Optional ProviderId As Long = 0, Optional State As String = Nothing,
                              Optional ServiceDate As Date = Nothing, Optional PurchaseOrder As String = Nothing, Optional OrderTypeId As Long = 0) As HashSet(Of Long)
        ' No sort is passed, because only the set of ids is compared, which is why a HashSet comes
        ' back.
        Dim List = Service.TibInboundOrdersGetList(Owner, Depot, Document, ProviderId, State, ServiceDate, 0, PurchaseOrder, Nothing, 0, 0, Nothing, OrderTypeId, Nothing)
        Assert.All(List, Sub(o) Assert.True(Keep(o)))
        ' The count takes OrderTypeId and Note before PurchaseOrder and Invoice.
        Assert.Equal(CLng(List.Count), Service.TibInboundOrdersCountGetList(Owner, Depot, Document, ProviderId, State, ServiceDate, 0, OrderTypeId, Nothing, PurchaseOrder, Nothing))
        Return New HashSet(Of Long)(List.Select(Function(o) o.IBO_ID))
    End Function

    Private Function Tasks(Flags As Boolean()) As List(Of VIB_INBOUND_TASKS_VO1)
        ' Flags are the seven state switches in the service's order; the tests below show that
        ' index 0 alone lists every state and indices 1 and 2 together list PE and AC.
        Return Service.TibInboundTasksGetListVO1(Owner, Depot, 0, 0, Nothing, "", "", 0, "", Flags(0), Flags(1), Flags(2), Flags(3), Flags(4), Flags(5), Flags(6))
    End Function

    ''' <summary>
    ''' One import row as InterfaceInboundOrdersModule names its columns.
    ''' </summary>
    Private Shared Function ImportRow(Order As String, ItemId As Long, Qty As Decimal) As DataRow
        ' Columns added without a type hold strings. Each row gets provider 1, type 1, a service
        ' date two days on, unit 1, value 10 and reference R plus the item id.
        Dim Table As New DataTable()
        For Each Name In {"N_ORDER", "PRV_ID", "IBT_ID", "ORDER_DATE", "SERVICE_DATE", "NOTE", "MAI_ID", "UOM_ID", "QTY", "VALUE", "REFERENCE"}
            Table.Columns.Add(Name)
        Next
        Return Table.Rows.Add(Order, 1, 1, Date.Today, Date.Today.AddDays(2), DBNull.Value, ItemId, 1, Qty, 10, "R" & ItemId)
    End Function

    <Fact>
    Public Sub OrderListAndCountAgreeOnTheSameFilters()
        ' Superset allows orders added by other tests, while order 5 must stay out of the
        ' unfiltered list.
        Dim All = Agreeing(Function(o) True)
        Assert.Superset(New HashSet(Of Long)({1L, 2L, 3L, 4L}), All)
        Assert.DoesNotContain(5L, All)
        ' Document, provider, state and type filters combine: every row must meet all four, and
        ' seeded order 1 must be among them.
        Assert.Contains(1L, Agreeing(Function(o) o.IBO_ORDER.Contains("PO-") And o.IBO_PROVIDER_ID = 1 And o.IBO_STATE = "PE" And o.IBO_INBOUNDTYPE_ID = 1, "PO-", 1, "PE", OrderTypeId:=1))
        ' The service-date filter is checked against the date part only, so every row must fall on
        ' today whatever its time.
        Assert.Superset(New HashSet(Of Long)({2L, 4L}), Agreeing(Function(o) o.IBO_SERVICE_DATE.Date = Date.Today, ServiceDate:=Date.Today))
        ' Every row listed under the purchase-order filter must contain OC-50, as the Keep check
        ' requires.
        Assert.Superset(New HashSet(Of Long)({1L, 2L}), Agreeing(Function(o) o.IBO_PURCHASE_ORDER.Contains("OC-50"), PurchaseOrder:="OC-50"))
    End Sub

    <Fact>
    Public Sub TaskStateFlagsKeepOnlyTheCheckedStates()
        ' Index 0 alone gives the full list, which the pending-or-active list is checked against
        ' as sorted ids: it must hold exactly the PE and AC tasks.
        Dim All = Tasks({True, False, False, False, False, False, False})
        Dim PendingOrActive = Tasks({False, True, True, False, False, False, False})
        Assert.Equal(All.Where(Function(t) t.TSK_STATE = "PE" Or t.TSK_STATE = "AC").Select(Function(t) t.TSK_ID).OrderBy(Function(i) i), PendingOrActive.Select(Function(t) t.TSK_ID).OrderBy(Function(i) i))
        Assert.NotEmpty(PendingOrActive)
        ' Fewer rows than the full list proves the seeded data has tasks in other states, so the
        ' filter is really exercised.
        Assert.True(PendingOrActive.Count < All.Count)
        ' The count takes the same seven flags without paging and must agree with the list.
        Assert.Equal(CLng(PendingOrActive.Count), Service.TibInboundTasksGetCountListVO1(Owner, Depot, "", "", 0, "", False, True, True, False, False, False, False))
        ' With no switch checked no state is wanted, and the list is empty.
        Assert.Empty(Tasks({False, False, False, False, False, False, False}))
    End Sub

    <Fact>
    Public Sub APageIsCutFromTheSortedList()
        ' The first page skips 0 and takes 2, and the second skips 2 and takes 2. With three
        ' providers the second holds only the last, and the two joined equal the full descending
        ' list.
        Dim Sorted = Service.TmtProvidersGetByFilter(Owner).Select(Function(p) p.PRV_NAME).OrderByDescending(Function(n) n).ToList()
        Dim Page1 = Service.TmtProvidersGetByFilter_Mod(Owner, 0, 2, "PRV_NAME Descending").Select(Function(p) p.PRV_NAME)
        Dim Page2 = Service.TmtProvidersGetByFilter_Mod(Owner, 2, 2, "PRV_NAME Descending").Select(Function(p) p.PRV_NAME)
        Assert.Equal(3, Sorted.Count)
        Assert.Equal(Sorted, Page1.Concat(Page2))
        Assert.Equal(2, Page1.Count())
        Assert.Equal(3L, Service.TmtProvidersGetCountByFilter_Mod(Owner))
        ' The orders list takes the same offset and size: offset 1 and size 2 under IBO_ID DESC
        ' must equal the descending ids with one skipped, e.g. 3 and 2 if only orders 1 to 4
        ' existed.
        Assert.Equal(Orders().OrderByDescending(Function(i) i).Skip(1).Take(2), Service.TibInboundOrdersGetList(Owner, Depot, Nothing, 0, Nothing, Nothing, 0, Nothing, Nothing, 1, 2, "IBO_ID DESC", 0, Nothing).Select(Function(o) o.IBO_ID))
    End Sub

    <Fact>
    Public Sub DeletingAnOrderHidesItAndItsLines()
        ' A new eight-character document keeps this order apart from every other run.
        Dim Document = "T-" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim Order = Service.TibInboundOrdersUpdInterface(ImportRow(Document, 1, 5), "admin")
        ' A second row with the same document adds its line to the same order.
        Assert.Equal(Order.IBO_ID, Service.TibInboundOrdersUpdInterface(ImportRow(Document, 2, 3), "admin").IBO_ID)
        ' Both imported rows became lines of that one order, items 1 then 2.
        Assert.Equal({1L, 2L}, Service.TibInboundOrderLinesGetList(Order.IBO_ID).Select(Function(l) l.IOL_ITEM_ID))
        Assert.Equal("PE", DirectCast(Service, ServiceInbound).TibInboundOrdersGetById(Owner, Depot, Order.IBO_ID).IBO_STATE)
        ' After deletion no read path returns the order, its lines or its document.
        Service.TibInboundOrdersDeleted(Order.IBO_ID, "admin")
        Assert.Null(DirectCast(Service, ServiceInbound).TibInboundOrdersGetById(Owner, Depot, Order.IBO_ID))
        Assert.Empty(Service.TibInboundOrderLinesGetList(Order.IBO_ID))
        Assert.Empty(Orders(Document))
    End Sub

    <Fact>
    Public Sub ComboListsStartWithThePlaceholder()
        Dim Providers = Service.TmtProvidersGetCList(Owner)
        ' Row 0 is the placeholder from Util.DropDownListFirstValue: element 0 is its text and
        ' element 1 its id; the three seeded providers follow it.
        Assert.Equal(Util.DropDownListFirstValue()(0), Providers(0).PRV_NAME)
        Assert.Equal(CLng(Util.DropDownListFirstValue()(1)), Providers(0).PRV_ID)
        Assert.Equal({"Ferretería Atlas", "Herrajes Antiguos", "Suministros Iberia"}, Providers.Skip(1).Select(Function(p) p.PRV_NAME))
        ' The same placeholder value opens the location type list as a code.
        Assert.Equal(Util.DropDownListFirstValue()(1), Service.TlyLocationTypesGetCList()(0).LCT_CODE)
        ' The state list opens with an empty code, ahead of PE, RE and CO.
        Assert.Equal({"", "PE", "RE", "CO"}, Service.TibInboundOrdersGetStates().Select(Function(s) s.IOS_CODE))
    End Sub

    <Fact>
    Public Sub PutawaySummaryCountUsesTheListFilter()
        ' The count over yesterday to today must equal the listed rows; the list is asked for 10
        ' rows, so this holds only while the range has no more than 10.
        Dim Count = Service.VinPutwayTaskVo2GetListCount(Owner, Depot, Date.Today.AddDays(-1), Date.Today)
        Assert.Equal(CLng(Service.VinPutwayTaskVo2GetList(Owner, Depot, Date.Today.AddDays(-1), Date.Today, 0, 10, "TSK_DATE").Count), Count)
        ' Yesterday alone counts 1 and today alone one less than both days, so both bounds of the
        ' range are inclusive: with a total of 3, today alone gives 2.
        Assert.Equal(1L, Service.VinPutwayTaskVo2GetListCount(Owner, Depot, Date.Today.AddDays(-1), Date.Today.AddDays(-1)))
        Assert.Equal(Count - 1, Service.VinPutwayTaskVo2GetListCount(Owner, Depot, Date.Today, Date.Today))
    End Sub

    <Fact>
    Public Sub PutawayTasksAreFoundBySkuOfTheirLpn()
        ' The seeded LPNs 3 and 4 (putaway tasks 1 and 2) hold L-400, LPN 5 (task 3) A-100.
        Dim Found = Service.TinPutwayTasksGetListVO1(Owner, Depot, 0, 0, Sku:="L-400", AllState:=True).Select(Function(t) t.PWT_ID).ToList()
        ' Among the seeded tasks only 1 and 2 hold L-400, so task 3 must stay out; AllState is set
        ' on both the list and the count.
        Assert.Superset(New HashSet(Of Long)({1L, 2L}), New HashSet(Of Long)(Found))
        Assert.DoesNotContain(3L, Found)
        Assert.Equal(CLng(Found.Count), Service.TinPutwayTasksGetCountListVO1(Owner, Depot, Sku:="L-400", AllState:=True))
    End Sub

    <Fact>
    Public Sub DeletedItemsAreNeitherListedNorCounted()
        ' Item 5 is marked deleted straight in the database, and the finally block puts it back so
        ' later tests see it even when an assert fails.
        Using Context As New ContextInbound
            Context.TMT_ITEMS.Find(5L).MAI_DELETED = "Y"
            Context.SaveChanges()
        End Using
        Try
            ' With item 5 hidden, the A- filter lists A-100 and A-200 and counts 2.
            Assert.Equal({"A-100", "A-200"}, Service.TmtItemsGetFilter(Owner, 0, 0, "A-").Select(Function(i) i.MAI_SKU))
            Assert.Equal(2L, Service.TmtItemsGetCountByFilter(Owner, "A-"))
        Finally
            Using Context As New ContextInbound
                Context.TMT_ITEMS.Find(5L).MAI_DELETED = "N"
                Context.SaveChanges()
            End Using
        End Try
    End Sub

    <Fact>
    Public Sub LoginListsAreKeyedByLongIds()
        ' The lists are looked up by the boxed Long 1L. An Integer 1 key would not find them,
        ' because Hashtable equality of boxed numbers also compares their types.
        Dim Tables = Service.QueryHashTables()
        Assert.Equal({1L}, CType(Tables("lc"), List(Of TMT_CITIES)).Select(Function(c) c.CIT_ID))
        Assert.Equal({1L}, CType(CType(Tables("hi"), Hashtable)(1L), List(Of TMT_PLANTS)).Select(Function(p) p.PLT_ID))
        Assert.Equal({1L, 2L}, CType(CType(Tables("ha"), Hashtable)(1L), List(Of TMT_DEPOTS)).Select(Function(d) d.DPT_ID).OrderBy(Function(i) i))
        Assert.Equal({1L, 2L}, CType(CType(Tables("hp"), Hashtable)(1L), List(Of TMT_OWNERS)).Select(Function(o) o.OWN_ID).OrderBy(Function(i) i))
    End Sub

    <Fact>
    Public Sub ImportReadsTheWizardFileOfItsProcess()
        ' One sequence value names the import process, the file and the document, so runs never
        ' collide.
        Dim Uid As Decimal = Service.TobInterfaceOutboundOrdersGetSecuence()
        Dim Document = "IMP-" & Uid.ToString()
        ' CreateDirectory leaves an existing Temp folder as it is; the import then reads the file
        ' written below.
        Directory.CreateDirectory(Path.Combine(Directory.GetCurrentDirectory(), "Temp"))
        ' The layout InterfaceInboundOrdersSPForm2 writes: four fixed fields, the sheet's, the user.
        File.WriteAllText(Path.Combine(Directory.GetCurrentDirectory(), "Temp", "inboundorders_" & Uid.ToString() & ".csv"),
            "IBL_PROCESS_ID;IBL_OWNER_ID;IBL_DEPOT_ID;IBL_LINE_IDX;N_ORDER;PROVIDER_UID;ORDER_DATE;SERVICE_DATE;INBOUNDTYPE_CODE;NOTE;SKU;QTY;UOM_CODE;VALUE;REFERENCE;OBL_CREATED_BY" & vbLf &
            String.Format("{0};1;1;1;{1};PRV001;{2:yyyy-MM-dd};{2:yyyy-MM-dd};COM;;{3};4;UN;;;admin;", Uid, Document, Date.Today, "A-100") & vbLf &
            String.Format("{0};1;1;2;{1};PRV001;{2:yyyy-MM-dd};{2:yyyy-MM-dd};COM;;NO-SUCH-SKU;1;UN;;;admin;", Uid, Document, Date.Today) & vbLf)
        ' The service reports through these two variables: Read counts both data rows, and
        ' Inserted only the one with a known SKU.
        Dim Inserted As Integer? = Nothing, Read As Integer? = Nothing
        Try
            Service.TobInterfaceExecuteImportOrders(Uid, "admin", Inserted, Read)
            Dim Imported = Orders(Document)
            Assert.Equal(2, Read)
            Assert.Equal(1, Inserted)
            Assert.Single(Imported)
            ' Only the A-100 row reaches the order, with its quantity 4.
            Assert.Equal({4D}, Service.TibInboundOrderLinesGetList(Imported(0)).Select(Function(l) l.IOL_QTY))
            Assert.Contains(Service.TobInterfaceGetLogImportOrders(Uid, "admin"), Function(l) l.LDL_LINE_IDX = 2 And l.LDL_LOG_TYPE = "E")
        Finally
            ' Whatever order the import made is deleted even when an assert fails.
            For Each Id In Orders(Document)
                Service.TibInboundOrdersDeleted(Id, "admin")
            Next
        End Try
    End Sub

    <Fact>
    Public Sub TaskUsersAreSetAndClearedForAListOfIds()
        ' Two new pending IB tasks, whose ids reach the service as one comma-separated string.
        Dim Ids = {TaskScreenTests.NewTask("IB", "PE")(0), TaskScreenTests.NewTask("IB", "PE")(0)}
        Service.TmtTasksUpdateUserAll(String.Join(",", Ids), 3, "admin")
        Assert.All(Ids, Sub(Id) Assert.Equal(3L, TaskScreenTests.StoredTask(Id).TSK_USER_ID))
        ' Passing Nothing as the user clears it on every listed task.
        Service.TmtTasksUpdateUserAll(String.Join(",", Ids), Nothing, "admin")
        Assert.All(Ids, Sub(Id) Assert.Null(TaskScreenTests.StoredTask(Id).TSK_USER_ID))
    End Sub

    <Fact>
    Public Sub ARefusedTaskChangeIsAFalseCheckAndAnError()
        ' Seeded task 2 is completed: the check answers False, the cancel throws with a message,
        ' and the state stays CO.
        Assert.False(Service.SpTasksCancelVld(2))
        Dim Refused = Assert.ThrowsAny(Of Exception)(Sub() Service.SpTasksCancel(2, "admin"))
        Assert.False(String.IsNullOrWhiteSpace(Refused.Message))
        Assert.Equal("CO", Tasks({True, False, False, False, False, False, False}).Single(Function(t) t.TSK_ID = 2).TSK_STATE)
        ' A cancelled task without a user keeps none, nor does the pending task listed with it.
        Dim Ids = {TaskScreenTests.NewTask("IB", "PE")(0), TaskScreenTests.NewTask("IB", "CA")(0)}
        ' The refusal names the state CA that blocked it.
        Refused = Assert.ThrowsAny(Of Exception)(Sub() Service.TmtTasksUpdateUserAll(String.Join(",", Ids), 3, "admin"))
        Assert.Contains("CA", Refused.Message)
        Assert.All(Ids, Sub(Id) Assert.Null(TaskScreenTests.StoredTask(Id).TSK_USER_ID))
    End Sub

End Class
