Imports System.Reflection

''' <summary>
''' What the screen tests share: the seeded session, rows of their own (an order with a line and,
''' when asked, a pending packing slip receiving part of it), a grid's rows, selecting a row, driving
''' the dialogs a screen opens, and answering the message boxes it shows (each is answered with its
''' first button, Yes or OK, and its text is kept).
''' </summary>
Friend Module ScreenTestKit

    ''' <summary>
    ''' Owner 1, depot 1 and plant 1 are the ids NewOrder writes into its rows, so screens built on
    ''' this session list those rows.
    ''' </summary>
    Friend Function SeededSession() As SWSecure.SecurityContext
        Return New SWSecure.SecurityContext With {.UserName = "admin", .IsAuthenticated = True,
            .Owner = New SWSecure.TMT_OWNERS With {.OWN_ID = 1, .OWN_NAME = "Norte Distribución"},
            .Depot = New SWSecure.TMT_DEPOTS With {.DPT_ID = 1, .DPT_NAME = "Almacén Central"},
            .Plant = New SWSecure.TMT_PLANTS With {.PLT_ID = 1}}
    End Function

    ''' <summary>
    ''' A pending order of provider 1 for 10 units of item 1, and with a slip, a pending slip of
    ''' today receiving SlipQty of them. Returns {order id, slip id (0 without slip)}.
    ''' </summary>
    Friend Function NewOrder(Document As String, Optional SlipQty As Decimal = 0) As Long()
        Using Context As New ContextInbound
            Dim Now As Date = Date.Now
            ' The key is set explicitly from Util.GetSequence with the sequence named after the
            ' table, on the same context that saves the row.
            Dim Order As New TIB_INBOUND_ORDERS With {.IBO_ID = Util.GetSequence("TIB_INBOUND_ORDERS_SEQ", Context), .IBO_OWNER_ID = 1, .IBO_DEPOT_ID = 1,
                .IBO_PROVIDER_ID = 1, .IBO_INBOUNDTYPE_ID = 1, .IBO_ORDER = Document, .IBO_ORDER_DATE = Now.Date, .IBO_SERVICE_DATE = Now.Date,
                .IBO_STATE = "PE", .IBO_CREATED_BY = "admin", .IBO_CREATED_ON = Now, .IBO_MODIFIED_BY = "admin", .IBO_MODIFIED_ON = Now, .IBO_VERSION = 1, .IBO_DELETED = "N"}
            Context.TIB_INBOUND_ORDERS.Add(Order)
            ' The order is saved before its line is added, so the order row is written before the
            ' line that refers to it.
            Context.SaveChanges()
            Context.TIB_INBOUND_ORDERLINES.Add(New TIB_INBOUND_ORDERLINES With {.IOL_ID = Util.GetSequence("TIB_INBOUND_ORDERLINES_SEQ", Context), .IOL_INORDER_ID = Order.IBO_ID,
                .IOL_ITEM_ID = 1, .IOL_UOM_ID = 1, .IOL_QTY = 10, .IOL_STATE = "PE", .IOL_CREATED_BY = "admin", .IOL_CREATED_ON = Now,
                .IOL_MODIFIED_BY = "admin", .IOL_MODIFIED_ON = Now, .IOL_VERSION = 1, .IOL_DELETED = "N"})
            Dim SlipId As Long = 0
            ' SlipQty 0, the default, means no slip and SlipId stays 0; NewOrder(doc, 4) gives a
            ' slip line receiving 4 of the 10 ordered units.
            If SlipQty > 0 Then
                SlipId = Util.GetSequence("TIN_PACKING_SLIP_SEQ", Context)
                Context.TIN_PACKING_SLIP.Add(New TIN_PACKING_SLIP With {.TPS_ID = SlipId, .TPS_OWNER_ID = 1, .TPS_DEPOT_ID = 1, .TPS_ORDER_TYPE = "E",
                    .TPS_ORDER_ID = Order.IBO_ID, .TPS_DATE = Now.Date, .TPS_ISSUER = "Ferretería Atlas", .TPS_RECEIVER = "Norte Distribución", .TPS_CROSSDOCKING = "N",
                    .TPS_DOCUMENT = Document, .TPS_STATE = "PE", .TPS_CREATED_BY = "admin", .TPS_CREATED_ON = Now, .TPS_MODIFIED_BY = "admin",
                    .TPS_MODIFIED_ON = Now, .TPS_VERSION = 1, .TPS_DELETED = "N"})
                ' The slip is saved before its line, as with the order.
                Context.SaveChanges()
                Context.TIN_PACKING_SLIPLINES.Add(New TIN_PACKING_SLIPLINES With {.PSL_ID = Util.GetSequence("TIN_PACKING_SLIPLINES_SEQ", Context), .PSL_PACKINGSLIP_ID = SlipId,
                    .PSL_ITEM_ID = 1, .PSL_UOM_PR_ID = 1, .PSL_QTY_PR = SlipQty, .PSL_PRICETAX = 0, .PSL_STATE = "A", .PSL_CREATED_BY = "admin",
                    .PSL_CREATED_ON = Now, .PSL_MODIFIED_BY = "admin", .PSL_MODIFIED_ON = Now, .PSL_VERSION = 1, .PSL_DELETED = "N"})
            End If
            ' This last save writes the order line, and the slip line when there is one.
            Context.SaveChanges()
            Return {Order.IBO_ID, SlipId}
        End Using
    End Function

    ''' <summary>
    ''' Reads the DataTable behind the view, so rows come in table order, not as sorted on screen;
    ''' the cast fails if the grid is bound to anything else.
    ''' </summary>
    Friend Function GridRows(Grid As CCLControls.CCLDatagridControl) As List(Of DataRow)
        Return CType(Grid.CCLDataGridView.DataSource, DataTable).Rows.Cast(Of DataRow).ToList()
    End Function

    ''' <summary>
    ''' Makes the one row of Grid that Predicate picks the current and only selected row.
    ''' </summary>
    Friend Sub SelectOnly(Grid As DataGridView, Predicate As Func(Of DataGridViewRow, Boolean))
        ' Single throws unless exactly one row matches, so a missing or duplicated value fails the
        ' test here instead of selecting some other row.
        Dim Row = Grid.Rows.Cast(Of DataGridViewRow).Single(Predicate)
        Grid.ClearSelection()
        ' DataGridView refuses a hidden cell as current, so the first visible cell is used;
        ' setting CurrentCell can change the selection, hence Row.Selected afterwards.
        Grid.CurrentCell = Row.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
        Row.Selected = True
    End Sub

    ''' <summary>
    ''' Makes the grid row holding Value in Column the current and only selected row.
    ''' </summary>
    Friend Sub SelectRow(Grid As CCLControls.CCLDatagridControl, Column As String, Value As Object)
        ' Value.Equals compares boxed types as well: 2L matches a cell holding an Int64 2, while
        ' an Integer 2 would match no row.
        SelectOnly(Grid.CCLDataGridView, Function(r) Value.Equals(r.Cells(Column).Value))
    End Sub

    ''' <summary>
    ''' Runs Action while a dialog of type T it opens is driven by Drive, once the dialog is shown.
    ''' </summary>
    Friend Sub Driving(Of T As Form)(Drive As Action(Of T), Action As Action)
        ' A throw inside the Tick handler would not reach the test, so the exception is kept here
        ' and rethrown once Action returns.
        Dim Failure As Exception = Nothing
        Dim Clock As New Timer With {.Interval = 100}
        ' The Forms timer ticks on the UI thread whenever messages are pumped, including inside a
        ' dialog's own message loop while Action is blocked on it.
        AddHandler Clock.Tick, Sub()
                                   Dim Dialog = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   ' Early ticks find no dialog, or one not yet visible, and just
                                   ' return; the timer keeps polling.
                                   If Dialog Is Nothing OrElse Not Dialog.Visible Then Return
                                   ' Stopped before Drive so the dialog is driven once even if
                                   ' Drive outlasts a tick.
                                   Clock.Stop()
                                   Try
                                       Drive(Dialog)
                                   Catch ex As Exception
                                       Failure = ex
                                       ' Closing the dialog lets Action return, so the failure is
                                       ' reported instead of the test waiting on an open dialog.
                                       Dialog.Close()
                                   End Try
                               End Sub
        Clock.Start()
        Try
            Action()
        Finally
            ' Stopped and disposed in Finally so the timer never fires into a later test when
            ' Action throws.
            Clock.Stop()
            Clock.Dispose()
        End Try
        If Failure IsNot Nothing Then Throw New Exception("The dialog failed", Failure)
    End Sub

    Friend Sub WaitFor(Condition As Func(Of Boolean))
        Dim Until = Date.Now.AddSeconds(30)
        ' Pumps messages so background work a screen started can finish on the UI thread; gives up
        ' after 30 seconds.
        Do Until Condition() OrElse Date.Now > Until
            Application.DoEvents()
        Loop
        ' A condition still false at the timeout fails here instead of letting the test go on with
        ' an unfilled screen.
        Assert.True(Condition())
    End Sub

    Friend Sub ClickMenu(Grid As CCLControls.CCLDatagridControl, Name As String)
        ' The cast throws if the named entry is not a ToolStripMenuItem; PerformClick runs the
        ' same handler as a user's click.
        CType(Grid.CCLMenu.Items(Name), ToolStripMenuItem).PerformClick()
    End Sub

    ''' <summary>
    ''' Runs Action and returns the texts of the message boxes it showed, in order.
    ''' </summary>
    Friend Function Answering(Action As Action) As List(Of String)
        Dim Texts As New List(Of String)
        Dim Clock As New Timer With {.Interval = 50}
        AddHandler Clock.Tick, Sub()
                                   ' Message boxes are found by the runtime type name
                                   ' MessageBoxForm; ToList copies them first because clicking
                                   ' closes a box and changes OpenForms during the loop.
                                   For Each Box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                       ' The text comes by reflection from the non-public field
                                       ' msgbox_text of that form type.
                                       Texts.Add(CStr(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)))
                                       ' Accepting a confirmation lets the screen go on to show
                                       ' its result box, which a later tick answers in turn; so a
                                       ' copy yields two texts.
                                       Box.Controls.OfType(Of Button).First().PerformClick()
                                   Next
                               End Sub
        Clock.Start()
        Try
            Action()
        Finally
            Clock.Stop()
            Clock.Dispose()
        End Try
        ' Texts are in the order the ticks found the boxes.
        Return Texts
    End Function

    ''' <summary>
    ''' The grid shows only the columns its screen styled, none under its raw property name, has each
    ''' column once, and every image cell holds its image.
    ''' </summary>
    Friend Sub AssertStyled(Grid As DataGridView)
        ' A visible column whose header text still equals its name was given no caption by the
        ' screen.
        Assert.All(Grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible), Sub(c) Assert.NotEqual(c.Name, c.HeaderText))
        ' Counting distinct names against all columns catches a column added twice under the same
        ' name.
        Assert.Equal(Grid.Columns.Count, Grid.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name).Distinct().Count())
        ' The new-row placeholder holds no data, so it is left out.
        Assert.All(Grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).SelectMany(Function(r) r.Cells.OfType(Of DataGridViewImageCell)), Sub(c) Assert.NotNull(c.Value))
    End Sub

    Friend Function Text(Key As String) As String
        ' Assertions compare against the same resource texts the screens show, so the tests do not
        ' depend on their wording.
        Return Util.GetResxMessage(Key)
    End Function

End Module

''' <summary>
''' Each test opens its own order screen and closes it in Finally; orders a test changes come from
''' NewOrder, often with Date.Now.Ticks in the document so a search finds only that run's rows.
''' </summary>
Public Class OrdersScreenTests

    Private Function OpenScreen() As QueryTibInboundOrdersForm_Mod
        Dim Screen As New QueryTibInboundOrdersForm_Mod(SeededSession())
        Screen.Show()
        Return Screen
    End Function

    <Fact>
    Public Sub SearchByProviderAndStateFindsTheOrdersPagesAndShowsTheLinesOfTheCurrentOne()
        Dim Screen = OpenScreen()
        Try
            Screen.CmbProvider.SelectedValue = 1L
            Screen.CmbState.SelectedValue = "PE"
            ' A page of 1000 puts every matching order on one page, so the comparison with the
            ' database query below is complete.
            Screen.CCLDatagridControl1.CCLPaginacionCantidadRegistros = 1000
            Screen.BtnSearch.PerformClick()
            Dim Expected As List(Of Long)
            Using Context As New ContextInbound
                ' The expected ids come straight from the table with the screen's owner, depot,
                ' provider and state, leaving out deleted orders.
                Expected = Context.TIB_INBOUND_ORDERS.Where(Function(o) o.IBO_OWNER_ID = 1 And o.IBO_DEPOT_ID = 1 And o.IBO_PROVIDER_ID = 1 And o.IBO_STATE = "PE" And o.IBO_DELETED = "N").Select(Function(o) o.IBO_ID).ToList()
            End Using
            Dim Found = GridRows(Screen.CCLDatagridControl1).Select(Function(r) CLng(r("IBO_ID"))).ToList()
            ' Comparing with ids sorted ascending requires the grid to list the orders by id in
            ' that order.
            Assert.Equal(Expected.OrderBy(Function(i) i), Found)
            ' Order 1 of the seed matches provider 1 in PE; order 5 must not appear.
            Assert.Contains(1L, Found)
            Assert.DoesNotContain(5L, Found)

            Screen.CmbState.SelectedValue = "RE"
            Screen.BtnSearch.PerformClick()
            Assert.Contains(2L, GridRows(Screen.CCLDatagridControl1).Select(Function(r) CLng(r("IBO_ID"))))
            ' After switching to RE, every row listed must carry RE, and seeded order 2 among
            ' them.
            Assert.All(GridRows(Screen.CCLDatagridControl1), Sub(r) Assert.Equal("RE", CStr(r("IBO_STATE"))))

            ' One order a page: the total stays, the page holds one row.
            Screen.CmbState.SelectedValue = "PE"
            Screen.CCLDatagridControl1.CCLPaginacionCantidadRegistros = 1
            Screen.BtnSearch.PerformClick()
            ' With one row a page, the total still counts all matches: if Expected holds 3 ids,
            ' CantidadTotalFilasEstimadas is 3 while the page holds 1.
            Assert.Equal(CLng(Expected.Count), Screen.CCLDatagridControl1.CantidadTotalFilasEstimadas)
            Assert.Single(GridRows(Screen.CCLDatagridControl1))

            ' Filtering by id 1 leaves order 1 as the only, current row, so the second grid shows
            ' its lines; they are sorted because their order is not checked.
            Screen.TxtId.Text = "1"
            Screen.BtnSearch.PerformClick()
            Assert.Equal({"L1", "L2"}, GridRows(Screen.CCLDatagridControl2).Select(Function(r) CStr(r("IOL_REFERENCE"))).OrderBy(Function(s) s))
        Finally
            Screen.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AnIdThatIsNotANumberIsRefusedAndTheListStays()
        Dim Screen = OpenScreen()
        Try
            ' A valid search first fills the list with order 1, so the refused search can be seen
            ' to leave it in place.
            Screen.TxtId.Text = "1"
            Screen.BtnSearch.PerformClick()
            Screen.TxtId.Text = "1x"
            Dim Shown = Answering(Sub() Screen.BtnSearch.PerformClick())
            ' "1x" shows exactly one box, and the grid still holds order 1 alone.
            Assert.Single(Shown)
            Assert.Equal(1L, CLng(GridRows(Screen.CCLDatagridControl1).Single()("IBO_ID")))
        Finally
            Screen.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CopyShowsTheNewOrderAndDeleteTakesItOffTheList()
        ' Ticks make the document unique per run, so the search by TxtOrder finds only this order
        ' and, later, its copy.
        Dim Document = "SCR-COPY-" & Date.Now.Ticks
        Dim Source = NewOrder(Document)(0)
        Dim Screen = OpenScreen()
        Try
            Screen.TxtOrder.Text = Document
            Screen.BtnSearch.PerformClick()
            SelectRow(Screen.CCLDatagridControl1, "IBO_ID", Source)
            Dim Shown = Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsCopyOrder"))
            ' The copy is the one row that is not Source; Single fails if none or several
            ' appeared.
            Dim Copies = GridRows(Screen.CCLDatagridControl1).Select(Function(r) CLng(r("IBO_ID"))).Where(Function(i) i <> Source).ToList()
            Dim Copy = Copies.Single()
            ' Two boxes in order: the confirmation, then the result with the new order's id after
            ' a space.
            Assert.Equal({Text("TibInboundOrdersCopyAlert"), Text("TibInboundMsgBoxCopiedAlert") & " " & Copy}, Shown)
            Using Context As New ContextInbound
                ' The copy carries the single line NewOrder gave its source.
                Assert.Equal(1, Context.TIB_INBOUND_ORDERLINES.Count(Function(l) l.IOL_INORDER_ID = Copy And l.IOL_DELETED = "N"))
            End Using

            SelectRow(Screen.CCLDatagridControl1, "IBO_ID", Copy)
            Shown = Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsDeleteOrder"))
            ' Last is used because the confirmation comes first.
            Assert.Equal(Text("TibInboundOrdersResultDeletedAlert"), Shown.Last())
            ' The deleted copy leaves the list without a new search, and only Source remains.
            Assert.Equal({Source}, GridRows(Screen.CCLDatagridControl1).Select(Function(r) CLng(r("IBO_ID"))))
            Using Context As New ContextInbound
                ' Deleting marks IBO_DELETED as Y; the row stays in the table.
                Assert.Equal("Y", Context.TIB_INBOUND_ORDERS.Find(Copy).IBO_DELETED)
            End Using
        Finally
            Screen.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UnfillAndEnableTheSelectedOrdersShowProcessedAndSkipped()
        ' No slip is made, only the order and its line.
        Dim Order = NewOrder("SCR-UNFILL")(0)
        Dim Screen = OpenScreen()
        Try
            Screen.TxtId.Text = Order.ToString
            Screen.BtnSearch.PerformClick()
            SelectRow(Screen.CCLDatagridControl1, "IBO_ID", Order)
            Dim Shown = Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsUnfilledOrders"))
            ' The result gives the count processed, then on a new line the count skipped;
            ' StartsWith allows more text after them.
            Assert.StartsWith(Text("TibInboundOrdersUnfilledChangeAlert") & " 1" & vbCrLf & Text("TibInboundOrdersUnfilledOmitAlert") & " 0", Shown.Last())
            Dim Unfilled = CStr(GridRows(Screen.CCLDatagridControl1).Single()("IBO_STATE"))
            ' The test only requires that the order left PE, not which state it reached.
            Assert.NotEqual("PE", Unfilled)

            SelectRow(Screen.CCLDatagridControl1, "IBO_ID", Order)
            Shown = Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsEnabledOrders"))
            ' Enabling the same order reports 1 processed, 0 skipped and brings it back to PE in
            ' the grid.
            Assert.StartsWith(Text("TibInboundOrdersConfirmEnabledChangeAlert") & " 1" & vbCrLf & Text("TibInboundOrdersEnabledOmitAlert") & " 0", Shown.Last())
            Assert.Equal("PE", CStr(GridRows(Screen.CCLDatagridControl1).Single()("IBO_STATE")))
        Finally
            Screen.Close()
        End Try
    End Sub

End Class
