' Shows a packing slip for one inbound packing slip row in an embedded report viewer. The
' constructor keeps the security context and the row, then localizes the form captions. On load,
' RefreshReport picks the layout, sets localized label parameters and binds four named data
' sources. The header source is built from the row, the line sources come from the inbound service
' keyed by the row's TPS_ID, and the owner source is the context's owner. The _Refreshing flag
' ties RefreshReport to the viewer's ReportRefresh event, so a refresh that the viewer starts
' rebuilds everything, while one started from RefreshReport does not recurse.
Imports System.ComponentModel
Imports System.Globalization
Imports Microsoft.Reporting.WinForms
Imports SWSecure

Public Class PrintPackingSlipInboundNoSerialForm

    Private ctx As SecurityContext
    Dim ServiceInbound As IServiceInbound = New ServiceInbound
    ''' <summary>
    ''' Packing slip row chosen by the caller; RefreshReport reads its columns by name, so the row
    ''' must carry every one of them.
    ''' </summary>
    Private _Row As DataRow = Nothing
    ''' <summary>
    ''' True only while RefreshReport refreshes the viewer, so the ReportRefresh handler skips the
    ''' event raised by that refresh.
    ''' </summary>
    Private _Refreshing As Boolean = False

    ''' <summary>
    ''' The row is only stored here; nothing is read from it until the Load event, so a row missing
    ''' a column fails later, inside RefreshReport.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Row As DataRow)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _Row = Row
        Me.WindowState = FormWindowState.Maximized
        Me.ctx = _ctx
        SetResources()
    End Sub

    ''' <summary>
    ''' Any exception here is rethrown to the caller of the Load event; errors inside RefreshReport
    ''' are caught there and shown in a message box, so they do not reach this handler.
    ''' </summary>
    Private Sub QueryTibInboundOrdersForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.ReportViewer1.RefreshReport()
            RefreshReport()
        Catch ex As Exception
            Throw ex

        End Try

    End Sub

    Private Sub SetResources()
        ' Using disposes the resource set once the captions are read; GetString returns Nothing
        ' for a key that is not in the file.
        Using dic As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = dic.GetString("PrintPackingSlipInboundFrmLbl")

            Me.LblTitle.Text = dic.GetString("PrintPackingSlipInboundTitleQueryLbl")
            LblPathMenu.Text = dic.GetString("PrintPackingSlipInboundPathMenuLbl")
        End Using
    End Sub

    Private Sub RefreshReport()

        Try

            ReportViewer1.Visible = True
            ' Layout lookup by owner, depot and the "ipsl" document key. Nothing selects the
            ' default embedded layout. Any other result is treated as an .rdlc embedded under the
            ' NorroNor namespace, so "X.rdlc" loads "NorroNor.X.rdlc".
            Dim reporName As String = ServiceInbound.TmtDocumentFilGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, "ipsl")

            If reporName Is Nothing Then
                ReportViewer1.LocalReport.ReportEmbeddedResource = "NorroNor.PackingSlipNoSerial.rdlc"
            Else
                ReportViewer1.LocalReport.ReportEmbeddedResource = "NorroNor." & reporName
            End If

            ' Label texts come from the same language file as the form captions. Each parameter
            ' name must be declared in whichever layout was chosen above, or SetParameters fails
            ' and the catch below shows the error.
            Using dic As New Resources.ResXResourceSet(My.Resources.langFile)
                Dim reportParameters As New List(Of ReportParameter)()
                reportParameters.Add(New ReportParameter("ProcessDateLbl", dic.GetString("DefaultRdclProcessDateLbl")))
                reportParameters.Add(New ReportParameter("ProcessTimeLbl", dic.GetString("DefaultRdclProcessTimeLbl")))
                reportParameters.Add(New ReportParameter("DepotNameLbl", dic.GetString("PackingSlipRdclDepotNameLbl")))
                reportParameters.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
                reportParameters.Add(New ReportParameter("OwnerNameLbl", dic.GetString("PackingSlipRdclOwnerNameLbl")))
                reportParameters.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))
                reportParameters.Add(New ReportParameter("OrderIdLbl", dic.GetString("PackingSlipRdclOrderIdLbl")))
                reportParameters.Add(New ReportParameter("OrderTypeLbl", dic.GetString("PackingSlipRdclOrderTypeLbl")))
                'llenando valores del reporte
                reportParameters.Add(New ReportParameter("IboOrderLbl", dic.GetString("AppIboOrderLbl")))
                reportParameters.Add(New ReportParameter("IboOrder2Lbl", dic.GetString("AppIboOrder2Lbl")))
                reportParameters.Add(New ReportParameter("IboPurchaseOrderLbl", dic.GetString("AppIboPurchaseOrderLbl")))
                reportParameters.Add(New ReportParameter("IboInvoiceLbl", dic.GetString("AppInvoiceLbl")))
                reportParameters.Add(New ReportParameter("IssuerLbl", dic.GetString("PackingSlipRdclIssuerLbl")))
                reportParameters.Add(New ReportParameter("ReceiverLbl", dic.GetString("PackingSlipRdclReceiverLbl")))
                reportParameters.Add(New ReportParameter("PlateLbl", dic.GetString("PackingSlipRdclPlateLbl")))
                reportParameters.Add(New ReportParameter("TruckerLbl", dic.GetString("PackingSlipRdclTruckerLbl")))
                reportParameters.Add(New ReportParameter("PackingSlipDateLbl", dic.GetString("PackingSlipRdclPackingSlipDateLbl")))
                reportParameters.Add(New ReportParameter("PlatformLbl", dic.GetString("PackingSlipRdclPlatformLbl")))
                reportParameters.Add(New ReportParameter("CheckInLbl", dic.GetString("PackingSlipRdclCheckInLbl")))
                reportParameters.Add(New ReportParameter("CheckOutLbl", dic.GetString("PackingSlipRdclCheckOutLbl")))
                reportParameters.Add(New ReportParameter("NotesLbl", dic.GetString("PackingSlipRdclNotesLbl")))
                reportParameters.Add(New ReportParameter("PackingSlipIdLbl", dic.GetString("PackingSlipRdclPackingSlipIdLbl")))
                reportParameters.Add(New ReportParameter("ItemSkuLbl", dic.GetString("PackingSlipRdclItemSkuLbl")))
                reportParameters.Add(New ReportParameter("ItemSku2Lbl", dic.GetString("PackingSlipRdclItemSku2Lbl")))
                reportParameters.Add(New ReportParameter("ItemDescriptionLbl", dic.GetString("PackingSlipRdclItemDescriptionLbl")))
                reportParameters.Add(New ReportParameter("PslQtyPrLbl", dic.GetString("AppUnitsLbl")))
                reportParameters.Add(New ReportParameter("PslUomPrLbl", dic.GetString("PackingSlipRdclPslUomPrLbl")))
                reportParameters.Add(New ReportParameter("PslQtyScLbl", dic.GetString("AppBoxesLbl")))
                reportParameters.Add(New ReportParameter("PslUomScLbl", dic.GetString("PackingSlipRdclPslUomScLbl")))
                reportParameters.Add(New ReportParameter("TotalGroupLbl", dic.GetString("DefaultRdclTotalGroupLbl")))
                reportParameters.Add(New ReportParameter("LotLbl", dic.GetString("AppLotLbl")))
                reportParameters.Add(New ReportParameter("PslSerialLbl", dic.GetString("AppSerialLbl")))
                reportParameters.Add(New ReportParameter("QstCodeLbl", dic.GetString("AppStateLbl")))
                reportParameters.Add(New ReportParameter("PslPriceTaxLbl", dic.GetString("AppPriceLbl")))
                reportParameters.Add(New ReportParameter("SignatureCarrierLbl", dic.GetString("DefaultRdclSignatureCarrierLbl")))
                reportParameters.Add(New ReportParameter("AuxiliarSignatureLbl", dic.GetString("DefaultRdclAuxiliarSignatureLbl")))
                reportParameters.Add(New ReportParameter("LiderSignatureProcessLbl", dic.GetString("DefaultRdclLiderSignatureProcessLbl")))
                reportParameters.Add(New ReportParameter("PageNumberLbl", dic.GetString("DefaultRdclPageNumberLbl")))
                Dim copyright As String = String.Format(dic.GetString("DefaultRdclCopyrightLbl"), System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))
                reportParameters.Add(New ReportParameter("CopyrightLbl", copyright))
                ' All parameters are passed in one call, before any data source is bound.
                ReportViewer1.LocalReport.SetParameters(reportParameters.ToArray())
            End Using
            'Carga de datos del documento
            Dim packingSliplines As List(Of VIN_PACKING_SLIPLINES_VO1) = ServiceInbound.TinPackingSlipLinesGetListVo1(CLng(_Row("TPS_ID")))

            'add ajuste packinglines
            Dim packingSliplinesVo2 As List(Of VIN_PACKING_SLIPLINES_VO1) = ServiceInbound.TinPackingSlipLinesGetListVo1_2(CLng(_Row("TPS_ID")), CLng(_Row("TPS_ORDER_ID")))

            'REVISAR EL NOMBRE DEL DATASET, LOS DEMAS CAMBIAN DE ACUERDO AL DOCUMENTO
            ReportViewer1.LocalReport.DataSources.Clear()
            ' The sources were cleared just before, so each rebuild replaces the sources from an
            ' earlier refresh instead of adding duplicates. The names DataSet1 to DataSet4 must
            ' match the dataset names in the layout.
            Dim rds As New ReportDataSource("DataSet1", packingSliplines)
            ReportViewer1.LocalReport.DataSources.Add(rds)
            'add rds packinglines vo2
            Dim rds4 As New ReportDataSource("DataSet4", packingSliplinesVo2)
            ' DataSet4 holds the lines from the second service call, which also receives the row's
            ' TPS_ORDER_ID.
            ReportViewer1.LocalReport.DataSources.Add(rds4)

            ' The header dataset is a one-element list, so the layout can bind the single packing
            ' slip like any other table.
            Dim listOfViews As New List(Of VIN_INBOUND_PACKINGSLIP_VO1)()
            Dim model As New VIN_INBOUND_PACKINGSLIP_VO1()
            ' Each CType throws if its column holds DBNull, because only the check-in and
            ' check-out columns are tested below. Such an exception ends RefreshReport in the
            ' message box.
            model.TPS_ID = CType(_Row("TPS_ID"), Long)
            model.TPS_ORDER_ID = CType(_Row("TPS_ORDER_ID"), Long)
            model.IBT_DESCRIPTION = CType(_Row("IBT_DESCRIPTION"), String)
            model.TPS_DATE = CType(_Row("TPS_DATE"), Date)
            model.TPS_ISSUER = CType(_Row("TPS_ISSUER"), String)
            model.TPS_RECEIVER = CType(_Row("TPS_RECEIVER"), String)
            model.TPS_STATE = CType(_Row("TPS_STATE"), String)
            model.TPS_CREATED_BY = CType(_Row("TPS_CREATED_BY"), String)
            model.TPS_CREATED_ON = CType(_Row("TPS_CREATED_ON"), Date)
            model.TPS_MODIFIED_BY = CType(_Row("TPS_MODIFIED_BY"), String)
            model.TPS_MODIFIED_ON = CType(_Row("TPS_MODIFIED_ON"), Date)
            model.IBO_INBOUNDTYPE_ID = CType(_Row("IBO_INBOUNDTYPE_ID"), Long)
            model.PTF_DESCRIPTION = CType(_Row("PTF_DESCRIPTION"), String)
            model.TPS_DEPOT_ID = CType(_Row("TPS_DEPOT_ID"), Long)
            model.TPS_NOTES = CType(_Row("TPS_NOTES"), String)
            model.TPS_OWNER_ID = CType(_Row("TPS_OWNER_ID"), Long)
            model.TPS_RECEIVER = CType(_Row("TPS_RECEIVER"), String)
            model.TRK_NAME = CType(_Row("TRK_NAME"), String)
            ' Check-in and check-out stay unset when their column is DBNull, which leaves the
            ' nullable dates empty in the report.
            If Not _Row("TTC_CHECK_IN") Is DBNull.Value Then model.TTC_CHECK_IN = CType(_Row("TTC_CHECK_IN"), Date?)
            If Not _Row("TTC_CHECK_OUT") Is DBNull.Value Then model.TTC_CHECK_OUT = CType(_Row("TTC_CHECK_OUT"), Date?)
            model.TTC_PLATE = CType(_Row("TTC_PLATE"), String)
            model.IBO_ORDER = CType(_Row("IBO_ORDER"), String)
            model.IBO_ORDER2 = CType(_Row("IBO_ORDER2"), String)
            model.IBO_PURCHASE_ORDER = CType(_Row("IBO_PURCHASE_ORDER"), String)
            model.IBO_INVOICE = CType(_Row("IBO_INVOICE"), String)
            listOfViews.Add(model)

            Dim rds2 As New ReportDataSource("DataSet2", listOfViews)
            ReportViewer1.LocalReport.DataSources.Add(rds2)

            'reportDataSource 3: datos del propietario
            Dim _Owner As New List(Of SWSecure.TMT_OWNERS)
            ' The owner comes straight from the security context and is wrapped in a list to serve
            ' as DataSet3.
            _Owner.Add(ctx.Owner)
            Dim rdsOwner As New ReportDataSource("DataSet3", _Owner)
            Me.ReportViewer1.LocalReport.DataSources.Add(rdsOwner)

            ' The flag is cleared in Finally, so a failed refresh cannot leave the ReportRefresh
            ' handler disabled for good.
            _Refreshing = True
            Try
                Me.ReportViewer1.LocalReport.Refresh()
                Me.ReportViewer1.RefreshReport()
            Finally
                _Refreshing = False
            End Try

        Catch ex As Exception
            ' Any exception raised while building the report in this method is shown here instead
            ' of propagating, and the form stays open.
            MessageBox.Show("Error, " & ex.Message(), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try


    End Sub

    ''' <summary>
    ''' A refresh requested through the viewer rebuilds the parameters and data sources from
    ''' scratch. The flag check ignores the event when RefreshReport itself raised it, which would
    ''' otherwise recurse.
    ''' </summary>
    Private Sub ReportViewer1_ReportRefresh(sender As Object, e As CancelEventArgs) Handles ReportViewer1.ReportRefresh
        If _Refreshing Then Return
        RefreshReport()
    End Sub
End Class
