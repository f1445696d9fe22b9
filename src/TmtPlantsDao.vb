''' <summary>
''' Lists the undeleted plants whose state equals State, sorted by name, as full entities.
''' </summary>
Public Class TmtPlantsDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    Public Function GetList(ByVal State As String) As List(Of TMT_PLANTS)
        Try
            Return (From o In Context.TMT_PLANTS
                    Where o.PLT_STATE = State And o.PLT_DELETED = "N"
                    Order By o.PLT_NAME
                    Select o).ToList()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
