''' <summary>
''' Drives the packing-slip screens through ScreenTestKit: the slip query screen by state, date and
''' id, deletion from its row menu, the LPN screen by date range, the confirm screen's two receive
''' buttons, and the main window's menu. Slips a test changes are made by NewOrder, receiving 4 of
''' the 10 ordered units, while seeded slips 1 and 2 serve as fixed rows to find or refuse. Results
''' are checked both in the grid and in the database through ContextInbound, and each screen is
''' closed in Finally.
''' </summary>
Public Class PackingSlipScreenTests

    Private Function OpenSlips() As QueryTinPackingSlipForm_Mod
        Dim Screen As New QueryTinPackingSlipForm_Mod(SeededSession())
        Screen.Show()
        Return Screen
    End Function

    Private Function SlipIds(Grid As CCLControls.CCLDatagridControl) As List(Of Long)
        Return GridRows(Grid).Select(Function(r) CLng(r("TPS_ID"))).ToList()
    End Function

    <Fact>
    Public Sub ASlipIsFoundByStateAndDate()
        Dim Screen = OpenSlips()
        Try
            Screen.CmbState.SelectedValue = "PE"
            Screen.DtpPackingSlipDate.Value = Date.Today
            ' The date filter only applies once the picker is checked.
            Screen.DtpPackingSlipDate.Checked = True
            Screen.BtnSearch.PerformClick()
            Assert.Contains(1L, SlipIds(Screen.CCLDatagridControl1))
            Assert.All(GridRows(Screen.CCLDatagridControl1), Sub(r)
                                                                 Assert.Equal("PE", CStr(r("TPS_STATE")))
                                                                 Assert.Equal(Date.Today, CDate(r("TPS_DATE")).Date)
                                                             End Sub)

            Screen.CmbState.SelectedValue = "CO"
            ' Moving to yesterday with state CO must give slip 2 and nothing else.
            Screen.DtpPackingSlipDate.Value = Date.Today.AddDays(-1)
            Screen.BtnSearch.PerformClick()
            Assert.Equal({2L}, SlipIds(Screen.CCLDatagridControl1))
        Finally
            Screen.Close()
        End Try
    End Sub

    <Fact>
    Public Sub APendingSlipIsDeletedAndAConfirmedOneIsRefusedWithItsReason()
        ' Index 1 of NewOrder's result is the slip id.
        Dim Slip = NewOrder("SCR-DEL-" & Date.Now.Ticks, 4)(1)
        Dim Screen = OpenSlips()
        Try
            Screen.TxtPackingSlipId.Text = Slip.ToString
            Screen.BtnSearch.PerformClick()
            SelectRow(Screen.CCLDatagridControl1, "TPS_ID", Slip)
            Dim Shown = Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsDeletePackingSlip"))
            ' The confirmation is followed by the result box.
            Assert.Equal({Text("TinPackingSlipDeleteConfirm"), Text("TinPackingSlipDeleteMessage")}, Shown)
            ' The search was by this slip's id, so an empty grid shows the list dropped it after
            ' deleting.
            Assert.Empty(GridRows(Screen.CCLDatagridControl1))
            Using Context As New ContextInbound
                ' Deletion marks TPS_DELETED as Y; the row stays in the table.
                Assert.Equal("Y", Context.TIN_PACKING_SLIP.Find(Slip).TPS_DELETED)
            End Using

            Screen.TxtPackingSlipId.Text = "2"
            Screen.BtnSearch.PerformClick()
            SelectRow(Screen.CCLDatagridControl1, "TPS_ID", 2L)
            Shown = Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsDeletePackingSlip"))
            ' Slip 2 is refused: the second box carries a reason, neither blank nor the success
            ' text, and the slip stays listed.
            Assert.Equal(2, Shown.Count)
            Assert.NotEqual(Text("TinPackingSlipDeleteMessage"), Shown(1))
            Assert.False(String.IsNullOrWhiteSpace(Shown(1)))
            Assert.Equal({2L}, SlipIds(Screen.CCLDatagridControl1))
        Finally
            Screen.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheLpnScreenListsADateRangeAndTheLinesOfASlip()
        Dim Screen As New QueryTinPackingSlipLpnForm(SeededSession())
        Screen.Show()
        Try
            Screen.DtpDateFrom.Value = Date.Today.AddDays(-1)
            Screen.DtpDateTo.Value = Date.Today.AddDays(-1)
            ' Both ends set to yesterday, with the range switched on.
            Screen.DtpDateFrom.Checked = True
            Screen.BtnSearch.PerformClick()
            ' The range gives only slip 2, and the second grid then shows its three LPN lines,
            ' sorted since their order is not checked.
            Assert.Equal({2L}, SlipIds(Screen.CCLDatagridControl1))
            Assert.Equal({"LPN0000003", "LPN0000004", "LPN0000005"}, GridRows(Screen.CCLDatagridControl2).Select(Function(r) CStr(r("LPN_CODE"))).OrderBy(Function(s) s))

            Screen.DtpDateTo.Value = Date.Today
            Screen.BtnSearch.PerformClick()
            ' Superset allows slips made by other tests today to appear as well.
            Assert.Superset(New HashSet(Of Long)({1L, 2L}), New HashSet(Of Long)(SlipIds(Screen.CCLDatagridControl1)))
        Finally
            Screen.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the confirm screen with the slip chosen and its lines shown, as a user does.
    ''' </summary>
    Private Function ConfirmScreenOn(Slip As Long) As ConfirmPackingSlipForm
        Dim Screen As New ConfirmPackingSlipForm(SeededSession())
        Screen.Show()
        ' The combo may fill after Show returns, so the test pumps messages until items arrive;
        ' Single fails if the slip is not offered.
        WaitFor(Function() Screen.CmbPackingSlip.Items.Count > 0)
        Screen.CmbPackingSlip.SelectedItem = Screen.CmbPackingSlip.Items.Cast(Of TIN_PACKING_SLIP).Single(Function(s) s.TPS_ID = Slip)
        Screen.BtnSearch.PerformClick()
        ' The lines grid is checked for styling before any test uses the screen.
        AssertStyled(Screen.DataGridView1)
        Return Screen
    End Function

    Private Function OrderState(Order As Long) As String
        ' A new context each call reads the state from the database rather than from an entity a
        ' screen holds.
        Using Context As New ContextInbound
            Return Context.TIB_INBOUND_ORDERS.Find(Order).IBO_STATE
        End Using
    End Function

    Private Function SlipState(Slip As Long) As String
        Using Context As New ContextInbound
            Return Context.TIN_PACKING_SLIP.Find(Slip).TPS_STATE
        End Using
    End Function

    <Fact>
    Public Sub ASlipIsReceivedPartiallyAndAnotherWithTheOrderClosed()
        Dim PartOrder = NewOrder("SCR-PART-" & Date.Now.Ticks, 4)
        Dim Screen = ConfirmScreenOn(PartOrder(1))
        Try
            Assert.Equal(PartOrder(0).ToString, Screen.LblIdValue.Text)
            Assert.Equal(1, Screen.DataGridView1.Rows.Count)
            Dim Shown = Answering(Sub() Screen.BtnReceivePartial.PerformClick())
            Assert.Equal({Text("ConfirmPackingSlipReceivePartialButton"), Text("ConfirmPackingSlipReceivedSuccessfully")}, Shown)
            ' Receiving partially completes the slip but, with 4 of 10 received, leaves the order
            ' open.
            Assert.Equal("CO", SlipState(PartOrder(1)))
            Assert.NotEqual("CO", OrderState(PartOrder(0)))
        Finally
            Screen.Close()
        End Try

        Dim ClosedOrder = NewOrder("SCR-CLOSE-" & Date.Now.Ticks, 4)
        Screen = ConfirmScreenOn(ClosedOrder(1))
        Try
            Dim Shown = Answering(Sub() Screen.BtnReceiveAndClose.PerformClick())
            Assert.Equal({Text("ConfirmPackingSlipReceiveAndCloseButton"), Text("ConfirmPackingSlipReceivedSuccessfully")}, Shown)
            Assert.Equal("CO", SlipState(ClosedOrder(1)))
            ' Receive and close completes both the slip and its order.
            Assert.Equal("CO", OrderState(ClosedOrder(0)))
        Finally
            Screen.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ARefusedConfirmationShowsItsReasonAndChangesNothing()
        Dim Stale = NewOrder("SCR-STALE-" & Date.Now.Ticks, 4)
        Dim Screen = ConfirmScreenOn(Stale(1))
        Try
            ' Another user confirms the slip while it is on this screen.
            Call New ServiceInbound().TinPackingSlipConfirm(Stale(1), "N", "oper1")
            ' The refused confirmation shows a single box, not the confirmation text, so the
            ' screen stops before asking, and the order keeps its state.
            Dim Shown = Answering(Sub() Screen.BtnReceiveAndClose.PerformClick())
            Assert.Single(Shown)
            Assert.False(String.IsNullOrWhiteSpace(Shown(0)))
            Assert.NotEqual(Text("ConfirmPackingSlipReceiveAndCloseButton"), Shown(0))
            Assert.NotEqual("CO", OrderState(Stale(0)))
        Finally
            Screen.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheEntradasMenuOpensEachScreenAsAChildOfTheMainWindow()
        Dim Main As New MDIParent1(SeededSession())
        Try
            For Each Item In {Main.PedidosDeEntradaToolStripMenuItem, Main.AlbaranesDeEntradaToolStripMenuItem, Main.AlbaranPorLPNToolStripMenuItem, Main.ConfirmarAlbaranDeEntradaToolStripMenuItem,
                                  Main.NewToolStripMenuItem, Main.TareasDeAlmacenamientoToolStripMenuItem, Main.VibInboundWorksTaskToolStripMenuItem, Main.VinPutwayTaskVO2ToolStripMenuItem, Main.EntradasToolStripMenuItem1}
                ' Each entry should open one child; the expected list is in click order, so a
                ' screen missing or opened twice fails the comparison.
                Item.PerformClick()
            Next
            Assert.Equal({GetType(QueryTibInboundOrdersForm_Mod), GetType(QueryTinPackingSlipForm_Mod), GetType(QueryTinPackingSlipLpnForm), GetType(ConfirmPackingSlipForm),
                          GetType(QueryTibInboundTasksForm_Mod), GetType(QueryTinPutawayTasksForm_Mod), GetType(QueryInboundWorksTaskForm), GetType(QueryVinPutwayTaskVO2Form), GetType(InboundReaderPackingSlipValidatingForm)},
                         Main.MdiChildren.Select(Function(f) f.GetType()))
        Finally
            ' Disposing the main window disposes the children it holds.
            Main.Dispose()
        End Try
    End Sub

End Class
