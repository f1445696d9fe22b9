''' <summary>
''' Builds the carriers drop-down: undeleted carriers sorted by name, optionally limited to one
''' state, after the placeholder entry.
''' </summary>
Public Class TmtCarriersDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Nothing or "" as State lists carriers in any state.
    ''' </summary>
    Public Function GetCList(ByVal State As String) As List(Of TMT_CARRIERS_VL)
        Try
            ' The State test sits inside the query. When State is Nothing or "" it holds for every
            ' row, so only the deleted flag filters.
            Dim oCollection = From o In Context.TMT_CARRIERS
                              Where o.CRR_DELETED = "N" And (State Is Nothing Or State = "" Or o.CRR_STATE = State)
                              Order By o.CRR_NAME
                              Select o.CRR_ID, o.CRR_NAME
            Dim ListToReturn As New List(Of TMT_CARRIERS_VL)
            ListToReturn.Add(New TMT_CARRIERS_VL With {.CRR_NAME = Util.DropDownListFirstValue()(0), .CRR_ID = Util.DropDownListFirstValue()(1)})
            For Each o In oCollection
                ListToReturn.Add(New TMT_CARRIERS_VL With {.CRR_ID = o.CRR_ID, .CRR_NAME = o.CRR_NAME})
            Next
            Return ListToReturn
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
