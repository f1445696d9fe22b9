Public Class TlyRackPositionsDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Stages the new state on the tracked position and bumps its version; the caller saves.
    ''' </summary>
    Public Function UpdateState(ByVal RackPositionId As Long, ByVal State As String, ByVal UName As String) As TLY_RACK_POSITIONS
        Try
            Dim objRackPosition As TLY_RACK_POSITIONS = Context.TLY_RACK_POSITIONS.Find(RackPositionId)
            objRackPosition.RCP_STATE = State
            objRackPosition.RCP_MODIFIED_BY = UName
            objRackPosition.RCP_MODIFIED_ON = GetCurrentDate(Context)
            objRackPosition.RCP_VERSION += 1
            Return objRackPosition
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
