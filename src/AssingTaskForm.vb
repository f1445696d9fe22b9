' Shows one task's owner, depot, id and type and lets the operator pick a user to assign it to,
' from three user grids filled through IServiceInbound. Load fills the labels from the task, then
' starts a background worker whose completion binds empty typed lists and styles the grids; only
' after that is the search button enabled. Searching, by button or Enter, re-queries all three
' grids with the name filter, the connected checkbox and each grid's remembered sort column and
' glyph. Opening ContextMenuStrip1 on a grid stores the selected row in LogInOut, TlsSelect's
' click turns it into oUser and shows its name, and BtnSelected checks that name, asks for
' confirmation and calls SpUserTaskChange.
Imports SWAlmacen.Entities
Imports SWAlmacen.Entities.VO
Imports System.Resources
Imports SWAlmacen.Entities.DTO

Public Class AssingTaskForm
    ''' <summary>
    ''' Supplies the owner and depot ids passed to every search and to the assignment call, and the
    ''' user name recorded with the assignment.
    ''' </summary>
    Private ctx As SWSecure.SecurityContext
    ''' <summary>
    ''' Service used for the owner and depot lookups, the three grid queries and the assignment
    ''' itself.
    ''' </summary>
    Dim ServiceInbound As IServiceInbound = New ServiceInbound
    ''' <summary>
    ''' The task being assigned; its id, owner id and depot id fill the header labels and its id
    ''' goes to SpUserTaskChange, so it must be set before Load runs.
    ''' </summary>
    Private oTasks As TMT_TASKS
    ''' <summary>
    ''' False until RunWorkerCompleted has bound and styled all three grids without an exception.
    ''' </summary>
    Private LoadFlag As Boolean
    ''' <summary>
    ''' User chosen through TlsSelect_Click; BtnSelected_Click reads its USR_ID for the assignment
    ''' and its USR_NAME for the result message.
    ''' </summary>
    Private oUser As TSC_USERS
    ''' <summary>
    ''' Compared with the names of Util.TaskTypes members to pick the localized label, and passed to
    ''' the by-task-type query and to the assignment.
    ''' </summary>
    Private TaskType As String
    'must create a new BackroungWorker Object
    Private WithEvents BackgroundWorker1 As New ComponentModel.BackgroundWorker
    'Column number that is selected in the DataGridview
    Private SelectedColumnIndex As Integer = 0
    'Sort Order (Ascending or Descending)
    Private SortGlyphDirectionTaskType As SortOrder = SortOrder.None
    ''' <summary>
    ''' Sort column index for DgvOnlyTerminal, kept apart from the other grids so each one keeps its
    ''' own sort across searches; starts at column 0.
    ''' </summary>
    Private SelectedColumnIndexOnlyTerminal As Integer = 0
    'Sort Order (Ascending or Descending)
    Private SortGlyphDirectionOnlyTerminal As SortOrder = SortOrder.None
    ''' <summary>
    ''' Sort column index for DgvAllUsersConnected, with the same role as the two index fields
    ''' above.
    ''' </summary>
    Private SelectedColumnIndexConnected As Integer = 0
    'Sort Order (Ascending or Descending)
    Private SortGlyphDirectionConnected As SortOrder = SortOrder.None

    ''' <summary>
    ''' Bound item of the row selected when ContextMenuStrip1 last opened; its run-time type tells
    ''' GetUser which grid and row shape it came from. Stays Nothing until the menu opens on a grid
    ''' that has a selected row.
    ''' </summary>
    Private LogInOut As Object = Nothing

    ''' <summary>
    ''' Only stores its arguments and sets captions; no data is fetched until Load. TaskType is
    ''' expected as the string name of a Util.TaskTypes member.
    ''' </summary>
    Public Sub New(ByRef _ctx As SWSecure.SecurityContext, _o As TMT_TASKS, TaskType As String)
        InitializeComponent()
        Me.ctx = _ctx
        oTasks = _o
        SetResources()
        Me.TaskType = TaskType
        LoadFlag = False
    End Sub
    ''' <summary>
    ''' Opens the language resource file once and sets every fixed caption. LblPathMenu gets the raw
    ''' pattern here and is overwritten with the formatted task type text in LoadValuesForm.
    ''' </summary>
    Private Sub SetResources()
        Using Resource As New ResXResourceSet(My.Resources.langFile)
            Me.Text = Resource.GetString("AssingTaskFrmLbl")
            LblTitle.Text = Resource.GetString("AssingTaskFrmLbl")
            BtnClose.Text = Resource.GetString("AppCloseBtn")
            BtnSearch.Text = Resource.GetString("AppSearchBtn")
            BtnSelected.Text = Resource.GetString("AppAssingTaskBtn")
            GrpTask.Text = Resource.GetString("AssingTaskTaskGrp")
            LblOwner.Text = Resource.GetString("AssingTaskTaskOwnerLbl")
            LblDepot.Text = Resource.GetString("AssingTaskDepotLbl")
            LblId.Text = Resource.GetString("AssingTaskIdLbl")
            LblTaskType.Text = Resource.GetString("AssingTaskTaskTypeLbl")
            GrpUsers.Text = Resource.GetString("AssingTaskUsersGrp")
            LblUser.Text = Resource.GetString("AssingTaskUserLbl")
            ChkOnlyConnected.Text = Resource.GetString("AssingTaskOnlyConnectedLbl")
            ChkAll.Text = Resource.GetString("AssingTaskAllLbl")
            TabTaskType.Text = Resource.GetString("AssingTaskTabTaskTypeLbl")
            TabTerminal.Text = Resource.GetString("AssingTaskTabTaskTerminalLbl")
            TabUsers.Text = Resource.GetString("AssingTaskTabTaskUsersLbl")
            GrpAssignTask.Text = Resource.GetString("AssingTaskAssingGrp")
            ChkActiveTasks.Text = Resource.GetString("AssingTaskActiveTasksLbl")
            LblAssingUser.Text = Resource.GetString("AssingTaskAssingUserSelectedLbl")
            LblAssingTaskType.Text = Resource.GetString("AssingTaskTaskTypeSelectedLbl")
            LblPathMenu.Text = Resource.GetString("AssingTaskPathMenuLbl")
            TlsSelect.Text = Resource.GetString("AssingTaskTlsSelectedLbl")
        End Using
    End Sub
    Private Sub ApplyCustomStyleDG1()
        For Each col As DataGridViewColumn In DgvByTaskType.Columns
            col.Visible = False
        Next
        DgvByTaskType.ReadOnly = True
        DgvByTaskType.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using Resource As New ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DgvByTaskType, "USR_NAME", Resource.GetString("ManageTaskByProcessUserLbl"), 120, 1, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvByTaskType, "TTT_NAME", Resource.GetString("ManageTaskByProcessTaskTypeLbl"), 120, 2, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvByTaskType, "QTY_TASKS", Resource.GetString("ManageTaskByProcessQtyTasksLbl"), 80, 3, True, Nothing)
            'Customize Status icon column
            Dim IMG1 As New DataGridViewImageColumn
            IMG1.HeaderText = Resource.GetString("ManageTaskByProcessStatusLbl")
            IMG1.Name = "LOG_LOG_TYPE_IMG"
            IMG1.Width = 100
            IMG1.DisplayIndex = 4
            ' Removing an existing image column before adding the new one keeps exactly one per
            ' grid when styling runs again after each search; since it is added after the hiding
            ' loop, it is not hidden.
            If DgvByTaskType.Columns.Contains(IMG1.Name) Then DgvByTaskType.Columns.Remove(IMG1.Name)
            DgvByTaskType.Columns.Add(IMG1)

        End Using
    End Sub
    ''' <summary>
    ''' Same pattern as ApplyCustomStyleDG1 for the terminal grid, with only USR_NAME and
    ''' TOTAL_QTY_TASKS listed and the image column at display position 3.
    ''' </summary>
    Private Sub ApplyCustomStyleDG2()
        For Each col As DataGridViewColumn In DgvOnlyTerminal.Columns
            col.Visible = False
        Next
        DgvOnlyTerminal.ReadOnly = True
        DgvOnlyTerminal.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using Resource As New ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DgvOnlyTerminal, "USR_NAME", Resource.GetString("ManageTaskByProcessUserLbl"), 120, 1, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvOnlyTerminal, "TOTAL_QTY_TASKS", Resource.GetString("ManageTaskByProcessQtyTasksLbl"), 120, 2, True, Nothing)
            'Customize Status icon column
            Dim IMG1 As New DataGridViewImageColumn
            IMG1.HeaderText = Resource.GetString("ManageTaskByProcessStatusLbl")
            IMG1.Name = "LOG_LOG_TYPE_IMG"
            IMG1.Width = 100
            IMG1.DisplayIndex = 3
            If DgvOnlyTerminal.Columns.Contains(IMG1.Name) Then DgvOnlyTerminal.Columns.Remove(IMG1.Name)
            DgvOnlyTerminal.Columns.Add(IMG1)

        End Using
    End Sub
    ''' <summary>
    ''' Same pattern for the all-users grid, listing USR_NAME, USR_DESCRIPTION and QTY_TASKS, with
    ''' the image column at display position 6.
    ''' </summary>
    Private Sub ApplyCustomStyleDG3()
        For Each col As DataGridViewColumn In DgvAllUsersConnected.Columns
            col.Visible = False
        Next
        DgvAllUsersConnected.ReadOnly = True
        DgvAllUsersConnected.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using Resource As New ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DgvAllUsersConnected, "USR_NAME", Resource.GetString("ManageTaskByProcessUserLbl"), 120, 1, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvAllUsersConnected, "USR_DESCRIPTION", Resource.GetString("ManageTaskByProcessUesrDescriptionLbl"), 120, 2, True, Nothing)
            Util.ApplyCustomStyleDColumn(DgvAllUsersConnected, "QTY_TASKS", Resource.GetString("ManageTaskByProcessQtyTasksLbl"), 80, 3, True, Nothing)
            'Customize Status icon column
            Dim IMG1 As New DataGridViewImageColumn
            IMG1.HeaderText = Resource.GetString("ManageTaskByProcessStatusLbl")
            IMG1.Name = "LOG_LOG_TYPE_IMG"
            IMG1.Width = 100
            IMG1.DisplayIndex = 6
            If DgvAllUsersConnected.Columns.Contains(IMG1.Name) Then DgvAllUsersConnected.Columns.Remove(IMG1.Name)
            DgvAllUsersConnected.Columns.Add(IMG1)

        End Using
    End Sub
    ''' <summary>
    ''' RunWorkerAsync throws when the worker is already running, so the IsBusy check turns a second
    ''' call into a no-op.
    ''' </summary>
    Public Sub StartWorker1()
        'are we busy
        If BackgroundWorker1.IsBusy = True Then

            Exit Sub
        End If
        'let's begin
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The Finally block restores the cursor and enables BtnSearch, both set by Load, whether
    ''' binding succeeded or not; an exception here only reaches the debug output and is not shown
    ''' to the user.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        Try
            ' Binding empty typed lists makes each grid generate its columns from the row type's
            ' properties. The style routines need those columns to exist. DoWork does nothing, so
            ' this handler is effectively the load step. Mono binds a grid again when its handle is
            ' made (a hidden tab's grid, when the tab first shows), so the handles are made first.
            Dim GridHandles = {DgvByTaskType.Handle, DgvOnlyTerminal.Handle, DgvAllUsersConnected.Handle}
            DgvByTaskType.DataSource = New List(Of VRP_TMCONNECTED_USERS_VO2)
            ' Styling must follow the DataSource assignment, here and after each search. Each
            ' ApplyCustomStyleDG call hides every generated column and replaces the image column.
            ApplyCustomStyleDG1()
            DgvOnlyTerminal.DataSource = New List(Of VRP_TMCONNECTED_USERS_VO3)
            ApplyCustomStyleDG2()
            DgvAllUsersConnected.DataSource = New List(Of VRP_CONNECTED_USERS_VO2)
            ApplyCustomStyleDG3()
            ' Set only after all three bindings and styling calls returned without error.
            LoadFlag = True
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.Message)

        Finally
            Me.Cursor = Cursors.Default
            BtnSearch.Enabled = True
        End Try

    End Sub


    ''' <summary>
    ''' Fills the header labels from oTasks, looking up the owner and depot names by their ids
    ''' through the service, then maps TaskType to its localized name for four labels.
    ''' </summary>
    Private Sub LoadValuesForm()
        Dim TskTypeStr As String
        Dim oDepot As TMT_DEPOTS

        Dim oOwner As TMT_OWNERS
        Try
            LblProcessIdValue.Text = oTasks.TSK_ID
            oOwner = ServiceInbound.TmtOwnersGetById(oTasks.TSK_OWNER_ID)
            LblOwnerValue.Text = oOwner.OWN_NAME

            oDepot = ServiceInbound.TmtDepotById(oTasks.TSK_DEPOT_ID)
            LblDepotValue.Text = oDepot.DPT_NAME
            TskTypeStr = String.Empty
            Using resource As New ResXResourceSet(My.Resources.langFile)
                ' Each case compares with an enum member's name, so TaskType "PK" matches
                ' Util.TaskTypes.PK.ToString; a value matching no case leaves TskTypeStr empty and
                ' the task type labels blank.
                Select Case TaskType

                    Case Util.TaskTypes.IB.ToString
                        TskTypeStr = resource.GetString("TmtTaskTypesIBLbl")

                    Case Util.TaskTypes.PW.ToString
                        TskTypeStr = resource.GetString("TmtTaskTypesPWLbl")

                    Case Util.TaskTypes.PK.ToString
                        TskTypeStr = resource.GetString("TmtTaskTypesPKLbl")

                    Case Util.TaskTypes.PC.ToString
                        TskTypeStr = resource.GetString("TmtTaskTypesPCLbl")

                    Case Util.TaskTypes.PZ.ToString
                        TskTypeStr = resource.GetString("TmtTaskTypesPZLbl")

                    Case Util.TaskTypes.OB.ToString
                        TskTypeStr = resource.GetString("TmtTaskTypesOBLbl")
                End Select
                LblTaskTypeVale.Text = TskTypeStr
                ChkTaskType.Text = TskTypeStr
                LblTaskTypeSelected.Text = TskTypeStr
                ' The task type name fills the {0} placeholder of the path pattern, if the pattern
                ' holds one.
                LblPathMenu.Text = String.Format(resource.GetString("AssingTaskPathMenuLbl"), TskTypeStr)
            End Using
        Catch ex As Exception
            ' Load set the wait cursor, and this exception leaves Load before StartWorker1, so
            ' RunWorkerCompleted never resets it; it is reset here before rethrowing.
            Me.Cursor = Cursors.Default
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' BtnSearch is disabled before the worker starts, so no search can index grid columns before
    ''' RunWorkerCompleted has created them; the labels are filled first, on the UI thread.
    ''' </summary>
    Private Sub AssingTaskForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False

            LoadValuesForm()
            'Retrieve data from server(Throw Async Thread)
            StartWorker1()
            TxtUser.Focus()
        Catch ex As Exception
            Throw ex
        End Try


    End Sub
    ''' <summary>
    ''' Re-queries the by-task-type grid with the current filter and sort, restyles it, restores the
    ''' header glyph and sets each row's status image. Needs the grid's columns to exist, since it
    ''' indexes Columns by SelectedColumnIndex; errors rethrow to Search or SortDatagridView1, which
    ''' show them.
    ''' </summary>
    Private Sub SearchDgvByTask()
        Dim SearchText As String
        Dim ChReceived As String
        Dim SortDirection As String
        Try
            SearchText = Nothing
            ' In VB a string compared with Nothing is compared as an empty string, so an empty box
            ' leaves SearchText as Nothing instead of an empty string.
            If TxtUser.Text <> Nothing Then
                SearchText = TxtUser.Text
            End If
            ChReceived = ""
            ' The connected checkbox becomes the filter code "I"; unchecked sends an empty string.
            If ChkOnlyConnected.Checked = True Then
                ChReceived = "I"
            End If
            'Set sort direction
            SortGlyphDirectionTaskType = DgvByTaskType.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection
            ' The sort argument is the column name followed by a direction word. Example: column
            ' USR_NAME with an Ascending glyph gives "USR_NAME Ascending"; a None or Descending
            ' glyph gives "USR_NAME Descending".
            SortDirection = DgvByTaskType.Columns(SelectedColumnIndex).Name
            ' The image column has no matching field in the query, so sorting on it is sent as the
            ' LOG_LOG_TYPE field behind it.
            If SortDirection = "LOG_LOG_TYPE_IMG" Then
                SortDirection = "LOG_LOG_TYPE"
            End If
            If DgvByTaskType.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                SortDirection = SortDirection & " " & SortOrder.Ascending.ToString()
            Else
                SortDirection = SortDirection & " " & SortOrder.Descending.ToString()
            End If

            ' Only this query also passes ChkAll.Checked and TaskType; the other two grids are
            ' filtered by owner, depot, name and the connected code alone.
            DgvByTaskType.DataSource = ServiceInbound.TscUsersGetByTaskType(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, _
                                                                            SortDirection, SearchText, ChReceived, ChkAll.Checked, TaskType)
            ApplyCustomStyleDG1()
            'Keep Sort direction
            DgvByTaskType.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirectionTaskType
            ' Images are set after styling, because styling replaces the image column and would
            ' drop them. A row whose hidden LOG_LOG_TYPE equals "I" gets image 0 of ImageList2,
            ' any other value gets image 1.
            For i = 0 To DgvByTaskType.Rows.Count - 1
                If DgvByTaskType.Rows(i).Cells("LOG_LOG_TYPE").Value = "I" Then
                    DgvByTaskType.Rows(i).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(0)
                Else
                    DgvByTaskType.Rows(i).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(1)
                End If
            Next

            Using Resource As New ResXResourceSet(My.Resources.langFile)
                ' Shows the localized prefix followed by the row count, for example the prefix
                ' then 12.
                TlsDgvTaskType.Text = Resource.GetString("AppRowCountLbl") & DgvByTaskType.RowCount
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as SearchDgvByTask for the terminal grid, using its own sort index and glyph
    ''' fields and a query without the ChkAll and task type arguments.
    ''' </summary>
    Private Sub SearchDgvOnlyTerminal()
        Dim SearchText As String
        Dim ChReceived As String
        Dim SortDirection As String
        Try
            SearchText = Nothing
            If TxtUser.Text <> Nothing Then
                SearchText = TxtUser.Text
            End If
            ChReceived = ""
            If ChkOnlyConnected.Checked = True Then
                ChReceived = "I"
            End If
            'Set sort direction
            SortGlyphDirectionOnlyTerminal = DgvOnlyTerminal.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection
            SortDirection = DgvOnlyTerminal.Columns(SelectedColumnIndexOnlyTerminal).Name
            If SortDirection = "LOG_LOG_TYPE_IMG" Then
                SortDirection = "LOG_LOG_TYPE"
            End If
            If DgvOnlyTerminal.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                SortDirection = SortDirection & " " & SortOrder.Ascending.ToString()
            Else
                SortDirection = SortDirection & " " & SortOrder.Descending.ToString()
            End If

            DgvOnlyTerminal.DataSource = ServiceInbound.VrpTmConnectedUsersVo3GetOnlyTerminalDt(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, _
                                                                            SortDirection, SearchText, ChReceived)
            ApplyCustomStyleDG2()
            'Keep Sort direction
            DgvOnlyTerminal.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = SortGlyphDirectionOnlyTerminal
            ' As in the other grids, status images must be filled after ApplyCustomStyleDG2 has
            ' replaced the image column.
            For i = 0 To DgvOnlyTerminal.Rows.Count - 1
                If DgvOnlyTerminal.Rows(i).Cells("LOG_LOG_TYPE").Value = "I" Then
                    DgvOnlyTerminal.Rows(i).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(0)
                Else
                    DgvOnlyTerminal.Rows(i).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(1)
                End If
            Next

            Using Resource As New ResXResourceSet(My.Resources.langFile)
                TlsDgvOnlyTerminal.Text = Resource.GetString("AppRowCountLbl") & DgvOnlyTerminal.RowCount
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Same steps again for the all-users grid, with its own sort fields; its query takes the same
    ''' arguments as the terminal grid's.
    ''' </summary>
    Private Sub SearchDgvAllUserConnnected()
        Dim SearchText As String
        Dim ChReceived As String
        Dim SortDirection As String
        Try
            SearchText = Nothing
            If TxtUser.Text <> Nothing Then
                SearchText = TxtUser.Text
            End If
            ChReceived = ""
            If ChkOnlyConnected.Checked = True Then
                ChReceived = "I"
            End If
            'Set sort direction
            SortGlyphDirectionConnected = DgvAllUsersConnected.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection
            SortDirection = DgvAllUsersConnected.Columns(SelectedColumnIndexConnected).Name
            If SortDirection = "LOG_LOG_TYPE_IMG" Then
                SortDirection = "LOG_LOG_TYPE"
            End If
            If DgvAllUsersConnected.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                SortDirection = SortDirection & " " & SortOrder.Ascending.ToString()
            Else
                SortDirection = SortDirection & " " & SortOrder.Descending.ToString()
            End If

            DgvAllUsersConnected.DataSource = ServiceInbound.VrpConnectedUsersVo2GetAllUsers(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, _
                                                                            SortDirection, SearchText, ChReceived)
            ApplyCustomStyleDG3()
            'Keep Sort direction
            DgvAllUsersConnected.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = SortGlyphDirectionConnected
            For i = 0 To DgvAllUsersConnected.Rows.Count - 1
                If DgvAllUsersConnected.Rows(i).Cells("LOG_LOG_TYPE").Value = "I" Then
                    DgvAllUsersConnected.Rows(i).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(0)
                Else
                    DgvAllUsersConnected.Rows(i).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(1)
                End If
            Next

            Using Resource As New ResXResourceSet(My.Resources.langFile)
                TlsDgvUsersConnected.Text = Resource.GetString("AppRowCountLbl") & DgvAllUsersConnected.RowCount
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes the three grids in order; an exception from any of them skips the grids after it
    ''' and is shown in a message box, and the Finally block always restores the cursor and
    ''' re-enables BtnSearch.
    ''' </summary>
    Private Sub Search(Initialize As Boolean)
        Try
            Me.Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False

            SearchDgvByTask()
            SearchDgvOnlyTerminal()
            SearchDgvAllUserConnnected()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
            BtnSearch.Enabled = True
        End Try


    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search(True)
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Handles a header click on any of the three grids, picked by the grid's Name: stores the
    ''' clicked column in that grid's own index field, flips its header glyph and re-queries only
    ''' that grid. The flip turns Ascending into Descending and anything else, including the initial
    ''' None, into Ascending, so the first click on a column sorts ascending.
    ''' </summary>
    Private Sub SortDatagridView1(ByRef DGV As DataGridView, sender As Object, e As DataGridViewCellMouseEventArgs)
        Try
            If DGV.Name = "DgvByTaskType" Then
                SelectedColumnIndex = e.ColumnIndex

                ' The image column is display only, so the click is moved to the hidden
                ' LOG_LOG_TYPE column: its index is stored and its glyph flipped, and the search
                ' then sorts by that field.
                If DGV.Columns(SelectedColumnIndex).Name = "LOG_LOG_TYPE_IMG" Then
                    'Get set index of LOG_LOG_TYPE column
                    SelectedColumnIndex = DGV.Columns("LOG_LOG_TYPE").Index
                    DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                Else
                    'Call once to toggle, again to reset...
                    DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                End If
                SearchDgvByTask()

            End If
            If DGV.Name = "DgvOnlyTerminal" Then
                SelectedColumnIndexOnlyTerminal = e.ColumnIndex

                If DGV.Columns(SelectedColumnIndexOnlyTerminal).Name = "LOG_LOG_TYPE_IMG" Then
                    'Get set index of LOG_LOG_TYPE column
                    SelectedColumnIndexOnlyTerminal = DGV.Columns("LOG_LOG_TYPE").Index
                    DGV.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                Else
                    'Call once to toggle, again to reset...
                    DGV.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                End If
                SearchDgvOnlyTerminal()

            End If
            If DGV.Name = "DgvAllUsersConnected" Then
                SelectedColumnIndexConnected = e.ColumnIndex

                If DGV.Columns(SelectedColumnIndexConnected).Name = "LOG_LOG_TYPE_IMG" Then
                    'Get set index of LOG_LOG_TYPE column
                    SelectedColumnIndexConnected = DGV.Columns("LOG_LOG_TYPE").Index
                    DGV.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                Else
                    'Call once to toggle, again to reset...
                    DGV.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                End If
                SearchDgvAllUserConnnected()

            End If
        Catch ex As Exception
            ' Errors from the re-query also arrive here, shown with an "Error, " prefix.
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub
    ''' <summary>
    ''' Each header-click handler passes its own grid, so SortDatagridView1's name check takes the
    ''' matching branch.
    ''' </summary>
    Private Sub DgvByTaskType_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvByTaskType.ColumnHeaderMouseClick
        SortDatagridView1(DgvByTaskType, sender, e)
    End Sub
    Private Sub DgvOnlyTerminal_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvOnlyTerminal.ColumnHeaderMouseClick
        SortDatagridView1(DgvOnlyTerminal, sender, e)
    End Sub
    Private Sub DgvAllUsersConnected_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvAllUsersConnected.ColumnHeaderMouseClick
        SortDatagridView1(DgvAllUsersConnected, sender, e)

    End Sub
    ''' <summary>
    ''' The only check is that a user has been picked, and LblUserSelected is filled only by
    ''' TlsSelect_Click. A failed check appends its message and a line feed to msg, and one box
    ''' shows them all.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim IsValid As Boolean
        Dim msg As String
        Try
            IsValid = True
            msg = ""
            Using Resource As New ResXResourceSet(My.Resources.langFile)
                If LblUserSelected.Text = "" Then
                    msg = msg & Resource.GetString("AssingTaskUserSelectedAlert") & vbLf
                    IsValid = False
                End If

                If Not IsValid Then
                    MessageBox.Show(msg, Resource.GetString("AssingTaskMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using
            Return IsValid
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Assigns the task to oUser only after ValidateForm passes and the user answers Yes to the
    ''' confirmation.
    ''' </summary>
    Private Sub BtnSelected_Click(sender As Object, e As EventArgs) Handles BtnSelected.Click
        Try

            If ValidateForm() Then
                Using Resource As New ResXResourceSet(My.Resources.langFile)
                    If MessageBox.Show(Resource.GetString("AssingTaskAssingConfirmAlert"), Resource.GetString("AssingTaskAssinMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        Dim TmpStr, SendMsg As String
                        Me.Cursor = Cursors.WaitCursor
                        ' ChkActiveTasks becomes "Y" or "N" for SpUserTaskChange, and also picks
                        ' which of the two result messages is shown.
                        TmpStr = "N"
                        If ChkActiveTasks.Checked Then
                            TmpStr = "Y"
                        End If
                        ' Sends owner, depot, task id, task type, the Y/N flag, the chosen user's
                        ' id and the logged-in user name. If it throws, the catch shows the
                        ' message and the form stays open.
                        ServiceInbound.SpUserTaskChange(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, oTasks.TSK_ID, TaskType, TmpStr, oUser.USR_ID, ctx.UserName)
                        If ChkActiveTasks.Checked Then
                            SendMsg = String.Format(Resource.GetString("AssingTaskAssingDoItAndActiveAlert"), oTasks.TSK_ID, oUser.USR_NAME)
                        Else
                            SendMsg = String.Format(Resource.GetString("AssingTaskAssingDoItAlert"), oTasks.TSK_ID, oUser.USR_NAME)
                        End If
                        MessageBox.Show(SendMsg, Resource.GetString("TinPackingSlipMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' If the form was shown with ShowDialog, this OK result is what the caller
                        ' gets back; BtnClose closes without setting it.
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                End Using
            End If

        Catch oEx As Exception
            MessageBox.Show(oEx.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Builds a TSC_USERS holding only USR_ID and USR_NAME from the row captured in LogInOut,
    ''' choosing the branch by its run-time type. The typed-row branches read the grid's currently
    ''' selected row again instead of LogInOut itself, while the DataRowView branch reads the
    ''' captured row by column name. Returns Nothing when the needed grid has no selected row or
    ''' LogInOut is Nothing or of another type.
    ''' </summary>
    Private Function GetUser(sender As Object) As TSC_USERS
        ' Cleared first, so every path that returns Nothing also leaves the field empty.
        oUser = Nothing
        If TypeOf LogInOut Is VRP_TMCONNECTED_USERS_VO2 Then
            If DgvByTaskType.SelectedRows.Count = 0 Then
                Return Nothing
            End If

            Dim otmp As VRP_TMCONNECTED_USERS_VO2 = DgvByTaskType.SelectedRows(0).DataBoundItem
            oUser = New TSC_USERS
            oUser.USR_ID = otmp.USR_ID
            oUser.USR_NAME = otmp.USR_NAME

        ElseIf TypeOf LogInOut Is VRP_TMCONNECTED_USERS_VO3 Then
            If DgvOnlyTerminal.SelectedRows.Count = 0 Then
                Return Nothing
            End If

            Dim otmp As VRP_TMCONNECTED_USERS_VO3 = DgvOnlyTerminal.SelectedRows(0).DataBoundItem
            oUser = New TSC_USERS
            oUser.USR_ID = otmp.USR_ID
            oUser.USR_NAME = otmp.USR_NAME

        ElseIf TypeOf LogInOut Is DataRowView Then
            ' After a search the terminal grid is bound to a DataTable, so its rows are DataRowViews.
            oUser = New TSC_USERS With {.USR_ID = LogInOut("USR_ID"), .USR_NAME = LogInOut("USR_NAME")}

        ElseIf TypeOf LogInOut Is VRP_CONNECTED_USERS_VO2 Then
            If DgvAllUsersConnected.SelectedRows.Count = 0 Then
                Return Nothing
            End If

            Dim otmp As VRP_CONNECTED_USERS_VO2 = DgvAllUsersConnected.SelectedRows(0).DataBoundItem
            oUser = New TSC_USERS
            oUser.USR_ID = otmp.USR_ID
            oUser.USR_NAME = otmp.USR_NAME

        Else
            Return Nothing
        End If
        Return oUser
    End Function

    ''' <summary>
    ''' Turns the captured row into oUser and shows its name in LblUserSelected, which ValidateForm
    ''' requires before an assignment can run.
    ''' </summary>
    Private Sub TlsSelect_Click(sender As Object, e As EventArgs) Handles TlsSelect.Click
        Try
            oUser = GetUser(sender)
            If oUser IsNot Nothing Then
                Using rs As New ResXResourceSet(My.Resources.langFile)
                    Me.Cursor = Cursors.WaitCursor
                    LblUserSelected.Text = oUser.USR_NAME
                    Me.Cursor = Cursors.Default
                End Using
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the user box runs the same search as the button, but only while BtnSearch is
    ''' enabled, so not before load has created the grid columns.
    ''' </summary>
    Private Sub TxtUser_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtUser.KeyUp
        If e.KeyValue = Keys.Enter AndAlso BtnSearch.Enabled Then
            Search(True)
        End If
    End Sub

    ''' <summary>
    ''' Runs before ContextMenuStrip1 shows: finds the grid it was opened on through SourceControl,
    ''' cancels the menu when that grid has no selected row, and otherwise stores the selected row's
    ''' bound item in LogInOut for GetUser. A source with any other Name leaves LogInOut unchanged.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        Dim CMnu As ContextMenuStrip = sender
        Dim DGV As DataGridView = CMnu.SourceControl

        Select Case DGV.Name
            Case "DgvByTaskType"
                If DgvByTaskType.SelectedRows.Count = 0 Then
                    e.Cancel = True
                    Exit Sub
                End If
                LogInOut = DgvByTaskType.Rows(DgvByTaskType.SelectedRows(0).Index).DataBoundItem
            Case "DgvOnlyTerminal"
                If DgvOnlyTerminal.SelectedRows.Count = 0 Then
                    e.Cancel = True
                    Exit Sub
                End If
                LogInOut = DgvOnlyTerminal.Rows(DgvOnlyTerminal.SelectedRows(0).Index).DataBoundItem

            Case "DgvAllUsersConnected"
                If DgvAllUsersConnected.SelectedRows.Count = 0 Then
                    e.Cancel = True
                    Exit Sub
                End If

                LogInOut = DgvAllUsersConnected.Rows(DgvAllUsersConnected.SelectedRows(0).Index).DataBoundItem

        End Select

    End Sub
End Class
