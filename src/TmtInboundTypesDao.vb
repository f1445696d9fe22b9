''' <summary>
''' Builds the inbound types drop-down for one owner and depot: undeleted types sorted by
''' description, after the placeholder entry.
''' </summary>
Public Class TmtInboundTypesDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    Public Function GetCList(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of TMT_INBOUND_TYPES_VL)
        Try
            ' The query runs when the loop enumerates it, and it reads only ids and descriptions.
            Dim oCollection = From o In Context.TMT_INBOUND_TYPES
                              Where o.IBT_OWNER_ID = OwnerId And o.IBT_DEPOT_ID = DepotId And o.IBT_DELETED = "N"
                              Order By o.IBT_DESCRIPTION
                              Select o.IBT_ID, o.IBT_DESCRIPTION
            Dim ListToReturn As New List(Of TMT_INBOUND_TYPES_VL)
            ' Element 0 of the placeholder supplies the text and element 1 the id.
            ListToReturn.Add(New TMT_INBOUND_TYPES_VL With {.IBT_DESCRIPTION = Util.DropDownListFirstValue()(0), .IBT_ID = Util.DropDownListFirstValue()(1)})
            For Each o In oCollection
                ListToReturn.Add(New TMT_INBOUND_TYPES_VL With {.IBT_ID = o.IBT_ID, .IBT_DESCRIPTION = o.IBT_DESCRIPTION})
            Next
            Return ListToReturn
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
