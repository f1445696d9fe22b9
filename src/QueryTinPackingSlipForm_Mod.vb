''' <summary>
''' Inbound packing slip query screen. It filters by slip id, order type, order id, date and state,
''' pages through the slips, and prints or deletes a slip from the grid's row menu.
''' </summary>
Public Class QueryTinPackingSlipForm_Mod
    Implements CCLControls.CCLIDatagridControl

    ''' <summary>
    ''' Security context from the caller. Every service call reads its owner and depot ids, and the
    ''' delete also sends its user name.
    ''' </summary>
    Private ctx As SWSecure.SecurityContext
    ''' <summary>
    ''' All lookups, the paged slip query and the delete go through this one service instance, which
    ''' the form creates for itself.
    ''' </summary>
    Private ServiceInbound As IServiceInbound = New ServiceInbound

    ''' <summary>
    ''' InitializeComponent must run before SetResources, because SetResources writes the text of
    ''' controls that InitializeComponent creates.
    ''' </summary>
    Public Sub New(ByRef _ctx As SWSecure.SecurityContext)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub

    Private Sub SetResources()
        ' The resource set is disposed as soon as the labels are filled. A key missing from the
        ' file yields Nothing, which leaves that text empty.
        Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = Rs.GetString("QueryTinPackingSlipFrmLbl")
            LblTitle.Text = Rs.GetString("QueryTinPackingSlipTitleQueryLbl")
            BtnSearch.Text = Rs.GetString("AppSearchBtn")
            ' The search group reuses the button's caption key rather than a key of its own.
            GrpSearch.Text = Rs.GetString("AppSearchBtn")
            LblPackingSlipId.Text = Rs.GetString("QueryTinPackingSlipPackingSlipIdLbl")
            LblOrderType.Text = Rs.GetString("QueryTinPackingSlipOrderTypeLbl")
            LblOrderId.Text = Rs.GetString("QueryTinPackingSlipOrderIdLbl")
            LblPackingSlipDate.Text = Rs.GetString("QueryTinPackingSlipPackingSlipDateLbl")
            LblState.Text = Rs.GetString("QueryTinPackingSlipStateLbl")
            LblPathMenu.Text = Rs.GetString("QueryTinPackingSlipPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Load runs this first, so both combos have data before LoadDatos reads their SelectedValue.
    ''' </summary>
    Private Sub LoadValuesForm()
        ' Slips are changed only through the row menu.
        CCLDatagridControl1.CCLBotonAgregar.Visible = False
        CCLDatagridControl1.CCLBotonEditar.Visible = False
        CCLDatagridControl1.CCLBotonEliminar.Visible = False
        ' Each combo's first entry is the "all" placeholder of its list.
        CmbOrderType.DisplayMember = "IBT_DESCRIPTION"
        CmbOrderType.ValueMember = "IBT_ID"
        ' Only the inbound types of the context's owner and depot are offered.
        CmbOrderType.DataSource = ServiceInbound.TmtInboundTypesGetCList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
        CmbState.DisplayMember = "DESCRIPTION"
        CmbState.ValueMember = "CODE"
        CmbState.DataSource = ServiceInbound.TmtGetStatesPackingSlip()
    End Sub

    ''' <summary>
    ''' The order of steps matters. If one throws, the later steps are skipped and the error is
    ''' shown, so the grid may open without columns or menu items.
    ''' </summary>
    Private Sub QueryTinPackingSlipForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call LoadValuesForm()
            Call LoadColumnas()
            Call LoadDetalleColumnasTipoComboBox()
            Call LoadBotonesPersonalizados()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' Focus goes to the slip id box on success and on failure.
            TxtPackingSlipId.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' The two Nothing/False arguments are passed the same way for all three items.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLControls.CCLIDatagridControl.LoadBotonesPersonalizados
        Try
            ' Each name here must match a Case in CCLClickBotonesMenuItems.
            CCLDatagridControl1.AgregarItemMenu("TlsPrint", Util.GetResxMessage("AppPrintBtn"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("TlsPrintNoSerial", Util.GetResxMessage("QueryTinPackingSlipPrintNoSerialLbl"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("TlsDeletePackingSlip", Util.GetResxMessage("AppDeleteTls"), Nothing, False)
        Catch ex As Exception
            ' A failure here is only written to debug output. The form still opens, with whatever
            ' items were added before the error.
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The print forms read every column of the slip from the row, so the hidden ones must stay.
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLControls.CCLIDatagridControl.LoadColumnas
        Try
            Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
                ' Arguments are grid, field name, header, type, and then visibility and width
                ' where given. The field name must match the property of the row type that
                ' LoadDatos binds.
                AddColumn(CCLDatagridControl1, "TPS_ID", Rs.GetString("QueryTinPackingSlipPackingSlipIdLbl"), GetType(Long), True, 80)
                AddColumn(CCLDatagridControl1, "TPS_ORDER_ID", Rs.GetString("QueryTinPackingSlipOrderIdLbl"), GetType(Long), True, 80)
                AddColumn(CCLDatagridControl1, "IBO_ORDER", Rs.GetString("AppDocumentoBaseLbl"), GetType(String), True, 120)
                AddColumn(CCLDatagridControl1, "IBT_DESCRIPTION", Rs.GetString("QueryTinPackingSlipOrderTypeLbl"), GetType(String), True, 120)
                AddColumn(CCLDatagridControl1, "TPS_DATE", Rs.GetString("QueryTinPackingSlipPackingSlipDateLbl"), GetType(Date))
                AddColumn(CCLDatagridControl1, "TPS_ISSUER", Rs.GetString("QueryTinPackingSlipIssuerLbl"), GetType(String), True, 120)
                AddColumn(CCLDatagridControl1, "TPS_RECEIVER", Rs.GetString("QueryTinPackingSlipreceiverLbl"), GetType(String), True, 120)
                AddColumn(CCLDatagridControl1, "TPS_STATE", Rs.GetString("QueryTinPackingSlipStateLbl"), GetType(String), True, 60)
                AddColumn(CCLDatagridControl1, "TPS_DOCUMENT", Rs.GetString("TinPackingSlipDocument1Lbl"), GetType(String))
                AddColumn(CCLDatagridControl1, "TPS_CREATED_BY", Rs.GetString("AudCreatedByLbl"), GetType(String))
                AddColumn(CCLDatagridControl1, "TPS_CREATED_ON", Rs.GetString("AudCreatedOnLbl"), GetType(Date))
                AddColumn(CCLDatagridControl1, "TPS_MODIFIED_BY", Rs.GetString("AudModifiedByLbl"), GetType(String))
                AddColumn(CCLDatagridControl1, "TPS_MODIFIED_ON", Rs.GetString("AudModifiedOnLbl"), GetType(Date))
                ' Passing False adds the column hidden. Its header is just the field name, since
                ' it is never shown.
                For Each ColumnName In {"TPS_OWNER_ID", "TPS_DEPOT_ID", "IBO_INBOUNDTYPE_ID"}
                    AddColumn(CCLDatagridControl1, ColumnName, ColumnName, GetType(Long), False)
                Next
                For Each ColumnName In {"IBO_ORDER2", "IBO_PURCHASE_ORDER", "IBO_INVOICE", "TTC_PLATE", "TRK_NAME", "PTF_DESCRIPTION", "TPS_NOTES", "TPS_DOCUMENT2"}
                    AddColumn(CCLDatagridControl1, ColumnName, ColumnName, GetType(String), False)
                Next
                AddColumn(CCLDatagridControl1, "TTC_CHECK_IN", "TTC_CHECK_IN", GetType(Date), False)
                AddColumn(CCLDatagridControl1, "TTC_CHECK_OUT", "TTC_CHECK_OUT", GetType(Date), False)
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
            ' An empty box leaves 0, and 0 is what the query receives for that filter.
            Dim Id As Long = 0
            Dim OrderId As Long = 0
            ' As in the task query, text that is not a number throws and the Catch shows it.
            If TxtPackingSlipId.Text <> String.Empty Then Id = TxtPackingSlipId.Text
            If TxtOrderId.Text <> String.Empty Then OrderId = TxtOrderId.Text
            ' An unchecked date sends Date's default value, which the slip query takes as no date.
            Dim PackingSlipDate As Date = Nothing
            ' .Date drops the time, so 14:35 on a day is sent as midnight of that day.
            If DtpPackingSlipDate.Checked Then PackingSlipDate = DtpPackingSlipDate.Value.Date
            ' If no item is selected, SelectedValue is Nothing and CLng gives 0.
            Dim OrderTypeId As Long = CLng(CmbOrderType.SelectedValue)
            Dim State As String = CStr(CmbState.SelectedValue)

            ' The button stays disabled until the Finally, which blocks a second search while this
            ' one runs and re-enables it even after an error.
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            ' The list call fetches one page: its start row (reset when Initialize is True), the
            ' page size and the sort. The count call takes the same filters without paging, so the
            ' grid can work out its total pages. The two filter lists must stay identical, or the
            ' page count will not match the rows.
            CCLDatagridControl1.DataSource(Of VIN_INBOUND_PACKINGSLIP_VO1)(
                ServiceInbound.VinPackingSlipGetListVo1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Id, OrderTypeId, OrderId, PackingSlipDate, State,
                                                        CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                                                        CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                                                        CCLDatagridControl1.CCLOrdenamiento("")),
                ServiceInbound.VinPackingSlipCountGetListVo1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Id, OrderTypeId, OrderId, PackingSlipDate, State))
        Catch ex As Exception
            ' An error leaves the grid holding its previous data.
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' This method is empty because the grid has no combo box columns. It exists because the
    ''' interface requires it.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLControls.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    Private Sub CCLDatagridControl1_CCLAbriendoMenu(sender As Object, e As System.ComponentModel.CancelEventArgs, Row As System.Data.DataRow) Handles CCLDatagridControl1.CCLAbriendoMenu
        ' Without a row no action can run.
        If Row Is Nothing Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' The print forms get the clicked row, which holds every column of the slip.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLClickBotonesMenuItems(sender As Object, ByVal NombreBoton As String, ByVal Row As DataRow, ByVal CurrentCell As DataGridViewCell, ByVal DatosSeleccionados As DataTable) Handles CCLDatagridControl1.CCLClickBotonesMenuItems
        Try
            ' PrintForm stays Nothing for the delete item and for any unmatched name, so only the
            ' two print items open a form.
            Dim PrintForm As Form = Nothing
            Select Case NombreBoton
                Case "TlsPrint"
                    PrintForm = New PrintPackingSlipInboundForm(ctx, Row)
                Case "TlsPrintNoSerial"
                    PrintForm = New PrintPackingSlipInboundNoSerialForm(ctx, Row)
                Case "TlsDeletePackingSlip"
                    Using Rs = New Resources.ResXResourceSet(My.Resources.langFile)
                        ' Nothing is deleted unless the user answers Yes.
                        If MessageBox.Show(Rs.GetString("TinPackingSlipDeleteConfirm"), Rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                            ' The slip id comes first, before owner and depot.
                            ServiceInbound.SpDeletedPackingSlip(Row("TPS_ID"), ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, ctx.UserName)
                            ' The reload passes False, as the grid's own requeries do, rather than
                            ' starting a new search at the first page.
                            LoadDatos(False)
                            ' If the delete or the reload throws, the Catch shows the error and
                            ' this message is skipped.
                            MessageBox.Show(Rs.GetString("TinPackingSlipDeleteMessage"), Rs.GetString("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End If
                    End Using
            End Select
            If PrintForm IsNot Nothing Then
                ' The print form opens as a sibling MDI child. Show is non-modal, so the query
                ' screen stays usable while it is open.
                PrintForm.MdiParent = Me.MdiParent
                PrintForm.Show()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' The grid raises this when it needs data again, for example on a page or sort change.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As CCLControls.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        LoadDatos(False)
    End Sub

    ''' <summary>
    ''' Enter in a filter box runs a fresh search, the same as the button.
    ''' </summary>
    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtPackingSlipId.KeyUp, TxtOrderId.KeyUp
        ' Only Enter searches; every other key is ignored.
        If e.KeyCode.Equals(Keys.Enter) Then LoadDatos(True)
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        LoadDatos(True)
    End Sub
End Class
