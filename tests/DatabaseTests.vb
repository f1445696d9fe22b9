Imports System.Data.Entity.Core.Objects

''' <summary>
''' The database path: ContextInbound over the Oracle provider stand-in against the server that
''' stubs/db-start.sh starts (tests/App.config), with the DAOs' own LINQ shapes and the seed of db/.
''' </summary>
Public Class DatabaseTests

    <Fact>
    Public Sub FilterStringSortPageAndCountRunOnTheServer()
        Using ctx As New ContextInbound()
            Dim dao As New TibInboundOrderLinesDao(ctx)
            Assert.Equal({1L, 2L}, dao.GetList(1).Select(Function(l) l.IOL_ID).ToArray())
            Dim all = dao.GetListVO1(2, 0, 0, "IOL_ID Descending")
            Assert.Equal(all.Select(Function(l) l.IOL_ID).OrderByDescending(Function(i) i).ToArray(), all.Select(Function(l) l.IOL_ID).ToArray())
            Assert.Equal(all.Count, CInt(dao.GetListVO1Count(2)))
            Assert.Equal(all(1).IOL_ID, Assert.Single(dao.GetListVO1(2, 1, 1, "IOL_ID Descending")).IOL_ID)
        End Using
    End Sub

    <Fact>
    Public Sub JoinAndGroupedSumsTellWhetherAnOrderIsDelivered()
        Using ctx As New ContextInbound()
            Dim dao As New TinPackingSlipDao(ctx)
            Assert.True(dao.IsCompleteInboundOrder(3))
            Assert.False(dao.IsCompleteInboundOrder(2))
        End Using
    End Sub

    <Fact>
    Public Sub ExistsSubqueriesAndIncludeJoinTheRelatedRows()
        Using ctx As New ContextInbound()
            Assert.Equal({"admin", "oper1", "oper2"}, New TscUsersDao(ctx).GetList(1, 1).Select(Function(u) u.USR_NAME).ToArray())
            Assert.Equal({"admin"}, New TscUsersDao(ctx).GetList(2, 2).Select(Function(u) u.USR_NAME).ToArray())
            Dim rows = New TmtOwnerDepotsDao(ctx).GetList("A")
            Assert.NotEmpty(rows)
            Assert.All(rows, Sub(r) Assert.Equal(r.ODP_OWNER_ID, r.TMT_OWNERS.OWN_ID))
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
    Public Sub InsertAndUpdateAreWrittenBySaveChanges()
        Dim line As New TIB_INBOUND_ORDERLINES With {.IOL_INORDER_ID = 5, .IOL_ITEM_ID = 2, .IOL_UOM_ID = 1, .IOL_QTY = 7.5D, .IOL_STATE = "PE"}
        Using ctx As New ContextInbound()
            Dim dao As New TibInboundOrderLinesDao(ctx)
            dao.Create(line, "test")
            ctx.SaveChanges()
        End Using
        Using ctx As New ContextInbound()
            Dim dao As New TibInboundOrderLinesDao(ctx)
            Dim saved = dao.GetList(5).Single(Function(l) l.IOL_ID = line.IOL_ID)
            Assert.Equal(7.5D, saved.IOL_QTY)
            Assert.Equal("test", saved.IOL_CREATED_BY)
            Dim changed As New TIB_INBOUND_ORDERLINES With {.IOL_ID = line.IOL_ID, .IOL_INORDER_ID = 5, .IOL_ITEM_ID = 2, .IOL_UOM_ID = 1, .IOL_QTY = 9D, .IOL_STATE = "PE", .IOL_REFERENCE = "R-9"}
            dao.Update(changed, "test2")
            ctx.SaveChanges()
        End Using
        Using ctx As New ContextInbound()
            Dim dao As New TibInboundOrderLinesDao(ctx)
            Dim saved = dao.GetList(5).Single(Function(l) l.IOL_ID = line.IOL_ID)
            Assert.Equal({"9.0000", "R-9", "test2", "2"}, {saved.IOL_QTY.ToString("0.0000", Globalization.CultureInfo.InvariantCulture), saved.IOL_REFERENCE, saved.IOL_MODIFIED_BY, saved.IOL_VERSION.ToString()})
            dao.Delete(line.IOL_ID, "test")
            Assert.DoesNotContain(dao.GetList(5), Function(l) l.IOL_ID = line.IOL_ID)
        End Using
    End Sub

    <Fact>
    Public Sub SequenceAdvancesAndTheDateComesFromTheServer()
        Using ctx As New ContextInbound()
            Dim a = Util.GetSequence("TIB_INBOUND_ORDERLINES_SEQ", ctx)
            Assert.True(Util.GetSequence("TIB_INBOUND_ORDERLINES_SEQ", ctx) > a)
            Assert.Equal(Date.Today, Util.GetCurrentDate(ctx).Date)
        End Using
    End Sub

    <Fact>
    Public Sub ProcedureOutParameterComesBack()
        Using ctx As New ContextInbound()
            Dim done As New ObjectParameter("P_MSG", GetType(String))
            ctx.PK_MAINTENANCE_SP_TASKS_ENABLE_VLD(2, done)
            Assert.Contains("CO", CStr(done.Value))
            Dim pending As New ObjectParameter("P_MSG", GetType(String))
            ctx.PK_MAINTENANCE_SP_TASKS_ENABLE_VLD(3, pending)
            Assert.Equal(Util.EXIT_SUCCESS, pending.Value)
        End Using
    End Sub

    <Fact>
    Public Sub AnEmptyStringReachesTheServerAsNullAsInOracle()
        Using ctx As New ContextInbound()
            Dim none As New ObjectParameter("P_MSG", GetType(String))
            ctx.PK_MAINTENANCE_SP_TASKS_ENABLE_ALL("", "test", none)
            Assert.Equal("No hay tareas seleccionadas", none.Value)
        End Using
    End Sub

End Class
