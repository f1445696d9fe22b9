''' <summary>
''' Inbound order query screen. It filters by id, order, provider, state, service date, type,
''' purchase order, invoice and note, pages through the orders, shows the lines of the current order
''' and applies order actions from the grid's row menu.
''' </summary>
Public Class QueryTibInboundOrdersForm_Mod
    Implements CCLControls.CCLIDatagridControl

    ''' <summary>
    ''' The owner alone scopes the provider and type lists. The owner and depot scope the orders,
    ''' their count and the unfill and enable procedures. UserName is recorded by delete, copy and
    ''' those procedures.
    ''' </summary>
    Private ctx As SWSecure.SecurityContext
    Private ServiceInbound As IServiceInbound = New ServiceInbound
    ''' <summary>
    ''' The order whose lines the second grid shows; -1 forces the next load.
    ''' </summary>
    Private LinesOrderId As Long = -1

    Public Sub New(ByRef _ctx As SWSecure.SecurityContext)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub

    Private Sub SetResources()
        Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = Rs.GetString("TibInboundOrdersFrmLbl")
            LblTitle.Text = Rs.GetString("TibInboundOrdersTitleQueryLbl")
            BtnSearch.Text = Rs.GetString("AppSearchBtn")
            GrpSearch.Text = Rs.GetString("AppSearchBtn")
            LblId.Text = Rs.GetString("TibInboundOrdersIdLbl")
            LblOrder.Text = Rs.GetString("TibInboundOrdersOrderLbl")
            LblProvider.Text = Rs.GetString("TibInboundOrdersProviderLbl")
            LblState.Text = Rs.GetString("TibInboundOrdersStateLbl")
            LblServiceDate.Text = Rs.GetString("TibInboundOrdersServiceDateLbl")
            LblInboundType.Text = Rs.GetString("TibInboundOrdersInboundTypeLbl")
            LblPurchaseOrder.Text = Rs.GetString("AppIboPurchaseOrderLbl")
            LblInvoice.Text = Rs.GetString("AppInvoiceLbl")
            LblNote.Text = Rs.GetString("TibInboundOrdersNoteLbl")
            GrpLines.Text = Rs.GetString("AppLinesLbl")
            LblPathMenu.Text = Rs.GetString("TibInboundOrdersPathMenuLbl")
        End Using
    End Sub

    Private Sub LoadValuesForm()
        ' Orders are changed only through the row menu.
        For Each Grid In {CCLDatagridControl1, CCLDatagridControl2}
            Grid.CCLBotonAgregar.Visible = False
            Grid.CCLBotonEditar.Visible = False
            Grid.CCLBotonEliminar.Visible = False
        Next
        ' Each combo's first entry is the "all" placeholder of its list.
        CmbProvider.DisplayMember = "PRV_NAME"
        ' DisplayMember and ValueMember are set before DataSource, so each combo binds with them
        ' from the start.
        CmbProvider.ValueMember = "PRV_ID"
        ' Providers are listed per owner only, while the inbound types below are listed per owner
        ' and depot.
        CmbProvider.DataSource = ServiceInbound.TmtProvidersGetCList(ctx.Owner.OWN_ID)
        CmbState.DisplayMember = "IOS_DESCRIPTION"
        CmbState.ValueMember = "IOS_CODE"
        ' States are not scoped by owner or depot. Their value is the IOS_CODE string that
        ' LoadDatos sends as State.
        CmbState.DataSource = ServiceInbound.TibInboundOrdersGetStates()
        CmbInboundType.DisplayMember = "IBT_DESCRIPTION"
        CmbInboundType.ValueMember = "IBT_ID"
        CmbInboundType.DataSource = ServiceInbound.TmtInboundTypesGetCList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
    End Sub

    Private Sub QueryTibInboundOrdersForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The combos are filled before the columns and the row menu are set up. The order grid
            ' stays empty until the first search.
            Call LoadValuesForm()
            Call LoadColumnas()
            Call LoadDetalleColumnasTipoComboBox()
            Call LoadBotonesPersonalizados()
            ' Handles cannot name an event of the grid's inner view, so this handler is attached
            ' here. Each change of the current order then reloads the lines grid.
            AddHandler CCLDatagridControl1.CCLDataGridView.SelectionChanged, AddressOf Orders_SelectionChanged
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' The Finally puts focus on the id box even when setup fails.
            TxtId.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Adds the four row-menu actions of the order grid.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLControls.CCLIDatagridControl.LoadBotonesPersonalizados
        Try
            ' Each name here must match a Case in CCLClickBotonesMenuItems.
            CCLDatagridControl1.AgregarItemMenu("TlsDeleteOrder", Util.GetResxMessage("AppDeleteTls"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("TlsCopyOrder", Util.GetResxMessage("AppCopyTls"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("TlsUnfilledOrders", Util.GetResxMessage("TibInboundOrdersUnfilledLbl"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("TlsEnabledOrders", Util.GetResxMessage("TibInboundOrdersEnabledLbl"), Nothing, False)
        Catch ex As Exception
            ' A failure is only written to the debug output, and the form still opens without the
            ' remaining items.
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Public Sub LoadColumnas() Implements CCLControls.CCLIDatagridControl.LoadColumnas
        Try
            Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
                ' The menu handlers read IBO_ID by name, so this column name must not change.
                AddColumn(CCLDatagridControl1, "IBO_ID", Rs.GetString("TibInboundOrdersIdLbl"), GetType(Long), True, 80)
                AddColumn(CCLDatagridControl1, "IBO_ORDER", Rs.GetString("TibInboundOrdersOrderLbl"), GetType(String), True, 120)
                ' Columns given no width use AddColumn's default of 100, and columns given no
                ' visibility are shown.
                AddColumn(CCLDatagridControl1, "IBO_ORDER2", Rs.GetString("TibInboundOrdersOrder2Lbl"), GetType(String))
                AddColumn(CCLDatagridControl1, "PRV_NAME", Rs.GetString("TibInboundOrdersProviderLbl"), GetType(String), True, 150)
                AddColumn(CCLDatagridControl1, "IBT_DESCRIPTION", Rs.GetString("TibInboundOrdersInboundTypeLbl"), GetType(String), True, 120)
                AddColumn(CCLDatagridControl1, "IOS_DESCRIPTION", Rs.GetString("TibInboundOrdersStateLbl"), GetType(String))
                AddColumn(CCLDatagridControl1, "IBO_ORDER_DATE", Rs.GetString("TibInboundOrdersOrderDateLbl"), GetType(Date))
                AddColumn(CCLDatagridControl1, "IBO_SERVICE_DATE", Rs.GetString("TibInboundOrdersServiceDateLbl"), GetType(Date))
                AddColumn(CCLDatagridControl1, "IBO_PURCHASE_ORDER", Rs.GetString("AppIboPurchaseOrderLbl"), GetType(String))
                AddColumn(CCLDatagridControl1, "IBO_INVOICE", Rs.GetString("AppInvoiceLbl"), GetType(String))
                AddColumn(CCLDatagridControl1, "IBO_NOTE", Rs.GetString("TibInboundOrdersNoteLbl"), GetType(String), True, 150)
                AddColumn(CCLDatagridControl1, "IBO_CREATED_BY", Rs.GetString("AudCreatedByLbl"), GetType(String))
                AddColumn(CCLDatagridControl1, "IBO_CREATED_ON", Rs.GetString("AudCreatedOnLbl"), GetType(Date))
                AddColumn(CCLDatagridControl1, "IBO_MODIFIED_BY", Rs.GetString("AudModifiedByLbl"), GetType(String))
                AddColumn(CCLDatagridControl1, "IBO_MODIFIED_ON", Rs.GetString("AudModifiedOnLbl"), GetType(Date))
                ' IBO_STATE is defined but hidden; the grid shows IOS_DESCRIPTION as the state.
                AddColumn(CCLDatagridControl1, "IBO_STATE", "IBO_STATE", GetType(String), False)

                ' Columns of the lines grid, which shows the lines of the current order.
                AddColumn(CCLDatagridControl2, "IOL_ID", Rs.GetString("TibInboundOrderLinesIdLbl"), GetType(Long), True, 80)
                AddColumn(CCLDatagridControl2, "MAI_SKU", Rs.GetString("AppSkuLbl"), GetType(String), True, 120)
                AddColumn(CCLDatagridControl2, "MAI_DESCRIPTION", Rs.GetString("ConfirmPackingSlipDescriptionLbl"), GetType(String), True, 200)
                AddColumn(CCLDatagridControl2, "IOL_QTY", Rs.GetString("TibInboundOrderLinesQtyLbl"), GetType(Decimal))
                AddColumn(CCLDatagridControl2, "UOM_DESCRIPTION", Rs.GetString("TibInboundOrderLinesUomLbl"), GetType(String))
                AddColumn(CCLDatagridControl2, "IOL_VALUE", Rs.GetString("TibInboundOrderLinesValueLbl"), GetType(Decimal))
                AddColumn(CCLDatagridControl2, "IOL_REFERENCE", Rs.GetString("TibInboundOrderLinesReferenceLbl"), GetType(String))
                AddColumn(CCLDatagridControl2, "IOL_SERIAL", Rs.GetString("TibInboundOrderLines_IOL_SERIAL_Lbl"), GetType(String))
                AddColumn(CCLDatagridControl2, "IOL_STATE", Rs.GetString("AppStateLbl"), GetType(String))
                AddColumn(CCLDatagridControl2, "IOL_CREATED_BY", Rs.GetString("AudCreatedByLbl"), GetType(String))
                AddColumn(CCLDatagridControl2, "IOL_CREATED_ON", Rs.GetString("AudCreatedOnLbl"), GetType(Date))
            End Using
        Catch ex As Exception
            CCLControls.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Searches pass True and start at the first page; the grid's own requeries pass False.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLControls.CCLIDatagridControl.LoadDatos
        Try
            ' An id of 0 means no id filter.
            Dim Id As Long = 0
            ' As in the task query, text that is not a number throws and the Catch shows it.
            If TxtId.Text <> String.Empty Then Id = TxtId.Text
            ' An unchecked date sends Date's default value, which the order query takes as no date.
            Dim ServiceDate As Date = Nothing
            If DtpServiceDate.Checked Then ServiceDate = DtpServiceDate.Value.Date
            ' With nothing chosen, SelectedValue is Nothing and CLng gives 0. The same holds for
            ' the inbound type below.
            Dim ProviderId As Long = CLng(CmbProvider.SelectedValue)
            Dim State As String = CStr(CmbState.SelectedValue)
            Dim OrderTypeId As Long = CLng(CmbInboundType.SelectedValue)

            ' Search stays disabled until the Finally enables it again.
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            ' The count takes OrderTypeId and Note before PurchaseOrder and Invoice.
            CCLDatagridControl1.DataSource(Of VIB_INBOUND_ORDERS_VO1)(
                ServiceInbound.TibInboundOrdersGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtOrder.Text, ProviderId, State, ServiceDate, Id,
                                                       TxtPurchaseOrder.Text, TxtInvoice.Text,
                                                       CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                                                       CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                                                       CCLDatagridControl1.CCLOrdenamiento(""), OrderTypeId, TxtNote.Text),
                ServiceInbound.TibInboundOrdersCountGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtOrder.Text, ProviderId, State, ServiceDate, Id,
                                                            OrderTypeId, TxtNote.Text, TxtPurchaseOrder.Text, TxtInvoice.Text))
            ' -1 matches no order, so the LoadLineas(True) below always reloads the lines after
            ' each order query. This holds even when the current row's order is the one already
            ' shown, as after a delete or a copy.
            LinesOrderId = -1
            LoadLineas(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Shows the lines of the order in the current row of the order grid; no row shows none.
    ''' </summary>
    Private Sub LoadLineas(Initialize As Boolean)
        ' FilaActual is the current row as a DataRow. With no row, OrderId is 0 and the lines
        ' query runs for order 0.
        Dim Row As DataRow = CCLDatagridControl1.FilaActual
        Dim OrderId As Long = If(Row Is Nothing, 0, CLng(Row("IBO_ID")))
        ' Selection changes fire often, so with Initialize the query is skipped when the current
        ' order is already shown. For example, clicking cells of order 15 keeps LinesOrderId at 15
        ' and runs nothing, while moving to order 20 loads the first page of its lines.
        If Initialize AndAlso OrderId = LinesOrderId Then Exit Sub
        LinesOrderId = OrderId
        ' The list and the count use the same OrderId, so the lines grid's pager matches its rows.
        CCLDatagridControl2.DataSource(Of VIB_INBOUND_ORDERLINES_VO1)(
            ServiceInbound.TibInboundOrderLinesGetListVO1(OrderId, CCLDatagridControl2.CCLPaginacionRegistroInicial(Initialize),
                                                          CCLDatagridControl2.CCLPaginacionCantidadRegistros,
                                                          CCLDatagridControl2.CCLOrdenamiento("")),
            ServiceInbound.TibInboundOrderLinesGetListVO1Count(OrderId))
    End Sub

    ''' <summary>
    ''' Left empty because the interface requires the member.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLControls.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    Private Sub Orders_SelectionChanged(sender As Object, e As EventArgs)
        Try
            ' Errors appear in the grid library's error dialog and do not stop the screen.
            LoadLineas(True)
        Catch ex As Exception
            CCLControls.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbriendoMenu(sender As Object, e As System.ComponentModel.CancelEventArgs, Row As System.Data.DataRow) Handles CCLDatagridControl1.CCLAbriendoMenu
        ' Without a selected row no action can run.
        If CCLDatagridControl1.CCLDataGridView.SelectedRows.Count = 0 Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Returns the IBO_ID of every selected row joined by commas, for example "12,15,20".
    ''' </summary>
    Private Function GetOrdersIds() As String
        Dim Ids As String = String.Empty
        For i = 0 To CCLDatagridControl1.CCLDataGridView.SelectedRows.Count - 1
            ' A comma goes before every id but the first, so a single selected row gives just its
            ' id.
            If Ids <> String.Empty Then Ids = Ids & ","
            Ids = Ids & CCLDatagridControl1.CCLDataGridView.SelectedRows(i).Cells("IBO_ID").Value.ToString
        Next
        Return Ids
    End Function

    ''' <summary>
    ''' Delete and copy use the clicked row; unfill and enable apply to every selected row.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLClickBotonesMenuItems(sender As Object, ByVal NombreBoton As String, ByVal Row As DataRow, ByVal CurrentCell As DataGridViewCell, ByVal DatosSeleccionados As DataTable) Handles CCLDatagridControl1.CCLClickBotonesMenuItems
        ' One resource set supplies every confirmation and result text of the four actions.
        Try
            Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
                Select Case NombreBoton
                    Case "TlsDeleteOrder"
                        ' Each action asks first; No leaves everything unchanged.
                        If MessageBox.Show(Rs.GetString("TibInboundOrdersMsgBoxConfirmDeletedAlert"), Rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                            ' Row is the row the menu was opened on. The delete records the
                            ' session user, and the grid then requeries its current page.
                            ServiceInbound.TibInboundOrdersDeleted(Row("IBO_ID"), ctx.UserName)
                            LoadDatos(False)
                            MessageBox.Show(Rs.GetString("TibInboundOrdersResultDeletedAlert"), Rs.GetString("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End If
                    Case "TlsCopyOrder"
                        If MessageBox.Show(Rs.GetString("TibInboundOrdersCopyAlert"), Rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                            ' The service returns the new order's id, and a value of 0 or less is
                            ' reported as a failed copy. The grid is requeried before the message,
                            ' so the copy can appear in it.
                            Dim NewId As Long = ServiceInbound.TibInboundOrdersCopy(Row("IBO_ID"), ctx.UserName)
                            LoadDatos(False)
                            If NewId > 0 Then
                                MessageBox.Show(Rs.GetString("TibInboundMsgBoxCopiedAlert") & " " & NewId, Rs.GetString("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                            Else
                                MessageBox.Show(Rs.GetString("TibInboundMsgBoxCopiedFailAlert"), Rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                            End If
                        End If
                    Case "TlsUnfilledOrders"
                        If MessageBox.Show(Rs.GetString("TibInboundOrdersMsgBoxConfirmUnfilledOrdersAlert"), Rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                            ' Every selected row goes to the procedure as one comma list.
                            ' ShowResult then reloads the grid and reports the counts.
                            ShowResult(ServiceInbound.SpUnfilledOrders(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, GetOrdersIds, ctx.UserName), Rs.GetString("TibInboundOrdersUnfilledChangeAlert"), Rs.GetString("TibInboundOrdersUnfilledOmitAlert"))
                        End If
                    Case "TlsEnabledOrders"
                        If MessageBox.Show(Rs.GetString("TibInboundOrdersMsgBoxConfirmEnabledOrdersAlert"), Rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                            ' The same flow as unfill, with the enable procedure and its texts.
                            ShowResult(ServiceInbound.SpEnabledOrders(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, GetOrdersIds, ctx.UserName), Rs.GetString("TibInboundOrdersConfirmEnabledChangeAlert"), Rs.GetString("TibInboundOrdersEnabledOmitAlert"))
                        End If
                End Select
            End Using
        Catch ex As Exception
            ' A service error from any action ends here with its text; a reload already done stays
            ' on screen.
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the page and shows the processed and skipped counts of an unfill or enable
    ''' (Result holds processed, skipped and the procedure's message), plus the message when it
    ''' is not a success.
    ''' </summary>
    Private Sub ShowResult(Result As String(), ProcessedText As String, SkippedText As String)
        ' The grid is reloaded before the message, so it already shows the changed states while
        ' the counts are on screen.
        LoadDatos(False)
        ' For example, a Result of 3, 1 and Util.EXIT_SUCCESS shows the processed text with 3 and
        ' the skipped text with 1 on two lines.
        Dim Text As String = ProcessedText & " " & Result(0) & vbCrLf & SkippedText & " " & Result(1)
        ' A Nothing message or the success value adds nothing. Any other message is added on a
        ' third line.
        If Result(2) IsNot Nothing AndAlso Result(2) <> Util.EXIT_SUCCESS Then Text = Text & vbCrLf & Result(2)
        MessageBox.Show(Text, Util.GetResxMessage("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As CCLControls.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        ' A page or sort change of the orders keeps the filters. LoadDatos also resets
        ' LinesOrderId, so the lines follow the new current row from their first page.
        LoadDatos(False)
    End Sub

    Private Sub CCLDatagridControl2_CCLConsultarDatos(ByVal dtgControl As CCLControls.CCLDatagridControl) Handles CCLDatagridControl2.CCLConsultarDatos
        Try
            ' A requery of the lines passes False. This skips the same-order check and keeps the
            ' lines grid's own position.
            LoadLineas(False)
        Catch ex As Exception
            CCLControls.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in any filter box runs a fresh search, the same as the button.
    ''' </summary>
    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtId.KeyUp, TxtOrder.KeyUp, TxtPurchaseOrder.KeyUp, TxtInvoice.KeyUp, TxtNote.KeyUp
        ' Enter does not reach the combos or the date; those apply through the button or Enter in
        ' a text box.
        If e.KeyCode.Equals(Keys.Enter) Then LoadDatos(True)
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        ' Button searches always restart at the first page of orders.
        LoadDatos(True)
    End Sub
End Class
