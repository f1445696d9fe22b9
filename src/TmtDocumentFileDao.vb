Public Class TmtDocumentFileDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The file name of the owner and depot's enabled layout for Code, or Nothing when there is
    ''' none, in which case the caller keeps its own layout.
    ''' </summary>
    Public Function GetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Code As String) As String
        Try
            Return (From o In Context.TMT_DOCUMENT_FILES
                    Where o.DCF_OWNER_ID = OwnerId And o.DCF_DEPOT_ID = DepotId And o.DCF_CODE = Code And o.DCF_ENABLED = "Y" And o.DCF_DELETED = "N"
                    Order By o.DCF_ID
                    Select o.DCF_FILENAME).FirstOrDefault()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
