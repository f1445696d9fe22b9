' Holds an `Lpn_Code` string in a read-write property that starts as String.Empty instead of
' Nothing.
Imports SWSecure
Imports Microsoft.Reporting.WinForms
Imports System.ComponentModel



Public Class PrintPackingSlipInboundForm

    ''' <summary>
    ''' Set once in the constructor, and read by SetResources' caller and RefreshReport for owner
    ''' and depot ids and names, so it must carry a non-null Owner and Depot.
    ''' </summary>
    Dim ctx As SecurityContext
    Dim ServiceInbound As IServiceInbound = New ServiceInbound
    ''' <summary>
    ''' Must contain every column that RefreshReport reads; only TTC_CHECK_IN and TTC_CHECK_OUT may
    ''' hold DBNull, because any other DBNull makes a CType conversion throw and the report is then
    ''' not shown.
    ''' </summary>
    Dim _Row As DataRow = Nothing
    ''' <summary>
    ''' True only while RefreshReport is refreshing the viewer, so that ReportViewer1_ReportRefresh
    ''' can tell its own refreshes from refreshes started in the viewer.
    ''' </summary>
    Dim _Refreshing As Boolean = False

    Public Sub New(ByRef _ctx As SecurityContext, ByVal Row As DataRow)

        ' This call is required by the designer.
        InitializeComponent()
        ' The row is stored before anything else; the report is not built here but in the Load
        ' handler.
        _Row = Row

        ' Add any initialization after the InitializeComponent() call.
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        ' Runs after InitializeComponent because it writes to the designer-created labels.
        SetResources()
    End Sub

    Private Sub QueryTibInboundOrdersForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The report data is built by the following call; RefreshReport catches its own
            ' errors, so this Try only sees failures raised outside it.
            ReportViewer1.RefreshReport()
            RefreshReport()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub SetResources()
        Using lang As New System.Resources.ResXResourceSet(My.Resources.langFile)

            Me.Text = lang.GetString("PrintPackingSlipInboundFrmLbl")
            LblTitle.Text = lang.GetString("PrintPackingSlipInboundTitleQueryLbl")
            LblPathMenu.Text = lang.GetString("PrintPackingSlipInboundPathMenuLbl")
            
        End Using
    End Sub

    ''' <summary>
    ''' The order of steps matters: the report definition is chosen first, then its parameters are
    ''' set against it, then the data sources are replaced and the viewer is refreshed. The dataset
    ''' names DataSet1 to DataSet4 must match the datasets declared in whichever RDLC is loaded.
    ''' </summary>
    Private Sub RefreshReport()
        Try
            'Inicio agregado 29/07/2019
            ReportViewer1.Visible = True
            ' Looks up a custom report file for the current owner and depot under the "ipsl" key;
            ' Nothing means no custom file exists and the default embedded report is used.
            Dim CustomReportFileName As String = ServiceInbound.TmtDocumentFilGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, "ipsl")
            If CustomReportFileName Is Nothing Then
                ReportViewer1.LocalReport.ReportEmbeddedResource = "NorroNor.PackingSlip.rdlc"
            Else
                ' The custom file must be built into this assembly as an embedded resource under
                ' the NorroNor prefix, or the report cannot load.
                ReportViewer1.LocalReport.ReportEmbeddedResource = "NorroNor." & CustomReportFileName
            End If
            'Fin Agregado 29/07/2019

            'Inicio Agregado 08/08/2019
            Using lang As New System.Resources.ResXResourceSet(My.Resources.langFile)
                ' Every name added here must be declared as a parameter in the chosen RDLC, so a
                ' custom report has to declare the full set.
                Dim ReportParameters As New List(Of ReportParameter)
                ReportParameters.Add(New ReportParameter("ProcessDateLbl", lang.GetString("DefaultRdclProcessDateLbl")))
                ReportParameters.Add(New ReportParameter("ProcessTimeLbl", lang.GetString("DefaultRdclProcessTimeLbl")))
                ReportParameters.Add(New ReportParameter("DepotNameLbl", lang.GetString("PackingSlipRdclDepotNameLbl")))
                ReportParameters.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
                ReportParameters.Add(New ReportParameter("OwnerNameLbl", lang.GetString("PackingSlipRdclOwnerNameLbl")))
                ReportParameters.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))
                ReportParameters.Add(New ReportParameter("OrderIdLbl", lang.GetString("PackingSlipRdclOrderIdLbl")))
                ReportParameters.Add(New ReportParameter("OrderTypeLbl", lang.GetString("PackingSlipRdclOrderTypeLbl")))
                ReportParameters.Add(New ReportParameter("IboOrderLbl", lang.GetString("AppIboOrderLbl")))
                ReportParameters.Add(New ReportParameter("IboOrder2Lbl", lang.GetString("AppIboOrder2Lbl")))
                ReportParameters.Add(New ReportParameter("IboPurchaseOrderLbl", lang.GetString("AppIboPurchaseOrderLbl")))
                ReportParameters.Add(New ReportParameter("IboInvoiceLbl", lang.GetString("AppInvoiceLbl")))
                ReportParameters.Add(New ReportParameter("IssuerLbl", lang.GetString("PackingSlipRdclIssuerLbl")))
                ReportParameters.Add(New ReportParameter("ReceiverLbl", lang.GetString("PackingSlipRdclReceiverLbl")))
                ReportParameters.Add(New ReportParameter("PlateLbl", lang.GetString("PackingSlipRdclPlateLbl")))
                ReportParameters.Add(New ReportParameter("TruckerLbl", lang.GetString("PackingSlipRdclTruckerLbl")))
                ReportParameters.Add(New ReportParameter("PackingSlipDateLbl", lang.GetString("PackingSlipRdclPackingSlipDateLbl")))

                'Inicio Agregado 09/02/2020
                ReportParameters.Add(New ReportParameter("PlatformLbl", lang.GetString("PackingSlipRdclPlatformLbl")))
                'Fin Agregado 09/02/2020

                ReportParameters.Add(New ReportParameter("CheckInLbl", lang.GetString("PackingSlipRdclCheckInLbl")))
                ReportParameters.Add(New ReportParameter("CheckOutLbl", lang.GetString("PackingSlipRdclCheckOutLbl")))
                ReportParameters.Add(New ReportParameter("NotesLbl", lang.GetString("PackingSlipRdclNotesLbl")))
                ReportParameters.Add(New ReportParameter("PackingSlipIdLbl", lang.GetString("PackingSlipRdclPackingSlipIdLbl")))
                ReportParameters.Add(New ReportParameter("ItemSkuLbl", lang.GetString("PackingSlipRdclItemSkuLbl")))
                ReportParameters.Add(New ReportParameter("ItemSku2Lbl", lang.GetString("PackingSlipRdclItemSku2Lbl")))
                ReportParameters.Add(New ReportParameter("ItemDescriptionLbl", lang.GetString("PackingSlipRdclItemDescriptionLbl")))
                ReportParameters.Add(New ReportParameter("PslQtyPrLbl", lang.GetString("AppUnitsLbl")))
                ReportParameters.Add(New ReportParameter("PslUomPrLbl", lang.GetString("PackingSlipRdclPslUomPrLbl")))
                ReportParameters.Add(New ReportParameter("PslQtyScLbl", lang.GetString("AppBoxesLbl")))
                ReportParameters.Add(New ReportParameter("PslUomScLbl", lang.GetString("PackingSlipRdclPslUomScLbl")))
                ReportParameters.Add(New ReportParameter("TotalGroupLbl", lang.GetString("DefaultRdclTotalGroupLbl")))
                ReportParameters.Add(New ReportParameter("LotLbl", lang.GetString("AppLotLbl")))
                ReportParameters.Add(New ReportParameter("PslSerialLbl", lang.GetString("AppSerialLbl")))
                ReportParameters.Add(New ReportParameter("QstCodeLbl", lang.GetString("AppStateLbl")))
                'Inicio Agregado 04/06/2020
                ReportParameters.Add(New ReportParameter("PslPriceTaxLbl", lang.GetString("AppPriceLbl")))
                'Fin Agregado 04/06/2020
                ReportParameters.Add(New ReportParameter("ExpiryDateLbl", lang.GetString("AppExpiryDateLbl")))
                ReportParameters.Add(New ReportParameter("SignatureCarrierLbl", lang.GetString("DefaultRdclSignatureCarrierLbl")))
                ReportParameters.Add(New ReportParameter("AuxiliarSignatureLbl", lang.GetString("DefaultRdclAuxiliarSignatureLbl")))
                ReportParameters.Add(New ReportParameter("LiderSignatureProcessLbl", lang.GetString("DefaultRdclLiderSignatureProcessLbl")))
                ReportParameters.Add(New ReportParameter("PageNumberLbl", lang.GetString("DefaultRdclPageNumberLbl")))
                ' The owner name is lowercased and then title-cased before it fills the resource
                ' format string, so "NORTH DEPOT" becomes "North Depot"; a null OWN_NAME throws
                ' here and ends up in the message box.
                Dim copyright As String = String.Format(lang.GetString("DefaultRdclCopyrightLbl"),
                                                        System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))
                ReportParameters.Add(New ReportParameter("CopyrightLbl", copyright))
                ReportViewer1.LocalReport.SetParameters(ReportParameters.ToArray())
                'Fin Agregado 08/08/2019
            End Using

            ' Slip lines are fetched by TPS_ID alone, while the boxed lines below also need
            ' TPS_ORDER_ID from the same row.
            Dim ListPackingSlipLines = ServiceInbound.TinPackingSlipLinesGetListVo1(CType(_Row("TPS_ID"), Long))
            'Inicio Agregado 17/10/2019
            Dim ListPackingSlipBoxedLines = ServiceInbound.TinPackingSlipLinesGetListVo1_2(CType(_Row("TPS_ID"), Long), CType(_Row("TPS_ORDER_ID"), Long))

            ' Clearing first keeps each rebuild, including those triggered through ReportRefresh,
            ' from adding data sources on top of those from an earlier run.
            ReportViewer1.LocalReport.DataSources.Clear()
            Dim rpdsPrsl As New ReportDataSource("DataSet1", ListPackingSlipLines)
            ReportViewer1.LocalReport.DataSources.Add(rpdsPrsl)
            '---Llenar Tabla PSL_BOXED's---
            Dim rpdsBoxedPrsl As New ReportDataSource("DataSet4", ListPackingSlipBoxedLines)
            ReportViewer1.LocalReport.DataSources.Add(rpdsBoxedPrsl)
            'Fin Agregado 17/10/2019

            '---Llenar Tabla inbound's---
            Dim ListPackingSlip As New List(Of VIN_INBOUND_PACKINGSLIP_VO1)
            ' The header is one object copied field by field from the row, so DataSet2 always
            ' holds exactly one record.
            Dim Prsl As New VIN_INBOUND_PACKINGSLIP_VO1

            Prsl.TPS_ID = CType(_Row("TPS_ID"), Long)
            Prsl.TPS_ORDER_ID = CType(_Row("TPS_ORDER_ID"), Long)
            Prsl.IBT_DESCRIPTION = CType(_Row("IBT_DESCRIPTION"), String)
            Prsl.TPS_DATE = CType(_Row("TPS_DATE"), Date)
            Prsl.TPS_ISSUER = CType(_Row("TPS_ISSUER"), String)
            Prsl.TPS_RECEIVER = CType(_Row("TPS_RECEIVER"), String)
            Prsl.TPS_STATE = CType(_Row("TPS_STATE"), String)
            Prsl.TPS_CREATED_BY = CType(_Row("TPS_CREATED_BY"), String)
            Prsl.TPS_CREATED_ON = CType(_Row("TPS_CREATED_ON"), Date)
            Prsl.TPS_MODIFIED_BY = CType(_Row("TPS_MODIFIED_BY"), String)
            Prsl.TPS_MODIFIED_ON = CType(_Row("TPS_MODIFIED_ON"), Date)
            Prsl.IBO_INBOUNDTYPE_ID = CType(_Row("IBO_INBOUNDTYPE_ID"), Long)
            Prsl.PTF_DESCRIPTION = CType(_Row("PTF_DESCRIPTION"), String)
            Prsl.TPS_DEPOT_ID = CType(_Row("TPS_DEPOT_ID"), Long)
            Prsl.TPS_NOTES = CType(_Row("TPS_NOTES"), String)
            Prsl.TPS_OWNER_ID = CType(_Row("TPS_OWNER_ID"), Long)
            Prsl.TPS_RECEIVER = CType(_Row("TPS_RECEIVER"), String)
            Prsl.TRK_NAME = CType(_Row("TRK_NAME"), String)
            Prsl.TPS_DOCUMENT = CType(_Row("TPS_DOCUMENT"), String)
            Prsl.TPS_DOCUMENT2 = CType(_Row("TPS_DOCUMENT2"), String)
            ' The check-in and check-out times are copied only when present; otherwise they keep
            ' the object's default values.
            If Not (_Row("TTC_CHECK_IN") Is DBNull.Value) Then
                Prsl.TTC_CHECK_IN = _Row("TTC_CHECK_IN")
            End If
            If Not (_Row("TTC_CHECK_OUT") Is DBNull.Value) Then
                Prsl.TTC_CHECK_OUT = _Row("TTC_CHECK_OUT")
            End If
            Prsl.TTC_PLATE = CType(_Row("TTC_PLATE"), String)
            Prsl.IBO_ORDER = CType(_Row("IBO_ORDER"), String)
            Prsl.IBO_ORDER2 = CType(_Row("IBO_ORDER2"), String)
            Prsl.IBO_PURCHASE_ORDER = CType(_Row("IBO_PURCHASE_ORDER"), String)
            Prsl.IBO_INVOICE = CType(_Row("IBO_INVOICE"), String)
            ListPackingSlip.Add(Prsl)
            Dim rpdsInb As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet2", ListPackingSlip)
            ReportViewer1.LocalReport.DataSources.Add(rpdsInb)
            '---Llenar Tabla inbound's---

            '---Llenar Tabla Owner---
            Dim ListOwners As New List(Of SWSecure.TMT_OWNERS)
            ' The owner from the security context is the only record in DataSet3.
            ListOwners.Add(ctx.Owner)
            Dim rpdsOwn As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet3", ListOwners)
            ReportViewer1.LocalReport.DataSources.Add(rpdsOwn)
            '---Llenar Tabla Owner---

            _Refreshing = True
            ' The flag is set just before this Try, so the ReportRefresh event raised by these
            ' calls returns at once; Finally clears it even when refreshing throws, so later
            ' refreshes started in the viewer still rebuild the report.
            Try
                ReportViewer1.LocalReport.Refresh()
                ReportViewer1.RefreshReport()
            Finally
                _Refreshing = False
            End Try
        Catch ex As Exception
            ' Any failure in the steps above ends here, and the viewer keeps whatever definition
            ' and data sources had been applied up to that point.
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK,
                                MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' A refresh started in the viewer reloads the data from the service and rebuilds the
    ''' parameters and data sources; a refresh raised by RefreshReport itself is skipped through the
    ''' _Refreshing flag.
    ''' </summary>
    Private Sub ReportViewer1_ReportRefresh(sender As Object, e As CancelEventArgs) Handles ReportViewer1.ReportRefresh
        If _Refreshing Then Return
        RefreshReport()
    End Sub
End Class
