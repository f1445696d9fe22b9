<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QueryTibInboundTasksForm_Mod
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QueryTibInboundTasksForm_Mod))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsAssingUsers = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlsTaskPriority = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsMenuItemIncrement = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsMenuItemDecrement = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlsEnabledTask = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsCompleteTask = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlsCancelTask = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.GrpSearch = New System.Windows.Forms.GroupBox()
        Me.PnlState = New System.Windows.Forms.Panel()
        Me.GrpStates = New System.Windows.Forms.GroupBox()
        Me.ChkCanceled = New System.Windows.Forms.CheckBox()
        Me.ChkAllStates = New System.Windows.Forms.CheckBox()
        Me.ChkCompleted = New System.Windows.Forms.CheckBox()
        Me.ChkPending = New System.Windows.Forms.CheckBox()
        Me.ChkWorkInProcess = New System.Windows.Forms.CheckBox()
        Me.ChkActive = New System.Windows.Forms.CheckBox()
        Me.ChkPaused = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTaskId = New System.Windows.Forms.Label()
        Me.TxtTaskId = New System.Windows.Forms.TextBox()
        Me.LblUser = New System.Windows.Forms.Label()
        Me.TxtUser = New System.Windows.Forms.TextBox()
        Me.LblPackingSlip = New System.Windows.Forms.Label()
        Me.TxtPackingSlip = New System.Windows.Forms.TextBox()
        Me.LblOrder = New System.Windows.Forms.Label()
        Me.TxtOrder = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.CCLDatagridControl1 = New CCLControls.CCLDatagridControl()
        Me.PnlFooter.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.GrpSearch.SuspendLayout()
        Me.PnlState.SuspendLayout()
        Me.GrpStates.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "01_refresh.png")
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 438)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(884, 24)
        Me.PnlFooter.TabIndex = 18
        '
        'LblPathMenu
        '
        Me.LblPathMenu.AutoSize = True
        Me.LblPathMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPathMenu.Location = New System.Drawing.Point(13, 6)
        Me.LblPathMenu.Name = "LblPathMenu"
        Me.LblPathMenu.Size = New System.Drawing.Size(64, 13)
        Me.LblPathMenu.TabIndex = 0
        Me.LblPathMenu.Text = "PathMenu"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserToolStripMenuItem, Me.TlsAssingUsers, Me.ToolStripSeparator1, Me.TlsTaskPriority, Me.ToolStripSeparator2, Me.TlsEnabledTask, Me.TlsCompleteTask, Me.TlsCancelTask})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(166, 148)
        '
        'UserToolStripMenuItem
        '
        Me.UserToolStripMenuItem.Name = "UserToolStripMenuItem"
        Me.UserToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.UserToolStripMenuItem.Text = "USER"
        '
        'TlsAssingUsers
        '
        Me.TlsAssingUsers.Name = "TlsAssingUsers"
        Me.TlsAssingUsers.Size = New System.Drawing.Size(165, 22)
        Me.TlsAssingUsers.Text = "ASSING USERS"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(162, 6)
        '
        'TlsTaskPriority
        '
        Me.TlsTaskPriority.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsMenuItemIncrement, Me.TlsMenuItemDecrement})
        Me.TlsTaskPriority.Name = "TlsTaskPriority"
        Me.TlsTaskPriority.Size = New System.Drawing.Size(165, 22)
        Me.TlsTaskPriority.Text = "PRIORITY"
        '
        'TlsMenuItemIncrement
        '
        Me.TlsMenuItemIncrement.Name = "TlsMenuItemIncrement"
        Me.TlsMenuItemIncrement.Size = New System.Drawing.Size(142, 22)
        Me.TlsMenuItemIncrement.Text = "INCREMENT"
        '
        'TlsMenuItemDecrement
        '
        Me.TlsMenuItemDecrement.Name = "TlsMenuItemDecrement"
        Me.TlsMenuItemDecrement.Size = New System.Drawing.Size(142, 22)
        Me.TlsMenuItemDecrement.Text = "DECREMENT"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(162, 6)
        '
        'TlsEnabledTask
        '
        Me.TlsEnabledTask.Name = "TlsEnabledTask"
        Me.TlsEnabledTask.Size = New System.Drawing.Size(165, 22)
        Me.TlsEnabledTask.Text = "ENABLED TASK"
        '
        'TlsCompleteTask
        '
        Me.TlsCompleteTask.Name = "TlsCompleteTask"
        Me.TlsCompleteTask.Size = New System.Drawing.Size(165, 22)
        Me.TlsCompleteTask.Text = "COMPLETE TASK"
        '
        'TlsCancelTask
        '
        Me.TlsCancelTask.Name = "TlsCancelTask"
        Me.TlsCancelTask.Size = New System.Drawing.Size(165, 22)
        Me.TlsCancelTask.Text = "CANCEL TASK"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(884, 32)
        Me.Panel2.TabIndex = 19
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(7, 10)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(43, 20)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Title"
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.GrpSearch)
        Me.PanelHeader.Controls.Add(Me.Panel1)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 32)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(884, 161)
        Me.PanelHeader.TabIndex = 20
        '
        'GrpSearch
        '
        Me.GrpSearch.Controls.Add(Me.PnlState)
        Me.GrpSearch.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpSearch.Location = New System.Drawing.Point(11, 1)
        Me.GrpSearch.Name = "GrpSearch"
        Me.GrpSearch.Size = New System.Drawing.Size(863, 127)
        Me.GrpSearch.TabIndex = 30
        Me.GrpSearch.TabStop = False
        Me.GrpSearch.Text = "GroupBox1"
        '
        'PnlState
        '
        Me.PnlState.Controls.Add(Me.GrpStates)
        Me.PnlState.Location = New System.Drawing.Point(6, 43)
        Me.PnlState.Name = "PnlState"
        Me.PnlState.Size = New System.Drawing.Size(851, 75)
        Me.PnlState.TabIndex = 31
        '
        'GrpStates
        '
        Me.GrpStates.Controls.Add(Me.ChkCanceled)
        Me.GrpStates.Controls.Add(Me.ChkAllStates)
        Me.GrpStates.Controls.Add(Me.ChkCompleted)
        Me.GrpStates.Controls.Add(Me.ChkPending)
        Me.GrpStates.Controls.Add(Me.ChkWorkInProcess)
        Me.GrpStates.Controls.Add(Me.ChkActive)
        Me.GrpStates.Controls.Add(Me.ChkPaused)
        Me.GrpStates.Location = New System.Drawing.Point(45, 3)
        Me.GrpStates.Name = "GrpStates"
        Me.GrpStates.Size = New System.Drawing.Size(777, 69)
        Me.GrpStates.TabIndex = 14
        Me.GrpStates.TabStop = False
        Me.GrpStates.Text = "States"
        '
        'ChkCanceled
        '
        Me.ChkCanceled.AutoSize = True
        Me.ChkCanceled.Location = New System.Drawing.Point(628, 42)
        Me.ChkCanceled.Name = "ChkCanceled"
        Me.ChkCanceled.Size = New System.Drawing.Size(114, 17)
        Me.ChkCanceled.TabIndex = 10
        Me.ChkCanceled.Text = "CANCELED TASK"
        Me.ChkCanceled.UseVisualStyleBackColor = True
        '
        'ChkAllStates
        '
        Me.ChkAllStates.AutoSize = True
        Me.ChkAllStates.Location = New System.Drawing.Point(25, 19)
        Me.ChkAllStates.Name = "ChkAllStates"
        Me.ChkAllStates.Size = New System.Drawing.Size(45, 17)
        Me.ChkAllStates.TabIndex = 0
        Me.ChkAllStates.Text = "ALL"
        Me.ChkAllStates.UseVisualStyleBackColor = True
        '
        'ChkCompleted
        '
        Me.ChkCompleted.AutoSize = True
        Me.ChkCompleted.Location = New System.Drawing.Point(386, 42)
        Me.ChkCompleted.Name = "ChkCompleted"
        Me.ChkCompleted.Size = New System.Drawing.Size(123, 17)
        Me.ChkCompleted.TabIndex = 8
        Me.ChkCompleted.Text = "COMPLETED TASK"
        Me.ChkCompleted.UseVisualStyleBackColor = True
        '
        'ChkPending
        '
        Me.ChkPending.AutoSize = True
        Me.ChkPending.Checked = True
        Me.ChkPending.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPending.Location = New System.Drawing.Point(193, 19)
        Me.ChkPending.Name = "ChkPending"
        Me.ChkPending.Size = New System.Drawing.Size(106, 17)
        Me.ChkPending.TabIndex = 1
        Me.ChkPending.Text = "PENDING TASK"
        Me.ChkPending.UseVisualStyleBackColor = True
        '
        'ChkWorkInProcess
        '
        Me.ChkWorkInProcess.AutoSize = True
        Me.ChkWorkInProcess.Location = New System.Drawing.Point(193, 42)
        Me.ChkWorkInProcess.Name = "ChkWorkInProcess"
        Me.ChkWorkInProcess.Size = New System.Drawing.Size(128, 17)
        Me.ChkWorkInProcess.TabIndex = 7
        Me.ChkWorkInProcess.Text = "WORK IN PROCESS"
        Me.ChkWorkInProcess.UseVisualStyleBackColor = True
        '
        'ChkActive
        '
        Me.ChkActive.AutoSize = True
        Me.ChkActive.Location = New System.Drawing.Point(386, 19)
        Me.ChkActive.Name = "ChkActive"
        Me.ChkActive.Size = New System.Drawing.Size(95, 17)
        Me.ChkActive.TabIndex = 2
        Me.ChkActive.Text = "ACTIVE TASK"
        Me.ChkActive.UseVisualStyleBackColor = True
        '
        'ChkPaused
        '
        Me.ChkPaused.AutoSize = True
        Me.ChkPaused.Location = New System.Drawing.Point(628, 19)
        Me.ChkPaused.Name = "ChkPaused"
        Me.ChkPaused.Size = New System.Drawing.Size(101, 17)
        Me.ChkPaused.TabIndex = 6
        Me.ChkPaused.Text = "PAUSED TASK"
        Me.ChkPaused.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 8
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 128.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 148.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblTaskId, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtTaskId, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblUser, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtUser, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPackingSlip, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtPackingSlip, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrder, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtOrder, 7, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 14)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(853, 35)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'LblTaskId
        '
        Me.LblTaskId.AutoSize = True
        Me.LblTaskId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTaskId.Location = New System.Drawing.Point(49, 0)
        Me.LblTaskId.Name = "LblTaskId"
        Me.LblTaskId.Size = New System.Drawing.Size(18, 28)
        Me.LblTaskId.TabIndex = 6
        Me.LblTaskId.Text = "ID"
        Me.LblTaskId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTaskId
        '
        Me.TxtTaskId.Location = New System.Drawing.Point(73, 3)
        Me.TxtTaskId.MaxLength = 9
        Me.TxtTaskId.Name = "TxtTaskId"
        Me.TxtTaskId.Size = New System.Drawing.Size(100, 20)
        Me.TxtTaskId.TabIndex = 1
        '
        'LblUser
        '
        Me.LblUser.AutoSize = True
        Me.LblUser.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblUser.Location = New System.Drawing.Point(238, 0)
        Me.LblUser.Name = "LblUser"
        Me.LblUser.Size = New System.Drawing.Size(37, 28)
        Me.LblUser.TabIndex = 4
        Me.LblUser.Text = "USER"
        Me.LblUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtUser
        '
        Me.TxtUser.Location = New System.Drawing.Point(281, 3)
        Me.TxtUser.MaxLength = 32
        Me.TxtUser.Name = "TxtUser"
        Me.TxtUser.Size = New System.Drawing.Size(100, 20)
        Me.TxtUser.TabIndex = 2
        '
        'LblPackingSlip
        '
        Me.LblPackingSlip.AutoSize = True
        Me.LblPackingSlip.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPackingSlip.Location = New System.Drawing.Point(431, 0)
        Me.LblPackingSlip.Name = "LblPackingSlip"
        Me.LblPackingSlip.Size = New System.Drawing.Size(80, 28)
        Me.LblPackingSlip.TabIndex = 12
        Me.LblPackingSlip.Text = "PACKING SLIP"
        Me.LblPackingSlip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPackingSlip
        '
        Me.TxtPackingSlip.Location = New System.Drawing.Point(517, 3)
        Me.TxtPackingSlip.Name = "TxtPackingSlip"
        Me.TxtPackingSlip.Size = New System.Drawing.Size(100, 20)
        Me.TxtPackingSlip.TabIndex = 3
        '
        'LblOrder
        '
        Me.LblOrder.AutoSize = True
        Me.LblOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrder.Location = New System.Drawing.Point(673, 0)
        Me.LblOrder.Name = "LblOrder"
        Me.LblOrder.Size = New System.Drawing.Size(46, 28)
        Me.LblOrder.TabIndex = 13
        Me.LblOrder.Text = "ORDER"
        Me.LblOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtOrder
        '
        Me.TxtOrder.Location = New System.Drawing.Point(725, 3)
        Me.TxtOrder.Name = "TxtOrder"
        Me.TxtOrder.Size = New System.Drawing.Size(100, 20)
        Me.TxtOrder.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSearch)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 131)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Panel1.Size = New System.Drawing.Size(876, 30)
        Me.Panel1.TabIndex = 3
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(786, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 30)
        Me.BtnSearch.TabIndex = 6
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'CCLDatagridControl1
        '
        Me.CCLDatagridControl1.BackColor = System.Drawing.Color.Transparent
        Me.CCLDatagridControl1.CantidadTotalFilasEstimadas = CType(0, Long)
        Me.CCLDatagridControl1.CCLAvanzarConEnterEnGrilla = True
        Me.CCLDatagridControl1.CCLColorFondoTotales = System.Drawing.Color.DarkBlue
        Me.CCLDatagridControl1.CCLColorGrillaEdicion = System.Drawing.Color.Transparent
        Me.CCLDatagridControl1.CCLColorGrillaSoloLectura = System.Drawing.Color.White
        Me.CCLDatagridControl1.CCLColorLetraTotales = System.Drawing.Color.White
        Me.CCLDatagridControl1.CCLContexto = Nothing
        Me.CCLDatagridControl1.CCLEditarConDobleClic = True
        Me.CCLDatagridControl1.CCLHabilitarAgrupacion = True
        Me.CCLDatagridControl1.CCLLayoutType = Nothing
        Me.CCLDatagridControl1.CCLModoDeAccesoADatos = CType(1, CCLControls.CCLDatagridControl.TipoDeAccesoADatos)
        Me.CCLDatagridControl1.CCLOrdenamientoColumna = ""
        Me.CCLDatagridControl1.CCLPanelEncabezado = Me.PanelHeader
        Me.CCLDatagridControl1.CCLPanelEncabezadoVisible = True
        Me.CCLDatagridControl1.CCLPermiteAgregar = True
        Me.CCLDatagridControl1.CCLPermiteCambiarTamanoFila = False
        Me.CCLDatagridControl1.CCLPermiteEditar = True
        Me.CCLDatagridControl1.CCLPermiteEliminar = True
        Me.CCLDatagridControl1.CCLPermiteExportar = True
        Me.CCLDatagridControl1.CCLPermiteExportarExcel = True
        Me.CCLDatagridControl1.CCLPermiteGrafico = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarColumnas = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarOrdenamiento = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarVer = True
        Me.CCLDatagridControl1.CCLReInicializarColumnasAlRefrescar = False
        Me.CCLDatagridControl1.CCLSeleccionMultiple = True
        Me.CCLDatagridControl1.CCLTipoAdicionColumnas = CType(1, CCLControls.CCLDatagridControl.TipoAdicionColumnas)
        Me.CCLDatagridControl1.CCLTipoDeAdicion = CType(2, CCLControls.CCLDatagridControl.TipoAdicion)
        Me.CCLDatagridControl1.CCLTipoDeEdicion = CType(2, CCLControls.CCLDatagridControl.TipoEdicion)
        Me.CCLDatagridControl1.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CCLDatagridControl1.CCLTituloAgregar = "Agregar"
        Me.CCLDatagridControl1.CCLTituloEdicion = "Editar"
        Me.CCLDatagridControl1.CCLTituloEliminar = "Eliminar"
        Me.CCLDatagridControl1.CCLTituloVer = "Ver"
        Me.CCLDatagridControl1.CCLVerColumnasCantidadMaxima = 10
        Me.CCLDatagridControl1.CCLverColumnasVisualizarTodas = True
        Me.CCLDatagridControl1.CCLVisualizarArchivoDeExcel = True
        Me.CCLDatagridControl1.CeldaConError = False
        Me.CCLDatagridControl1.ConfimandoCambios = False
        Me.CCLDatagridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CCLDatagridControl1.Filtro = "True"
        Me.CCLDatagridControl1.Location = New System.Drawing.Point(0, 193)
        Me.CCLDatagridControl1.MensajeError = ""
        Me.CCLDatagridControl1.Name = "CCLDatagridControl1"
        Me.CCLDatagridControl1.Size = New System.Drawing.Size(884, 245)
        Me.CCLDatagridControl1.TabIndex = 28
        Me.CCLDatagridControl1.TipoModificacionActual = CType(3, CCLControls.CCLDatagridControl.TipoDeModificacionActual)
        '
        'QueryTibInboundTasksForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(884, 462)
        Me.Controls.Add(Me.CCLDatagridControl1)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PnlFooter)
        Me.Name = "QueryTibInboundTasksForm_Mod"
        Me.Text = "QueryTibInboundTasksForm"
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelHeader.ResumeLayout(False)
        Me.GrpSearch.ResumeLayout(False)
        Me.PnlState.ResumeLayout(False)
        Me.GrpStates.ResumeLayout(False)
        Me.GrpStates.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlFooter As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlsTaskPriority As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlsEnabledTask As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TlsCompleteTask As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TlsCancelTask As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TlsMenuItemIncrement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TlsMenuItemDecrement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TlsAssingUsers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents GrpSearch As System.Windows.Forms.GroupBox
    Friend WithEvents PnlState As System.Windows.Forms.Panel
    Friend WithEvents GrpStates As System.Windows.Forms.GroupBox
    Friend WithEvents ChkCanceled As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAllStates As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCompleted As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPending As System.Windows.Forms.CheckBox
    Friend WithEvents ChkWorkInProcess As System.Windows.Forms.CheckBox
    Friend WithEvents ChkActive As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPaused As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblTaskId As System.Windows.Forms.Label
    Friend WithEvents TxtTaskId As System.Windows.Forms.TextBox
    Friend WithEvents LblUser As System.Windows.Forms.Label
    Friend WithEvents TxtUser As System.Windows.Forms.TextBox
    Friend WithEvents LblPackingSlip As System.Windows.Forms.Label
    Friend WithEvents TxtPackingSlip As System.Windows.Forms.TextBox
    Friend WithEvents LblOrder As System.Windows.Forms.Label
    Friend WithEvents TxtOrder As System.Windows.Forms.TextBox
    Friend WithEvents CCLDatagridControl1 As CCLControls.CCLDatagridControl
End Class
