Public Class TmtPrintersDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The user's printer in the plant, the one marked default first; Nothing when the user has
    ''' none there.
    ''' </summary>
    Public Function GetByUser(ByVal PlantId As Long, ByVal UName As String) As TMT_PRINTERS
        Try
            Return (From p In Context.TMT_PRINTERS
                    Join m In Context.TMT_PRINTER_USERS On p.PRT_ID Equals m.PRM_PRINTER_ID
                    Join u In Context.TSC_USERS On m.PRM_USER_ID Equals u.USR_ID
                    Where p.PRT_PLANT_ID = PlantId And u.USR_NAME = UName And p.PRT_DELETED = "N" And m.PRM_DELETED = "N"
                    Order By m.PRM_DEFAULT Descending, p.PRT_ID
                    Select p).FirstOrDefault()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
