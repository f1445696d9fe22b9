''' <summary>
''' Inbound work order query screen: receiving tasks with the lines received under them, filtered by
''' task, user, LPN, SKU, serial and state, paged and sorted by the grid.
''' </summary>
Public Class QueryInboundWorksTaskForm
    Implements CCLControls.CCLIDatagridControl

    ''' <summary>
    ''' The owner and depot of this session scope both the task list and its count.
    ''' </summary>
    Private ctx As SWSecure.SecurityContext
    Private ServiceInbound As IServiceInbound = New ServiceInbound

    Public Sub New(ByRef _ctx As SWSecure.SecurityContext)
        InitializeComponent()
        ' The screen opens maximized so all twenty columns have room.
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub

    Private Sub SetResources()
        ' The caption and the title label share one resource key.
        Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = Rs.GetString("VibInboundWorksTaskTitleQueryLbl")
            LblTitle.Text = Rs.GetString("VibInboundWorksTaskTitleQueryLbl")
            BtnSearch.Text = Rs.GetString("AppSearchBtn")
            GrpSearch.Text = Rs.GetString("AppSearchBtn")

            LblTaskId.Text = Rs.GetString("TibInboundTasksIdLbl")
            LblUser.Text = Rs.GetString("TibInboundTasksUserLbl")
            LblLpnCode.Text = Rs.GetString("AppLpnLbl")
            LblSku.Text = Rs.GetString("AppSkuLbl")
            LblSerial.Text = Rs.GetString("AppSerialLbl")

            ' Each state check box is sent to the query as its own flag, alongside the all-states
            ' box.
            GrpStates.Text = Rs.GetString("TibInboundTasksStateLbl")
            ChkAllStates.Text = Rs.GetString("TibInboundTasksAllStatesLbl")
            ChkPending.Text = Rs.GetString("TibInboundTasksPendingStateLbl")
            ChkActive.Text = Rs.GetString("TibInboundTasksActiveStateLbl")
            ChkPaused.Text = Rs.GetString("TibInboundTasksPausedStateLbl")
            ChkWorkInProcess.Text = Rs.GetString("TibInboundTasksWIPStateLbl")
            ChkCompleted.Text = Rs.GetString("TibInboundTasksCompleteStateLbl")
            ChkCanceled.Text = Rs.GetString("TibInboundTasksCanceledStateLbl")

            LblPathMenu.Text = Rs.GetString("TibInboundTasksPathMenuLbl")
        End Using
    End Sub

    Private Sub LoadValuesForm()
        ' A query only: no row is added, edited or deleted here.
        CCLDatagridControl1.CCLBotonAgregar.Visible = False
        CCLDatagridControl1.CCLBotonEditar.Visible = False
        CCLDatagridControl1.CCLBotonEliminar.Visible = False
    End Sub

    Private Sub QueryInboundWorksTaskForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Setup only hides buttons and defines columns. No rows are loaded here, so the grid
            ' stays empty until the first search.
            Call LoadValuesForm()
            Call LoadColumnas()
            Call LoadDetalleColumnasTipoComboBox()
            Call LoadBotonesPersonalizados()
        Catch ex As Exception
            ' A setup error is shown, and the Finally still puts focus on the task id box.
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            TxtTaskId.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Left empty because the interface requires the member and this screen adds no row-menu items.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLControls.CCLIDatagridControl.LoadBotonesPersonalizados
    End Sub

    ''' <summary>
    ''' Columns appear in the order they are added. Dates, elapsed time and version are declared as
    ''' String.
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLControls.CCLIDatagridControl.LoadColumnas
        Try
            ' Each header is looked up with its own Util.GetResxMessage call, rather than from one
            ' open resource set.
            AddColumn(CCLDatagridControl1, "TSK_ID", Util.GetResxMessage("TibInboundTasksIdLbl"), GetType(Long), True, 80)
            AddColumn(CCLDatagridControl1, "TIB_PACKINGSLIP_ID", Util.GetResxMessage("TibInboundTasksPackingSlipLbl"), GetType(Long), True, 80)
            AddColumn(CCLDatagridControl1, "IBO_ORDER", Util.GetResxMessage("AppIboOrderLbl"), GetType(String), True, 100)
            AddColumn(CCLDatagridControl1, "LPN_CODE", Util.GetResxMessage("AppLpnLbl"), GetType(String), True, 120)
            AddColumn(CCLDatagridControl1, "MAI_SKU", Util.GetResxMessage("AppSkuLbl"), GetType(String), True, 100)
            AddColumn(CCLDatagridControl1, "MAI_DESCRIPTION", Util.GetResxMessage("TmtItemsDescriptionLbl"), GetType(String), True, 180)
            AddColumn(CCLDatagridControl1, "PSL_QTY_PR", Util.GetResxMessage("AppQtyLbl"), GetType(Decimal), True, 70)
            AddColumn(CCLDatagridControl1, "PSL_LOT", Util.GetResxMessage("AppLotLbl"), GetType(String), True, 80)
            AddColumn(CCLDatagridControl1, "PSL_SERIAL", Util.GetResxMessage("AppSerialLbl"), GetType(String), True, 100)
            AddColumn(CCLDatagridControl1, "TTT_NAME", Util.GetResxMessage("TibInboundTasksNameLbl"), GetType(String), True, 100)
            AddColumn(CCLDatagridControl1, "USR_NAME", Util.GetResxMessage("TibInboundTasksUserLbl"), GetType(String), True, 80)
            AddColumn(CCLDatagridControl1, "TSK_PRIORITY", Util.GetResxMessage("TibInboundTasksPriorityLbl"), GetType(Long), True, 60)
            AddColumn(CCLDatagridControl1, "TSK_ENABLED_DATE", Util.GetResxMessage("TibInboundTasksEnabledDateLbl"), GetType(String), True, 120)
            AddColumn(CCLDatagridControl1, "ELAPSED_TIME", Util.GetResxMessage("TibInboundTasksElapsedTimeLbl"), GetType(String), True, 80)
            AddColumn(CCLDatagridControl1, "TSK_STATE", Util.GetResxMessage("TibInboundTasksStateLbl"), GetType(String), True, 60)
            AddColumn(CCLDatagridControl1, "TSK_CREATED_BY", Util.GetResxMessage("AudCreatedByLbl"), GetType(String), True, 80)
            AddColumn(CCLDatagridControl1, "TSK_CREATED_ON", Util.GetResxMessage("AudCreatedOnLbl"), GetType(String), True, 120)
            AddColumn(CCLDatagridControl1, "TSK_MODIFIED_BY", Util.GetResxMessage("AudModifiedByLbl"), GetType(String), True, 80)
            AddColumn(CCLDatagridControl1, "TSK_MODIFIED_ON", Util.GetResxMessage("AudModifiedOnLbl"), GetType(String), True, 120)
            AddColumn(CCLDatagridControl1, "TSK_VERSION", Util.GetResxMessage("AudVersionLbl"), GetType(String), True, 60)
        Catch ex As Exception
            ' A failure stops at the column that threw; the columns added before it stay in the
            ' grid.
            CCLControls.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Initialize is True from the button and from Enter, which start at the first page. It is
    ''' False from the grid's own requery, which keeps the grid's position.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLControls.CCLIDatagridControl.LoadDatos
        Try
            ' A task id of 0 means no task id filter.
            Dim TaskId As Long = 0

            ' Search is disabled while the query runs, and the Finally enables it again even when
            ' the query fails.
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            ' Only an empty box is skipped. Any other text that does not convert to Long throws,
            ' including spaces alone or "12a", and the Catch shows the conversion message.
            If TxtTaskId.Text <> String.Empty Then TaskId = TxtTaskId.Text

            ' The list call and the count call get the same filters.
            CCLDatagridControl1.DataSource(Of VIB_INBOUNDWORK_TASKS_VO1)(
                ServiceInbound.VibInboundWorksTaskGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID,
                                                          CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                                                          CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                                                          CCLDatagridControl1.CCLOrdenamiento(""),
                                                          TaskId, TxtUser.Text, TxtLpnCode.Text, TxtSku.Text, TxtSerial.Text,
                                                          ChkAllStates.Checked, ChkPending.Checked, ChkActive.Checked, ChkPaused.Checked,
                                                          ChkWorkInProcess.Checked, ChkCompleted.Checked, ChkCanceled.Checked),
                ServiceInbound.VibInboundWorksTaskGetListCount(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID,
                                                          TaskId, TxtUser.Text, TxtLpnCode.Text, TxtSku.Text, TxtSerial.Text,
                                                          ChkAllStates.Checked, ChkPending.Checked, ChkActive.Checked, ChkPaused.Checked,
                                                          ChkWorkInProcess.Checked, ChkCompleted.Checked, ChkCanceled.Checked))
        Catch ex As Exception
            ' Query errors are shown in a plain message box without a title or icon.
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLControls.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    ''' <summary>
    ''' Raised when the grid needs its rows again. LoadDatos rereads every filter box each time, so
    ''' the requery uses whatever the boxes hold now.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As CCLControls.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            ' LoadDatos catches its own errors, so this Catch only sees what escapes it.
            LoadDatos(False)
        Catch ex As Exception
            CCLControls.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in any of the five text filters runs a fresh search from the first page. Changes to
    ''' the state boxes take effect only on the next search.
    ''' </summary>
    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtTaskId.KeyUp, TxtUser.KeyUp, TxtLpnCode.KeyUp, TxtSku.KeyUp, TxtSerial.KeyUp
        If e.KeyCode.Equals(Keys.Enter) Then
            LoadDatos(True)
        End If
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        LoadDatos(True)
    End Sub
End Class
