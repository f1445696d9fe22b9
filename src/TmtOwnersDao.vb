''' <summary>
''' Looks up one owner by id through Find, which returns Nothing when no owner has that id.
''' </summary>
Public Class TmtOwnersDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    Public Function GetById(ByVal OwnerId As Long) As TMT_OWNERS
        Try
            Return Context.TMT_OWNERS.Find(OwnerId)
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
