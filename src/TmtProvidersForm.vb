' Runs a maximized provider search screen for the owner held in the security context, with texts
' loaded from the language resource file. On Load, the search button is disabled and a
' BackgroundWorker fetches the state types for the state combo while the grid columns are defined.
' The search button is re-enabled only when that fetch completes, whether it succeeded or failed.
' Searches read the four filter controls and fill the grid one page at a time through two service
' calls, one for the page and one for the total count. Edit and delete stay disabled until a
' search returns rows.
Imports CCLControls
Imports System.ComponentModel
Imports System.Windows.Forms

Public Class TmtProvidersForm
    Implements CCLIDatagridControl 'Interfaz necesaria para dar funcionalidad al DataGridView y Status Bar
    ''' <summary>
    ''' Security context passed to the constructor; its Owner supplies the owner name shown on the
    ''' form and the owner id sent with every provider query.
    ''' </summary>
    Dim ctx As SWSecure.SecurityContext
    ''' <summary>
    ''' A single service instance is used both from the worker thread (state types) and from the UI
    ''' thread (provider page and count).
    ''' </summary>
    Dim ServiceInbound As IServiceInbound = New ServiceInbound()

    ''' <summary>
    ''' InitializeComponent must run before SetResources, because SetResources writes to the labels,
    ''' buttons and group box that it creates.
    ''' </summary>
    Public Sub New(ByRef _ctx As SWSecure.SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        Me.ctx = _ctx
        SetResources()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below attach DoWork and RunWorkerCompleted to
    ''' this worker.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' Written by DoWork on the worker thread and read only in RunWorkerCompleted, which runs after
    ''' DoWork ends, so the two never touch it at the same time.
    ''' </summary>
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)

    ''' <summary>
    ''' RunWorkerAsync raises InvalidOperationException while the worker is still running, so a
    ''' second call during a load returns quietly instead.
    ''' </summary>
    Public Sub StartWorker1()

        If BackgroundWorker1.IsBusy = True Then
            Exit Sub
        End If
        BackgroundWorker1.RunWorkerAsync()

    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' This runs on the worker thread, so it touches no controls. Any failure is passed on
            ' to RunWorkerCompleted through e.Error, and StateTypes keeps its previous value.
            StateTypes = ServiceInbound.TlyStateTypes()
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs after DoWork finishes. Rethrowing e.Error routes a failed fetch to the same ShowError
    ''' path as a binding error, so StateTypes is never bound when the fetch failed.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then Throw e.Error
            ' DataSource is set before DisplayMember and ValueMember. The combo therefore shows
            ' each item's DESCRIPTION, and SelectedValue (read by LoadDatos as the state filter)
            ' is its CODE.
            Me.CmbState.DataSource = StateTypes.ToArray()
            Me.CmbState.DisplayMember = "DESCRIPTION"
            Me.CmbState.ValueMember = "CODE"
            ' Preselects the first state type. With an empty list this assignment raises, and the
            ' error goes to ShowError like any other.
            Me.CmbState.SelectedIndex = 0
        Catch ex As Exception
            CCLControls.CCLUtilidades.ShowError(ex)
        Finally
            ' Runs on success and on failure, so the search button always comes back after the
            ' initial load, and Search_KeyUp starts answering Enter from this point.
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            TxtName.Focus()
        End Try
    End Sub
    ''' <summary>
    ''' Each text comes from a named key in My.Resources.langFile. The Using block disposes the
    ''' resource set once the texts are assigned.
    ''' </summary>
    Private Sub SetResources()

        'Carga los textos del formulario según el lenguaje seleccionado
        Using resx As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = resx.GetString("TmtProvidersNameFrm")
            'Labels
            Me.LblTitle.Text = resx.GetString("TmtProvidersTitleQueryLbl")
            'Buttons
            Me.BtnSearch.Text = resx.GetString("AppSearchBtn")
            'GroupBox
            Me.GrpSearch.Text = resx.GetString("AppSearchBtn")
            'labels
            Me.LblOwner.Text = resx.GetString("TmtOwnerLbl")
            Me.LblName.Text = resx.GetString("TmtProviderNameLbl")
            Me.LblContact.Text = resx.GetString("TmtProvidersContactNameLbl")
            Me.LblUid.Text = resx.GetString("TmtProvidersUidLbl")
            Me.LblState.Text = resx.GetString("TmtProvidersStateLbl")
            Me.LblPathMenu.Text = resx.GetString("TmtProvidersPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Edit and delete start disabled, because nothing is selected until LoadDatos finds rows and
    ''' turns them back on.
    ''' </summary>
    Private Sub LoadValuesForm()
        Me.CCLDatagridControl1.CCLBotonEditar.Enabled = False
        Me.CCLDatagridControl1.CCLBotonEliminar.Enabled = False

        LblOwnerValue.Text = Me.ctx.Owner.OWN_NAME
    End Sub

    ''' <summary>
    ''' BtnSearch is disabled before the worker starts and is re-enabled by RunWorkerCompleted. A
    ''' search cannot begin before the state combo has been filled.
    ''' </summary>
    Private Sub TmtProvidersForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            BtnSearch.Enabled = False
            LoadValuesForm()
            ' Returns at once while the state types load in the background. The column setup below
            ' does not depend on them, so it runs in parallel.
            StartWorker1()
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Carga los botones personalizados
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLControls.CCLIDatagridControl.LoadBotonesPersonalizados
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Carga las columnas del datagridview cuando la aplicación no esta en modo Standalone
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLControls.CCLIDatagridControl.LoadColumnas
        ' Each call adds one grid column, keyed by the text in the first argument. The first eight
        ' columns take their headers from Util.GetResxMessage, using mostly the same keys as the
        ' labels in SetResources.
        Try
            ' Sorted ascending with width 80. PRV_NAME below is the only column given width 150,
            ' and every other column is passed Desc.
            CCLDatagridControl1.AgregarColumnas("PRV_UID", Util.GetResxMessage("TmtProvidersUidLbl"), True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, True, True, CCLControls.Controls.TipoOrden.Asc, True, True, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PRV_NAME", Util.GetResxMessage("TmtProviderNameLbl"), True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, True, True, CCLControls.Controls.TipoOrden.Desc, True, True, 150, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PRV_CONTACT", Util.GetResxMessage("TmtProvidersContactLbl"), True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, True, True, CCLControls.Controls.TipoOrden.Desc, True, True, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CIT_NAME", Util.GetResxMessage("TmtCustomersCityLbl"), True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, True, True, CCLControls.Controls.TipoOrden.Desc, True, True, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PRV_ADDRESS", Util.GetResxMessage("TmtProvidersAddressLbl"), True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, True, True, CCLControls.Controls.TipoOrden.Desc, True, True, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PRV_PHONE1", Util.GetResxMessage("TmtProvidersPhone1Lbl"), True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, True, True, CCLControls.Controls.TipoOrden.Desc, True, True, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PRV_EMAIL", Util.GetResxMessage("TmtProvidersEmailLbl"), True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, True, True, CCLControls.Controls.TipoOrden.Desc, True, True, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PRV_STATE", Util.GetResxMessage("TmtProvidersStateLbl"), True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, True, True, CCLControls.Controls.TipoOrden.Desc, True, True, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)

            ' From here on the columns use the key itself as the header. Compared with the eight
            ' above, they pass False as the seventh and eleventh arguments.
            CCLDatagridControl1.AgregarColumnas("CIT_CODE", "CIT_CODE", True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, False, True, CCLControls.Controls.TipoOrden.Desc, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CIT_STATE", "CIT_STATE", True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, False, True, CCLControls.Controls.TipoOrden.Desc, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("COU_CODE", "COU_CODE", True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, False, True, CCLControls.Controls.TipoOrden.Desc, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("COU_ID", "COU_ID", True, GetType(Int64), CCLControls.Controls.TipoCampoDataGridView.Texto, True, False, True, CCLControls.Controls.TipoOrden.Desc, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("COU_NAME", "COU_NAME", True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, False, True, CCLControls.Controls.TipoOrden.Desc, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("COU_STATE", "COU_STATE", True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, False, True, CCLControls.Controls.TipoOrden.Desc, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("DEP_CODE", "DEP_CODE", True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, False, True, CCLControls.Controls.TipoOrden.Desc, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("DEP_ID", "DEP_ID", True, GetType(Int64), CCLControls.Controls.TipoCampoDataGridView.Texto, True, False, True, CCLControls.Controls.TipoOrden.Desc, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("DEP_NAME", "DEP_NAME", True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, False, True, CCLControls.Controls.TipoOrden.Desc, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("DEP_STATE", "DEP_STATE", True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, False, True, CCLControls.Controls.TipoOrden.Desc, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("OWN_ADDRESS", "OWN_ADDRESS", True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, False, True, CCLControls.Controls.TipoOrden.Desc, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("OWN_NAME", "OWN_NAME", True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, False, True, CCLControls.Controls.TipoOrden.Desc, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("OWN_PCL", "OWN_PCL", True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, False, True, CCLControls.Controls.TipoOrden.Desc, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("OWN_UID", "OWN_UID", True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, False, True, CCLControls.Controls.TipoOrden.Desc, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PRV_CITY_ID", "PRV_CITY_ID", True, GetType(Int64), CCLControls.Controls.TipoCampoDataGridView.Texto, True, False, True, CCLControls.Controls.TipoOrden.Desc, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PRV_ID", "PRV_ID", True, GetType(Int64), CCLControls.Controls.TipoCampoDataGridView.Texto, True, False, True, CCLControls.Controls.TipoOrden.Desc, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PRV_OWNER_ID", "PRV_OWNER_ID", True, GetType(Int64), CCLControls.Controls.TipoCampoDataGridView.Texto, True, False, True, CCLControls.Controls.TipoOrden.Desc, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PRV_PHONE2", "PRV_PHONE2", True, GetType(String), CCLControls.Controls.TipoCampoDataGridView.Texto, True, False, True, CCLControls.Controls.TipoOrden.Desc, True, False, 80, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)

        Catch ex As Exception
            ' An exception from any AgregarColumnas call stops the columns that follow it, and the
            ' error is shown instead of being raised to Form_Load.
            CCLControls.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Carga los datos del formulario
    ''' </summary>
    ''' <param name="Initialize">True: Incializa los datos. False: Continua cargando los datos a partir de la ultima página</param>
    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements CCLControls.CCLIDatagridControl.LoadDatos
        Try
            Dim VMT_PROVIDER_NAME As String = ""
            Dim VMT_PROVIDER_CONTACT As String = ""
            Dim VMT_PROVIDER_STATE As String = ""

            Dim VMT_PROVIDER_UID As String = ""

            ' Disabled while the query runs and re-enabled in Finally, including when a service
            ' call fails.
            BtnSearch.Enabled = False
            VMT_PROVIDER_NAME = TxtName.Text
            VMT_PROVIDER_UID = TxtUid.Text
            VMT_PROVIDER_CONTACT = TxtContact.Text
            ' The state filter is the CODE of the selected state type, because ValueMember was set
            ' to CODE when the combo was bound.
            VMT_PROVIDER_STATE = CStr(CmbState.SelectedValue)

            ' The page query and the count query receive the same owner id and the same four
            ' filter values, so the total the grid uses for paging matches the rows it pages
            ' through.
            CCLDatagridControl1.DataSource( _
             ServiceInbound.TmtProvidersGetByFilter_Mod(Me.ctx.Owner.OWN_ID, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), Me.CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento(""), VMT_PROVIDER_NAME, VMT_PROVIDER_CONTACT, VMT_PROVIDER_UID, VMT_PROVIDER_STATE), _
             ServiceInbound.TmtProvidersGetCountByFilter_Mod(Me.ctx.Owner.OWN_ID, VMT_PROVIDER_NAME, VMT_PROVIDER_CONTACT, VMT_PROVIDER_UID, VMT_PROVIDER_STATE))

            'Habilita el Boton "Editar" si el resultado devuelve datos
            If CCLDatagridControl1.CantidadTotalFilasEstimadas > 0 Then
                CCLDatagridControl1.CCLBotonEditar.Enabled = True
                CCLDatagridControl1.CCLBotonEliminar.Enabled = True
            Else
                CCLDatagridControl1.CCLBotonEditar.Enabled = False
                CCLDatagridControl1.CCLBotonEliminar.Enabled = False
            End If

        Catch ae As System.Exception
            ' Errors from either service call are shown here and not raised, so callers such as
            ' BtnSearch_Click and the grid event receive no exception.
            CCLControls.CCLUtilidades.ShowError(ae)
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLControls.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The grid raises this event when it needs more data. Passing False continues from the last
    ''' loaded page instead of restarting the search.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As CCLControls.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception
            CCLControls.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Buscar elementos mientra pulsan sobre el boton Intro
    ''' </summary>
    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp, TxtUid.KeyUp, CmbState.KeyUp, TxtContact.KeyUp
        ' Enter in any of the four filter controls starts a new search from the first page. The
        ' Enabled check ignores Enter until the state types have loaded and while a search is
        ' disabling the button.
        If e.KeyCode.Equals(Keys.Enter) AndAlso BtnSearch.Enabled Then
            LoadDatos(True)
        End If
    End Sub
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            ' LoadDatos(True) restarts paging. LoadDatos shows its own errors, so nothing reaches
            ' this handler's Catch.
            LoadDatos(True)
        Catch ex As Exception

        End Try
    End Sub
End Class
