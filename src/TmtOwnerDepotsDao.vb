Imports System.Data.Entity

Public Class TmtOwnerDepotsDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The owner-depot rows in State, each with its owner loaded.
    ''' </summary>
    Public Function GetList(ByVal State As String) As List(Of TMT_OWNER_DEPOTS)
        Try
            ' Include loads each row's TMT_OWNERS navigation in the same query, so reading the
            ' owner later needs no extra round trip. Rows come in ODP_ID order.
            Return (From o In Context.TMT_OWNER_DEPOTS.Include("TMT_OWNERS")
                    Where o.ODP_STATE = State And o.ODP_DELETED = "N"
                    Order By o.ODP_ID
                    Select o).ToList()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
