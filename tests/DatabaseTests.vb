''' <summary>
''' The database path: ContextInbound over the Oracle provider stand-in against the server that
''' stubs/db-start.sh starts (tests/App.config), with the DAOs' own LINQ shapes and the seed of db/.
''' </summary>
Public Class DatabaseTests

    <Fact>
    Public Sub JoinAndGroupedSumsTellWhetherAnOrderIsDelivered()
        Using ctx As New ContextInbound()
            Dim dao As New TinPackingSlipDao(ctx)
            Assert.True(dao.IsCompleteInboundOrder(3))
            Assert.False(dao.IsCompleteInboundOrder(2))
        End Using
    End Sub

    <Fact>
    Public Sub ContainsTakesLikeWildcardsLiterally()
        Using ctx As New ContextInbound()
            Dim dao As New TmtProvidersDao(ctx)
            Assert.Equal({"Ferretería Atlas", "Herrajes Antiguos"}, dao.GetByFilter(1, "rr", "", "", "").Select(Function(p) p.PRV_NAME).ToArray())
            Assert.Empty(dao.GetByFilter(1, "r%s", "", "", ""))
            Assert.Empty(dao.GetByFilter(1, "_", "", "", ""))
        End Using
    End Sub

    <Fact>
    Public Sub EnablingNoTaskIsRefusedAsAnEmptyStringIsNullAsInOracle()
        Dim Refused = Assert.ThrowsAny(Of Exception)(Sub() Call New ServiceInbound().SpTasksEnableAll("", "test"))
        Assert.Equal("No hay tareas seleccionadas", Refused.Message)
    End Sub

End Class
