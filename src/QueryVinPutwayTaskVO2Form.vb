' Shows putaway task results for a date range, scoped to the signed-in owner and depot, in a paged
' grid with no editing. The constructor stores the security context and applies localized texts.
' The Load handler hides the grid's edit buttons and defines its columns. After that, the search
' button, Enter in either date picker, or the grid's own query event all call LoadDatos. LoadDatos
' fetches one page of rows plus the total count from the inbound service and binds both to the
' grid.
#Region "Imports"
Imports System
Imports System.Data
Imports System.Data.Entity.Core.Objects
Imports CCLControls.Utilidades
#End Region

Public Class QueryVinPutwayTaskVO2Form
    Implements CCLControls.CCLIDatagridControl

#Region "Variables"
    ''' <summary>
    ''' Supplies the owner and depot ids that LoadDatos passes to both service calls.
    ''' </summary>
    Private ctx As SWSecure.SecurityContext
    Private RowTask As DataRow = Nothing
    Private RowTaskUser As DataRow = Nothing
    ''' <summary>
    ''' Created with the form; LoadDatos uses this one instance for both the page query and the
    ''' count query.
    ''' </summary>
    Private ServiceInbound As IServiceInbound = New ServiceInbound
#End Region

#Region "Metodos"

    ''' <summary>
    ''' InitializeComponent must run before SetResources, because SetResources writes to the
    ''' designer-created controls.
    ''' </summary>
    Public Sub New(ByRef _ctx As SWSecure.SecurityContext)

        Me.InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        Me.ctx = _ctx
        SetResources()

    End Sub

    Private Sub SetResources()
        ' The Using block disposes the resource set once all texts are assigned.
        Using langFiles = New System.Resources.ResXResourceSet(My.Resources.langFile)
            ' The window caption and the title label share one resource key, so they always show
            ' the same text.
            Me.Text = langFiles.GetString("VinPutwayTaskVO2TitleQueryLbl")
            Me.LblTitle.Text = langFiles.GetString("VinPutwayTaskVO2TitleQueryLbl")

            Me.BtnSearch.Text = langFiles.GetString("AppSearchBtn")
            ' The group box reuses the search button's resource key rather than a key of its own.
            Me.GrpSearch.Text = langFiles.GetString("AppSearchBtn")
            Me.LblDateFrom.Text = langFiles.GetString("AppDateFromLbl")
            Me.LblDateTo.Text = langFiles.GetString("AppDateToLbl")

        End Using
    End Sub

    ''' <summary>
    ''' Hides the grid's add, edit and delete buttons, so this form only lets the user browse
    ''' results.
    ''' </summary>
    Private Sub LoadValuesForm()

        Me.CCLDatagridControl1.CCLBotonAgregar.Visible = False
        Me.CCLDatagridControl1.CCLBotonEditar.Visible = False
        Me.CCLDatagridControl1.CCLBotonEliminar.Visible = False

    End Sub

    ''' <summary>
    ''' Buttons and columns are set up here before any search can run. Any error is shown in a
    ''' message box instead of stopping the form from opening.
    ''' </summary>
    Private Sub QueryVinPutwayTaskVO2Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            LoadValuesForm()
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' Runs even when setup fails, so the From date picker always has focus when the form
            ' opens.
            Me.DtpDateFrom.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Required by the grid interface; this form adds no custom buttons.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLControls.CCLIDatagridControl.LoadBotonesPersonalizados
        Try
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each call adds a column keyed by a data field name. The owner and depot id columns use their
    ''' raw names as headers and set the seventh and eleventh arguments to False, unlike the other
    ''' columns.
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLControls.CCLIDatagridControl.LoadColumnas
        Try
            ' This is the only column typed DateTime and the only one given an ascending sort
            ' type; the count columns are typed String.
            CCLDatagridControl1.AgregarColumnas("TSK_DATE", Util.GetResxMessage("AudCreatedOnLbl"), True, GetType(DateTime), CCLControls.Controls.TipoCampoDataGridView.Numero, True, True, True, CCLControls.Controls.TipoOrden.Ascendente, True, True, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TSK_PUTAWAY_TASKS", Util.GetResxMessage("AppLpnGeneratedLbl"), True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Numero, True, True, True, CCLControls.Controls.TipoOrden.Final, True, True, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TSK_COMPLETE_TASKS", Util.GetResxMessage("AppLpnLocatedInTimeLbl"), True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Numero, True, True, True, CCLControls.Controls.TipoOrden.Final, True, True, 150, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TSK_COMPLETELATER_TASKS", Util.GetResxMessage("AppLpnLocatedOutofTimeLbl"), True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Numero, True, True, True, CCLControls.Controls.TipoOrden.Final, True, True, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TSK_HOURS_TO_COMPLETE", Util.GetResxMessage("LblRearStorageTimeLbl"), True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Numero, True, True, True, CCLControls.Controls.TipoOrden.Final, True, True, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TSK_OWNER_ID", "TSK_OWNER_ID", True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Numero, True, False, True, CCLControls.Controls.TipoOrden.Final, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TSK_DEPOT_ID", "TSK_DEPOT_ID", True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Numero, True, False, True, CCLControls.Controls.TipoOrden.Final, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
        Catch ex As Exception
            CCLControls.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Initialize is passed to the grid to choose the starting record. Searches pass True, while
    ''' the grid's own query event passes False. The date pickers' Text strings are sent as-is, so
    ''' their display format is what the service receives. The count call uses the same filters
    ''' without paging or ordering, so the grid can size its pages.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLControls.CCLIDatagridControl.LoadDatos
        Try
            ' Disabling the button stops a second search from starting while this one is running;
            ' the Finally block always re-enables it.
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor
            CCLDatagridControl1.DataSource(ServiceInbound.VinPutwayTaskVo2GetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, DtpDateFrom.Text, DtpDateTo.Text,
                                                                                  CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento()), ServiceInbound.VinPutwayTaskVo2GetListCount(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, DtpDateFrom.Text, DtpDateTo.Text))
        Catch ex As Exception
            ' LoadDatos shows its own errors here, so the callers' catch blocks only handle
            ' failures outside this Try.
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Required by the interface; no combo box columns are defined.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLControls.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Eventos"

    ''' <summary>
    ''' Passes False, so the grid keeps its current starting position instead of being reset as a
    ''' new search would be.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As CCLControls.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception
            CCLControls.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in either date picker starts a fresh search from the first record, the same as
    ''' clicking the button.
    ''' </summary>
    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles DtpDateFrom.KeyUp, DtpDateTo.KeyUp
        If e.KeyCode.Equals(Keys.Enter) Then
            LoadDatos(True)
        End If
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            LoadDatos(True)
        Catch ex As Exception
            CCLControls.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub
#End Region

End Class
