''' <summary>
''' Lists the users that are not deleted and are tied to one task-type code for an owner and depot,
''' ordered by user name, from the user-task view reached through the context given at construction.
''' </summary>
Public Class VscUsersTasksVo1Dao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    Public Function GetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal TaskTypeCode As String) As List(Of VSC_USERS_TASKS_VO1)
        Try
            Return (From o In Context.VSC_USERS_TASKS_VO1
                    Where o.TTU_OWNER_ID = OwnerId And o.TTU_DEPOT_ID = DepotId And o.TTT_CODE = TaskTypeCode And o.USR_DELETED = "N"
                    Order By o.USR_NAME
                    Select o).ToList()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
