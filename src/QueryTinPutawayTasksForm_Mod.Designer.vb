<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QueryTinPutawayTasksForm_Mod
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
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.GrpSearch = New System.Windows.Forms.GroupBox()
        Me.GrpStates = New System.Windows.Forms.GroupBox()
        Me.ChkAllStates = New System.Windows.Forms.CheckBox()
        Me.ChkPending = New System.Windows.Forms.CheckBox()
        Me.ChkActive = New System.Windows.Forms.CheckBox()
        Me.ChkPaused = New System.Windows.Forms.CheckBox()
        Me.ChkWorkInProcess = New System.Windows.Forms.CheckBox()
        Me.ChkCompleted = New System.Windows.Forms.CheckBox()
        Me.ChkCanceled = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.CCLDatagridControl1 = New CCLControls.CCLDatagridControl()
        Me.LblTaskId = New System.Windows.Forms.Label()
        Me.TxtTaskId = New System.Windows.Forms.TextBox()
        Me.LblUser = New System.Windows.Forms.Label()
        Me.TxtUser = New System.Windows.Forms.TextBox()
        Me.LblLpnCode = New System.Windows.Forms.Label()
        Me.TxtLpnCode = New System.Windows.Forms.TextBox()
        Me.LblSku = New System.Windows.Forms.Label()
        Me.TxtSku = New System.Windows.Forms.TextBox()
        Me.LblLocationType = New System.Windows.Forms.Label()
        Me.CmbLocationType = New System.Windows.Forms.ComboBox()
        Me.LblLocationCode = New System.Windows.Forms.Label()
        Me.TxtLocationCode = New System.Windows.Forms.TextBox()
        Me.LblPackingSlip = New System.Windows.Forms.Label()
        Me.TxtPackingSlip = New System.Windows.Forms.TextBox()
        Me.LblOrder = New System.Windows.Forms.Label()
        Me.TxtOrder = New System.Windows.Forms.TextBox()
        Me.PnlFooter.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.GrpSearch.SuspendLayout()
        Me.GrpStates.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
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
        Me.LblPathMenu.TabIndex = 0
        Me.LblPathMenu.Text = "PathMenu"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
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
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Title"
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.GrpSearch)
        Me.PanelHeader.Controls.Add(Me.Panel1)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(884, 180)
        Me.PanelHeader.TabIndex = 20
        '
        'GrpSearch
        '
        Me.GrpSearch.Controls.Add(Me.GrpStates)
        Me.GrpSearch.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpSearch.Location = New System.Drawing.Point(11, 1)
        Me.GrpSearch.Name = "GrpSearch"
        Me.GrpSearch.Size = New System.Drawing.Size(863, 146)
        Me.GrpSearch.TabIndex = 30
        Me.GrpSearch.TabStop = False
        Me.GrpSearch.Text = "SEARCH"
        '
        'GrpStates
        '
        Me.GrpStates.Controls.Add(Me.ChkAllStates)
        Me.GrpStates.Controls.Add(Me.ChkPending)
        Me.GrpStates.Controls.Add(Me.ChkActive)
        Me.GrpStates.Controls.Add(Me.ChkPaused)
        Me.GrpStates.Controls.Add(Me.ChkWorkInProcess)
        Me.GrpStates.Controls.Add(Me.ChkCompleted)
        Me.GrpStates.Controls.Add(Me.ChkCanceled)
        Me.GrpStates.Location = New System.Drawing.Point(51, 74)
        Me.GrpStates.Name = "GrpStates"
        Me.GrpStates.Size = New System.Drawing.Size(777, 69)
        Me.GrpStates.TabIndex = 14
        Me.GrpStates.TabStop = False
        Me.GrpStates.Text = "STATES"
        '
        'ChkAllStates
        '
        Me.ChkAllStates.AutoSize = True
        Me.ChkAllStates.Location = New System.Drawing.Point(25, 19)
        Me.ChkAllStates.Name = "ChkAllStates"
        Me.ChkAllStates.TabIndex = 10
        Me.ChkAllStates.Text = "ALL"
        Me.ChkAllStates.UseVisualStyleBackColor = True
        '
        'ChkPending
        '
        Me.ChkPending.AutoSize = True
        Me.ChkPending.Checked = True
        Me.ChkPending.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPending.Location = New System.Drawing.Point(193, 19)
        Me.ChkPending.Name = "ChkPending"
        Me.ChkPending.TabIndex = 11
        Me.ChkPending.Text = "PENDING TASK"
        Me.ChkPending.UseVisualStyleBackColor = True
        '
        'ChkActive
        '
        Me.ChkActive.AutoSize = True
        Me.ChkActive.Location = New System.Drawing.Point(386, 19)
        Me.ChkActive.Name = "ChkActive"
        Me.ChkActive.TabIndex = 12
        Me.ChkActive.Text = "ACTIVE TASK"
        Me.ChkActive.UseVisualStyleBackColor = True
        '
        'ChkPaused
        '
        Me.ChkPaused.AutoSize = True
        Me.ChkPaused.Location = New System.Drawing.Point(628, 19)
        Me.ChkPaused.Name = "ChkPaused"
        Me.ChkPaused.TabIndex = 13
        Me.ChkPaused.Text = "PAUSED TASK"
        Me.ChkPaused.UseVisualStyleBackColor = True
        '
        'ChkWorkInProcess
        '
        Me.ChkWorkInProcess.AutoSize = True
        Me.ChkWorkInProcess.Location = New System.Drawing.Point(193, 42)
        Me.ChkWorkInProcess.Name = "ChkWorkInProcess"
        Me.ChkWorkInProcess.TabIndex = 14
        Me.ChkWorkInProcess.Text = "WORK IN PROCESS"
        Me.ChkWorkInProcess.UseVisualStyleBackColor = True
        '
        'ChkCompleted
        '
        Me.ChkCompleted.AutoSize = True
        Me.ChkCompleted.Location = New System.Drawing.Point(386, 42)
        Me.ChkCompleted.Name = "ChkCompleted"
        Me.ChkCompleted.TabIndex = 15
        Me.ChkCompleted.Text = "COMPLETED TASK"
        Me.ChkCompleted.UseVisualStyleBackColor = True
        '
        'ChkCanceled
        '
        Me.ChkCanceled.AutoSize = True
        Me.ChkCanceled.Location = New System.Drawing.Point(628, 42)
        Me.ChkCanceled.Name = "ChkCanceled"
        Me.ChkCanceled.TabIndex = 16
        Me.ChkCanceled.Text = "CANCELED TASK"
        Me.ChkCanceled.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 8
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 148.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblTaskId, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtTaskId, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblUser, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtUser, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblLpnCode, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtLpnCode, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSku, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtSku, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblLocationType, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbLocationType, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblLocationCode, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtLocationCode, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPackingSlip, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtPackingSlip, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrder, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtOrder, 7, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 14)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(853, 56)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'LblTaskId
        '
        Me.LblTaskId.AutoSize = True
        Me.LblTaskId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTaskId.Name = "LblTaskId"
        Me.LblTaskId.TabIndex = 20
        Me.LblTaskId.Text = "TASKID"
        Me.LblTaskId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTaskId
        '
        Me.TxtTaskId.MaxLength = 9
        Me.TxtTaskId.Name = "TxtTaskId"
        Me.TxtTaskId.Size = New System.Drawing.Size(100, 20)
        Me.TxtTaskId.TabIndex = 1
        '
        'LblUser
        '
        Me.LblUser.AutoSize = True
        Me.LblUser.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblUser.Name = "LblUser"
        Me.LblUser.TabIndex = 21
        Me.LblUser.Text = "USER"
        Me.LblUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtUser
        '
        Me.TxtUser.MaxLength = 32
        Me.TxtUser.Name = "TxtUser"
        Me.TxtUser.Size = New System.Drawing.Size(100, 20)
        Me.TxtUser.TabIndex = 2
        '
        'LblLpnCode
        '
        Me.LblLpnCode.AutoSize = True
        Me.LblLpnCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLpnCode.Name = "LblLpnCode"
        Me.LblLpnCode.TabIndex = 22
        Me.LblLpnCode.Text = "LPNCODE"
        Me.LblLpnCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtLpnCode
        '
        Me.TxtLpnCode.Name = "TxtLpnCode"
        Me.TxtLpnCode.Size = New System.Drawing.Size(100, 20)
        Me.TxtLpnCode.TabIndex = 3
        '
        'LblSku
        '
        Me.LblSku.AutoSize = True
        Me.LblSku.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSku.Name = "LblSku"
        Me.LblSku.TabIndex = 23
        Me.LblSku.Text = "SKU"
        Me.LblSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtSku
        '
        Me.TxtSku.Name = "TxtSku"
        Me.TxtSku.Size = New System.Drawing.Size(100, 20)
        Me.TxtSku.TabIndex = 4
        '
        'LblLocationType
        '
        Me.LblLocationType.AutoSize = True
        Me.LblLocationType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLocationType.Name = "LblLocationType"
        Me.LblLocationType.TabIndex = 24
        Me.LblLocationType.Text = "LOCATIONTYPE"
        Me.LblLocationType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbLocationType
        '
        Me.CmbLocationType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLocationType.Name = "CmbLocationType"
        Me.CmbLocationType.Size = New System.Drawing.Size(100, 20)
        Me.CmbLocationType.TabIndex = 5
        '
        'LblLocationCode
        '
        Me.LblLocationCode.AutoSize = True
        Me.LblLocationCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLocationCode.Name = "LblLocationCode"
        Me.LblLocationCode.TabIndex = 25
        Me.LblLocationCode.Text = "LOCATIONCODE"
        Me.LblLocationCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtLocationCode
        '
        Me.TxtLocationCode.Name = "TxtLocationCode"
        Me.TxtLocationCode.Size = New System.Drawing.Size(100, 20)
        Me.TxtLocationCode.TabIndex = 6
        '
        'LblPackingSlip
        '
        Me.LblPackingSlip.AutoSize = True
        Me.LblPackingSlip.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPackingSlip.Name = "LblPackingSlip"
        Me.LblPackingSlip.TabIndex = 26
        Me.LblPackingSlip.Text = "PACKINGSLIP"
        Me.LblPackingSlip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPackingSlip
        '
        Me.TxtPackingSlip.MaxLength = 9
        Me.TxtPackingSlip.Name = "TxtPackingSlip"
        Me.TxtPackingSlip.Size = New System.Drawing.Size(100, 20)
        Me.TxtPackingSlip.TabIndex = 7
        '
        'LblOrder
        '
        Me.LblOrder.AutoSize = True
        Me.LblOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrder.Name = "LblOrder"
        Me.LblOrder.TabIndex = 27
        Me.LblOrder.Text = "ORDER"
        Me.LblOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtOrder
        '
        Me.TxtOrder.Name = "TxtOrder"
        Me.TxtOrder.Size = New System.Drawing.Size(100, 20)
        Me.TxtOrder.TabIndex = 8
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSearch)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Panel1.Size = New System.Drawing.Size(876, 30)
        Me.Panel1.TabIndex = 3
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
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
        Me.CCLDatagridControl1.CCLPanelEncabezado = Me.PanelHeader
        Me.CCLDatagridControl1.CCLPanelEncabezadoVisible = True
        Me.CCLDatagridControl1.CCLPermiteAgregar = False
        Me.CCLDatagridControl1.CCLPermiteEditar = False
        Me.CCLDatagridControl1.CCLPermiteEliminar = False
        Me.CCLDatagridControl1.CCLPermiteExportar = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarColumnas = True
        Me.CCLDatagridControl1.CCLPermiteVisualizarOrdenamiento = True
        Me.CCLDatagridControl1.CCLSeleccionMultiple = True
        Me.CCLDatagridControl1.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CCLDatagridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CCLDatagridControl1.Name = "CCLDatagridControl1"
        Me.CCLDatagridControl1.Size = New System.Drawing.Size(884, 245)
        Me.CCLDatagridControl1.TabIndex = 28
        '
        'QueryTinPutawayTasksForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(884, 562)
        Me.Controls.Add(Me.CCLDatagridControl1)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PnlFooter)
        Me.Name = "QueryTinPutawayTasksForm_Mod"
        Me.Text = "QueryTinPutawayTasksForm_Mod"
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelHeader.ResumeLayout(False)
        Me.GrpSearch.ResumeLayout(False)
        Me.GrpStates.ResumeLayout(False)
        Me.GrpStates.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlFooter As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents GrpSearch As System.Windows.Forms.GroupBox
    Friend WithEvents GrpStates As System.Windows.Forms.GroupBox
    Friend WithEvents ChkAllStates As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPending As System.Windows.Forms.CheckBox
    Friend WithEvents ChkActive As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPaused As System.Windows.Forms.CheckBox
    Friend WithEvents ChkWorkInProcess As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCompleted As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCanceled As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents CCLDatagridControl1 As CCLControls.CCLDatagridControl
    Friend WithEvents LblTaskId As System.Windows.Forms.Label
    Friend WithEvents TxtTaskId As System.Windows.Forms.TextBox
    Friend WithEvents LblUser As System.Windows.Forms.Label
    Friend WithEvents TxtUser As System.Windows.Forms.TextBox
    Friend WithEvents LblLpnCode As System.Windows.Forms.Label
    Friend WithEvents TxtLpnCode As System.Windows.Forms.TextBox
    Friend WithEvents LblSku As System.Windows.Forms.Label
    Friend WithEvents TxtSku As System.Windows.Forms.TextBox
    Friend WithEvents LblLocationType As System.Windows.Forms.Label
    Friend WithEvents CmbLocationType As System.Windows.Forms.ComboBox
    Friend WithEvents LblLocationCode As System.Windows.Forms.Label
    Friend WithEvents TxtLocationCode As System.Windows.Forms.TextBox
    Friend WithEvents LblPackingSlip As System.Windows.Forms.Label
    Friend WithEvents TxtPackingSlip As System.Windows.Forms.TextBox
    Friend WithEvents LblOrder As System.Windows.Forms.Label
    Friend WithEvents TxtOrder As System.Windows.Forms.TextBox
End Class
