''' <summary>
''' Putaway task query screen. It filters by task, user, LPN, SKU, location, packing slip, order and
''' state, pages through results, and applies task actions from the grid's row menu.
''' </summary>
Public Class QueryTinPutawayTasksForm_Mod
    Implements CCLControls.CCLIDatagridControl

    ''' <summary>
    ''' Free and reserved states of a rack position (TLY_LOCATION_STATES codes).
    ''' </summary>
    Private Const FreeState As String = "FR"
    Private Const ReservedState As String = "OC"
    ''' <summary>
    ''' Type code compared with a location's LOC_TYPE. SetLocation changes a rack-position state
    ''' only for locations of this type. Every other location type is stored on the task with no
    ''' state change.
    ''' </summary>
    Private Const RackPositionType As String = "RP"

    ''' <summary>
    ''' Set once by the constructor. It supplies the owner id, depot id and user name that every
    ''' service call on this screen sends.
    ''' </summary>
    Private ctx As SWSecure.SecurityContext
    ''' <summary>
    ''' Each form instance creates its own service object and uses it for all queries and updates.
    ''' </summary>
    Private ServiceInbound As IServiceInbound = New ServiceInbound

    ''' <summary>
    ''' InitializeComponent must run before SetResources, because SetResources writes text into the
    ''' controls that InitializeComponent creates.
    ''' </summary>
    Public Sub New(ByRef _ctx As SWSecure.SecurityContext)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub

    ''' <summary>
    ''' Fills every caption from the language resource file. A key missing from that file gives
    ''' Nothing, so the control shows no text. The search group reuses the search button's key.
    ''' </summary>
    Private Sub SetResources()
        Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = Rs.GetString("TinPutawayTaskFrmLbl")
            LblTitle.Text = Rs.GetString("TinPutawayTasksTitleQueryLbl")
            BtnSearch.Text = Rs.GetString("AppSearchBtn")
            GrpSearch.Text = Rs.GetString("AppSearchBtn")

            LblTaskId.Text = Rs.GetString("TinPutawayTasksIdLbl")
            LblUser.Text = Rs.GetString("TinPutawayTasksUserLbl")
            LblLpnCode.Text = Rs.GetString("TinPutawayTasksLpnCodeLbl")
            LblSku.Text = Rs.GetString("TinPutawayTasksSkuLbl")
            LblLocationType.Text = Rs.GetString("TinPutawayTasksLocationLbl")
            LblLocationCode.Text = Rs.GetString("TlyLocationCodeLbl")
            LblPackingSlip.Text = Rs.GetString("TibInboundTasksPackingSlipLbl")
            LblOrder.Text = Rs.GetString("AppIboOrderLbl")

            GrpStates.Text = Rs.GetString("TinPutawayTasksStateLbl")
            ChkAllStates.Text = Rs.GetString("TinPutawayTasksAllStatesLbl")
            ChkPending.Text = Rs.GetString("TinPutawayTasksPendingStateLbl")
            ChkActive.Text = Rs.GetString("TinPutawayTasksActiveStateLbl")
            ChkPaused.Text = Rs.GetString("TinPutawayTasksPausedStateLbl")
            ChkWorkInProcess.Text = Rs.GetString("TinPutawayTasksWIPStateLbl")
            ChkCompleted.Text = Rs.GetString("TinPutawayTasksCompleteStateLbl")
            ChkCanceled.Text = Rs.GetString("TinPutawayTasksCanceledStateLbl")

            LblPathMenu.Text = Rs.GetString("TinPutawayTasksPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Hides the grid's add, edit and delete buttons, so rows change only through the row menu. It
    ''' also binds the location-type combo, which shows LCT_DESCRIPTION and returns LCT_CODE as
    ''' SelectedValue.
    ''' </summary>
    Private Sub LoadValuesForm()
        CCLDatagridControl1.CCLBotonAgregar.Visible = False
        CCLDatagridControl1.CCLBotonEditar.Visible = False
        CCLDatagridControl1.CCLBotonEliminar.Visible = False
        CmbLocationType.DataSource = ServiceInbound.TlyLocationTypesGetCList().ToArray
        CmbLocationType.DisplayMember = "LCT_DESCRIPTION"
        CmbLocationType.ValueMember = "LCT_CODE"
        ' Selects the first entry. LoadDatos drops the location-type filter only when the selected
        ' value equals Util.DropDownListFirstValue()(1).
        CmbLocationType.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Runs the setup steps in order. An exception in one step skips the steps after it and shows
    ''' its message. Load does not call LoadDatos, and the cursor lands in the task-id box whether
    ''' setup failed or not.
    ''' </summary>
    Private Sub QueryTinPutawayTasksForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call LoadValuesForm()
            Call LoadColumnas()
            Call LoadDetalleColumnasTipoComboBox()
            Call LoadBotonesPersonalizados()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            TxtTaskId.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' The first argument of each item is the key that CCLClickBotonesMenuItems switches on. A key
    ''' changed here must also change in the matching Case there. A failure here is only written to
    ''' debug output, so the menu may open with fewer items.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLControls.CCLIDatagridControl.LoadBotonesPersonalizados
        Try
            CCLDatagridControl1.AgregarItemMenu("TlsSelectLocation", Util.GetResxMessage("TinPutawayTasksSelectLocationLbl"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("TlsClearLocation", Util.GetResxMessage("TinPutawayTasksClearLocationLbl"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("TlsAssingUsers", Util.GetResxMessage("TmtAssingUserLbl"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("TlsEnabledTask", Util.GetResxMessage("TmtTasksEnabledLbl"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("TlsCompleteTask", Util.GetResxMessage("TmtTasksCompleteLbl"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("TlsCancelTask", Util.GetResxMessage("TmtTasksCancelLbl"), Nothing, False)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The menu handlers read rows by these column names (TSK_STATE, PWT_ID, PWT_LOCATION_ID,
    ''' PWT_LOCATION_TYPE, TSK_ID, TSK_OWNER_ID, TSK_DEPOT_ID). Renaming a column here breaks those
    ''' lookups.
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLControls.CCLIDatagridControl.LoadColumnas
        Try
            AddColumn(CCLDatagridControl1, "TSK_ID", Util.GetResxMessage("TinPutawayTasksIdLbl"), GetType(Long), True, 80)
            AddColumn(CCLDatagridControl1, "LPN_CODE", Util.GetResxMessage("TinPutawayTasksLpnCodeLbl"), GetType(String), True, 120)
            AddColumn(CCLDatagridControl1, "PWT_LOCATION_TYPE", Util.GetResxMessage("TinPutawayTasksLocationLbl"), GetType(String), True, 80)
            AddColumn(CCLDatagridControl1, "PWT_LOCATION", Util.GetResxMessage("TlyLocationCodeLbl"), GetType(String), True, 120)
            AddColumn(CCLDatagridControl1, "PWT_PACKINGSLIP_ID", Util.GetResxMessage("TibInboundTasksPackingSlipLbl"), GetType(Long), True, 80)
            AddColumn(CCLDatagridControl1, "IBO_ORDER", Util.GetResxMessage("AppIboOrderLbl"), GetType(String), True, 100)
            AddColumn(CCLDatagridControl1, "TTT_NAME", Util.GetResxMessage("TibInboundTasksNameLbl"), GetType(String), True, 100)
            AddColumn(CCLDatagridControl1, "USR_NAME", Util.GetResxMessage("TinPutawayTasksUserLbl"), GetType(String), True, 80)
            AddColumn(CCLDatagridControl1, "TSK_PRIORITY", Util.GetResxMessage("TibInboundTasksPriorityLbl"), GetType(Long), True, 60)
            AddColumn(CCLDatagridControl1, "TSK_ENABLED_DATE", Util.GetResxMessage("TibInboundTasksEnabledDateLbl"), GetType(String), True, 120)
            AddColumn(CCLDatagridControl1, "TSK_ELAPSED_TIME", Util.GetResxMessage("TibInboundTasksElapsedTimeLbl"), GetType(String), True, 80)
            AddColumn(CCLDatagridControl1, "TSK_STATE", Util.GetResxMessage("TinPutawayTasksStateLbl"), GetType(String), True, 60)
            AddColumn(CCLDatagridControl1, "TSK_CREATED_BY", Util.GetResxMessage("AudCreatedByLbl"), GetType(String), True, 80)
            AddColumn(CCLDatagridControl1, "TSK_CREATED_ON", Util.GetResxMessage("AudCreatedOnLbl"), GetType(String), True, 120)
            AddColumn(CCLDatagridControl1, "TSK_MODIFIED_BY", Util.GetResxMessage("AudModifiedByLbl"), GetType(String), True, 80)
            AddColumn(CCLDatagridControl1, "TSK_MODIFIED_ON", Util.GetResxMessage("AudModifiedOnLbl"), GetType(String), True, 120)
            AddColumn(CCLDatagridControl1, "TSK_VERSION", Util.GetResxMessage("AudVersionLbl"), GetType(String), True, 60)
            ' Hidden columns read by the menu handlers.
            AddColumn(CCLDatagridControl1, "PWT_ID", "PWT_ID", GetType(Long), False, 80)
            ' SetLocation reads this column to find the location the task held before the change.
            AddColumn(CCLDatagridControl1, "PWT_LOCATION_ID", "PWT_LOCATION_ID", GetType(Long), False, 80)
            ' TSK_OWNER_ID and TSK_DEPOT_ID are copied into the TMT_TASKS that the assign-users
            ' action passes to AssingTaskForm.
            AddColumn(CCLDatagridControl1, "TSK_OWNER_ID", "TSK_OWNER_ID", GetType(Long), False, 80)
            AddColumn(CCLDatagridControl1, "TSK_DEPOT_ID", "TSK_DEPOT_ID", GetType(Long), False, 80)
            AddColumn(CCLDatagridControl1, "TSK_USER_ID", "TSK_USER_ID", GetType(Long), False, 80)
        Catch ex As Exception
            CCLControls.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Initialize goes only to CCLPaginacionRegistroInicial, which supplies the first record to
    ''' fetch. A search and the assign-users refresh pass True. The refreshes after a location
    ''' change or an enable, complete or cancel action pass False.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLControls.CCLIDatagridControl.LoadDatos
        Try
            ' An empty task-id or packing-slip box sends 0 to both service calls.
            Dim TaskId As Long = 0
            Dim PackingSlipId As Long = 0
            Dim LocationType As String = Nothing

            ' The button stays disabled while the query runs. The Finally block turns it back on
            ' and restores the cursor even when the query fails.
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            ' The text is converted implicitly to Long. Non-numeric text such as "12a" raises an
            ' InvalidCastException, which the Catch below shows in a message box, and no query
            ' runs.
            If TxtTaskId.Text <> String.Empty Then TaskId = TxtTaskId.Text
            If TxtPackingSlip.Text <> String.Empty Then PackingSlipId = TxtPackingSlip.Text
            ' The location type is sent only when an entry is selected and its value differs from
            ' the placeholder value from Util.DropDownListFirstValue(). Otherwise LocationType
            ' stays Nothing.
            If CmbLocationType.SelectedValue IsNot Nothing AndAlso CStr(CmbLocationType.SelectedValue) <> Util.DropDownListFirstValue()(1) Then LocationType = CmbLocationType.SelectedValue

            ' The list call and the count call get the same filters.
            CCLDatagridControl1.DataSource(Of VIN_PUTAWAY_TASKS_VO1)(
                ServiceInbound.TinPutwayTasksGetListVO1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID,
                                                        CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                                                        CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                                                        CCLDatagridControl1.CCLOrdenamiento(""),
                                                        LocationType, TxtLocationCode.Text, TxtLpnCode.Text, TxtSku.Text, TaskId, TxtUser.Text,
                                                        ChkAllStates.Checked, ChkPending.Checked, ChkActive.Checked, ChkPaused.Checked,
                                                        ChkWorkInProcess.Checked, ChkCompleted.Checked, ChkCanceled.Checked,
                                                        PackingSlipId, 0, TxtOrder.Text),
                ServiceInbound.TinPutwayTasksGetCountListVO1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID,
                                                        LocationType, TxtLocationCode.Text, TxtLpnCode.Text, TxtSku.Text, TaskId, TxtUser.Text,
                                                        ChkAllStates.Checked, ChkPending.Checked, ChkActive.Checked, ChkPaused.Checked,
                                                        ChkWorkInProcess.Checked, ChkCompleted.Checked, ChkCanceled.Checked,
                                                        PackingSlipId, 0, TxtOrder.Text))
        Catch ex As Exception
            ' A failed query shows its message and leaves the grid's earlier data as it was.
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Empty because no grid column here needs a combo-box list. The interface still requires the
    ''' method.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLControls.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    ''' <summary>
    ''' A location may change only while the task is pending, active or paused.
    ''' </summary>
    Private Function CanChangeLocation(Row As DataRow) As Boolean
        ' CStr on a DBNull state raises an exception, and the caller's Catch shows it. A state
        ' such as "CO" falls through to the warning.
        Select Case CStr(Row("TSK_STATE"))
            Case "PE", "AC", "PS"
                Return True
        End Select
        ' The warning is shown here, so callers only need to exit when the result is False.
        MessageBox.Show(Util.GetResxMessage("TinPutawayTasksMsgBoxWarning2Alert"), Util.GetResxMessage("AppMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Return False
    End Function

    ''' <summary>
    ''' Stores Location (Nothing clears it) on the task of Row: the rack position the task held is
    ''' freed and the new one reserved.
    ''' </summary>
    Friend Sub SetLocation(Row As DataRow, Location As VLY_LOCATIONS_VO1)
        ' A DBNull or 0 location id means the task held no location, so nothing is freed. For
        ' example, PWT_LOCATION_ID = 0 skips straight to building the update.
        If Not IsDBNull(Row("PWT_LOCATION_ID")) AndAlso CLng(Row("PWT_LOCATION_ID")) <> 0 Then
            Dim Previous = ServiceInbound.VlyLocationsVo1GetById(Row("PWT_LOCATION_ID"), CStr(Row("PWT_LOCATION_TYPE")))
            ' Only a rack position is set back to the free state. A lookup that returns Nothing,
            ' or a location of another type, is left as it was.
            If Previous IsNot Nothing AndAlso Previous.LOC_TYPE = RackPositionType Then ServiceInbound.TlyRackPositionsUpdateState(Previous.LOC_ID, FreeState, ctx.UserName)
        End If
        ' The update object carries only PWT_ID and the location fields. When Location is Nothing,
        ' the three location properties keep their default of Nothing, which is how clearing is
        ' sent.
        Dim Task As New TIN_PUTAWAY_TASKS
        Task.PWT_ID = Row("PWT_ID")
        If Location IsNot Nothing Then
            Task.PWT_LOCATION_TYPE = Location.LOC_TYPE
            Task.PWT_LOCATION_ID = Location.LOC_ID
            Task.PWT_LOCATION = Location.LOC_CODE
            ' The old position is freed before the new one is reserved. If the user picks the same
            ' rack position again, it ends up reserved, not free.
            If Location.LOC_TYPE = RackPositionType Then ServiceInbound.TlyRackPositionsUpdateState(Location.LOC_ID, ReservedState, ctx.UserName)
        End If
        ' The task is updated only after both rack-position state changes have been made.
        ServiceInbound.TinPutawayTasksUpdate(Task, ctx.UserName)
    End Sub

    Private Sub CCLDatagridControl1_CCLAbriendoMenu(sender As Object, e As System.ComponentModel.CancelEventArgs, Row As System.Data.DataRow) Handles CCLDatagridControl1.CCLAbriendoMenu
        ' Cancels opening the row menu when no row is selected or the control passes no row.
        If CCLDatagridControl1.CCLDataGridView.SelectedRows.Count = 0 OrElse Row Is Nothing Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Every branch acts on the single Row passed in. DatosSeleccionados and CurrentCell are not
    ''' used.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLClickBotonesMenuItems(sender As Object, ByVal NombreBoton As String, ByVal Row As DataRow, ByVal CurrentCell As DataGridViewCell, ByVal DatosSeleccionados As DataTable) Handles CCLDatagridControl1.CCLClickBotonesMenuItems
        Try
            If Row Is Nothing Then
                MessageBox.Show(Util.GetResxMessage("TinPutawayTasksMsgBoxWarning1Alert"), Util.GetResxMessage("AppMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            ' One resource set serves the whole dispatch and is handed to RunTaskAction. It is
            ' disposed when the Using block ends, so RunTaskAction must not keep it.
            Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
                Select Case NombreBoton
                    Case "TlsSelectLocation"
                        If Not CanChangeLocation(Row) Then Exit Sub
                        ' The selection form receives FreeState, and its ShowDialog returns the
                        ' chosen location. A result of Nothing ends the action with no change.
                        Dim Location As VLY_LOCATIONS_VO1 = New SelectLocationTinPutwayTaskForm(ctx, FreeState).ShowDialog()
                        If Location Is Nothing Then Exit Sub
                        SetLocation(Row, Location)
                        LoadDatos(False)
                    Case "TlsClearLocation"
                        If Not CanChangeLocation(Row) Then Exit Sub
                        ' Clearing frees the held rack position and stores a task with no
                        ' location.
                        SetLocation(Row, Nothing)
                        LoadDatos(False)
                    Case "TlsAssingUsers"
                        ' The task sent for assignment needs only its id, owner and depot, all
                        ' taken from the row's columns.
                        Dim Task As New TMT_TASKS
                        Task.TSK_ID = Row("TSK_ID")
                        Task.TSK_OWNER_ID = Row("TSK_OWNER_ID")
                        Task.TSK_DEPOT_ID = Row("TSK_DEPOT_ID")
                        ' Util.TaskTypes.PW.ToString yields the enum member name "PW".
                        Dim fui As New AssingTaskForm(ctx, Task, Util.TaskTypes.PW.ToString)
                        fui.ShowDialog()
                        ' Unlike the other actions, this refresh passes True.
                        LoadDatos(True)
                    Case "TlsEnabledTask"
                        ' Each task action pairs a service validation with the service call that
                        ' performs it, plus the resource keys of its confirmation and success
                        ' messages.
                        RunTaskAction(Row, Rs, "TmtTasksEnableAlert", "TmtTasksEnableSuccess", AddressOf ServiceInbound.SpTasksEnableVld, AddressOf ServiceInbound.SpTasksEnable)
                    Case "TlsCompleteTask"
                        RunTaskAction(Row, Rs, "TmtTasksCompleteAlert", "TmtTasksCompleteSuccess", AddressOf ServiceInbound.SpTasksCompleteVld, AddressOf ServiceInbound.SpTasksComplete)
                    Case "TlsCancelTask"
                        RunTaskAction(Row, Rs, "TmtTasksCancelAlert", "TmtTasksCancelSuccess", AddressOf ServiceInbound.SpTasksCancelVld, AddressOf ServiceInbound.SpTasksCancel)
                End Select
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            ' Restoring the cursor here covers an exception thrown by RunTaskAction after it set
            ' the wait cursor.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Validates the task of Row, asks for confirmation and runs the action; a refused validation
    ''' shows why.
    ''' </summary>
    Private Sub RunTaskAction(Row As DataRow, Rs As Resources.ResXResourceSet, AlertKey As String, SuccessKey As String, Validate As Func(Of Long, Boolean), Action As Action(Of Long, String))
        ' A refused validation shows the same warning that CanChangeLocation uses, and nothing
        ' runs.
        If Not Validate(Row("TSK_ID")) Then
            MessageBox.Show(Rs.GetString("TinPutawayTasksMsgBoxWarning2Alert"), Rs.GetString("AppMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        ' Only a Yes answer runs the action. No closes the prompt with nothing changed.
        If MessageBox.Show(Rs.GetString(AlertKey), Rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            Action(Row("TSK_ID"), ctx.UserName)
            ' The grid is reloaded before the success message appears, so the user sees the new
            ' state behind the message box.
            LoadDatos(False)
            Me.Cursor = Cursors.Default
            MessageBox.Show(Rs.GetString(SuccessKey), Rs.GetString("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub

    ''' <summary>
    ''' Runs when the grid control itself asks for data. It always passes False, unlike a user
    ''' search.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As CCLControls.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception
            CCLControls.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter in any of these seven text boxes searches like the button does. The combo box
    ''' and the state check boxes have no such handler.
    ''' </summary>
    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtTaskId.KeyUp, TxtUser.KeyUp, TxtLpnCode.KeyUp, TxtSku.KeyUp, TxtLocationCode.KeyUp, TxtPackingSlip.KeyUp, TxtOrder.KeyUp
        If e.KeyCode.Equals(Keys.Enter) Then
            LoadDatos(True)
        End If
    End Sub

    ''' <summary>
    ''' Searching from the button passes True to LoadDatos.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        LoadDatos(True)
    End Sub
End Class
