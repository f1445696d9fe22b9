''' <summary>
''' Certified receipt: the codes read against an order of the session are received on its lines through
''' the procedure, which refuses what does not fit.
''' </summary>
Public Class ReaderTests

    ''' <summary>
    ''' Reads the line back through the service, not through the form, so the assertion sees what
    ''' was stored; Single requires the order to have exactly one line.
    ''' </summary>
    Private Shared Function Received(OrderId As Long) As Decimal
        Return New ServiceInbound().VibInboundOrderLinesVO2DaoGetList(OrderId, 0, 0).Single().QTY_RECEIVED
    End Function

    <Fact>
    Public Sub CodesReadAreReceivedOnTheOrder()
        Dim OrderId = ScreenTestKit.NewOrder("RD-" & Date.Now.Ticks)(0)
        Using Reader As New InboundReaderPackingSlipValidatingForm(ScreenTestKit.SeededSession())
            Reader.TxtOrder.Text = OrderId.ToString()
            Assert.Null(Reader.LoadOrder())
            Reader.TxtQty.Text = "2"
            Reader.TxtCode.Text = "A-100"
            Assert.Null(Reader.ProcessCode())
            Reader.TxtCode.Text = "8400000000017"
            Assert.Null(Reader.ProcessCode())
            ' Two reads of quantity 2, one by A-100 and one by the second code, must both land on
            ' the order's single line: 2 + 2 gives the received 4 checked here.
            Assert.Equal(4D, CType(Reader.DataGridView1.DataSource, List(Of VIB_INBOUND_ORDERLINES_VO2)).Single().QTY_RECEIVED)
        End Using
    End Sub

    <Fact>
    Public Sub AWrongCodeAnEmptyCodeAndMoreThanPendingAreRefused()
        Dim OrderId = ScreenTestKit.NewOrder("RD-" & Date.Now.Ticks, 8)(0)
        Using Reader As New InboundReaderPackingSlipValidatingForm(ScreenTestKit.SeededSession())
            Reader.TxtOrder.Text = OrderId.ToString()
            Reader.LoadOrder()
            ' Each pair is {code, quantity}: an unknown code, an empty code, and A-100 with 3,
            ' which the test name calls more than pending. Every read must return a message, and
            ' the stored quantity must still be 8 afterwards.
            For Each Read In {({"A-200", "1"}), ({"", "1"}), ({"A-100", "3"})}
                Reader.TxtCode.Text = Read(0)
                Reader.TxtQty.Text = Read(1)
                Assert.False(String.IsNullOrEmpty(Reader.ProcessCode()))
            Next
        End Using
        Assert.Equal(8D, Received(OrderId))
    End Sub

    <Fact>
    Public Sub AnOrderOfAnotherDepotIsNotTaken()
        Dim OrderId = ScreenTestKit.NewOrder("RD-" & Date.Now.Ticks)(0)
        Dim Session = ScreenTestKit.SeededSession()
        ' With the session moved to depot 2 the order no longer loads and the not-valid alert
        ' comes back. A later code read is refused as well, and nothing is received.
        Session.Depot = New SWSecure.TMT_DEPOTS With {.DPT_ID = 2, .DPT_NAME = "Almacén Sur"}
        Using Reader As New InboundReaderPackingSlipValidatingForm(Session)
            Reader.TxtOrder.Text = OrderId.ToString()
            Assert.Equal(Util.GetResxMessage("AppMsgBoxNotValidAlert"), Reader.LoadOrder())
            Reader.TxtCode.Text = "A-100"
            Assert.NotNull(Reader.ProcessCode())
        End Using
        Assert.Equal(0D, Received(OrderId))
    End Sub

End Class
