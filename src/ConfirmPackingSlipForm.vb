''' <summary>
''' Lets the user pick an unconfirmed packing slip for the current owner and depot, review its lines
''' and the inbound order it belongs to, and confirm it either as a partial receipt ("N") or as
''' receive-and-close ("Y"). On load, the receive buttons are disabled and a background worker
''' fetches the pending slips into the combo. Search runs from the button or from Enter in the
''' combo. It loads the chosen slip's lines and order header, enables the buttons when lines exist,
''' and highlights and totals the quantities. The receive handlers read the PackingSlip that Search
''' stored, so a receive relies on a prior Search. After a confirm, they restart the worker to
''' reload the combo and blank the header labels.
''' </summary>
Public Class ConfirmPackingSlipForm

#Region "Declarations"

    ''' <summary>
    ''' Kept from the constructor; Owner.OWN_ID and Depot.DPT_ID scope the slip list and the order
    ''' lookup, and UserName is sent with every validate and confirm call.
    ''' </summary>
    Private ctx As SWSecure.SecurityContext
    Private ServiceInbound As ServiceInbound
    ''' <summary>
    ''' Set by Search from the combo's selected item; both receive handlers take TPS_ID from here,
    ''' so it holds whatever slip was last searched.
    ''' </summary>
    Public PackingSlip As TIN_PACKING_SLIP
    ''' <summary>
    ''' Lines of the slip last searched; their count decides whether the two receive buttons are
    ''' enabled.
    ''' </summary>
    Public PackingSlipLines As List(Of TIN_PACKING_SLIPLINES_VO2)

#End Region

#Region "Builders"

    ''' <summary>
    ''' Resources are applied after InitializeComponent because SetResources writes to the
    ''' designer-created controls.
    ''' </summary>
    Public Sub New(ByRef _ctx As SWSecure.SecurityContext)

        InitializeComponent()

        'Set security context
        ctx = _ctx

        'Set form Style
        Me.WindowState = FormWindowState.Maximized

        'Set Services
        ServiceInbound = New ServiceInbound

        'Set Resources
        SetResources()

    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' The buttons stay disabled until Search loads a slip that has at least one line.
    ''' </summary>
    Private Sub ConfirmPackingSlipForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'Enable
            BtnReceivePartial.Enabled = False
            BtnReceiveAndClose.Enabled = False
            'Background worker
            StartWorker1()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#Region "Background worker"

    Dim WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker()
    ''' <summary>
    ''' Written on the worker thread by DoWork and read on the UI thread in RunWorkerCompleted,
    ''' which runs only after DoWork has finished.
    ''' </summary>
    Dim PendingPackingSlipList As List(Of TIN_PACKING_SLIP)

    ''' <summary>
    ''' Called on load and after each confirm. The wait cursor set here is reset in
    ''' RunWorkerCompleted's Finally.
    ''' </summary>
    Sub StartWorker1()

        Me.Cursor = Cursors.WaitCursor

        ' A request made while a fetch is still running starts nothing new; the running fetch's
        ' result is what fills the combo.
        If BackgroundWorker1.IsBusy Then

        Else
            BackgroundWorker1.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' Runs off the UI thread, so it touches only the service and the shared list. An exception
    ''' rethrown here reaches RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, _
        ByVal e As System.ComponentModel.DoWorkEventArgs _
        ) Handles BackgroundWorker1.DoWork
        Try
            PendingPackingSlipList = ServiceInbound.TinPackingSlipUnconfirmedGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, _
        ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs _
        ) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' DoWork logs and passes on its own errors; on an error the combo is emptied and the
            ' message shown. If the list is Nothing, the catch below logs the error and the combo
            ' keeps its previous items.
            If e.Error IsNot Nothing Then
                CmbPackingSlip.DataSource = Nothing
                MessageBox.Show(e.Error.Message, Util.GetResxMessage("AppMsgBoxErrorTitle"), _
                        MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Try
            End If
            ' No ValueMember is set, so SelectedValue returns the whole TIN_PACKING_SLIP item that
            ' Search casts; SelectedIndex -1 leaves nothing chosen after each reload.
            CmbPackingSlip.DataSource = PendingPackingSlipList.ToArray
            CmbPackingSlip.DisplayMember = "TPS_ID"
            CmbPackingSlip.SelectedIndex = -1
            'Null grid
            DataGridView1.DataSource = New List(Of TIN_PACKING_SLIPLINES_VO2)
            ApplyCustomStyleDG1()

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "Resources language"

    Private Sub SetResources()

        'Get language from file resx
        Using RSXFile As New System.Resources.ResXResourceSet(My.Resources.langFile)

            'ConfirmPackingSlip strings
            Me.Text = RSXFile.GetString("ConfirmPackingSlipFormLbl")
            LblTitle.Text = RSXFile.GetString("ConfirmPackingSlipFormTitleLbl")
            GrpHeader.Text = RSXFile.GetString("ConfirmPackingSlipFormHeaderGroupGrp")
            BtnReceivePartial.Text = RSXFile.GetString("ConfirmPackingSlipFormReceivePartialButton")
            BtnReceiveAndClose.Text = RSXFile.GetString("ConfirmPackingSlipFormReceiveAndCloseButton")
            BtnSearch.Text = RSXFile.GetString("AppSearchBtn")
            LblPackingSlip.Text = RSXFile.GetString("ConfirmPackingSlipFormPackingSlipLbl")

            'Document Inbound Header Data strings
            LblId.Text = RSXFile.GetString("TibInboundOrdersIdLbl")
            LblDocument.Text = RSXFile.GetString("TibInboundOrdersOrderLbl")
            LblProvider.Text = RSXFile.GetString("TibInboundOrdersProviderLbl")
            LblState.Text = RSXFile.GetString("TibInboundOrdersStateLbl")
            LblServiceDate.Text = RSXFile.GetString("TibInboundOrdersServiceDateLbl")
            LblNote.Text = RSXFile.GetString("TibInboundOrdersNoteLbl")

            LblPathMenu.Text = RSXFile.GetString("ConfirmPackingSlipFormPathMenuLbl")

        End Using

    End Sub

#End Region

    ''' <summary>
    ''' Hides every generated column, then passes six named columns with resource header texts to
    ''' Util.ApplyCustomStyleDColumn. It is called after each rebind because a new DataSource
    ''' regenerates the columns.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        'Set Custom Style
        For Each Column As DataGridViewColumn In DataGridView1.Columns
            Column.Visible = False
        Next
        Using RSXFile As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_SKU", RSXFile.GetString("ConfirmPackingSlipSkuLbl"), 100, 1, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_DESCRIPTION", RSXFile.GetString("ConfirmPackingSlipDescriptionLbl"), 360, 2, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "UOM_DESCRIPTION", RSXFile.GetString("ConfirmPackingSlipUomLbl"), 70, 3, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "QTY_ORDERLINE", RSXFile.GetString("ConfirmPackingSlipQytOrderLbl"), 100, 4, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "QTY_RECEIVED", RSXFile.GetString("ConfirmPackingSlipQtyReceivedLbl"), 90, 5, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "QTY_TOTAL", RSXFile.GetString("ConfirmPackingSlipQtyTotalLbl"), 90, 6, True)
        End Using
    End Sub

    ''' <summary>
    ''' Takes the selected slip, fetches its lines and its inbound order header through the service,
    ''' binds the lines, and then walks the grid rows to colour and total the quantities. Any
    ''' failure is shown in an error box, and the cursor is always restored.
    ''' </summary>
    Private Sub Search()
        Try
            ' After each list reload SelectedIndex is -1, so the user must pick a slip before
            ' searching.
            If CmbPackingSlip.SelectedValue Is Nothing Then
                MessageBox.Show(Util.GetResxMessage("TinPackingSlipDocumentAlert"), Util.GetResxMessage("AppMsgBoxAlertTitle"), _
                        MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Exit Try
            End If

            'Set Cursor
            Me.Cursor = Cursors.WaitCursor

            ' The cast succeeds because SelectedValue is the bound item itself.
            PackingSlip = DirectCast(CmbPackingSlip.SelectedValue, TIN_PACKING_SLIP)
            PackingSlipLines = ServiceInbound.TinPackingSlipLinesGetListVo2(PackingSlip.TPS_ID, PackingSlip.TPS_ORDER_ID)

            'Get Document Inbound
            Dim DocumentHeader = ServiceInbound.TibInboundOrdersGetById(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, PackingSlip.TPS_ORDER_ID)

            'Fulfillment header data
            If DocumentHeader IsNot Nothing Then
                LblIdValue.Text = DocumentHeader.IBO_ID
                LblProviderValue.Text = DocumentHeader.PRV_NAME
                LblOrderValue.Text = DocumentHeader.IBO_ORDER
                LblServiceDateValue.Text = DocumentHeader.IBO_SERVICE_DATE.ToString
                LblStateValue.Text = DocumentHeader.IOS_DESCRIPTION
                ' Shows an empty label instead of Nothing when the order has no note.
                LblOrderNote.Text = IIf(DocumentHeader.IBO_NOTE Is Nothing, "", DocumentHeader.IBO_NOTE)
            End If

            DataGridView1.DataSource = PackingSlipLines.ToArray
            ApplyCustomStyleDG1()

            ' Both buttons follow the same rule; with zero lines they are disabled and the alert
            ' below explains why.
            BtnReceivePartial.Enabled = PackingSlipLines.Count > 0
            BtnReceiveAndClose.Enabled = PackingSlipLines.Count > 0

            If PackingSlipLines.Count = 0 Then
                MessageBox.Show(Util.GetResxMessage("ConfirmPackingSlipWithoutReceived"), Util.GetResxMessage("AppMsgBoxAlertTitle"), _
                       MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If

            'If QTY_ORDERLINE = QTY_TOTAL, change ROW background color
            Dim sum_QTY_ORDERLINE As Decimal = 0
            Dim sum_QTY_TOTAL As Decimal = 0
            For Index = 0 To DataGridView1.Rows.Count - 1
                ' Cells are read back from the grid after binding, so the column names here must
                ' match the TIN_PACKING_SLIPLINES_VO2 property names.
                If Decimal.Parse(DataGridView1.Rows(Index).Cells("QTY_ORDERLINE").Value) = Decimal.Parse(DataGridView1.Rows(Index).Cells("QTY_TOTAL").Value) Then
                    DataGridView1.Rows(Index).Cells("QTY_ORDERLINE").Style.BackColor = Color.LightCoral
                    DataGridView1.Rows(Index).Cells("QTY_TOTAL").Style.BackColor = Color.LightSalmon
                End If

                'Totalize QTY_ORDERLINE
                If Not Decimal.Parse(DataGridView1.Rows(Index).Cells("QTY_ORDERLINE").Value) = 0 Then
                    sum_QTY_ORDERLINE += Decimal.Parse(DataGridView1.Rows(Index).Cells("QTY_ORDERLINE").Value)
                End If

                'Totalize QTY_TOTAL
                If Not Decimal.Parse(DataGridView1.Rows(Index).Cells("QTY_TOTAL").Value) = 0 Then
                    sum_QTY_TOTAL += Decimal.Parse(DataGridView1.Rows(Index).Cells("QTY_TOTAL").Value)
                End If

            Next

            Using RSXFile As New System.Resources.ResXResourceSet(My.Resources.langFile)

                'Set Total value
                LblTotalValue.Text = String.Format("{0}[{1}]  {2}[{3}]", _
                                                     RSXFile.GetString("ConfirmPackingSlipQytOrderLbl"), sum_QTY_ORDERLINE, _
                                                     RSXFile.GetString("ConfirmPackingSlipQtyTotalLbl"), sum_QTY_TOTAL)

                'Set records count
                TlsDgvCount.Text = RSXFile.GetString("AppRowCountLbl") & DataGridView1.RowCount

            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxErrorTitle"), _
                    MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Try
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search()
    End Sub

    ''' <summary>
    ''' Validates with flag "N" and asks the user to confirm. It then calls the confirm service,
    ''' clears the combo text, reloads the pending list in the background and blanks the header
    ''' labels. The success message can appear before the reload has finished, because the worker
    ''' runs asynchronously.
    ''' </summary>
    Private Sub BtnReceivePartial_Click(sender As Object, e As EventArgs) Handles BtnReceivePartial.Click
        Try

            ' The service check runs before the user is asked; a refusal throws its reason, which
            ' the Catch below shows.
            If Not ServiceInbound.TinPackingSlipConfirmVld(PackingSlip.TPS_ID, "N", ctx.UserName) Then
                Exit Try
            End If

            Using RSXFile As New System.Resources.ResXResourceSet(My.Resources.langFile)
                If MessageBox.Show(RSXFile.GetString("ConfirmPackingSlipReceivePartialButton"), RSXFile.GetString("AppMsgBoxAlertTitle"), _
                   MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                    Me.Cursor = Cursors.WaitCursor

                    ' "N" is the flag for a partial receipt; the receive-and-close handler sends
                    ' "Y" to the same two service calls.
                    ServiceInbound.TinPackingSlipConfirm(PackingSlip.TPS_ID, "N", ctx.UserName)

                    CmbPackingSlip.Text = ""

                    Me.Cursor = Cursors.Default

                    ' The confirmed slip is expected to leave the unconfirmed list, so the combo
                    ' is refilled and the grid emptied when the worker completes.
                    StartWorker1()

                    ClearDataOrder()

                    MessageBox.Show(RSXFile.GetString("ConfirmPackingSlipReceivedSuccessfully"), RSXFile.GetString("AppMsgBoxAlertTitle"), _
                        MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                End If

            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), _
                    MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Exit Try
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same steps as the partial receipt but sends "Y" to both the validation and the
    ''' confirm call.
    ''' </summary>
    Private Sub BtnReceiveAndClose_Click(sender As Object, e As EventArgs) Handles BtnReceiveAndClose.Click
        Try

            ' As in the partial handler, a refusal is expected to throw, and its message is shown
            ' by the Catch as a warning.
            If Not ServiceInbound.TinPackingSlipConfirmVld(PackingSlip.TPS_ID, "Y", ctx.UserName) Then
                Exit Try
            End If

            Using RSXFile As New System.Resources.ResXResourceSet(My.Resources.langFile)
                If MessageBox.Show(RSXFile.GetString("ConfirmPackingSlipReceiveAndCloseButton"), RSXFile.GetString("AppMsgBoxAlertTitle"), _
                   MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                    Me.Cursor = Cursors.WaitCursor

                    ServiceInbound.TinPackingSlipConfirm(PackingSlip.TPS_ID, "Y", ctx.UserName)

                    CmbPackingSlip.Text = ""

                    Me.Cursor = Cursors.Default

                    StartWorker1()

                    ClearDataOrder()

                    MessageBox.Show(RSXFile.GetString("ConfirmPackingSlipReceivedSuccessfully"), RSXFile.GetString("AppMsgBoxAlertTitle"), _
                        MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                End If

            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), _
                    MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Exit Try
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the order header labels; the grid is emptied by RunWorkerCompleted, and the
    ''' totals and row-count labels keep their last text.
    ''' </summary>
    Private Sub ClearDataOrder()

        'Clear data label order
        LblIdValue.Text = ""
        LblProviderValue.Text = ""
        LblOrderValue.Text = ""
        LblServiceDateValue.Text = ""
        LblStateValue.Text = ""
        LblOrderNote.Text = ""

    End Sub

    ''' <summary>
    ''' Enter in the combo runs the same Search as the button, whether the user picked a slip or
    ''' only typed text.
    ''' </summary>
    Private Sub CmbPackingSlip_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbPackingSlip.KeyUp
        If e.KeyValue = Keys.Enter Then
            Search()
        End If
    End Sub

#End Region

End Class
