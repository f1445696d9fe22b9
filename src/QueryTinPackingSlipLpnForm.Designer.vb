<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QueryTinPackingSlipLpnForm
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblPackingSlipId = New System.Windows.Forms.Label()
        Me.TxtPackingSlipId = New System.Windows.Forms.TextBox()
        Me.LblOrderId = New System.Windows.Forms.Label()
        Me.TxtOrderId = New System.Windows.Forms.TextBox()
        Me.LblDateFrom = New System.Windows.Forms.Label()
        Me.DtpDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.LblDateTo = New System.Windows.Forms.Label()
        Me.DtpDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.CCLDatagridControl1 = New CCLControls.CCLDatagridControl()
        Me.GrpLines = New System.Windows.Forms.GroupBox()
        Me.CCLDatagridControl2 = New CCLControls.CCLDatagridControl()
        Me.PnlFooter.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.GrpSearch.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GrpLines.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 538)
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
        Me.PanelHeader.Size = New System.Drawing.Size(884, 108)
        Me.PanelHeader.TabIndex = 20
        '
        'GrpSearch
        '
        Me.GrpSearch.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpSearch.Location = New System.Drawing.Point(11, 1)
        Me.GrpSearch.Name = "GrpSearch"
        Me.GrpSearch.Size = New System.Drawing.Size(863, 75)
        Me.GrpSearch.TabIndex = 30
        Me.GrpSearch.TabStop = False
        Me.GrpSearch.Text = "GroupBox1"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblPackingSlipId, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtPackingSlipId, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrderId, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtOrderId, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDateFrom, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.DtpDateFrom, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDateTo, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.DtpDateTo, 3, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 14)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(853, 58)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'LblPackingSlipId
        '
        Me.LblPackingSlipId.AutoSize = True
        Me.LblPackingSlipId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPackingSlipId.Name = "LblPackingSlipId"
        Me.LblPackingSlipId.TabIndex = 6
        Me.LblPackingSlipId.Text = "PACKING SLIP"
        Me.LblPackingSlipId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPackingSlipId
        '
        Me.TxtPackingSlipId.MaxLength = 9
        Me.TxtPackingSlipId.Name = "TxtPackingSlipId"
        Me.TxtPackingSlipId.Size = New System.Drawing.Size(120, 20)
        Me.TxtPackingSlipId.TabIndex = 1
        '
        'LblOrderId
        '
        Me.LblOrderId.AutoSize = True
        Me.LblOrderId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOrderId.Name = "LblOrderId"
        Me.LblOrderId.TabIndex = 7
        Me.LblOrderId.Text = "ORDER"
        Me.LblOrderId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtOrderId
        '
        Me.TxtOrderId.MaxLength = 9
        Me.TxtOrderId.Name = "TxtOrderId"
        Me.TxtOrderId.Size = New System.Drawing.Size(120, 20)
        Me.TxtOrderId.TabIndex = 2
        '
        'LblDateFrom
        '
        Me.LblDateFrom.AutoSize = True
        Me.LblDateFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDateFrom.Name = "LblDateFrom"
        Me.LblDateFrom.TabIndex = 8
        Me.LblDateFrom.Text = "FROM"
        Me.LblDateFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpDateFrom
        '
        Me.DtpDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpDateFrom.Name = "DtpDateFrom"
        Me.DtpDateFrom.ShowCheckBox = True
        Me.DtpDateFrom.Size = New System.Drawing.Size(170, 20)
        Me.DtpDateFrom.TabIndex = 3
        '
        'LblDateTo
        '
        Me.LblDateTo.AutoSize = True
        Me.LblDateTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDateTo.Name = "LblDateTo"
        Me.LblDateTo.TabIndex = 9
        Me.LblDateTo.Text = "TO"
        Me.LblDateTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpDateTo
        '
        Me.DtpDateTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpDateTo.Name = "DtpDateTo"
        Me.DtpDateTo.Size = New System.Drawing.Size(170, 20)
        Me.DtpDateTo.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSearch)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 78)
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
        Me.BtnSearch.TabIndex = 10
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 168)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.CCLDatagridControl1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GrpLines)
        Me.SplitContainer1.Size = New System.Drawing.Size(884, 370)
        Me.SplitContainer1.SplitterDistance = 185
        Me.SplitContainer1.TabIndex = 29
        '
        'CCLDatagridControl1
        '
        Me.CCLDatagridControl1.BackColor = System.Drawing.Color.Transparent
        Me.CCLDatagridControl1.CantidadTotalFilasEstimadas = CType(0, Long)
        Me.CCLDatagridControl1.CCLModoDeAccesoADatos = CType(1, CCLControls.CCLDatagridControl.TipoDeAccesoADatos)
        Me.CCLDatagridControl1.CCLOrdenamientoColumna = ""
        Me.CCLDatagridControl1.CCLPanelEncabezado = Me.PanelHeader
        Me.CCLDatagridControl1.CCLPanelEncabezadoVisible = True
        Me.CCLDatagridControl1.CCLPermiteAgregar = False
        Me.CCLDatagridControl1.CCLPermiteEditar = False
        Me.CCLDatagridControl1.CCLPermiteEliminar = False
        Me.CCLDatagridControl1.CCLSeleccionMultiple = False
        Me.CCLDatagridControl1.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CCLDatagridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CCLDatagridControl1.Name = "CCLDatagridControl1"
        Me.CCLDatagridControl1.TabIndex = 28
        Me.CCLDatagridControl1.TipoModificacionActual = CType(3, CCLControls.CCLDatagridControl.TipoDeModificacionActual)
        '
        'GrpLines
        '
        Me.GrpLines.Controls.Add(Me.CCLDatagridControl2)
        Me.GrpLines.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpLines.Name = "GrpLines"
        Me.GrpLines.TabIndex = 0
        Me.GrpLines.TabStop = False
        Me.GrpLines.Text = "LINES"
        '
        'CCLDatagridControl2
        '
        Me.CCLDatagridControl2.BackColor = System.Drawing.Color.Transparent
        Me.CCLDatagridControl2.CantidadTotalFilasEstimadas = CType(0, Long)
        Me.CCLDatagridControl2.CCLModoDeAccesoADatos = CType(1, CCLControls.CCLDatagridControl.TipoDeAccesoADatos)
        Me.CCLDatagridControl2.CCLOrdenamientoColumna = ""
        Me.CCLDatagridControl2.CCLPermiteAgregar = False
        Me.CCLDatagridControl2.CCLPermiteEditar = False
        Me.CCLDatagridControl2.CCLPermiteEliminar = False
        Me.CCLDatagridControl2.CCLSeleccionMultiple = False
        Me.CCLDatagridControl2.CCLTipoSeleccion = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CCLDatagridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CCLDatagridControl2.Name = "CCLDatagridControl2"
        Me.CCLDatagridControl2.TabIndex = 0
        Me.CCLDatagridControl2.TipoModificacionActual = CType(3, CCLControls.CCLDatagridControl.TipoDeModificacionActual)
        '
        'QueryTinPackingSlipLpnForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(0, 562)
        Me.ClientSize = New System.Drawing.Size(884, 562)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PnlFooter)
        Me.Name = "QueryTinPackingSlipLpnForm"
        Me.Text = "QueryTinPackingSlipLpnForm"
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelHeader.ResumeLayout(False)
        Me.GrpSearch.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GrpLines.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlFooter As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents GrpSearch As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblPackingSlipId As System.Windows.Forms.Label
    Friend WithEvents TxtPackingSlipId As System.Windows.Forms.TextBox
    Friend WithEvents LblOrderId As System.Windows.Forms.Label
    Friend WithEvents TxtOrderId As System.Windows.Forms.TextBox
    Friend WithEvents LblDateFrom As System.Windows.Forms.Label
    Friend WithEvents DtpDateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblDateTo As System.Windows.Forms.Label
    Friend WithEvents DtpDateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents CCLDatagridControl1 As CCLControls.CCLDatagridControl
    Friend WithEvents GrpLines As System.Windows.Forms.GroupBox
    Friend WithEvents CCLDatagridControl2 As CCLControls.CCLDatagridControl
End Class
