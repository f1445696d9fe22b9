''' <summary>
''' Reads putaway task rows for one owner and depot within an inclusive date range, returned either
''' as one sorted page or as a total count. Both methods apply the same filter to the context given
''' at construction, so the count matches what paging returns.
''' </summary>
Public Class VinPutawayTaskDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    Public Function GetList(ByVal OwnerId As Int64, ByVal DepotId As Int64, ByVal DateFrom As Nullable(Of DateTime), ByVal DateTo As Nullable(Of DateTime), ByVal Skip As Int64, ByVal Take As Int64, Optional ByVal SortExpression As String = Nothing) As List(Of VIN_PUTAWAY_TASKS_VO2)

        Dim query As IQueryable(Of VIN_PUTAWAY_TASKS_VO2)

        Try

            query = From o In Context.VIN_PUTAWAY_TASKS_VO2
            Where o.TSK_OWNER_ID = OwnerId And _
                  o.TSK_DEPOT_ID = DepotId And _
                  o.TSK_DATE >= DateFrom And _
                  o.TSK_DATE <= DateTo
            Select o

            ' Sorting comes before Skip and Take so that pages are cut from ordered rows; without
            ' a sort expression, rows are ordered by task date.
            query = query.OrderBy(If(SortExpression, "TSK_DATE"))

            ' For example, Skip 20 and Take 10 return the 21st to 30th matching rows.
            Return query.Skip(Skip).Take(Take).ToList()

        Catch ex As Exception
            Throw

        End Try

    End Function

    Public Function GetListCount(ByVal OwnerId As Int64, ByVal DepotId As Int64, ByVal DateFrom As Nullable(Of DateTime), ByVal DateTo As Nullable(Of DateTime)) As Int64

        Dim query As IQueryable(Of VIN_PUTAWAY_TASKS_VO2)

        Try

            query = From o In Context.VIN_PUTAWAY_TASKS_VO2
            Where o.TSK_OWNER_ID = OwnerId And _
                  o.TSK_DEPOT_ID = DepotId And _
                  o.TSK_DATE >= DateFrom And _
                  o.TSK_DATE <= DateTo
            Select o

            ' Keep this filter identical to GetList so that the totals match its pages.
            Return query.Count

        Catch ex As Exception
            Throw

        End Try

    End Function

End Class
