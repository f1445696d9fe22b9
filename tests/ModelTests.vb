Imports System.Data.Entity

''' <summary>
''' The mapping (src/Model) against the seeded database (db/): every set of the context, and a view built over a table.
''' </summary>
Public Class ModelTests

    ''' <summary>
    ''' Runs against the seeded database, so a mapped set that has no rows in the seed fails here
    ''' just like one whose mapping does not match its table.
    ''' </summary>
    <Fact>
    Public Sub EverySetOfTheContextReadsItsSeededRows()
        Dim failures As New List(Of String)
        Using ctx As New ContextInbound()
            ' Picks every property typed DbSet(Of T) by reflection, so a set added to
            ' ContextInbound is checked without changing this test.
            For Each p In GetType(ContextInbound).GetProperties().Where(Function(x) x.PropertyType.IsGenericType AndAlso x.PropertyType.GetGenericTypeDefinition() Is GetType(DbSet(Of )))
                Try
                    Dim rows = 0
                    ' Enumerating the set runs its query; a mapping error throws here and is
                    ' recorded, and the loop goes on to the next set.
                    For Each o In CType(p.GetValue(ctx), IQueryable)
                        rows += 1
                    Next
                    If rows = 0 Then failures.Add(p.Name & ": no rows")
                Catch ex As Exception
                    failures.Add(p.Name & ": " & ex.GetBaseException().Message)
                End Try
            Next
        End Using
        ' Failures are collected first so one run names every broken set.
        Assert.Empty(failures)
    End Sub

    <Fact>
    Public Sub ARackPositionStateChangedInItsTableShowsInTheLocationsView()
        Dim service As New ServiceInbound()
        Assert.Equal("FR", service.VlyLocationsVo1GetById(2, "RP").LOC_STATE)
        Try
            service.TlyRackPositionsUpdateState(2, "BL", "admin")
            Assert.Equal("BL", service.VlyLocationsVo1GetById(2, "RP").LOC_STATE)
        Finally
            ' Puts the position back to FR whether or not the check passed, so later tests see the
            ' seeded state.
            service.TlyRackPositionsUpdateState(2, "FR", "admin")
        End Try
    End Sub

End Class
