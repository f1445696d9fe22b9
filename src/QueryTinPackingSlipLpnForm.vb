''' <summary>
''' Packing slips by LPN: it filters the slips by id, order id and a date range, pages through them
''' and shows the LPN lines of the current slip.
''' </summary>
Public Class QueryTinPackingSlipLpnForm
    Implements CCLControls.CCLIDatagridControl

    ''' <summary>
    ''' Supplies the owner and depot ids for the slip query.
    ''' </summary>
    Private ctx As SWSecure.SecurityContext
    ''' <summary>
    ''' The slip query and the per-slip line lookup both go through this instance.
    ''' </summary>
    Private ServiceInbound As IServiceInbound = New ServiceInbound
    ''' <summary>
    ''' The slip whose lines the second grid shows; -1 forces the next load.
    ''' </summary>
    Private LinesPackingSlipId As Long = -1

    ''' <summary>
    ''' InitializeComponent must run first, because SetResources writes to the controls it creates.
    ''' </summary>
    Public Sub New(ByRef _ctx As SWSecure.SecurityContext)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub

    Private Sub SetResources()
        Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = Rs.GetString("QueryTinPackingSlipFrmLbl")
            LblTitle.Text = Rs.GetString("QueryTinPackingSlipTitleQueryLbl")
            BtnSearch.Text = Rs.GetString("AppSearchBtn")
            GrpSearch.Text = Rs.GetString("AppSearchBtn")
            LblPackingSlipId.Text = Rs.GetString("QueryTinPackingSlipPackingSlipIdLbl")
            LblOrderId.Text = Rs.GetString("QueryTinPackingSlipOrderIdLbl")
            ' These labels belong to the date range pickers that LoadDatos reads.
            LblDateFrom.Text = Rs.GetString("AppDateFromLbl")
            LblDateTo.Text = Rs.GetString("AppDateToLbl")
            GrpLines.Text = Rs.GetString("AppLpnLbl")
            LblPathMenu.Text = Rs.GetString("QueryTinPackingSlipPathMenuLbl")
        End Using
    End Sub

    Private Sub QueryTinPackingSlipLpnForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Both grids are read-only views, so their add, edit and delete buttons are hidden.
            For Each Grid In {CCLDatagridControl1, CCLDatagridControl2}
                Grid.CCLBotonAgregar.Visible = False
                Grid.CCLBotonEditar.Visible = False
                Grid.CCLBotonEliminar.Visible = False
            Next
            Call LoadColumnas()
            Call LoadDetalleColumnasTipoComboBox()
            Call LoadBotonesPersonalizados()
            ' The handler is attached last. If an earlier step throws, it is never attached, and
            ' the lines grid no longer follows the selection.
            AddHandler CCLDatagridControl1.CCLDataGridView.SelectionChanged, AddressOf PackingSlips_SelectionChanged
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            TxtPackingSlipId.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' This method is empty because the screen has no row menu.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLControls.CCLIDatagridControl.LoadBotonesPersonalizados
    End Sub

    Public Sub LoadColumnas() Implements CCLControls.CCLIDatagridControl.LoadColumnas
        Try
            Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
                ' The lines are loaded by TPS_ID, so this column name must not change.
                AddColumn(CCLDatagridControl1, "TPS_ID", Rs.GetString("QueryTinPackingSlipPackingSlipIdLbl"), GetType(Long), True, 80)
                AddColumn(CCLDatagridControl1, "TPS_ORDER_ID", Rs.GetString("QueryTinPackingSlipOrderIdLbl"), GetType(Long), True, 80)
                AddColumn(CCLDatagridControl1, "IBO_ORDER", Rs.GetString("AppDocumentoBaseLbl"), GetType(String), True, 120)
                AddColumn(CCLDatagridControl1, "PRV_NAME", Rs.GetString("TibInboundOrdersProviderLbl"), GetType(String), True, 150)
                AddColumn(CCLDatagridControl1, "TPS_DATE", Rs.GetString("QueryTinPackingSlipPackingSlipDateLbl"), GetType(Date))
                AddColumn(CCLDatagridControl1, "TPS_STATE", Rs.GetString("QueryTinPackingSlipStateLbl"), GetType(String), True, 60)
                AddColumn(CCLDatagridControl1, "TPS_DOCUMENT", Rs.GetString("TinPackingSlipDocument1Lbl"), GetType(String))
                ' The LPN count and received quantity are summary values of the slip that the
                ' query returns; they are not computed here.
                AddColumn(CCLDatagridControl1, "QTY_LPNS", Rs.GetString("AppLpnLbl"), GetType(Long), True, 80)
                AddColumn(CCLDatagridControl1, "QTY_RECEIVED", Rs.GetString("AppQtyReceivedLbl"), GetType(Decimal), True, 80)
                AddColumn(CCLDatagridControl1, "TPS_CREATED_BY", Rs.GetString("AudCreatedByLbl"), GetType(String))
                AddColumn(CCLDatagridControl1, "TPS_CREATED_ON", Rs.GetString("AudCreatedOnLbl"), GetType(Date))

                ' Second grid: these field names must match the properties of the line row type
                ' that LoadLineas binds.
                AddColumn(CCLDatagridControl2, "LPN_CODE", Rs.GetString("AppLpnLbl"), GetType(String), True, 120)
                AddColumn(CCLDatagridControl2, "MAI_SKU", Rs.GetString("AppSkuLbl"), GetType(String), True, 120)
                AddColumn(CCLDatagridControl2, "MAI_DESCRIPTION", Rs.GetString("ConfirmPackingSlipDescriptionLbl"), GetType(String), True, 200)
                AddColumn(CCLDatagridControl2, "PSL_QTY_PR", Rs.GetString("AppQtyLbl"), GetType(Decimal), True, 80)
                AddColumn(CCLDatagridControl2, "UOM_DESCRIPTION", Rs.GetString("TibInboundOrderLinesUomLbl"), GetType(String))
                AddColumn(CCLDatagridControl2, "PSL_LOT", Rs.GetString("AppLotLbl"), GetType(String))
                AddColumn(CCLDatagridControl2, "PSL_SERIAL", Rs.GetString("AppSerialLbl"), GetType(String))
                AddColumn(CCLDatagridControl2, "PSL_EXPIRY_DATE", Rs.GetString("AppExpiryDateLbl"), GetType(Date))
                AddColumn(CCLDatagridControl2, "IOL_CREATED_BY", Rs.GetString("AudCreatedByLbl"), GetType(String))
                AddColumn(CCLDatagridControl2, "IOL_CREATED_ON", Rs.GetString("AudCreatedOnLbl"), GetType(Date))
            End Using
        Catch ex As Exception
            CCLControls.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Searches pass True and start at the first page; the grid's own requeries pass False. The
    ''' date range applies only while the from date is checked.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLControls.CCLIDatagridControl.LoadDatos
        Try
            Dim Id As Long = 0
            Dim OrderId As Long = 0
            ' As in the task query, text that is not a number throws and the Catch shows it.
            If TxtPackingSlipId.Text <> String.Empty Then Id = TxtPackingSlipId.Text
            If TxtOrderId.Text <> String.Empty Then OrderId = TxtOrderId.Text

            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            CCLDatagridControl1.DataSource(Of VIN_INBOUND_PACKINGSLIP_VO3)(
                ServiceInbound.VinPackingSlipGetListVo3(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Id, OrderId, DtpDateFrom.Checked, DtpDateFrom.Value.Date, DtpDateTo.Value.Date,
                                                        CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                                                        CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                                                        CCLDatagridControl1.CCLOrdenamiento("")),
                ServiceInbound.VinPackingSlipCountGetListVo3(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Id, OrderId, DtpDateFrom.Checked, DtpDateFrom.Value.Date, DtpDateTo.Value.Date))
            ' Resetting to -1 makes the next call reload even if the current slip is unchanged.
            ' For example, if slip 5 is current before and after a search, 5 would equal 5 without
            ' this reset, and the old lines would stay on screen.
            LinesPackingSlipId = -1
            LoadLineas(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Shows the LPN lines of the slip in the current row; the service returns them all, so the
    ''' grid's sort and page are applied here.
    ''' </summary>
    Private Sub LoadLineas(Initialize As Boolean)
        ' FilaActual is Nothing when the grid has no rows.
        Dim Row As DataRow = CCLDatagridControl1.FilaActual
        ' With no row, id 0 is sent to the line lookup.
        Dim PackingSlipId As Long = If(Row Is Nothing, 0, CLng(Row("TPS_ID")))
        ' Calls with Initialize True skip a reload for the same slip, which happens when moving
        ' between cells of one row. Paging and sorting pass False, so they always reload.
        If Initialize AndAlso PackingSlipId = LinesPackingSlipId Then Exit Sub
        LinesPackingSlipId = PackingSlipId
        ' The full line list is sorted in memory using the second grid's sort expression.
        Dim Lines = ServiceInbound.TinInboundPslLinesGetListVo1(PackingSlipId).AsQueryable().OrderBy(CCLDatagridControl2.CCLOrdenamiento(""))
        CCLDatagridControl2.DataSource(Of VIN_INBOUND_PSL_LINES_VO1)(
            Lines.Skip(CInt(CCLDatagridControl2.CCLPaginacionRegistroInicial(Initialize))).Take(CInt(CCLDatagridControl2.CCLPaginacionCantidadRegistros)), Lines.Count)
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLControls.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    Private Sub PackingSlips_SelectionChanged(sender As Object, e As EventArgs)
        Try
            ' The handler runs outside LoadDatos's Try, so errors are caught here.
            LoadLineas(True)
        Catch ex As Exception
            CCLControls.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As CCLControls.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        ' A requery of the slip grid passes False, so it keeps paging and then reloads the lines.
        LoadDatos(False)
    End Sub

    Private Sub CCLDatagridControl2_CCLConsultarDatos(ByVal dtgControl As CCLControls.CCLDatagridControl) Handles CCLDatagridControl2.CCLConsultarDatos
        Try
            ' Paging or sorting the lines grid reloads only the lines, on the same slip.
            LoadLineas(False)
        Catch ex As Exception
            CCLControls.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtPackingSlipId.KeyUp, TxtOrderId.KeyUp
        ' Only Enter starts a new search from the filter boxes.
        If e.KeyCode.Equals(Keys.Enter) Then LoadDatos(True)
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        LoadDatos(True)
    End Sub
End Class
