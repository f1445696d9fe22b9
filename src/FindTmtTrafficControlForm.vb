' A modal lookup dialog that lets the user filter traffic-control records and pick one of them. On
' load a background worker fetches state types, carriers and truckers away from the UI thread. Its
' completed handler then fills the state combo, builds the carrier and trucker autocomplete lists,
' binds an empty grid and enables searching. Search reads the filters, calls the service
' synchronously and rebinds the grid. BtnSelect stores the chosen row's bound object in a field,
' which the ShowDialog overload returns once the dialog closes.
Imports SWSecure
Public Class FindTmtTrafficControlForm
    Inherits System.Windows.Forms.Form

#Region "Declarations"

    ''' <summary>
    ''' Supplies the owner and plant IDs that Search passes to the service, so every query is scoped
    ''' to them.
    ''' </summary>
    Private ctx As SecurityContext
    Dim ServiceInbound As IServiceInbound = New ServiceInbound()
    Private oTrafficControl As TMT_TRAFFIC_CONTROL
    ''' <summary>
    ''' Set only by BtnSelect when a row is selected, and returned by ShowDialog; otherwise it stays
    ''' Nothing.
    ''' </summary>
    Private o As VMT_TRAFFIC_CONTROL_VO1
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Private WithEvents BackgroundWorker2 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' These three lists are written by BackgroundWorker1_DoWork and read in RunWorkerCompleted,
    ''' which runs on the UI thread only after DoWork has finished.
    ''' </summary>
    Private StateTypes As List(Of TMT_STATE_TYPES_VL)
    Private Carriers As List(Of TMT_CARRIERS_VL)
    Private Truckers As List(Of TMT_TRUCKERS_VL)
    Private lstCarriers As New AutoCompleteStringCollection
    Private lstTruckers As New AutoCompleteStringCollection
    ''' <summary>
    ''' Keyed by ID: a carrier or trucker whose ID is present here is left out of the matching
    ''' autocomplete list.
    ''' </summary>
    Private hCarriers As New Hashtable
    Private hTruckers As New Hashtable

#End Region

#Region "Custom Methods"
    ''' <summary>
    ''' InitializeComponent must run before SetResources, because SetResources writes to the labels
    ''' and buttons that it creates.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext)
        InitializeComponent()
        ctx = _ctx
        SetResources()
        oTrafficControl = New TMT_TRAFFIC_CONTROL
    End Sub

    ''' <summary>
    ''' Hides every generated column, then makes visible only the eight named ones and gives each
    ''' its localized header and further settings. It runs after each DataSource assignment in this
    ''' file so the layout is reapplied to the freshly bound columns.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        Dim myColStyle As New Drawing.Color  'Column Style
        For Each column As DataGridViewColumn In DataGridView1.Columns
            column.Visible = False
        Next
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using _LangRs As New Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "PLT_NAME", _LangRs.GetString("TmtPlantNameLbl"), 120, 1, True, myColStyle)
            Util.ApplyCustomStyleDColumn(DataGridView1, "CRR_NAME", _LangRs.GetString("TmtCarrierNameLbl"), 160, 2, True, myColStyle)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TRK_NAME", _LangRs.GetString("TmtTruckerNameLbl"), 160, 3, True, myColStyle)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TTC_PLATE", _LangRs.GetString("TmtTrafficControlPlateLbl"), 80, 4, True, myColStyle)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TTC_DATE", _LangRs.GetString("TmtTrafficControlDateLbl"), 90, 5, True, myColStyle)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TTC_CHECK_IN", _LangRs.GetString("TmtTrafficControlChekInLbl"), 90, 6, True, myColStyle)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TTC_CHECK_OUT", _LangRs.GetString("TmtTrafficControlChekOutLbl"), 90, 7, True, myColStyle)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TTC_STATE", _LangRs.GetString("TmtTrafficControlStateLbl"), 80, 8, True, myColStyle)
        End Using
    End Sub

    Public Sub StartWorker1()
        ' RunWorkerAsync throws InvalidOperationException when the worker is already running, so a
        ' repeated start is ignored instead.
        If BackgroundWorker1.IsBusy Then Exit Sub
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread, so it must not touch controls. An exception here is passed
    ''' to the completed handler in e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            StateTypes = ServiceInbound.TmtGetStatesTruckers()
            Carriers = ServiceInbound.TmtCarriersGetCList(Nothing)
            Truckers = ServiceInbound.TmtTruckersGetCList(Nothing)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. Rethrowing e.Error sends a load failure to the catch block, which
    ''' shows its message; Finally re-enables searching either way.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then Throw e.Error
            CmbState.DataSource = StateTypes.ToArray()
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            ' An empty state list leaves nothing selected.
            If StateTypes.Count > 0 Then CmbState.SelectedIndex = 0

            For Each item As TMT_CARRIERS_VL In Carriers
                If Not hCarriers.Contains(item.CRR_ID) Then lstCarriers.Add(item.CRR_NAME)
            Next

            For Each itemT As TMT_TRUCKERS_VL In Truckers
                If Not hTruckers.Contains(itemT.TRK_ID) Then lstTruckers.Add(itemT.TRK_NAME)
            Next

            TxtCarriers.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            TxtCarriers.AutoCompleteSource = (AutoCompleteSource.CustomSource)
            TxtCarriers.AutoCompleteCustomSource = (lstCarriers)

            TxtTrucker.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            TxtTrucker.AutoCompleteSource = (AutoCompleteSource.CustomSource)
            TxtTrucker.AutoCompleteCustomSource = (lstTruckers)

            ' Binding an empty typed list creates the columns, so the grid can be styled before
            ' the first search returns any rows.
            DataGridView1.DataSource = New List(Of VMT_TRAFFIC_CONTROL_VO1)
            ApplyCustomStyleDG1()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
            TxtCarriers.Focus()
        End Try
    End Sub

    Private Sub SetResources()
        Using _LangRs As New Resources.ResXResourceSet(My.Resources.langFile)
            Name = _LangRs.GetString("TmtTrafficControlNameFrm")
            LblTitle.Text = _LangRs.GetString("TmtTrafficControlFindLbl")
            BtnSearch.Text = _LangRs.GetString("AppSearchBtn")
            BtnSelect.Text = _LangRs.GetString("AppSelectBtn")
            BtnCancel.Text = _LangRs.GetString("AppCancelBtn")
            LblCarrier.Text = _LangRs.GetString("TmtCarrierNameLbl")
            LblTrucker.Text = _LangRs.GetString("TmtTruckerNameLbl")
            LblTruckerUId.Text = _LangRs.GetString("TmtTruckersUidLbl")
            LblPlate.Text = _LangRs.GetString("TmtTrafficControlPlateLbl")
            LblState.Text = _LangRs.GetString("TmtTrafficControlStateLbl")
            GrpTrucker.Text = _LangRs.GetString("TmtTruckerNameGrp")
            LblPathMenu.Text = _LangRs.GetString("TmtTrafficControlFindPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' If the trucker ID is valid, for example " 42 ", it is trimmed and parsed to 42. Together
    ''' with the untrimmed carrier, trucker and plate text and the selected state code, it goes to
    ''' one service call.
    ''' </summary>
    Private Sub Search()
        Try
            Dim carrier As String = ""
            Dim trucker As String = ""
            Dim plate As String = ""
            Dim state As String = ""
            Dim truckerUid As Long = 0
            Dim carrierId As Long = 0

            carrier = TxtCarriers.Text

            ' Blank means no ID filter, which is sent as 0. Text over 19 digits or non-numeric
            ' text is reported and the search is not run.
            If TxtTruckerUid.Text.Trim() <> "" Then
                If Not Long.TryParse(TxtTruckerUid.Text.Trim(), truckerUid) Then
                    MessageBox.Show(LblTruckerUId.Text, Util.GetResxMessage("AppMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    TxtTruckerUid.Focus()
                    Exit Sub
                End If
            End If

            trucker = TxtTrucker.Text
            plate = TxtPlate.Text
            state = CStr(CmbState.SelectedValue)

            ' The service call below blocks the UI thread, so the wait cursor and the disabled
            ' button are set first. Finally restores both, even on the early Exit Sub after a bad
            ' ID.
            Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False

            ' The grid is replaced by whatever list the service returns, already scoped to the
            ' context's owner and plant.
            DataGridView1.DataSource = ServiceInbound.TmtTrafficControlGetByFilterCheckInNull(ctx.Owner.OWN_ID, ctx.Plant.PLT_ID, carrier, trucker, truckerUid, plate, state)
            ApplyCustomStyleDG1()

            ' Actualizar label
            Using _LangRs As New Resources.ResXResourceSet(My.Resources.langFile)
                ' The count is read after binding, so it reflects the new result set.
                TlsDgvCount.Text = _LangRs.GetString("AppRowCountLbl") & DataGridView1.RowCount
            End Using

            ' Select is enabled only once a search has returned rows, which keeps it from acting
            ' on the empty initial grid.
            If DataGridView1.Rows.Count > 0 Then
                DataGridView1.Focus()
                BtnSelect.Enabled = True
            End If
        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

#End Region

#Region "Events"
    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        Search()
    End Sub

    Private Sub TxtTruckerUid_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTruckerUid.KeyPress
        Try
            ' Util.TxtOnlyNumber decides whether the key is suppressed. Text that does not come
            ' through KeyPress is still checked by TryParse in Search.
            e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Search stays disabled with a wait cursor until BackgroundWorker1's completed handler loads
    ''' the lookups and undoes both.
    ''' </summary>
    Private Sub QueryTmtTrafficControlForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            BtnSearch.Enabled = False
            Cursor = Cursors.WaitCursor
            StartWorker1()
        Catch ex As Exception
        Finally

        End Try
    End Sub

    Private Sub BtnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelect.Click
        ' The dialog result is set to OK before the selection check.
        DialogResult = Windows.Forms.DialogResult.OK
        If DataGridView1.SelectedRows.Count > 0 Then
            ' Takes the object bound to the first selected row. Because Option Strict is off, it
            ' is converted implicitly to VMT_TRAFFIC_CONTROL_VO1.
            o = DataGridView1.SelectedRows.Item(0).DataBoundItem
            Close()
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Close()
    End Sub

#End Region

#Region "Public Methods/Functions"
    Public Overloads Function ShowDialog() As VMT_TRAFFIC_CONTROL_VO1
        ' Blocks until the dialog closes, then hands back whatever BtnSelect stored in o, or
        ' Nothing if no row was chosen.
        MyBase.ShowDialog()
        Return o
    End Function
#End Region

    Private Sub TxtCarriers_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtCarriers.KeyUp, TxtTruckerUid.KeyUp, TxtTrucker.KeyUp, TxtPlate.KeyUp
        ' This handler is shared by all four filter text boxes.
        If e.KeyValue = Keys.Enter AndAlso BtnSearch.Enabled Then
            Search()
        End If
    End Sub

End Class
