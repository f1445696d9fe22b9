Imports System.Data.Entity.Core.Objects

Public Class TmtTasksDao
    ''' <summary>
    ''' Shared with the caller: UpdateUser and UpdateState only change an entity tracked by this
    ''' context, so nothing is written until the caller saves that same context, while the procedure
    ''' calls act on the database when called.
    ''' </summary>
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Stages the user (Nothing clears it) on the tracked task; the caller saves.
    ''' </summary>
    Public Sub UpdateUser(ByRef TaskId As Long, ByVal UserId As Long?, ByVal UName As String)
        Try
            ' Find returns the entity this context already tracks for the key, or loads it, so the
            ' changes below land on the tracked instance.
            Dim objTask As TMT_TASKS = Context.TMT_TASKS.Find(TaskId)
            objTask.TSK_USER_ID = UserId
            objTask.TSK_MODIFIED_BY = UName
            objTask.TSK_MODIFIED_ON = GetCurrentDate(Context)
            ' The version rises by one per staged change, 4 becoming 5, together with the modifier
            ' and the time from GetCurrentDate.
            objTask.TSK_VERSION += 1
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' TaskId holds the task ids separated by commas, as "12,15,20"; the procedure refuses the whole
    ''' list when one task may not change user.
    ''' </summary>
    Public Sub UpdateUserAll(ByRef TaskId As String, ByVal UserId As Long?, ByVal UName As String)
        Try
            ' Output parameter the procedure fills with its result message, which is then handed
            ' to CheckMessage.
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            ' The comma-separated id text goes to the procedure unchanged; no splitting or
            ' checking of the ids happens here.
            Context.PK_MAINTENANCE_SP_USERTASK_CHANGE_ALL(TaskId, UserId, UName, p_MSG)
            CheckMessage(p_MSG)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub UpdateState(ByVal TaskId As Long, ByVal State As String, ByVal UName As String)
        Try
            Dim objTask As TMT_TASKS = Context.TMT_TASKS.Find(TaskId)
            objTask.TSK_STATE = State
            objTask.TSK_MODIFIED_BY = UName
            objTask.TSK_MODIFIED_ON = GetCurrentDate(Context)
            ' Same staging as UpdateUser: the new state, modifier, time and version wait for the
            ' caller's save.
            objTask.TSK_VERSION += 1
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function SpTasksPriorityChangeVld(ByVal TaskId As Long, ByVal Value As Long) As Boolean
        Try
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Context.PK_MAINTENANCE_SP_TASKSPRIORITY_CHANGE_VLD(TaskId, Value, p_MSG)
            ' Validation calls report a refusal as False instead of passing the message to
            ' CheckMessage; only a message equal to Util.EXIT_SUCCESS gives True. A caller can run
            ' a Vld before its action, but nothing here enforces that order.
            Return Convert.ToString(p_MSG.Value) = Util.EXIT_SUCCESS
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Sub SpTasksPriorityChange(ByVal TaskId As Long, ByVal Value As Long, ByVal User As String)
        Try
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            ' Action counterpart of SpTasksPriorityChangeVld; it also passes the acting user name
            ' and hands the result to CheckMessage.
            Context.PK_MAINTENANCE_SP_TASKSPRIORITY_CHANGE(TaskId, Value, User, p_MSG)
            CheckMessage(p_MSG)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function SpTasksEnableVld(ByVal TaskId As Long) As Boolean
        Try
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Context.PK_MAINTENANCE_SP_TASKS_ENABLE_VLD(TaskId, p_MSG)
            Return Convert.ToString(p_MSG.Value) = Util.EXIT_SUCCESS
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Sub SpTasksEnable(ByVal TaskId As Long, ByVal User As String)
        Try
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Context.PK_MAINTENANCE_SP_TASKS_ENABLE(TaskId, User, p_MSG)
            CheckMessage(p_MSG)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub SpTasksEnableAll(ByVal TaskId As String, ByVal User As String)
        Try
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            ' TaskId here is a comma-separated list, as for UpdateUserAll, so one call acts on
            ' many tasks.
            Context.PK_MAINTENANCE_SP_TASKS_ENABLE_ALL(TaskId, User, p_MSG)
            CheckMessage(p_MSG)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function SpTasksCompleteVld(ByVal TaskId As Long) As Boolean
        Try
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Context.PK_MAINTENANCE_SP_TASKS_COMPLETE_VLD(TaskId, p_MSG)
            Return Convert.ToString(p_MSG.Value) = Util.EXIT_SUCCESS
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Sub SpTasksComplete(ByVal TaskId As Long, ByVal User As String)
        Try
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Context.PK_MAINTENANCE_SP_TASKS_COMPLETE(TaskId, User, p_MSG)
            CheckMessage(p_MSG)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub SpTasksCompleteAll(ByVal TaskId As String, ByVal User As String)
        Try
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Context.PK_MAINTENANCE_SP_TASKS_COMPLETE_ALL(TaskId, User, p_MSG)
            CheckMessage(p_MSG)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function SpTasksCancelVld(ByVal TaskId As Long) As Boolean
        Try
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Context.PK_MAINTENANCE_SP_TASKS_CANCEL_VLD(TaskId, p_MSG)
            Return Convert.ToString(p_MSG.Value) = Util.EXIT_SUCCESS
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Sub SpTasksCancel(ByVal TaskId As Long, ByVal User As String)
        Try
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Context.PK_MAINTENANCE_SP_TASKS_CANCEL(TaskId, User, p_MSG)
            CheckMessage(p_MSG)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub SpTasksCancelAll(ByVal TaskId As String, ByVal User As String)
        Try
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Context.PK_MAINTENANCE_SP_TASKS_CANCEL_ALL(TaskId, User, p_MSG)
            CheckMessage(p_MSG)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Gives the task to the user; EnabledTasks "Y" also enables it, "N" leaves its state. TaskType
    ''' is the task type code, such as "IB".
    ''' </summary>
    Public Sub SpUserTaskChange(ByVal p_OwnerId As Long, ByVal p_DepotId As Long, ByVal p_TaskId As Long, ByVal p_TaskType As String, ByVal p_EnabledTasks As String, ByVal p_UserId As Long, ByVal p_UName As String)
        Try
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            ' Owner and task ids go to the wrapper as text, 12 becoming "12", while the depot and
            ' user ids stay numeric.
            Context.PK_MAINTENANCE_SP_USER_TASK_CHANGE(CStr(p_OwnerId), p_DepotId, CStr(p_TaskId), p_TaskType, p_EnabledTasks, p_UserId, p_UName, p_MSG)
            CheckMessage(p_MSG)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Adds a pending copy of the inbound task TIB_ID through its procedure, which has no wrapper in
    ''' the context; a refusal comes back as the provider's exception.
    ''' </summary>
    Public Sub spTasksDivide(ByVal p_tib_id As Long, ByVal p_username As String)
        Try
            ' ExecuteSqlCommand sends {0} and {1} as database parameters rather than splicing the
            ' values into the text. There is no P_MSG here, so nothing reaches CheckMessage, and
            ' the returned affected-row count is dropped.
            Context.Database.ExecuteSqlCommand("CALL PK_MAINTENANCE_SP_TASKS_DIVIDE({0}, {1})", p_tib_id, p_username)
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
