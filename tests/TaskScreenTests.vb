''' <summary>
''' The task screens against the seeded database: inbound tasks and its row menu, the
''' assign-user dialog, putaway tasks with the location picker, inbound work orders and the
''' generated-against-located LPN report. Each test makes the tasks it changes.
''' </summary>
Public Class TaskScreenTests

    ''' <summary>
    ''' A task of type IB (with an inbound task on slip 3) or PW (with a putaway of LPN 3 on slip 2).
    ''' Returns {task id, inbound task or putaway id}.
    ''' </summary>
    Friend Shared Function NewTask(Type As String, State As String, Optional UserId As Long? = Nothing) As Long()
        ' One context adds the task and its detail and saves both at once. Ids are drawn from the
        ' named sequences before the rows exist, so the detail can point at Task.TSK_ID.
        Using Context As New ContextInbound
            Dim Now As Date = Date.Now
            ' IB maps to task type 1 and any other type to 2; priority starts at 2, which the
            ' priority test raises to 3 and lowers back.
            Dim Task As New TMT_TASKS With {.TSK_ID = Util.GetSequence("TMT_TASKS_SEQ", Context), .TSK_OWNER_ID = 1, .TSK_DEPOT_ID = 1,
                .TSK_TASKTYPE_ID = If(Type = "IB", 1, 2), .TSK_USER_ID = UserId, .TSK_PRIORITY = 2, .TSK_STATE = State, .TSK_CREATED_BY = "admin",
                .TSK_CREATED_ON = Now, .TSK_MODIFIED_BY = "admin", .TSK_MODIFIED_ON = Now, .TSK_VERSION = 1, .TSK_DELETED = "N"}
            Context.TMT_TASKS.Add(Task)
            Dim Detail As Long
            If Type = "IB" Then
                Detail = Util.GetSequence("TIB_INBOUND_TASKS_SEQ", Context)
                Context.TIB_INBOUND_TASKS.Add(New TIB_INBOUND_TASKS With {.TIB_ID = Detail, .TIB_TASK_ID = Task.TSK_ID, .TIB_PACKINGSLIP_ID = 3,
                    .TIB_CREATED_BY = "admin", .TIB_CREATED_ON = Now, .TIB_MODIFIED_BY = "admin", .TIB_MODIFIED_ON = Now, .TIB_VERSION = 1, .TIB_DELETED = "N"})
            Else
                Detail = Util.GetSequence("TIN_PUTAWAY_TASKS_SEQ", Context)
                Context.TIN_PUTAWAY_TASKS.Add(New TIN_PUTAWAY_TASKS With {.PWT_ID = Detail, .PWT_TASK_ID = Task.TSK_ID, .PWT_LPN_ID = 3, .PWT_PACKINGSLIP_ID = 2,
                    .PWT_CREATED_BY = "admin", .PWT_CREATED_ON = Now, .PWT_MODIFIED_BY = "admin", .PWT_MODIFIED_ON = Now, .PWT_VERSION = 1, .PWT_DELETED = "N"})
            End If
            Context.SaveChanges()
            ' Callers take element 0 for the task and element 1 to find the inbound task or
            ' putaway row.
            Return {Task.TSK_ID, Detail}
        End Using
    End Function

    ''' <summary>
    ''' Find in a new context has nothing cached, so it reads the row as the screen under test left
    ''' it; the entity is returned after the context is disposed.
    ''' </summary>
    Friend Shared Function StoredTask(Id As Long) As TMT_TASKS
        Using Context As New ContextInbound
            Return Context.TMT_TASKS.Find(Id)
        End Using
    End Function

    ''' <summary>
    ''' Opens the grid's row menu over the current row, as a right-click does.
    ''' </summary>
    Private Shared Sub OpenMenu(Grid As CCLControls.CCLDatagridControl)
        ' Showing the menu at a point inside the grid and closing it at once runs whatever the
        ' menu does on opening, without leaving it open over the rest of the test.
        Grid.CCLMenu.Show(Grid.CCLDataGridView, New System.Drawing.Point(5, 5))
        Grid.CCLMenu.Close()
    End Sub

    Private Shared Function Search(Screen As Form, Grid As CCLControls.CCLDatagridControl, Box As TextBox, Value As Object) As List(Of DataRow)
        ' Controls.Find with True also searches nested containers, and Single fails the test
        ' unless the screen has exactly one BtnSearch.
        Box.Text = Value.ToString
        Dim Button As Button = Screen.Controls.Find("BtnSearch", True).Cast(Of Button).Single()
        Button.PerformClick()
        ' The rows returned are the ones the grid shows after the search.
        Return GridRows(Grid)
    End Function

    ''' <summary>
    ''' Picks UserName in the assign dialog on Tab through the Select menu of its grid, then assigns.
    ''' </summary>
    Private Shared Sub AssignIn(Dialog As AssingTaskForm, Tab As TabPage, Grid As DataGridView, UserName As String)
        ' Waits until the terminal grid is bound, because every later step reads rows of a bound
        ' grid.
        WaitFor(Function() Dialog.DgvOnlyTerminal.DataSource IsNot Nothing)
        Dialog.BtnSearch.PerformClick()
        ' Each tab shows its grid styled after the search.
        Dim Grids = {Dialog.DgvByTaskType, Dialog.DgvOnlyTerminal, Dialog.DgvAllUsersConnected}
        ' Each tab is selected in turn, and DoEvents processes the queued change before that tab's
        ' grid styling is checked.
        For Page = 0 To 2
            Dialog.TabControl1.SelectedIndex = Page
            Application.DoEvents()
            AssertStyled(Grids(Page))
        Next
        Dialog.TabControl1.SelectedTab = Tab
        Application.DoEvents()
        ' Only the row of UserName stays selected, which is the row the Select menu item acts on.
        SelectOnly(Grid, Function(r) CStr(r.Cells("USR_NAME").Value) = UserName)
        ' A right-click (Mono's WmContextMenu) names the grid as the menu's source, then shows it.
        Dim SetSource = GetType(ContextMenuStrip).GetMethod("SetSourceControl", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If SetSource IsNot Nothing Then SetSource.Invoke(Dialog.ContextMenuStrip1, {Grid})
        Dialog.ContextMenuStrip1.Show(Grid, New System.Drawing.Point(5, 5))
        Dialog.ContextMenuStrip1.Close()
        ' Select puts the selected row's user name in LblUserSelected, checked here, and
        ' BtnSelected confirms the assignment.
        Dialog.TlsSelect.PerformClick()
        Assert.Equal(UserName, Dialog.LblUserSelected.Text)
        Dialog.BtnSelected.PerformClick()
    End Sub

#Region "Inbound tasks"

    Private Shared Function OpenInboundTasks() As QueryTibInboundTasksForm_Mod
        Dim Screen As New QueryTibInboundTasksForm_Mod(SeededSession())
        ' Shown modelessly, so the test keeps running; each test closes the screen in its finally
        ' block.
        Screen.Show()
        Return Screen
    End Function

    <Fact>
    Public Sub TheUserSubmenuAssignsAUserToATaskWithoutOneAndClearsIt()
        Dim Task = NewTask("IB", "PE")(0)
        Dim Screen = OpenInboundTasks()
        Try
            ' Searching by the task id narrows the grid to this task before its row is selected.
            Search(Screen, Screen.CCLDatagridControl1, Screen.TxtTaskId, Task)
            SelectRow(Screen.CCLDatagridControl1, "TSK_ID", Task.ToString)
            OpenMenu(Screen.CCLDatagridControl1)
            Dim Users = CType(Screen.CCLDatagridControl1.CCLMenu.Items("UserToolStripMenuItem"), ToolStripMenuItem).DropDownItems
            ' User items are named by user name, then an asterisk and the user id. Clicking this
            ' one must raise no message and stores user id 2 on the task.
            Assert.Empty(Answering(Sub() CType(Users("UNameToolStripMenuItem_oper1*2"), ToolStripMenuItem).PerformClick()))
            Assert.Equal(2L, StoredTask(Task).TSK_USER_ID)
            Assert.Equal("oper1", CStr(GridRows(Screen.CCLDatagridControl1).Single()("USR_NAME")))
            Dim Columns = Screen.CCLDatagridControl1.CCLDataGridView.Columns
            ' Grid headers come from the language texts, here the user and the version labels.
            Assert.Equal({Text("TibInboundTasksUserLbl"), Text("AudVersionLbl")}, {Columns("USR_NAME").HeaderText, Columns("TSK_VERSION").HeaderText})

            ' The current user is the checked item: clicking it again clears the user.
            SelectRow(Screen.CCLDatagridControl1, "TSK_ID", Task.ToString)
            OpenMenu(Screen.CCLDatagridControl1)
            Dim Current = CType(Users("UNameToolStripMenuItem_oper1*2"), ToolStripMenuItem)
            Assert.True(Current.Checked)
            Assert.Empty(Answering(Sub() Current.PerformClick()))
            Assert.Null(StoredTask(Task).TSK_USER_ID)
        Finally
            Screen.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PriorityEnableDivideAndCompleteChangeTheTask()
        Dim Ids = NewTask("IB", "PE")
        Dim Screen = OpenInboundTasks()
        Try
            Screen.ChkAllStates.Checked = True
            Search(Screen, Screen.CCLDatagridControl1, Screen.TxtTaskId, Ids(0))
            SelectRow(Screen.CCLDatagridControl1, "TSK_ID", Ids(0).ToString)
            ' The priority items are clicked straight from the menu's collection. Each step
            ' reselects the row first and moves the stored priority by one, from 2 to 3 and back
            ' to 2.
            Dim Priority = CType(Screen.CCLDatagridControl1.CCLMenu.Items("TlsTaskPriority"), ToolStripMenuItem).DropDownItems
            Priority("TlsMenuItemIncrement").PerformClick()
            Assert.Equal(3L, StoredTask(Ids(0)).TSK_PRIORITY)
            SelectRow(Screen.CCLDatagridControl1, "TSK_ID", Ids(0).ToString)
            Priority("TlsMenuItemDecrement").PerformClick()
            Assert.Equal(2L, StoredTask(Ids(0)).TSK_PRIORITY)

            SelectRow(Screen.CCLDatagridControl1, "TSK_ID", Ids(0).ToString)
            ' Enabling asks for confirmation, then reports success, and turns PE into AC.
            Assert.Equal({Text("TmtTasksEnableAlert"), Text("TmtTasksEnableSuccess")}, Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsEnabledTask")))
            Assert.Equal("AC", StoredTask(Ids(0)).TSK_STATE)

            ' Counting the inbound tasks on slip 3 before and after keeps the check independent of
            ' tasks other tests left on that slip: dividing adds exactly one.
            Dim Before As Integer
            Using Context As New ContextInbound
                Before = Context.TIB_INBOUND_TASKS.Count(Function(t) t.TIB_PACKINGSLIP_ID = 3)
            End Using
            SelectRow(Screen.CCLDatagridControl1, "TSK_ID", Ids(0).ToString)
            Assert.Equal({Text("TmtTasksDivideAlert"), Text("TmtTasksDivideSuccess")}, Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsDivideTask")))
            Using Context As New ContextInbound
                Assert.Equal(Before + 1, Context.TIB_INBOUND_TASKS.Count(Function(t) t.TIB_PACKINGSLIP_ID = 3))
            End Using

            SelectRow(Screen.CCLDatagridControl1, "TSK_ID", Ids(0).ToString)
            ' Completing takes the same confirm-then-success path and ends in CO.
            Assert.Equal({Text("TmtTasksCompleteAlert"), Text("TmtTasksCompleteSuccess")}, Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsCompleteTask")))
            Assert.Equal("CO", StoredTask(Ids(0)).TSK_STATE)
        Finally
            Screen.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CancelIsRefusedWithItsReasonForACompletedTaskAndCancelsAPendingOne()
        Dim Done = NewTask("IB", "CO")(0)
        Dim Pending = NewTask("IB", "PE")(0)
        Dim Screen = OpenInboundTasks()
        Try
            Screen.ChkAllStates.Checked = True
            Search(Screen, Screen.CCLDatagridControl1, Screen.TxtTaskId, Done)
            SelectRow(Screen.CCLDatagridControl1, "TSK_ID", Done.ToString)
            ' For a completed task only the warning is shown, with no confirmation, and the state
            ' stays CO.
            Assert.Equal({Text("TibInboundTasksMsgBoxWarning2Alert")}, Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsCancelTask")))
            Assert.Equal("CO", StoredTask(Done).TSK_STATE)

            Search(Screen, Screen.CCLDatagridControl1, Screen.TxtTaskId, Pending)
            SelectRow(Screen.CCLDatagridControl1, "TSK_ID", Pending.ToString)
            ' A pending task cancels after the confirmation and success messages and ends in CA.
            Assert.Equal({Text("TmtTasksCancelAlert"), Text("TmtTasksCancelSuccess")}, Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsCancelTask")))
            Assert.Equal("CA", StoredTask(Pending).TSK_STATE)
        Finally
            Screen.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EnablingACompletedTaskShowsTheReason()
        Dim Done = NewTask("IB", "CO")(0)
        Dim Screen = OpenInboundTasks()
        Try
            Screen.ChkAllStates.Checked = True
            Search(Screen, Screen.CCLDatagridControl1, Screen.TxtTaskId, Done)
            SelectRow(Screen.CCLDatagridControl1, "TSK_ID", Done.ToString)
            ' Two messages come back and the second names the blocking state CO; the task is left
            ' unchanged.
            Dim Shown = Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsEnabledTask"))
            Assert.Equal(2, Shown.Count)
            Assert.Contains("CO", Shown(1))
            Assert.Equal("CO", StoredTask(Done).TSK_STATE)
        Finally
            Screen.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheAssignDialogSelectsAUserOnTheTerminalTabAndAssignsAndEnablesTheTask()
        Dim Task = NewTask("IB", "PE")(0)
        Dim Screen = OpenInboundTasks()
        Try
            Search(Screen, Screen.CCLDatagridControl1, Screen.TxtTaskId, Task)
            SelectRow(Screen.CCLDatagridControl1, "TSK_ID", Task.ToString)
            Dim Shown As List(Of String) = Nothing
            ' The first lambda drives the assign dialog; the second is the menu click that opens
            ' it, whose messages are kept in Shown.
            Driving(Of AssingTaskForm)(Sub(Dialog)
                                           ' A header click sorts the users through a new query; a second turns the order.
                                           WaitFor(Function() Dialog.DgvOnlyTerminal.DataSource IsNot Nothing)
                                           ' OnColumnHeaderMouseClick is protected, so it is
                                           ' invoked by reflection with row index -1, which
                                           ' addresses the header cell of USR_NAME.
                                           Dim HeaderClick = GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                           For Each Descending In {False, True}
                                               HeaderClick.Invoke(Dialog.DgvOnlyTerminal, {New DataGridViewCellMouseEventArgs(Dialog.DgvOnlyTerminal.Columns("USR_NAME").Index, -1, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
                                               Dim Names = Dialog.DgvOnlyTerminal.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("USR_NAME").Value)).ToList()
                                               Assert.True(Names.Count > 1)
                                               ' The first click must give ascending ordinal order
                                               ' and the second descending, compared over the rows
                                               ' without the new-row placeholder.
                                               Assert.Equal(If(Descending, Names.OrderByDescending(Function(n) n, StringComparer.Ordinal), Names.OrderBy(Function(n) n, StringComparer.Ordinal)), Names)
                                           Next
                                           AssignIn(Dialog, Dialog.TabTerminal, Dialog.DgvOnlyTerminal, "oper2")
                                       End Sub,
                                       Sub() Shown = Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsAssingUsers")))
            ' The confirmation comes first, then the assigned-and-activated text formatted with
            ' the task id and the user name.
            Assert.Equal({Text("AssingTaskAssingConfirmAlert"), String.Format(Text("AssingTaskAssingDoItAndActiveAlert"), Task, "oper2")}, Shown)
            Dim Stored = StoredTask(Task)
            ' User oper2 has id 3; assigning from the dialog also enables the task, and the dialog
            ' is closed afterwards.
            Assert.Equal(3L, Stored.TSK_USER_ID)
            Assert.Equal("AC", Stored.TSK_STATE)
            Assert.Empty(Application.OpenForms.OfType(Of AssingTaskForm))
        Finally
            Screen.Close()
        End Try
    End Sub

#End Region

#Region "Putaway tasks"

    Private Shared Function OpenPutawayTasks() As QueryTinPutawayTasksForm_Mod
        Dim Screen As New QueryTinPutawayTasksForm_Mod(SeededSession())
        Screen.Show()
        Return Screen
    End Function

    <Fact>
    Public Sub PutawayTasksAreFoundByLpnLocationAndStateAndPaged()
        Dim Screen = OpenPutawayTasks()
        Try
            ' Pending only, as the screen opens: seeded task 3 is, task 7 (work in progress) is not.
            Dim Rows = Search(Screen, Screen.CCLDatagridControl1, Screen.TxtLpnCode, "LPN000000")
            Assert.Contains(3L, Rows.Select(Function(r) CLng(r("TSK_ID"))))
            Assert.All(Rows, Sub(r) Assert.Equal("PE", CStr(r("TSK_STATE"))))

            Screen.ChkAllStates.Checked = True
            ' Location type RP and code A-01-01, with all states, narrow the list to seeded task 7
            ' alone.
            Screen.CmbLocationType.SelectedValue = "RP"
            Rows = Search(Screen, Screen.CCLDatagridControl1, Screen.TxtLocationCode, "A-01-01")
            Assert.Equal({7L}, Rows.Select(Function(r) CLng(r("TSK_ID"))))

            ' Resetting the type to its first item and emptying the code leaves only the order
            ' filter for the next search.
            Screen.CmbLocationType.SelectedIndex = 0
            Screen.TxtLocationCode.Text = ""
            ' A page size of 1 leaves one row in the grid, while CantidadTotalFilasEstimadas must
            ' still equal the count of the view's rows for order PO-1003 in owner 1, depot 1.
            Screen.CCLDatagridControl1.CCLPaginacionCantidadRegistros = 1
            Rows = Search(Screen, Screen.CCLDatagridControl1, Screen.TxtOrder, "PO-1003")
            Assert.Single(Rows)
            Using Context As New ContextInbound
                Assert.Equal(CLng(Context.VIN_PUTAWAY_TASKS_VO1.Count(Function(t) t.IBO_ORDER = "PO-1003" And t.TSK_OWNER_ID = 1 And t.TSK_DEPOT_ID = 1)), Screen.CCLDatagridControl1.CantidadTotalFilasEstimadas)
            End Using
        Finally
            Screen.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ALocationIsSelectedStoredAndReservedThenClearedAndFreed()
        Dim Ids = NewTask("PW", "PE")
        Dim Screen = OpenPutawayTasks()
        Try
            Search(Screen, Screen.CCLDatagridControl1, Screen.TxtTaskId, Ids(0))
            SelectRow(Screen.CCLDatagridControl1, "TSK_ID", Ids(0))
            ' The first lambda drives the location picker; the second clicks the menu item that
            ' opens it, and that click must raise no message.
            Driving(Of SelectLocationTinPutwayTaskForm)(Sub(Picker)
                                                            WaitFor(Function() Picker.CmbState.DataSource IsNot Nothing)
                                                            ' The picker opens on state FR; a search of type RP
                                                            ' then offers A-01-02, which is selected alone and
                                                            ' chosen.
                                                            Assert.Equal("FR", CStr(Picker.CmbState.SelectedValue))
                                                            Picker.CmbLocationType.SelectedValue = "RP"
                                                            Picker.BtnSearch.PerformClick()
                                                            Dim Row = Picker.DataGridView1.Rows.Cast(Of DataGridViewRow).Single(Function(r) CType(r.DataBoundItem, VLY_LOCATIONS_VO1).LOC_CODE = "A-01-02")
                                                            Picker.DataGridView1.ClearSelection()
                                                            Row.Selected = True
                                                            Picker.BtnSelect.PerformClick()
                                                        End Sub,
                                                        Sub() Assert.Empty(Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsSelectLocation"))))
            Using Context As New ContextInbound
                Dim Stored = Context.TIN_PUTAWAY_TASKS.Find(Ids(1))
                ' The putaway stores type RP, code A-01-02 and location id 2, and rack position 2
                ' turns from FR to OC.
                Assert.Equal({"RP", "A-01-02"}, {Stored.PWT_LOCATION_TYPE, Stored.PWT_LOCATION})
                Assert.Equal(2L, Stored.PWT_LOCATION_ID)
                Assert.Equal("OC", Context.TLY_RACK_POSITIONS.Find(2L).RCP_STATE)
            End Using
            Assert.Equal("A-01-02", CStr(GridRows(Screen.CCLDatagridControl1).Single()("PWT_LOCATION")))

            SelectRow(Screen.CCLDatagridControl1, "TSK_ID", Ids(0))
            ' Clearing raises no message, empties the location id and code, and sets rack position
            ' 2 back to FR.
            Assert.Empty(Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsClearLocation")))
            Using Context As New ContextInbound
                Dim Stored = Context.TIN_PUTAWAY_TASKS.Find(Ids(1))
                Assert.Null(Stored.PWT_LOCATION_ID)
                Assert.Null(Stored.PWT_LOCATION)
                Assert.Equal("FR", Context.TLY_RACK_POSITIONS.Find(2L).RCP_STATE)
            End Using
        Finally
            Screen.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheLocationOfATaskInProgressCannotChange()
        Dim Ids = NewTask("PW", "WP")
        Dim Screen = OpenPutawayTasks()
        Try
            Screen.ChkAllStates.Checked = True
            Search(Screen, Screen.CCLDatagridControl1, Screen.TxtTaskId, Ids(0))
            SelectRow(Screen.CCLDatagridControl1, "TSK_ID", Ids(0))
            ' A task in WP gets only the warning when its location is cleared, and no location
            ' picker is left open.
            Assert.Equal({Text("TinPutawayTasksMsgBoxWarning2Alert")}, Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsClearLocation")))
            Assert.Empty(Application.OpenForms.OfType(Of SelectLocationTinPutwayTaskForm))
        Finally
            Screen.Close()
        End Try
    End Sub

    <Fact>
    Public Sub APutawayTaskIsCheckedEnabledAssignedAndCancelled()
        Dim Task = NewTask("PW", "PE")(0)
        Dim Screen = OpenPutawayTasks()
        Try
            Screen.ChkAllStates.Checked = True
            Search(Screen, Screen.CCLDatagridControl1, Screen.TxtTaskId, Task)
            SelectRow(Screen.CCLDatagridControl1, "TSK_ID", Task)
            ' Completing a pending putaway task is refused with the putaway warning, and the state
            ' stays PE.
            Assert.Equal({Text("TinPutawayTasksMsgBoxWarning2Alert")}, Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsCompleteTask")))
            Assert.Equal("PE", StoredTask(Task).TSK_STATE)

            SelectRow(Screen.CCLDatagridControl1, "TSK_ID", Task)
            Assert.Equal({Text("TmtTasksEnableAlert"), Text("TmtTasksEnableSuccess")}, Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsEnabledTask")))
            Assert.Equal("AC", StoredTask(Task).TSK_STATE)

            SelectRow(Screen.CCLDatagridControl1, "TSK_ID", Task)
            Driving(Of AssingTaskForm)(Sub(Dialog)
                                           ' The dialog shows the putaway task type label, and the
                                           ' user is picked on the task-type tab.
                                           Assert.Equal(Text("TmtTaskTypesPWLbl"), Dialog.LblTaskTypeVale.Text)
                                           AssignIn(Dialog, Dialog.TabTaskType, Dialog.DgvByTaskType, "oper1")
                                       End Sub,
                                       Sub() Assert.Equal({Text("AssingTaskAssingConfirmAlert"), String.Format(Text("AssingTaskAssingDoItAndActiveAlert"), Task, "oper1")}, Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsAssingUsers"))))
            ' User oper1 has id 2, and the grid row shows the new user after the assignment.
            Assert.Equal(2L, StoredTask(Task).TSK_USER_ID)
            Assert.Equal("oper1", CStr(GridRows(Screen.CCLDatagridControl1).Single()("USR_NAME")))

            SelectRow(Screen.CCLDatagridControl1, "TSK_ID", Task)
            Assert.Equal({Text("TmtTasksCancelAlert"), Text("TmtTasksCancelSuccess")}, Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, "TlsCancelTask")))
            Assert.Equal("CA", StoredTask(Task).TSK_STATE)
        Finally
            Screen.Close()
        End Try
    End Sub

#End Region

#Region "Work orders and the LPN report"

    <Fact>
    Public Sub WorkOrdersAreFoundBySerialSkuAndStateAndPaged()
        Dim Screen As New QueryInboundWorksTaskForm(SeededSession())
        Screen.Show()
        Try
            Screen.ChkAllStates.Checked = True
            ' With all states checked, serial SN-0001 leads to LPN0000002 alone.
            Dim Rows = Search(Screen, Screen.CCLDatagridControl1, Screen.TxtSerial, "SN-0001")
            Assert.Equal({"LPN0000002"}, Rows.Select(Function(r) CStr(r("LPN_CODE"))))
            Screen.TxtSerial.Text = ""
            Rows = Search(Screen, Screen.CCLDatagridControl1, Screen.TxtSku, "L-400")
            ' Seeded task 2 shows on two rows for L-400, both CO, and every row found has that
            ' SKU.
            Assert.Equal({"2 CO", "2 CO"}, Rows.Where(Function(r) CLng(r("TSK_ID")) = 2).Select(Function(r) r("TSK_ID") & " " & CStr(r("TSK_STATE"))))
            Assert.All(Rows, Sub(r) Assert.Equal("L-400", CStr(r("MAI_SKU"))))

            Screen.ChkAllStates.Checked = False
            ' Unchecking all states leaves only PE rows for the same SKU.
            Assert.All(Search(Screen, Screen.CCLDatagridControl1, Screen.TxtSku, "L-400"), Sub(r) Assert.Equal("PE", CStr(r("TSK_STATE"))))

            Screen.ChkAllStates.Checked = True
            ' An empty SKU filters nothing. With a page of 2 the grid shows two rows, while the
            ' total equals the view's count for owner 1, depot 1.
            Screen.CCLDatagridControl1.CCLPaginacionCantidadRegistros = 2
            Rows = Search(Screen, Screen.CCLDatagridControl1, Screen.TxtSku, "")
            Assert.Equal(2, Rows.Count)
            Using Context As New ContextInbound
                Assert.Equal(CLng(Context.VIB_INBOUNDWORK_TASKS_VO1.Count(Function(t) t.TSK_OWNER_ID = 1 And t.TSK_DEPOT_ID = 1)), Screen.CCLDatagridControl1.CantidadTotalFilasEstimadas)
            End Using
        Finally
            Screen.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheLpnReportListsTheDaysOfTheRangeWithTheirCount()
        Dim Screen As New QueryVinPutwayTaskVO2Form(SeededSession())
        Screen.Show()
        Try
            Screen.DtpDateFrom.Value = Date.Today.AddDays(-30)
            Screen.DtpDateTo.Value = Date.Today
            ' With a page size of 1 only one day row is shown, while the total counts every day
            ' row of the view from 30 days ago on.
            Screen.CCLDatagridControl1.CCLPaginacionCantidadRegistros = 1
            Screen.BtnSearch.PerformClick()
            Dim Expected As List(Of VIN_PUTAWAY_TASKS_VO2)
            Using Context As New ContextInbound
                Dim From = Date.Today.AddDays(-30)
                Expected = Context.VIN_PUTAWAY_TASKS_VO2.Where(Function(v) v.TSK_OWNER_ID = 1 And v.TSK_DEPOT_ID = 1 And v.TSK_DATE >= From).ToList()
            End Using
            Assert.NotEmpty(Expected)
            Assert.Equal(CLng(Expected.Count), Screen.CCLDatagridControl1.CantidadTotalFilasEstimadas)
            Dim Row = GridRows(Screen.CCLDatagridControl1).Single()
            ' The shown row is matched to its day in the view, and its generated and completed
            ' counts must agree with that day.
            Dim Day = Expected.Single(Function(v) v.TSK_DATE = CDate(Row("TSK_DATE")))
            Assert.Equal(Day.TSK_PUTAWAY_TASKS, CDec(Row("TSK_PUTAWAY_TASKS")))
            Assert.Equal(Day.TSK_COMPLETE_TASKS, CDec(Row("TSK_COMPLETE_TASKS")))

            ' A range wholly in the future shows no rows and a total of 0.
            Screen.DtpDateFrom.Value = Date.Today.AddDays(1)
            Screen.DtpDateTo.Value = Date.Today.AddDays(2)
            Screen.BtnSearch.PerformClick()
            Assert.Empty(GridRows(Screen.CCLDatagridControl1))
            Assert.Equal(0L, Screen.CCLDatagridControl1.CantidadTotalFilasEstimadas)
        Finally
            Screen.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheLpnReportCountsLpnsLocatedOnTheirDayApartFromLaterOnes()
        ' Three LPNs generated on a day of their own: one located that day, one the next day, one not yet.
        Dim Day = Date.Today.AddYears(-20)
        Dim Ids = {NewTask("PW", "PE")(0), NewTask("PW", "CO")(0), NewTask("PW", "CO")(0)}
        Using Context As New ContextInbound
            For i = 0 To 2
                Dim Task = Context.TMT_TASKS.Find(Ids(i))
                Task.TSK_CREATED_ON = Day.AddHours(9)
                ' i = 0 leaves the end date empty, i = 1 ends on the same day at 15:00 and i = 2
                ' on the next day. CType(Nothing, Date?) stops If from typing the result as Date,
                ' where Nothing would become the minimum date.
                Task.TSK_END_DATE = If(i = 0, CType(Nothing, Date?), Day.AddDays(i - 1).AddHours(15))
            Next
            Context.SaveChanges()
        End Using
        Dim Screen As New QueryVinPutwayTaskVO2Form(SeededSession())
        Screen.Show()
        Try
            Screen.DtpDateFrom.Value = Day
            Screen.DtpDateTo.Value = Day
            Screen.BtnSearch.PerformClick()
            Dim Row = GridRows(Screen.CCLDatagridControl1).Single()
            ' The day's row counts 3 generated, 1 located that day and 1 located later; the
            ' pending task counts only as generated.
            Assert.Equal({3D, 1D, 1D}, {CDec(Row("TSK_PUTAWAY_TASKS")), CDec(Row("TSK_COMPLETE_TASKS")), CDec(Row("TSK_COMPLETELATER_TASKS"))})
        Finally
            Screen.Close()
            ' The three tasks are marked deleted even when an assert fails.
            Using Context As New ContextInbound
                For Each Id In Ids
                    Context.TMT_TASKS.Find(Id).TSK_DELETED = "Y"
                Next
                Context.SaveChanges()
            End Using
        End Try
    End Sub

#End Region

End Class
