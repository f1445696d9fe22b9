''' <summary>
''' Builds a drop-down list of non-deleted truckers sorted by name, led by the
''' Util.DropDownListFirstValue entry and optionally limited to one state.
''' </summary>
Public Class TmtTruckersDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Nothing or "" as State lists truckers in any state.
    ''' </summary>
    Public Function GetByCList(ByVal State As String) As List(Of TMT_TRUCKERS_VL)
        Try
            ' The State checks run inside the query: with State "A" only truckers in state "A"
            ' remain, so a state no trucker has leaves just the leading entry.
            Dim oCollection = From o In Context.TMT_TRUCKERS
                              Where o.TRK_DELETED = "N" And (State Is Nothing Or State = "" Or o.TRK_STATE = State)
                              Order By o.TRK_NAME
                              Select o.TRK_ID, o.TRK_NAME
            Dim ListToReturn As New List(Of TMT_TRUCKERS_VL)
            ListToReturn.Add(New TMT_TRUCKERS_VL With {.TRK_NAME = Util.DropDownListFirstValue()(0), .TRK_ID = Util.DropDownListFirstValue()(1)})
            For Each o In oCollection
                ListToReturn.Add(New TMT_TRUCKERS_VL With {.TRK_ID = o.TRK_ID, .TRK_NAME = o.TRK_NAME})
            Next
            Return ListToReturn
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
