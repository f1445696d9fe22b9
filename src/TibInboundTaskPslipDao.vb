' Returns a Long identifier from GetSequence, using the context held since construction and the
' fixed name TIB_INBOUNDTASK_PSLIPS_SEQ.
Imports SWSecure
Imports NorroNor.Util
Imports Oracle.ManagedDataAccess.Client
Public Class TibInboundTaskPslipDao

    ''' <summary>
    ''' Set only by the constructor and passed to GetSequence on every GetUID call.
    ''' </summary>
    Dim Context As ContextInbound

    Public Sub New(Context As ContextInbound)
        Me.Context = Context
    End Sub

    Public Function GetUID() As Long
        Try
            Return GetSequence("TIB_INBOUNDTASK_PSLIPS_SEQ", Context)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
