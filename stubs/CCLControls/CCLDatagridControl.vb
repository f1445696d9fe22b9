' Stand-in for the outside grid library CCLControls (its CCLDatagridControl): a UserControl around a
' DataGridView with a toolbar (Add, Edit, Delete, refresh), a server-side pager (first, previous, next,
' last, page size, row range and total), header-click sorting and a row menu. The screen queries the
' data itself: the grid raises CCLConsultarDatos and the screen reads back Skip, Take and the sort.
Imports System.ComponentModel

Namespace CCLControls

    Public Class CCLDatagridControl
        Inherits UserControl

        Public Enum TipoDeAccesoADatos
            Web = 0
            Controlador = 1
        End Enum

        Public Enum TipoAdicionColumnas
            ColumnasTodas = 0
            Automatico = 1
        End Enum

        Public Enum TipoAdicion
            Lineal = 1
            Dialogo = 2
        End Enum

        Public Enum TipoEdicion
            PopUpEnPanel = 1
            Dialogo = 2
        End Enum

        Public Enum TipoDeModificacionActual
            None = 0
            Ninguno = 3
        End Enum

        ''' <summary>
        ''' The current page is wanted again: after a page move, a page-size change, a sort change or refresh.
        ''' </summary>
        Public Event CCLConsultarDatos(dtgControl As CCLDatagridControl)
        ''' <summary>
        ''' An item added with AgregarItemMenu was clicked; sender is the item.
        ''' </summary>
        Public Event CCLClickBotonesMenuItems(sender As Object, NombreBoton As String, Row As DataRow, CurrentCell As DataGridViewCell, DatosSeleccionados As DataTable)
        ''' <summary>
        ''' The row menu is about to open; e.Cancel keeps it closed.
        ''' </summary>
        Public Event CCLAbriendoMenu(sender As Object, e As CancelEventArgs, Row As DataRow)

        Public ReadOnly Property CCLDataGridView As New DataGridView
        Public ReadOnly Property CCLMenu As New ContextMenuStrip
        Public ReadOnly Property CCLBotonAgregar As New ToolStripButton("Agregar")
        Public ReadOnly Property CCLBotonEditar As New ToolStripButton("Editar")
        Public ReadOnly Property CCLBotonEliminar As New ToolStripButton("Eliminar")

        ' Kept for the designers; they change nothing in this grid.
        Public Property CCLAvanzarConEnterEnGrilla As Boolean
        Public Property CCLColorGrillaEdicion As Color
        Public Property CCLContexto As Object
        Public Property CCLEditarConDobleClic As Boolean
        Public Property CCLHabilitarAgrupacion As Boolean
        Public Property CCLLayoutType As Object
        Public Property CCLModoDeAccesoADatos As TipoDeAccesoADatos
        Public Property CCLPermiteExportar As Boolean
        Public Property CCLPermiteExportarExcel As Boolean
        Public Property CCLPermiteGrafico As Boolean
        Public Property CCLPermiteVisualizarColumnas As Boolean
        Public Property CCLPermiteVisualizarOrdenamiento As Boolean
        Public Property CCLPermiteVisualizarVer As Boolean
        Public Property CCLReInicializarColumnasAlRefrescar As Boolean
        Public Property CCLTipoAdicionColumnas As TipoAdicionColumnas
        Public Property CCLTipoDeAdicion As TipoAdicion
        Public Property CCLTipoDeEdicion As TipoEdicion
        Public Property CCLTituloVer As String
        Public Property CCLVerColumnasCantidadMaxima As Integer
        Public Property CCLverColumnasVisualizarTodas As Boolean
        Public Property CCLVisualizarArchivoDeExcel As Boolean
        Public Property CeldaConError As Boolean
        Public Property ConfimandoCambios As Boolean
        Public Property Filtro As String
        Public Property MensajeError As String
        Public Property TipoModificacionActual As TipoDeModificacionActual

        ''' <summary>
        ''' The column sorted by until a header is clicked; empty means the first column.
        ''' </summary>
        Public Property CCLOrdenamientoColumna As String = ""

        Private ReadOnly Esquema As New DataTable
        Private ReadOnly BarraPaginas As New ToolStrip With {.Dock = DockStyle.Bottom, .GripStyle = ToolStripGripStyle.Hidden}
        Private ReadOnly BtnPrimera As New ToolStripButton("|<")
        Private ReadOnly BtnAnterior As New ToolStripButton("<")
        Private ReadOnly BtnSiguiente As New ToolStripButton(">")
        Private ReadOnly BtnUltima As New ToolStripButton(">|")
        Private ReadOnly CmbTamanoPagina As New ToolStripComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .AutoSize = False, .Width = 60}
        Private ReadOnly LblRango As New ToolStripLabel
        Private Pagina As Long
        Private Total As Long
        Private OrdenColumna As String
        Private OrdenDescendente As Boolean
        Private PanelEncabezado As Control
        Private PanelEncabezadoVisible As Boolean = True

        Public Sub New()
            Dim BarraBotones As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
            Dim BtnRefrescar As New ToolStripButton("Refrescar")
            BarraBotones.Items.AddRange(New ToolStripItem() {CCLBotonAgregar, CCLBotonEditar, CCLBotonEliminar, New ToolStripSeparator, BtnRefrescar})
            CmbTamanoPagina.Items.AddRange(New Object() {"10", "20", "50", "100"})
            CmbTamanoPagina.SelectedIndex = 1
            BarraPaginas.Items.AddRange(New ToolStripItem() {BtnPrimera, BtnAnterior, BtnSiguiente, BtnUltima, New ToolStripSeparator, CmbTamanoPagina, New ToolStripSeparator, LblRango})

            With CCLDataGridView
                .Dock = DockStyle.Fill
                .AutoGenerateColumns = False
                .ReadOnly = True
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .ContextMenuStrip = CCLMenu
            End With
            Controls.Add(CCLDataGridView)
            Controls.Add(BarraBotones)
            Controls.Add(BarraPaginas)

            AddHandler BtnRefrescar.Click, Sub() RaiseEvent CCLConsultarDatos(Me)
            AddHandler BtnPrimera.Click, Sub() IrAPagina(0)
            AddHandler BtnAnterior.Click, Sub() IrAPagina(Pagina - 1)
            AddHandler BtnSiguiente.Click, Sub() IrAPagina(Pagina + 1)
            AddHandler BtnUltima.Click, Sub() IrAPagina(UltimaPagina())
            AddHandler CmbTamanoPagina.SelectedIndexChanged, Sub()
                                                                 Pagina = 0
                                                                 RaiseEvent CCLConsultarDatos(Me)
                                                             End Sub
            AddHandler CCLDataGridView.ColumnHeaderMouseClick, AddressOf Encabezado_Click
            AddHandler CCLDataGridView.CellMouseDown, AddressOf Celda_MouseDown
            AddHandler CCLMenu.Opening, Sub(s, e) RaiseEvent CCLAbriendoMenu(s, e, FilaActual)
            ActualizarPaginador()
        End Sub

#Region "Designer properties"

        ''' <summary>
        ''' The number of rows the whole query has (all pages), given with each page to DataSource.
        ''' </summary>
        Public Property CantidadTotalFilasEstimadas As Long
            Get
                Return Total
            End Get
            Set(value As Long)
                Total = value
                ActualizarPaginador()
            End Set
        End Property

        ''' <summary>
        ''' The screen's filter panel, shown or hidden with CCLPanelEncabezadoVisible.
        ''' </summary>
        Public Property CCLPanelEncabezado As Control
            Get
                Return PanelEncabezado
            End Get
            Set(value As Control)
                PanelEncabezado = value
                If value IsNot Nothing Then value.Visible = PanelEncabezadoVisible
            End Set
        End Property

        Public Property CCLPanelEncabezadoVisible As Boolean
            Get
                Return PanelEncabezadoVisible
            End Get
            Set(value As Boolean)
                PanelEncabezadoVisible = value
                If PanelEncabezado IsNot Nothing Then PanelEncabezado.Visible = value
            End Set
        End Property

        Public Property CCLColorFondoTotales As Color
            Get
                Return LblRango.BackColor
            End Get
            Set(value As Color)
                LblRango.BackColor = value
            End Set
        End Property

        Public Property CCLColorLetraTotales As Color
            Get
                Return LblRango.ForeColor
            End Get
            Set(value As Color)
                LblRango.ForeColor = value
            End Set
        End Property

        Public Property CCLColorGrillaSoloLectura As Color
            Get
                Return CCLDataGridView.DefaultCellStyle.BackColor
            End Get
            Set(value As Color)
                CCLDataGridView.DefaultCellStyle.BackColor = value
            End Set
        End Property

        Public Property CCLPermiteAgregar As Boolean
            Get
                Return CCLBotonAgregar.Available
            End Get
            Set(value As Boolean)
                CCLBotonAgregar.Available = value
            End Set
        End Property

        Public Property CCLPermiteEditar As Boolean
            Get
                Return CCLBotonEditar.Available
            End Get
            Set(value As Boolean)
                CCLBotonEditar.Available = value
            End Set
        End Property

        Public Property CCLPermiteEliminar As Boolean
            Get
                Return CCLBotonEliminar.Available
            End Get
            Set(value As Boolean)
                CCLBotonEliminar.Available = value
            End Set
        End Property

        Public Property CCLTituloAgregar As String
            Get
                Return CCLBotonAgregar.Text
            End Get
            Set(value As String)
                CCLBotonAgregar.Text = value
            End Set
        End Property

        Public Property CCLTituloEdicion As String
            Get
                Return CCLBotonEditar.Text
            End Get
            Set(value As String)
                CCLBotonEditar.Text = value
            End Set
        End Property

        Public Property CCLTituloEliminar As String
            Get
                Return CCLBotonEliminar.Text
            End Get
            Set(value As String)
                CCLBotonEliminar.Text = value
            End Set
        End Property

        Public Property CCLPermiteCambiarTamanoFila As Boolean
            Get
                Return CCLDataGridView.AllowUserToResizeRows
            End Get
            Set(value As Boolean)
                CCLDataGridView.AllowUserToResizeRows = value
            End Set
        End Property

        Public Property CCLSeleccionMultiple As Boolean
            Get
                Return CCLDataGridView.MultiSelect
            End Get
            Set(value As Boolean)
                CCLDataGridView.MultiSelect = value
            End Set
        End Property

        Public Property CCLTipoSeleccion As DataGridViewSelectionMode
            Get
                Return CCLDataGridView.SelectionMode
            End Get
            Set(value As DataGridViewSelectionMode)
                CCLDataGridView.SelectionMode = value
            End Set
        End Property

#End Region

#Region "Columns and data"

        ''' <summary>
        ''' Defines a column: its name (the field of the bound type and the name of the grid and row column),
        ''' its header, data type, whether it is shown and its width. A name already defined is ignored.
        ''' The positions the grid has no use for are taken as given.
        ''' </summary>
        Public Sub AgregarColumnas(Nombre As String, Titulo As String, Opcion3 As Boolean, Tipo As Type,
                                   TipoCampo As CCLControls.Controls.TipoCampoDataGridView, Opcion6 As Boolean, Visible As Boolean,
                                   Opcion8 As Boolean, Orden As CCLControls.Controls.TipoOrden, Opcion10 As Boolean, Opcion11 As Boolean,
                                   Ancho As Integer, Letra As CCLControls.Controls.TipoDeLetra, Decimales As Integer,
                                   Opcion15 As Boolean, Opcion16 As Boolean, Opcion17 As String, Opcion18 As String, Opcion19 As String,
                                   Opcion20 As Boolean, Opcion21 As CCLControls.Controls.CCLBoolean, Opcion22 As String,
                                   Opcion23 As Boolean, Opcion24 As Boolean, Opcion25 As Object)
            If Esquema.Columns.Contains(Nombre) Then Return
            Esquema.Columns.Add(Nombre, If(Nullable.GetUnderlyingType(Tipo), Tipo))
            Dim Columna As New DataGridViewTextBoxColumn With {.Name = Nombre, .DataPropertyName = Nombre, .HeaderText = Titulo,
                .Visible = Visible, .Width = Ancho, .SortMode = DataGridViewColumnSortMode.Programmatic}
            If TipoCampo = CCLControls.Controls.TipoCampoDataGridView.Numero Then Columna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            CCLDataGridView.Columns.Add(Columna)
        End Sub

        ''' <summary>
        ''' Shows one page: each item becomes a row holding every defined column (hidden ones too), read
        ''' from the item's property of that name. A missing value is stored as "" in a text column, 0 in a
        ''' numeric one and DBNull otherwise. Count is the total of all pages. With no column defined,
        ''' every public property of T becomes a column.
        ''' </summary>
        Public Sub DataSource(Of T)(Lista As IEnumerable(Of T), Cantidad As Long)
            If Esquema.Columns.Count = 0 Then
                For Each Propiedad In GetType(T).GetProperties()
                    AgregarColumnas(Propiedad.Name, Propiedad.Name, True, Propiedad.PropertyType, CCLControls.Controls.TipoCampoDataGridView.Texto, True, True, True,
                                    CCLControls.Controls.TipoOrden.Asc, True, True, 100, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "", "", "", False,
                                    CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
                Next
            End If
            ' A page past the end (rows gone since the last query) moves to the last page and asks again.
            If Pagina > 0 AndAlso Pagina * CCLPaginacionCantidadRegistros >= Cantidad Then
                Total = Cantidad
                Pagina = UltimaPagina()
                RaiseEvent CCLConsultarDatos(Me)
                Return
            End If
            Dim Tabla = Esquema.Clone()
            Dim Propiedades = Tabla.Columns.Cast(Of DataColumn).Select(Function(c) GetType(T).GetProperty(c.ColumnName.Trim())).ToArray()
            If Lista IsNot Nothing Then
                For Each Elemento In Lista
                    Dim Fila = Tabla.NewRow()
                    For i = 0 To Propiedades.Length - 1
                        Dim Tipo = Tabla.Columns(i).DataType
                        Dim Valor = If(Propiedades(i) Is Nothing, Nothing, Propiedades(i).GetValue(Elemento))
                        If Valor Is Nothing Then
                            Fila(i) = If(Tipo Is GetType(String), "", If(Tipo.IsPrimitive OrElse Tipo Is GetType(Decimal), Convert.ChangeType(0, Tipo), DBNull.Value))
                        ElseIf Tipo Is GetType(String) Then
                            Fila(i) = Valor.ToString()
                        Else
                            Fila(i) = If(Tipo.IsInstanceOfType(Valor), Valor, Convert.ChangeType(Valor, Tipo))
                        End If
                    Next
                    Tabla.Rows.Add(Fila)
                Next
            End If
            CCLDataGridView.DataSource = Tabla
            CantidadTotalFilasEstimadas = Cantidad
            Dim Orden = CCLOrdenamiento()
            For Each Columna As DataGridViewColumn In CCLDataGridView.Columns
                Columna.HeaderCell.SortGlyphDirection = If(Orden IsNot Nothing AndAlso Orden.StartsWith(Columna.Name.Trim() & " "),
                    If(OrdenDescendente, SortOrder.Descending, SortOrder.Ascending), SortOrder.None)
            Next
        End Sub

        ''' <summary>
        ''' The row the grid is on (a right-click moves it there), or Nothing with no rows.
        ''' </summary>
        Public ReadOnly Property FilaActual As DataRow
            Get
                If CCLDataGridView.CurrentRow Is Nothing Then Return Nothing
                Dim Vista = TryCast(CCLDataGridView.CurrentRow.DataBoundItem, DataRowView)
                Return If(Vista Is Nothing, Nothing, Vista.Row)
            End Get
        End Property

        Private Function DatosSeleccionados() As DataTable
            Dim Tabla = TryCast(CCLDataGridView.DataSource, DataTable)
            If Tabla Is Nothing Then Return Nothing
            Dim Seleccion = Tabla.Clone()
            For Each Fila As DataGridViewRow In CCLDataGridView.SelectedRows
                Dim Vista = TryCast(Fila.DataBoundItem, DataRowView)
                If Vista IsNot Nothing Then Seleccion.ImportRow(Vista.Row)
            Next
            Return Seleccion
        End Function

#End Region

#Region "Paging and sort"

        ''' <summary>
        ''' Skip: the first row of the current page; True goes back to the first page and gives 0.
        ''' </summary>
        Public Function CCLPaginacionRegistroInicial(Initialize As Boolean) As Long
            If Initialize Then Pagina = 0
            Return Pagina * CCLPaginacionCantidadRegistros
        End Function

        ''' <summary>
        ''' Take: the page size chosen in the pager.
        ''' </summary>
        Public Property CCLPaginacionCantidadRegistros As Long
            Get
                Return CLng(CmbTamanoPagina.SelectedItem)
            End Get
            Set(value As Long)
                If Not CmbTamanoPagina.Items.Contains(value.ToString()) Then CmbTamanoPagina.Items.Add(value.ToString())
                CmbTamanoPagina.SelectedItem = value.ToString()
            End Set
        End Property

        ''' <summary>
        ''' The sort as "COLUMN ASC" or "COLUMN DESC": the header last clicked, else DefaultSort when given,
        ''' else CCLOrdenamientoColumna or the first column, ascending. Nothing while no column is defined.
        ''' </summary>
        Public Function CCLOrdenamiento(Optional DefaultSort As String = "") As String
            If OrdenColumna IsNot Nothing Then Return OrdenColumna & If(OrdenDescendente, " DESC", " ASC")
            If Not String.IsNullOrEmpty(DefaultSort) Then Return DefaultSort
            Dim Columna = ColumnaPorDefecto()
            Return If(Columna Is Nothing, Nothing, Columna & " ASC")
        End Function

        Private Function ColumnaPorDefecto() As String
            If Not String.IsNullOrEmpty(CCLOrdenamientoColumna) Then Return CCLOrdenamientoColumna.Trim()
            If Esquema.Columns.Count = 0 Then Return Nothing
            Return Esquema.Columns(0).ColumnName.Trim()
        End Function

        Private Function UltimaPagina() As Long
            Dim Tamano = CCLPaginacionCantidadRegistros
            Return If(Total > 0, (Total - 1) \ Tamano, 0)
        End Function

        Private Sub IrAPagina(Nueva As Long)
            Nueva = Math.Max(0, Math.Min(Nueva, UltimaPagina()))
            If Nueva = Pagina Then Return
            Pagina = Nueva
            RaiseEvent CCLConsultarDatos(Me)
        End Sub

        Private Sub ActualizarPaginador()
            Dim Tamano = CCLPaginacionCantidadRegistros
            Dim Desde = If(Total > 0, Pagina * Tamano + 1, 0)
            LblRango.Text = String.Format("{0} - {1} / {2}", Desde, Math.Min((Pagina + 1) * Tamano, Total), Total)
            BtnPrimera.Enabled = Pagina > 0
            BtnAnterior.Enabled = Pagina > 0
            BtnSiguiente.Enabled = Pagina < UltimaPagina()
            BtnUltima.Enabled = Pagina < UltimaPagina()
        End Sub

        ''' <summary>
        ''' A header click sorts by that column, ascending, or turns the direction when it is the column
        ''' sorted by already; the query starts again from the first page.
        ''' </summary>
        Private Sub Encabezado_Click(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.Button <> MouseButtons.Left OrElse e.ColumnIndex < 0 Then Return
            Dim Nombre = CCLDataGridView.Columns(e.ColumnIndex).Name.Trim()
            OrdenDescendente = Nombre = If(OrdenColumna, ColumnaPorDefecto()) AndAlso Not OrdenDescendente
            OrdenColumna = Nombre
            Pagina = 0
            RaiseEvent CCLConsultarDatos(Me)
        End Sub

#End Region

#Region "Row menu"

        ''' <summary>
        ''' Adds a top-level item to the row menu.
        ''' </summary>
        Public Sub AgregarItemMenu(Name As String, Text As String, Image As Image, Checked As Boolean)
            CCLMenu.Items.Add(NuevoItemMenu(Name, Text, Image, Checked))
        End Sub

        ''' <summary>
        ''' Adds an item under the top-level item named ParentName.
        ''' </summary>
        Public Sub AgregarItemMenu(ParentName As String, Name As String, Text As String, Image As Image, Checked As Boolean)
            Dim Padre = TryCast(CCLMenu.Items(ParentName), ToolStripMenuItem)
            If Padre Is Nothing Then Throw New ArgumentException("No menu item " & ParentName, "ParentName")
            Padre.DropDownItems.Add(NuevoItemMenu(Name, Text, Image, Checked))
        End Sub

        Private Function NuevoItemMenu(Name As String, Text As String, Image As Image, Checked As Boolean) As ToolStripMenuItem
            Dim Item As New ToolStripMenuItem(Text, Image) With {.Name = Name, .Checked = Checked}
            AddHandler Item.Click, Sub(s, e) RaiseEvent CCLClickBotonesMenuItems(s, Item.Name, FilaActual, CCLDataGridView.CurrentCell, DatosSeleccionados())
            Return Item
        End Function

        ''' <summary>
        ''' A right-click makes the row under the mouse current and selected (keeping a selection it is part
        ''' of), so the menu acts on it.
        ''' </summary>
        Private Sub Celda_MouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.Button <> MouseButtons.Right OrElse e.RowIndex < 0 Then Return
            Dim Fila = CCLDataGridView.Rows(e.RowIndex)
            Dim Seleccion = If(Fila.Selected, CCLDataGridView.SelectedRows.Cast(Of DataGridViewRow).ToList(), New List(Of DataGridViewRow))
            Dim Columna = If(e.ColumnIndex >= 0 AndAlso CCLDataGridView.Columns(e.ColumnIndex).Visible, e.ColumnIndex,
                             CCLDataGridView.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible).Index)
            CCLDataGridView.CurrentCell = Fila.Cells(Columna)
            For Each Otra In Seleccion
                Otra.Selected = True
            Next
            Fila.Selected = True
        End Sub

#End Region

    End Class

End Namespace
