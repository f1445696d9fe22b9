' A modal picker that lets the user filter locations by type, state and description, then returns
' the chosen location record. On load, a background worker fetches the lists of location types and
' states. Its completion handler binds those lists to the two combo boxes, presets the state from
' the constructor argument and enables searching. Search queries the inbound service with the
' security context's owner and depot plus the filters, then rebinds the grid. Choosing a row by
' button or double-click stores its bound item, which the shadowed ShowDialog returns once the
' dialog closes.
Imports System.ComponentModel
Imports System.Resources

Public Class SelectLocationTinPutwayTaskForm
    Private ctx As SWSecure.SecurityContext
    ''' <summary>
    ''' Holds the chosen row; it stays Nothing if the dialog closes before any row is chosen, so
    ''' ShowDialog then returns Nothing.
    ''' </summary>
    Dim o As VLY_LOCATIONS_VO1
    Dim ServiceInbound As IServiceInbound = New ServiceInbound()
    Dim State As String
    ''' <summary>
    ''' SetResources must run after InitializeComponent because it writes text into the
    ''' designer-created controls.
    ''' </summary>
    Public Sub New(ByRef _ctx As SWSecure.SecurityContext, Optional State As String = Nothing, Optional MultiSelect As Boolean = False)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx
        SetResources()
        Me.State = State
    End Sub
    ''' <summary>
    ''' Every column is hidden first and only description and state are re-shown, so any other
    ''' property of the bound type never appears as a column.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        For Each column As DataGridViewColumn In Me.DataGridView1.Columns
            column.Visible = False
        Next

        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using rsx As New ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(Me.DataGridView1, "LOC_DESCRIPTION", rsx.GetString("VlyLocationVo1DescriptionLbl"), 110, 1, True, Nothing)
            Util.ApplyCustomStyleDColumn(Me.DataGridView1, "LOC_STATE", rsx.GetString("VlyLocationVo1StateLbl"), 100, 2, True, Nothing)
        End Using
    End Sub
    Private WithEvents BackgroundWorker1 As New BackgroundWorker()
    Public Sub StartWorker1()
        ' RunWorkerAsync throws when the worker is already running, so a repeated call is ignored
        ' instead.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        ' Start the asynchronous operation.
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    Dim LocationTypes As List(Of TLY_LOCATION_TYPES_VL)
    Dim LocationStates As List(Of TLY_LOCATION_STATES_VL)
    ''' <summary>
    ''' Runs off the UI thread, so it only fills the two list fields; an exception rethrown here
    ''' reaches RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            LocationStates = ServiceInbound.TlyLocationStatesGetCList()
            LocationTypes = ServiceInbound.TlyLocationTypesGetCList()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then
                Throw e.Error
            End If
            CmbLocationType.DataSource = LocationTypes.ToArray
            CmbLocationType.DisplayMember = "LCT_DESCRIPTION"
            CmbLocationType.ValueMember = "LCT_CODE"
            CmbLocationType.SelectedIndex = 0
            CmbState.DataSource = LocationStates.ToArray
            CmbState.DisplayMember = "RLS_NAME"
            CmbState.ValueMember = "RLS_CODE"
            ' In Visual Basic, a String compared with = Nothing is also true when empty, so an
            ' empty preset selects the first state too.
            If State = Nothing Then
                CmbState.SelectedIndex = 0
            Else
                CmbState.SelectedValue = State
            End If
            ' An empty typed list is bound so the grid has its columns to style before the first
            ' search.
            DataGridView1.DataSource = New List(Of VLY_LOCATIONS_VO1)
            ApplyCustomStyleDG1()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Runs whether loading succeeded or failed, so the wait cursor set in Load is always
            ' cleared.
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
            CmbLocationType.Focus()
        End Try

    End Sub
    Private Sub SetResources()
        Using rsx As New ResXResourceSet(My.Resources.langFile)
            Me.Text = rsx.GetString("VlyLocationFindFrm")
            Me.LblTitle.Text = rsx.GetString("VlyLocationFindFrmFindFrm")
            Me.BtnSearch.Text = rsx.GetString("AppSearchBtn")
            Me.BtnSelect.Text = rsx.GetString("AppSelectBtn")
            Me.BtnClose.Text = rsx.GetString("AppCloseBtn")
            Me.LblLocationType.Text = rsx.GetString("VlyLocationFindTypeLbl")
            Me.LblDescription.Text = rsx.GetString("VlyLocationFindDescriptionLbl")
            Me.LblState.Text = rsx.GetString("VlyLocationStateLbl")
            Me.LblPathMenu.Text = rsx.GetString("VlyLocationFindPathMenuLbl")
        End Using
    End Sub

    Private Sub Search()
        Try
            Dim LocationTypeCode As String = Nothing
            Dim StateCode As String = Nothing
            ' A selected code of "0" means no filter and passes Nothing; for example, type "0"
            ' with state "A" filters by state only.
            If Me.CmbLocationType.SelectedValue <> "0" Then
                LocationTypeCode = CType(Me.CmbLocationType.SelectedValue, String)
            End If
            If Me.CmbState.SelectedValue <> "0" Then
                StateCode = CType(Me.CmbState.SelectedValue, String)
            End If
            ' The owner and depot from the security context scope every query.
            DataGridView1.DataSource = ServiceInbound.vlyLocationsVo1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, LocationTypeCode, TxtDescription.Text, StateCode)
            ApplyCustomStyleDG1()
            ' Select is enabled only when the search returned rows.
            If DataGridView1.Rows.Count > 0 Then
                BtnSelect.Enabled = True
            Else
                BtnSelect.Enabled = False
            End If
            Using rsx As New ResXResourceSet(My.Resources.langFile)
                TlsDgvCount.Text = rsx.GetString("AppRowCountLbl") & DataGridView1.RowCount
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search()
    End Sub
    ''' <summary>
    ''' Shadows replaces Form.ShowDialog, so callers get the selected record instead of a
    ''' DialogResult; it blocks until the form closes.
    ''' </summary>
    Public Shadows Function ShowDialog() As VLY_LOCATIONS_VO1
        MyBase.ShowDialog()
        Return o
    End Function

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        ' Setting DialogResult on a modal form closes it after this handler even when no row is
        ' selected; o then keeps its earlier value.
        DialogResult = Windows.Forms.DialogResult.OK
        If DataGridView1.SelectedRows.Count > 0 Then
            ' DataBoundItem is the VLY_LOCATIONS_VO1 from the list bound by Search.
            o = DataGridView1.SelectedRows(0).DataBoundItem
            Me.Close()
        End If
    End Sub
    Private Sub SelectLocationTinPutwayTaskForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            StartWorker1()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TxtDescription_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtDescription.KeyUp
        ' Pressing Enter in the description box runs the same search as the button.
        If e.KeyValue = Keys.Enter Then
            Search()
        End If
    End Sub

    ''' <summary>
    ''' Same selection path as BtnSelect_Click.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        DialogResult = Windows.Forms.DialogResult.OK
        If DataGridView1.SelectedRows.Count > 0 Then
            o = DataGridView1.SelectedRows(0).DataBoundItem
            Me.Close()
        End If
    End Sub
End Class
