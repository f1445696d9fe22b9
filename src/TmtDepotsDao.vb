''' <summary>
''' Reads depots: either one by id through Find, or all undeleted depots in a given state, sorted by
''' name.
''' </summary>
Public Class TmtDepotsDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    Public Function GetById(ByVal DepotId As Long) As TMT_DEPOTS
        Try
            ' Find returns a depot the context already tracks without querying, or Nothing when no
            ' depot has that id.
            Return Context.TMT_DEPOTS.Find(DepotId)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetList(ByVal State As String) As List(Of TMT_DEPOTS)
        Try
            Return (From o In Context.TMT_DEPOTS
                    Where o.DPT_STATE = State And o.DPT_DELETED = "N"
                    Order By o.DPT_NAME
                    Select o).ToList()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
