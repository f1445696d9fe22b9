' Shows a paged, filterable grid of inbound tasks for the security context's owner and depot, and
' lets the user change the selected tasks from a context menu. The constructor stores the context
' and localizes captions. Load then hides the grid's add, edit and delete buttons, defines the
' columns and registers the menu entries. Searches from the button, the Enter key or the grid's
' own requery event all go through LoadDatos, which asks ServiceInbound for one page and a total
' count with the same filters. Opening the menu records the clicked row in RowTask and rebuilds
' the user submenu; a click is routed by item name, calls the service for that row or for all
' selected rows, and then reloads the grid.
Imports NorroNor.SIMessages.DTO
Imports NorroNor.SIData.VO
Imports NorroNor.BE
Imports SWTools.BE
Imports SWSecure.BL
Imports System.Text

Public Class QueryTibInboundTasksForm_Mod
    Implements CCLControls.CCLIDatagridControl

    ''' <summary>
    ''' Security context given to the constructor. Its Owner.OWN_ID and Depot.DPT_ID scope every
    ''' query and user-list call, and its UserName is passed to each update call.
    ''' </summary>
    Private ctx As SWSecure.SecurityContext

    ''' <summary>
    ''' Row under the context menu. It is set each time the menu opens and is read by
    ''' InitializeUserTask to find the user already on that row.
    ''' </summary>
    Private RowTask As DataRow = Nothing
    ''' <summary>
    ''' Current row captured when a user entry in the submenu is clicked. Its TSK_USER_ID and
    ''' TSK_STATE decide whether the user may be changed.
    ''' </summary>
    Private RowTaskUser As DataRow = Nothing
    ''' <summary>
    ''' One service instance per form serves all queries and task updates.
    ''' </summary>
    Private ServiceInbound As IServiceInbound = New ServiceInbound
    ''' <summary>
    ''' InitializeComponent must run before SetResources, because SetResources writes into the
    ''' controls it creates.
    ''' </summary>
    Public Sub New(ByRef _ctx As SWSecure.SecurityContext)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub

    ''' <summary>
    ''' Fills captions from the resource set in My.Resources.langFile. ResXResourceSet.GetString
    ''' returns Nothing for a missing key, which leaves that caption blank rather than failing.
    ''' </summary>
    Private Sub SetResources()
        Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = Rs.GetString("TibInboundTasksFrmLbl")
            LblTitle.Text = Rs.GetString("TibInboundTasksTitleQueryLbl")
            BtnSearch.Text = Rs.GetString("AppSearchBtn")
            ' The search group reuses the search button's caption key.
            GrpSearch.Text = Rs.GetString("AppSearchBtn")

            LblTaskId.Text = Rs.GetString("TibInboundTasksIdLbl")
            GrpStates.Text = Rs.GetString("TibInboundTasksStateLbl")

            LblUser.Text = Rs.GetString("TibInboundTasksUserLbl")
            LblPackingSlip.Text = Rs.GetString("TibInboundTasksPackingSlipLbl")
            LblOrder.Text = Rs.GetString("TibInboundTasksOrderLbl")

            ChkAllStates.Text = Rs.GetString("TibInboundTasksAllStatesLbl")
            ChkPending.Text = Rs.GetString("TibInboundTasksPendingStateLbl")
            ChkActive.Text = Rs.GetString("TibInboundTasksActiveStateLbl")
            ChkPaused.Text = Rs.GetString("TibInboundTasksPausedStateLbl")
            ChkWorkInProcess.Text = Rs.GetString("TibInboundTasksWIPStateLbl")
            ChkCompleted.Text = Rs.GetString("TibInboundTasksCompleteStateLbl")
            ChkCanceled.Text = Rs.GetString("TibInboundTasksCanceledStateLbl")

            LblPathMenu.Text = Rs.GetString("TibInboundTasksPathMenuLbl")
            ' These captions go to the form's own menu items. The grid's context menu entries get
            ' their captions separately, in LoadBotonesPersonalizados.
            UserToolStripMenuItem.Text = Rs.GetString("TibInboundTasksUserLbl")
            TlsAssingUsers.Text = Rs.GetString("TmtAssingUserLbl")

            TlsTaskPriority.Text = Rs.GetString("TmtTasksPriorityLbl")
            TlsMenuItemIncrement.Text = Rs.GetString("TmtTasksPriorityIncrementLbl")
            TlsMenuItemDecrement.Text = Rs.GetString("TmtTasksPriorityDecrementLbl")
            TlsEnabledTask.Text = Rs.GetString("TmtTasksEnabledLbl")
            TlsCompleteTask.Text = Rs.GetString("TmtTasksCompleteLbl")
            TlsCancelTask.Text = Rs.GetString("TmtTasksCancelLbl")
        End Using
    End Sub

    ''' <summary>
    ''' With these three buttons hidden, rows on this screen are changed only through the context
    ''' menu actions.
    ''' </summary>
    Private Sub LoadValuesForm()
        CCLDatagridControl1.CCLBotonAgregar.Visible = False
        CCLDatagridControl1.CCLBotonEditar.Visible = False
        CCLDatagridControl1.CCLBotonEliminar.Visible = False
    End Sub

    Private Sub QueryTibInboundTasksForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setup runs in order: buttons, columns, combo-box details, then menu items. A failure
        ' stops the remaining steps and is shown in a message box, and focus still goes to the
        ' task id box.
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
    ''' Registers the grid's context-menu entries. The keys given first here are the names matched
    ''' by the Case labels in CCLClickBotonesMenuItems, so a key and its Case must change together.
    ''' The five-argument calls nest an entry under the key given first, which places increment and
    ''' decrement under TlsTaskPriority. UserToolStripMenuItem starts empty and is filled by
    ''' InitializeUserTask when the menu opens.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLControls.CCLIDatagridControl.LoadBotonesPersonalizados

        Try
            CCLDatagridControl1.AgregarItemMenu("UserToolStripMenuItem", Util.GetResxMessage("TibInboundTasksUserLbl"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("TlsAssingUsers", Util.GetResxMessage("TmtAssingUserLbl"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("TlsTaskPriority", Util.GetResxMessage("TmtTasksPriorityLbl"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("TlsTaskPriority", "TlsMenuItemIncrement", Util.GetResxMessage("TmtTasksPriorityIncrementLbl"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("TlsTaskPriority", "TlsMenuItemDecrement", Util.GetResxMessage("TmtTasksPriorityDecrementLbl"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("TlsEnabledTask", Util.GetResxMessage("TmtTasksEnabledLbl"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("TlsCompleteTask", Util.GetResxMessage("TmtTasksCompleteLbl"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("TlsCancelTask", Util.GetResxMessage("TmtTasksCancelLbl"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("TlsDivideTask", Util.GetResxMessage("AppDivideTaskLbl"), Nothing, False)

        Catch ex As Exception
            ' A registration failure is only written to debug output, so the form still opens with
            ' the entries added before it.
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Defines the grid columns. Each first argument is a field name that the menu handlers also
    ''' use to read values from a row, and the second is the header text from resources.
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLControls.CCLIDatagridControl.LoadColumnas

        Try
            ' The visible columns share the same settings except width, which is 80 for all of
            ' them and 150 for the packing slip column.
            CCLDatagridControl1.AgregarColumnas("TSK_ID", Util.GetResxMessage("TibInboundTasksIdLbl"),
                                                True, GetType(String), CType(1, CCLControls.Controls.TipoCampoDataGridView), True, True, True, CType(3, CCLControls.Controls.TipoOrden), True, True, 80, CType(1, CCLControls.Controls.TipoDeLetra), 0, False, False, "A", "I", "", False, CType(2, CCLControls.Controls.CCLBoolean), "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TIB_PACKINGSLIP_ID", Util.GetResxMessage("TibInboundTasksPackingSlipLbl"),
                                                True, GetType(String), CType(1, CCLControls.Controls.TipoCampoDataGridView), True, True, True, CType(3, CCLControls.Controls.TipoOrden), True, True, 150, CType(1, CCLControls.Controls.TipoDeLetra), 0, False, False, "A", "I", "", False, CType(2, CCLControls.Controls.CCLBoolean), "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TPS_ORDER_ID", Util.GetResxMessage("TibInboundTasksOrderLbl"),
                                                True, GetType(String), CType(1, CCLControls.Controls.TipoCampoDataGridView), True, True, True, CType(3, CCLControls.Controls.TipoOrden), True, True, 80, CType(1, CCLControls.Controls.TipoDeLetra), 0, False, False, "A", "I", "", False, CType(2, CCLControls.Controls.CCLBoolean), "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TTT_NAME", Util.GetResxMessage("TibInboundTasksNameLbl"),
                                                True, GetType(String), CType(1, CCLControls.Controls.TipoCampoDataGridView), True, True, True, CType(3, CCLControls.Controls.TipoOrden), True, True, 80, CType(1, CCLControls.Controls.TipoDeLetra), 0, False, False, "A", "I", "", False, CType(2, CCLControls.Controls.CCLBoolean), "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("USR_NAME", Util.GetResxMessage("TibInboundTasksUserLbl"),
                                                True, GetType(String), CType(1, CCLControls.Controls.TipoCampoDataGridView), True, True, True, CType(3, CCLControls.Controls.TipoOrden), True, True, 80, CType(1, CCLControls.Controls.TipoDeLetra), 0, False, False, "A", "I", "", False, CType(2, CCLControls.Controls.CCLBoolean), "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TSK_PRIORITY", Util.GetResxMessage("TibInboundTasksPriorityLbl"),
                                                True, GetType(String), CType(1, CCLControls.Controls.TipoCampoDataGridView), True, True, True, CType(3, CCLControls.Controls.TipoOrden), True, True, 80, CType(1, CCLControls.Controls.TipoDeLetra), 0, False, False, "A", "I", "", False, CType(2, CCLControls.Controls.CCLBoolean), "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TSK_ENABLED_DATE", Util.GetResxMessage("TibInboundTasksEnabledDateLbl"),
                                                True, GetType(String), CType(1, CCLControls.Controls.TipoCampoDataGridView), True, True, True, CType(3, CCLControls.Controls.TipoOrden), True, True, 80, CType(1, CCLControls.Controls.TipoDeLetra), 0, False, False, "A", "I", "", False, CType(2, CCLControls.Controls.CCLBoolean), "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("ELAPSED_TIME", Util.GetResxMessage("TibInboundTasksElapsedTimeLbl"),
                                                True, GetType(String), CType(1, CCLControls.Controls.TipoCampoDataGridView), True, True, True, CType(3, CCLControls.Controls.TipoOrden), True, True, 80, CType(1, CCLControls.Controls.TipoDeLetra), 0, False, False, "A", "I", "", False, CType(2, CCLControls.Controls.CCLBoolean), "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TSK_STATE", Util.GetResxMessage("TibInboundTasksStateLbl"),
                                                True, GetType(String), CType(1, CCLControls.Controls.TipoCampoDataGridView), True, True, True, CType(3, CCLControls.Controls.TipoOrden), True, True, 80, CType(1, CCLControls.Controls.TipoDeLetra), 0, False, False, "A", "I", "", False, CType(2, CCLControls.Controls.CCLBoolean), "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TSK_CREATED_BY", Util.GetResxMessage("AudCreatedByLbl"),
                                                True, GetType(String), CType(1, CCLControls.Controls.TipoCampoDataGridView), True, True, True, CType(3, CCLControls.Controls.TipoOrden), True, True, 80, CType(1, CCLControls.Controls.TipoDeLetra), 0, False, False, "A", "I", "", False, CType(2, CCLControls.Controls.CCLBoolean), "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TSK_CREATED_ON", Util.GetResxMessage("AudCreatedOnLbl"),
                                                True, GetType(String), CType(1, CCLControls.Controls.TipoCampoDataGridView), True, True, True, CType(3, CCLControls.Controls.TipoOrden), True, True, 80, CType(1, CCLControls.Controls.TipoDeLetra), 0, False, False, "A", "I", "", False, CType(2, CCLControls.Controls.CCLBoolean), "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TSK_MODIFIED_BY", Util.GetResxMessage("AudModifiedByLbl"),
                                                True, GetType(String), CType(1, CCLControls.Controls.TipoCampoDataGridView), True, True, True, CType(3, CCLControls.Controls.TipoOrden), True, True, 80, CType(1, CCLControls.Controls.TipoDeLetra), 0, False, False, "A", "I", "", False, CType(2, CCLControls.Controls.CCLBoolean), "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TSK_MODIFIED_ON", Util.GetResxMessage("AudModifiedOnLbl"),
                                                True, GetType(String), CType(1, CCLControls.Controls.TipoCampoDataGridView), True, True, True, CType(3, CCLControls.Controls.TipoOrden), True, True, 80, CType(1, CCLControls.Controls.TipoDeLetra), 0, False, False, "A", "I", "", False, CType(2, CCLControls.Controls.CCLBoolean), "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TSK_VERSION", Util.GetResxMessage("AudVersionLbl"),
                                                True, GetType(String), CType(1, CCLControls.Controls.TipoCampoDataGridView), True, True, True, CType(3, CCLControls.Controls.TipoOrden), True, True, 80, CType(1, CCLControls.Controls.TipoDeLetra), 0, False, False, "A", "I", "", False, CType(2, CCLControls.Controls.CCLBoolean), "", False, False, Nothing)

            ' These four columns differ from the ones above: they pass False in the seventh and
            ' eleventh arguments and use field names as headers. The handlers read TSK_OWNER_ID,
            ' TSK_DEPOT_ID, TSK_USER_ID and TIB_ID from the row, and TSK_USER_ID and TIB_ID are
            ' the only columns typed Long.
            CCLDatagridControl1.AgregarColumnas("TSK_OWNER_ID", "TSK_OWNER_ID",
                                                True, GetType(String), CType(1, CCLControls.Controls.TipoCampoDataGridView), True, False, True, CType(3, CCLControls.Controls.TipoOrden), True, False, 80, CType(1, CCLControls.Controls.TipoDeLetra), 0, False, False, "A", "I", "", False, CType(2, CCLControls.Controls.CCLBoolean), "", False, False, Nothing)
            ' The header for the depot column is TER_ID, not the field name.
            CCLDatagridControl1.AgregarColumnas("TSK_DEPOT_ID", "TER_ID",
                                                True, GetType(String), CType(1, CCLControls.Controls.TipoCampoDataGridView), True, False, True, CType(3, CCLControls.Controls.TipoOrden), True, False, 80, CType(1, CCLControls.Controls.TipoDeLetra), 0, False, False, "A", "I", "", False, CType(2, CCLControls.Controls.CCLBoolean), "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TSK_USER_ID", "TSK_USER_ID",
                                                True, GetType(Long), CType(1, CCLControls.Controls.TipoCampoDataGridView), True, False, True, CType(3, CCLControls.Controls.TipoOrden), True, False, 80, CType(1, CCLControls.Controls.TipoDeLetra), 0, False, False, "A", "I", "", False, CType(2, CCLControls.Controls.CCLBoolean), "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TIB_ID", "TIB_ID",
                                                True, GetType(Long), CType(1, CCLControls.Controls.TipoCampoDataGridView), True, False, True, CType(3, CCLControls.Controls.TipoOrden), True, False, 80, CType(1, CCLControls.Controls.TipoDeLetra), 0, False, False, "A", "I", "", False, CType(2, CCLControls.Controls.CCLBoolean), "", False, False, Nothing)

        Catch ex As Exception
            CCLControls.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs one query for the current filters. A page of rows and a total count both come from
    ''' ServiceInbound with the same owner, depot and filter values, so the two argument lists must
    ''' stay in step when a filter is added. Initialize goes to CCLPaginacionRegistroInicial.
    ''' Searches and user assignment pass True, while the refreshes after row actions and the grid's
    ''' requery event pass False.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLControls.CCLIDatagridControl.LoadDatos
        Try
            Dim TaskId As Long
            Dim PackingSlip As String
            Dim Order As String

            ' The search button is disabled and the wait cursor is set while the query runs.
            ' Finally restores both even when the query fails.
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            TaskId = 0
            ' A blank task id is sent as 0. Otherwise the text is converted to Long, so an entry
            ' such as abc raises an exception that the Catch shows in a message box.
            If (Not (TxtTaskId.Text = String.Empty)) Then TaskId = TxtTaskId.Text

            PackingSlip = String.Empty
            ' Packing slip and order are sent as the box text, or as an empty string when blank.
            ' The user box text is passed unchanged further down.
            If (Not (TxtPackingSlip.Text = String.Empty)) Then PackingSlip = TxtPackingSlip.Text

            Order = String.Empty
            If (Not (TxtOrder.Text = String.Empty)) Then Order = TxtOrder.Text


            ' The count call gets the same filters but no paging or ordering arguments. Each state
            ' checkbox is sent as its own flag, next to ChkAllStates.
            CCLDatagridControl1.DataSource(Of VIB_INBOUND_TASKS_VO1)(
                ServiceInbound.TibInboundTasksGetListVO1(ctx.Owner.OWN_ID,
                                                         ctx.Depot.DPT_ID,
                                                         CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                                                         CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                                                         CCLDatagridControl1.CCLOrdenamiento(""),
                                                         PackingSlip,
                                                         Order,
                                                         TaskId,
                                                         TxtUser.Text,
                                                         ChkAllStates.Checked,
                                                         ChkPending.Checked,
                                                         ChkActive.Checked,
                                                         ChkPaused.Checked,
                                                         ChkWorkInProcess.Checked,
                                                         ChkCompleted.Checked,
                                                         ChkCanceled.Checked),
                 ServiceInbound.TibInboundTasksGetCountListVO1(ctx.Owner.OWN_ID,
                                                         ctx.Depot.DPT_ID,
                                                         PackingSlip,
                                                         Order,
                                                         TaskId,
                                                         TxtUser.Text,
                                                         ChkAllStates.Checked,
                                                         ChkPending.Checked,
                                                         ChkActive.Checked,
                                                         ChkPaused.Checked,
                                                         ChkWorkInProcess.Checked,
                                                         ChkCompleted.Checked,
                                                         ChkCanceled.Checked))

            ' Edit and delete are enabled only when the estimated total is above zero, so a search
            ' with no match disables them.
            If (CCLDatagridControl1.CantidadTotalFilasEstimadas > 0) Then
                CCLDatagridControl1.CCLBotonEditar.Enabled = True
                CCLDatagridControl1.CCLBotonEliminar.Enabled = True
            Else
                CCLDatagridControl1.CCLBotonEditar.Enabled = False
                CCLDatagridControl1.CCLBotonEliminar.Enabled = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLControls.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the user submenu from the service list for this owner, depot and the IB task type.
    ''' The drop-down is cleared first, so reopening the menu does not add the users twice. Each
    ''' entry name joins USR_NAME and USR_ID with an asterisk, which the click handler splits to get
    ''' the id. The caption shows the name, QTY_TASKS and TOTAL_QTY_TASKS in brackets: op1 with 3
    ''' and 10 reads op1 3 [10].
    ''' </summary>
    Private Sub InitializeUserTask()
        Try
            CType(CCLDatagridControl1.CCLMenu.Items("UserToolStripMenuItem"), ToolStripMenuItem).DropDownItems.Clear()
            For Each entity As VSC_USERS_TASKS_VO1 In ServiceInbound.VscUsersTaskVo1GetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Util.TaskTypes.IB.ToString)
                ' RowTask must already hold the clicked row. Only the entry whose name equals the
                ' row's USR_NAME gets True as the last argument; the click handler reads each
                ' entry's Checked state.
                If RowTask("USR_NAME") = entity.USR_NAME Then
                    CCLDatagridControl1.AgregarItemMenu("UserToolStripMenuItem",
                                                        "UNameToolStripMenuItem_" & entity.USR_NAME & "*" & entity.USR_ID,
                                                        entity.USR_NAME & " " & entity.QTY_TASKS & " [" & entity.TOTAL_QTY_TASKS & "]",
                                                        Nothing,
                                                        True)
                Else
                    CCLDatagridControl1.AgregarItemMenu("UserToolStripMenuItem",
                                                        "UNameToolStripMenuItem_" & entity.USR_NAME & "*" & entity.USR_ID,
                                                        entity.USR_NAME & " " & entity.QTY_TASKS & " [" & entity.TOTAL_QTY_TASKS & "]",
                                                        Nothing,
                                                        False)
                End If

            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Runs as the context menu opens. With no selected row the menu is cancelled. Otherwise the
    ''' current row becomes RowTask before InitializeUserTask runs, because that method reads it.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLAbriendoMenu(sender As Object, e As System.ComponentModel.CancelEventArgs, Row As System.Data.DataRow) Handles CCLDatagridControl1.CCLAbriendoMenu
        Dim Task As VIB_INBOUND_TASKS_VO1
        Try
            If CCLDatagridControl1.CCLDataGridView.SelectedRows.Count = 0 Then
                e.Cancel = True
                Exit Sub
            End If

            Task = New VIB_INBOUND_TASKS_VO1
            RowTask = CCLDatagridControl1.FilaActual
            Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
                ' The priority entry shows the row's current priority in parentheses. A priority
                ' of 4 appends (4) to the caption.
                CCLDatagridControl1.CCLMenu.Items("TlsTaskPriority").Text = Rs.GetString("TmtTasksPriorityLbl") & " (" & RowTask("TSK_PRIORITY") & ")"
            End Using
            InitializeUserTask()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Joins the TSK_ID of every selected row, in SelectedRows order, into a comma list. Ids 15 and
    ''' 22 give 15,22, one row gives just its id, and no selection gives an empty string. Enable,
    ''' complete, cancel and user assignment send this list, so they act on all selected rows.
    ''' </summary>
    Private Function GetTasksIds() As String
        Dim Ids As String = String.Empty
        For i = 0 To CCLDatagridControl1.CCLDataGridView.SelectedRows.Count - 1
            ' The comma goes before every id except the first, so the list has no leading or
            ' trailing comma.
            If Ids <> String.Empty Then Ids = Ids & ","
            Ids = Ids & CCLDatagridControl1.CCLDataGridView.SelectedRows(i).Cells("TSK_ID").Value.ToString
        Next
        Return Ids
    End Function

    ''' <summary>
    ''' Dispatches context-menu clicks by entry name, with Row as the clicked row. Priority change
    ''' and divide act on that row alone, while enable, complete, cancel and user assignment act on
    ''' all selected rows through GetTasksIds. Each action reloads the grid through LoadDatos after
    ''' its service call, and each Case shows its own errors in a message box.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLClickBotonesMenuItems(sender As Object, ByVal NombreBoton As String, ByVal Row As DataRow, ByVal CurrentCell As DataGridViewCell, ByVal DatosSeleccionados As DataTable) Handles CCLDatagridControl1.CCLClickBotonesMenuItems
        Try
            Select Case NombreBoton
                Case "TlsAssingUsers"
                    Try
                        Dim Task As New TMT_TASKS
                        ' Only id, owner and depot are copied into the TMT_TASKS passed to
                        ' AssingTaskForm. After the dialog closes, the grid reloads with
                        ' Initialize True.
                        Task.TSK_ID = Row("TSK_ID")
                        Task.TSK_OWNER_ID = Row("TSK_OWNER_ID")
                        Task.TSK_DEPOT_ID = Row("TSK_DEPOT_ID")
                        Dim fui As New AssingTaskForm(ctx, Task, Util.TaskTypes.IB.ToString)
                        fui.ShowDialog()
                        LoadDatos(True)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    End Try
                Case "TlsMenuItemIncrement"
                    Try
                        Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
                            Me.Cursor = Cursors.WaitCursor
                            ' The new priority is the row's value plus one, so 5 becomes 6, for
                            ' the clicked row only. The reload then passes Initialize False.
                            Call ServiceInbound.SpTasksPriorityChange(Row("TSK_ID"), Row("TSK_PRIORITY") + 1, ctx.UserName)
                            Call LoadDatos(False)
                            Me.Cursor = Cursors.Default
                        End Using
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    End Try
                Case "TlsMenuItemDecrement"
                    Try
                        Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
                            Me.Cursor = Cursors.WaitCursor
                            ' Mirror of the increment, so 5 becomes 4. No bound on the value is
                            ' checked on this side.
                            Call ServiceInbound.SpTasksPriorityChange(Row("TSK_ID"), Row("TSK_PRIORITY") - 1, ctx.UserName)
                            Call LoadDatos(False)
                            Me.Cursor = Cursors.Default
                        End Using
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    End Try
                Case "TlsEnabledTask"
                    Try
                        Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
                            ' Asks for confirmation first. A No answer leaves the tasks unchanged
                            ' and skips the reload.
                            If MessageBox.Show(Rs.GetString("TmtTasksEnableAlert"), Rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                                Me.Cursor = Cursors.WaitCursor
                                Call ServiceInbound.SpTasksEnableAll(GetTasksIds, ctx.UserName)
                                Call LoadDatos(False)
                                Me.Cursor = Cursors.Default
                                ' The success message appears only after both the service call and
                                ' the reload finished without error.
                                MessageBox.Show(Rs.GetString("TmtTasksEnableSuccess"), Rs.GetString("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                            End If
                        End Using
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

                    End Try
                Case "TlsCompleteTask"
                    Try
                        Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
                            ' Uses the same confirm, call, reload and success-message sequence as
                            ' enabling, with the complete call.
                            If MessageBox.Show(Rs.GetString("TmtTasksCompleteAlert"), Rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                                Me.Cursor = Cursors.WaitCursor
                                Call ServiceInbound.SpTasksCompleteAll(GetTasksIds, ctx.UserName)
                                Call LoadDatos(False)
                                Me.Cursor = Cursors.Default
                                MessageBox.Show(Rs.GetString("TmtTasksCompleteSuccess"), Rs.GetString("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                            End If
                        End Using
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    End Try
                Case "TlsCancelTask"
                    Try
                        ' The cancel check runs for the clicked row only. The cancel call that
                        ' follows covers every selected row through GetTasksIds. When the check
                        ' returns False, the refusal is shown.
                        If Not ServiceInbound.SpTasksCancelVld(Row("TSK_ID")) Then
                            ' When the check fails, no cancel call is made; only the warning
                            ' shows.
                            MessageBox.Show(Util.GetResxMessage("TibInboundTasksMsgBoxWarning2Alert"), Util.GetResxMessage("TibInboundTasksMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                        Else
                            Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
                                If MessageBox.Show(Rs.GetString("TmtTasksCancelAlert"), Rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                                    Me.Cursor = Cursors.WaitCursor
                                    Call ServiceInbound.SpTasksCancelAll(GetTasksIds, ctx.UserName)
                                    Call LoadDatos(False)
                                    Me.Cursor = Cursors.Default
                                    MessageBox.Show(Rs.GetString("TmtTasksCancelSuccess"), Rs.GetString("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                End If
                            End Using
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    End Try
                Case "TlsDivideTask"
                    Try
                        Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
                            ' Divide gets the clicked row's TIB_ID rather than TSK_ID, and it
                            ' ignores any other selected rows.
                            If MessageBox.Show(Rs.GetString("TmtTasksDivideAlert"), Rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                                Me.Cursor = Cursors.WaitCursor
                                Call ServiceInbound.SpTasksDivide(Row("TIB_ID"), ctx.UserName)
                                Call LoadDatos(False)
                                Me.Cursor = Cursors.Default
                                MessageBox.Show(Rs.GetString("TmtTasksDivideSuccess"), Rs.GetString("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                            End If
                        End Using
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    End Try
            End Select

            ' User entries get their names in InitializeUserTask and match no Case above, so they
            ' are handled here by name prefix.
            If NombreBoton.Contains("UNameToolStripMenuItem") Then
                Try
                    Dim menu As ToolStripMenuItem = sender
                    ' With no selected row, nothing is changed.
                    If CCLDatagridControl1.CCLDataGridView.SelectedRows.Count = 0 Then Exit Sub
                    RowTaskUser = CCLDatagridControl1.FilaActual

                    ' AndAlso keeps a null TSK_USER_ID from reaching the Boolean conversion, and a
                    ' non-zero id counts as assigned. An assigned task may change user only in
                    ' states PE, AC or PS. The state is checked on the current row only, while the
                    ' update covers every selected row.
                    If Not IsDBNull(RowTaskUser("TSK_USER_ID")) AndAlso RowTaskUser("TSK_USER_ID") Then
                        If Not (RowTaskUser("TSK_STATE") = "PE" Or RowTaskUser("TSK_STATE") = "AC" Or RowTaskUser("TSK_STATE") = "PS") Then
                            MessageBox.Show(Util.GetResxMessage("TibInboundTasksMsgBoxWarning3Alert"), Util.GetResxMessage("TibInboundTasksMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                            Exit Sub
                        End If
                    End If

                    ' A checked entry stands for the user already on the row, so clicking it sends
                    ' Nothing to remove that user; an unchecked entry sends its id. The id is the
                    ' text after the asterisk, so UNameToolStripMenuItem_op1*42 gives 42; this
                    ' relies on user names holding no asterisk.
                    If menu.Checked Then
                        ServiceInbound.TmtTasksUpdateUserAll(GetTasksIds, Nothing, ctx.UserName)
                        menu.Checked = False
                    Else
                        ServiceInbound.TmtTasksUpdateUserAll(GetTasksIds, CLng(menu.Name.Split("*"c)(1)), ctx.UserName)
                        menu.Checked = True
                    End If
                    Call LoadDatos(True)
                Catch ex As Exception
                    MessageBox.Show("Error; " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                End Try
            End If
        Catch ex As Exception
            ' Errors not handled inside a Case are rethrown to the control that raised the event.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The grid control raises this when it needs fresh data, and the reload keeps Initialize
    ''' False.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As CCLControls.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception
            CCLControls.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in any of the four text boxes runs the same search as the button. The state checkboxes
    ''' are read by the search but do not start one.
    ''' </summary>
    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtTaskId.KeyUp, TxtUser.KeyUp, TxtPackingSlip.KeyUp, TxtOrder.KeyUp
        If e.KeyCode.Equals(Keys.Enter) Then
            LoadDatos(True)
        End If
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            LoadDatos(True)
        Catch ex As Exception

        End Try
    End Sub
End Class
