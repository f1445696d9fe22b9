' Turns one worksheet of an Excel file into a semicolon-separated file under the working
' directory, then shows the sheet in a grid inside an InterfaceInboundOrdersSPMDI parent form.
' StartWorker1 starts the work: it shows the loading circle, disables the parent's Back and Next
' buttons, and runs Initialize on a BackgroundWorker. Initialize reads the file named in
' parametros into t. It takes a new process id from the service into UId and writes the file. The
' completion handler then binds t to the grid and hands UId and the row count to the parent. The
' constructor must receive a parametros table, because Initialize reads it with no null check.
Imports NorroNor.Util

Public Class InterfaceInboundOrdersSPForm2
    Inherits System.Windows.Forms.Form

    Private ctx As SWSecure.SecurityContext
    ''' <summary>
    ''' Read by Initialize under the keys "tipoArchivo", "archivo" and "hoja"; the constructor
    ''' replaces this instance with its argument, which may be Nothing.
    ''' </summary>
    Private parametros As New Hashtable
    Dim lcp As List(Of ColumnProperty)
    ''' <summary>
    ''' The first table filled from the sheet; it stays Nothing until loadRangeFromXls succeeds and
    ''' is the grid's data source afterwards.
    ''' </summary>
    Public t As DataTable
    Private DataSource As DataTable
    ''' <summary>
    ''' Seeded from the constructor, but loadRangeFromXls overwrites it with the service sequence;
    ''' the ByRef constructor argument is only copied, so the caller's variable does not change.
    ''' </summary>
    Public UId As String
    ''' <summary>
    ''' Row count of the sheet kept as text, passed to the parent form when loading completes.
    ''' </summary>
    Private CountRegister As String
    Private Service As IServiceInbound = New ServiceInbound

    ' Columnas 
    Private cLinea As String = "LINEA"
    Private cSku As String = "SKU"
    Private cSku2 As String = "SKU2"
    Private cDescription As String = "DESCRIPTION"
    Private cItemType As String = "ITEMTYPE_CODE"
    Private cUomCode As String = "UOM_CODE"
    Private cUomPackingCode As String = "UOM_PACKING_CODE"
    Private cPackaging As String = "PACKAGING"
    Private cUomInputs As String = "UOM_INPUT_CODE"
    Private cUomOutPuts As String = "UOM_OUTPUT_CODE"
    Private cClassification As String = "SLOTTING_CLASSIFICATION"
    Private cState As String = "STATE"
    Private cPrice As String = "PRICE"
    Private cStockMin As String = "STOCK_MIN"
    Private cStockMax As String = "STOCK_MAX"
    Private cPickingMin As String = "PICKING_MIN"
    Private cPickingMax As String = "PICKING_MAX"
    Private cSerialNumber As String = "SERIAL_NUMBER"
    Private cLot As String = "LOT"
    Private cExpiryDate As String = "EXPIRY_DATE"
    Private cCreatedDate As String = "CREATED_DATE"
    Private cWeihing As String = "WEIHING"
    Private cIldrTolerance As String = "ILDR_TOLERANCE"
    Private cIldrQaStateDefault As String = "ILDR_QA_STATE_DEFAULT"
    Private cIldrCreatedBy As String = "ILDR_CREATED_BY"

    Private htItems As New Hashtable
    Private htsItems As Hashtable = New Hashtable
    Private htsUoms As Hashtable = New Hashtable
    Private htsItemTypes As Hashtable = New Hashtable

    Public Sub New(ctx As SWSecure.SecurityContext, ByRef Uid As String, Optional parametros As Hashtable = Nothing)
        Me.ctx = ctx
        Me.UId = Uid
        Me.parametros = parametros
        InitializeComponent()
    End Sub

    Public Sub Initialize(ByRef _ctx As SWSecure.SecurityContext, parametros As Hashtable)
        'Inicializar el contexto
        ctx = _ctx
        ' A missing "tipoArchivo" key yields Nothing, which matches neither extension, so nothing
        ' is loaded and t stays Nothing.
        If parametros("tipoArchivo") = "xls" Or parametros("tipoArchivo") = "xlsx" Then
            loadRangeFromXls(parametros("archivo"), parametros("hoja"), parametros("tipoArchivo"))
        End If
        SetResources()
    End Sub

    Private Sub SetResources()
        ' Sets the form's Name property, not its caption, from the resource text.
        Me.Name = Util.GetResxMessage("TmtItemsInterfaceNameFrm")
    End Sub

    ' Lleva el formulario todo el area de MDI Parent
    Private Sub InterfaceItemsForm2_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Maximized
    End Sub
    
    ' Carga un Bloque o hoja de trabajo de un archivo de Excel 
    Private Sub loadRangeFromXls(ByVal sFileName As String, ByVal sSheetName As String, ByVal sFileExt As String)
        Try
            'validar que exista el archivo
            If System.IO.File.Exists(sFileName) Then
                Dim con As String = ""
                'dependiendo la extension se usara la cadena de conexion correspondiente
                If sFileExt = "xlsx" Then
                    ' The file path is inserted into the connection string as it stands; ACE
                    ' handles "xlsx", and any other extension that reaches here goes to Jet 4.0 as
                    ' Excel 8.0.
                    con = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & sFileName & "; Extended Properties=""Excel 12.0 Xml;HDR=Yes"""
                Else
                    con = "provider=Microsoft.Jet.OLEDB.4.0; data source=" & sFileName & "; Extended Properties=Excel 8.0;"
                End If

                Dim strConnection = New System.Data.OleDb.OleDbConnection(con)

                ' Removing "]" keeps the sheet name from closing the bracketed table name early,
                ' so "Sheet1$]" queries [Sheet1$].
                Dim strSQL As String = "SELECT * FROM [" & sSheetName.Replace("]", "") & "]"
                Dim da As New System.Data.OleDb.OleDbDataAdapter(strSQL, strConnection)
                Dim ds As New DataSet
                da.Fill(ds)
                strConnection.Close()
                ' Fill puts the SELECT result into the DataSet's first table; the header text
                ' below is built from its column names.
                Me.t = ds.Tables(0)

                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                Me.CountRegister = t.Rows.Count.ToString
                ' The new id becomes the first field of every data line and part of the output
                ' file name.
                Me.UId = Service.TobInterfaceOutboundOrdersGetSecuence.ToString

                Dim header As String = String.Empty
                ' The four fixed names head the columns that each data line fills with process id,
                ' owner, depot and line number, ahead of the sheet's own columns.
                header = "IBL_PROCESS_ID;" & _
                "IBL_OWNER_ID;" & _
                "IBL_DEPOT_ID;" & _
                "IBL_LINE_IDX;"

                For c_header As Integer = 0 To t.Columns.Count - 1
                    ' Column names are written as they come, without the quoting applied to cell
                    ' values.
                    header &= t.Columns(c_header).ColumnName & ";"
                Next

                header &= "OBL_CREATED_BY"
                header &= vbLf

                'resetear variables
                Dim row As String = String.Format("{0};{1};{2};", Me.UId, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
                Dim rowEnd As String = String.Format(";{0};", ctx.UserName)
                ' Line numbers start at 1 and follow the DataTable's row order.
                Dim registro As Integer = 1
                For Each dr As DataRow In t.Rows
                    ' A data line for process 42 reads "42;owner;depot;1;a;b;user;" and ends with
                    ' a semicolon after the user name. Cell values go out through ToString, so
                    ' DBNull becomes an empty field. A value holding ";", a quote or a line break
                    ' goes out in double quotes, its quotes doubled.
                    header &= row & _
                        String.Format("{0};", registro.ToString) & _
                        String.Join(Of String)(";", (From item In dr.ItemArray Let v = item.ToString Select s = If(v.IndexOfAny((";""" & vbCrLf).ToCharArray) < 0, v, """" & v.Replace("""", """""") & """"))) & _
                        ";" & ctx.UserName & ";" & vbLf
                    registro += 1
                Next

                Dim path As String = System.IO.Directory.GetCurrentDirectory()
                If Not System.IO.Directory.Exists(path & "\Temp") Then
                    System.IO.Directory.CreateDirectory(path & "\Temp")
                End If
                ' The False argument overwrites any earlier file with the same id; with a working
                ' directory of C:\app and id 42, the path is C:\app\Temp\inboundorders_42.csv.
                Dim writer As New System.IO.StreamWriter(path & "\Temp\inboundorders_" & Me.UId & ".csv", False)
                writer.Write(header)
                writer.Close()

            Else
                ' Only the message is shown; t keeps its earlier value and no file is written.
                MsgBox(Util.GetResxMessage("TmtItemsInterfaceFileNotFoundAlert") & sFileName, MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            ' Rethrowing keeps the original exception and its stack trace for the caller.
            Throw
        End Try
    End Sub

    Private Sub LoadMoves()
        ' Empties the item table before the form is used again; nothing else here fills it.
        If Not Me.htItems Is Nothing Then
            Me.htItems.Clear()


        End If


    End Sub

    ''' <summary>
    ''' The column must already exist in the grid from its bound table; if the name is absent,
    ''' Columns(name) returns Nothing and the first assignment fails.
    ''' </summary>
    Private Sub ApplyCustomStyleDColumn(ColumnName As String, Header As String, Width As Integer, Index As Integer, Optional IsReadOnly As Boolean = True, Optional Align As DataGridViewContentAlignment = DataGridViewContentAlignment.MiddleLeft)
        DataGridView1.Columns(ColumnName).Visible = True
        DataGridView1.Columns(ColumnName).HeaderText = Header
        DataGridView1.Columns(ColumnName).Width = Width
        DataGridView1.Columns(ColumnName).DisplayIndex = Index
        DataGridView1.Columns(ColumnName).ReadOnly = IsReadOnly
        DataGridView1.Columns(ColumnName).DefaultCellStyle.Alignment = Align
    End Sub

    Private Sub ApplyCustomStyleDG1()
        ' Hiding every column first means only the columns named below stay visible, in display
        ' positions 1 to 24.
        For Each column As DataGridViewColumn In DataGridView1.Columns
            column.Visible = False
        Next
        ApplyCustomStyleDColumn(cSku, Util.GetResxMessage("TmtItemsSkuLbl"), 70, 1, True)
        ApplyCustomStyleDColumn(cSku2, Util.GetResxMessage("TmtItemsSku2Lbl"), 70, 2, True)
        ApplyCustomStyleDColumn(cDescription, Util.GetResxMessage("TmtItemsDescriptionLbl"), 140, 3, True)
        ApplyCustomStyleDColumn(cItemType, Util.GetResxMessage("TmtItemsTypeItemLbl"), 80, 4, True, DataGridViewContentAlignment.MiddleRight)
        ApplyCustomStyleDColumn(cUomCode, Util.GetResxMessage("TmtItemsUomCodeLbl"), 60, 5, True)
        ApplyCustomStyleDColumn(cUomPackingCode, Util.GetResxMessage("TmtItemsUomPackingCodeLbl"), 60, 6, True)
        ApplyCustomStyleDColumn(cPackaging, Util.GetResxMessage("TmtItemsPackingLbl"), 80, 7, True)
        ApplyCustomStyleDColumn(cUomInputs, Util.GetResxMessage("TmtItemsUomInputsLbl"), 60, 8, True)
        ApplyCustomStyleDColumn(cUomOutPuts, Util.GetResxMessage("TmtItemsUomOutputsLbl"), 60, 9, True)
        ApplyCustomStyleDColumn(cClassification, Util.GetResxMessage("TmtItemsClassificationLbl"), 70, 10, True)
        ApplyCustomStyleDColumn(cState, Util.GetResxMessage("TmtItemsStateLbl"), 60, 11, True)
        ApplyCustomStyleDColumn(cPrice, Util.GetResxMessage("TmtItemsPriceLbl"), 60, 12, True)
        ApplyCustomStyleDColumn(cStockMin, Util.GetResxMessage("TmtItemsStockMinLbl"), 60, 13, True)
        ApplyCustomStyleDColumn(cStockMax, Util.GetResxMessage("TmtItemsStockMaxLbl"), 60, 14, True)
        ApplyCustomStyleDColumn(cPickingMin, Util.GetResxMessage("TmtItemsPickingMinLbl"), 60, 15, True)
        ApplyCustomStyleDColumn(cPickingMax, Util.GetResxMessage("TmtItemsPickingMaxLbl"), 60, 16, True)
        ApplyCustomStyleDColumn(cSerialNumber, Util.GetResxMessage("TmtItemsSerialLbl"), 60, 17, True)
        ApplyCustomStyleDColumn(cLot, Util.GetResxMessage("TmtItemsLotLbl"), 60, 18, True)
        ApplyCustomStyleDColumn(cExpiryDate, Util.GetResxMessage("TmtItemsExpiryDateLbl"), 60, 19, True)
        ApplyCustomStyleDColumn(cCreatedDate, Util.GetResxMessage("TmtItemsCreatedDateLbl"), 60, 20, True)
        ApplyCustomStyleDColumn(cWeihing, Util.GetResxMessage("TmtItemsWeighingLbl"), 60, 21, True)
        ApplyCustomStyleDColumn(cIldrTolerance, Util.GetResxMessage("TmtItemsIldrToleranceLbl"), 60, 22, True)
        ApplyCustomStyleDColumn(cIldrQaStateDefault, Util.GetResxMessage("TmtItemsIldrQaStateDefaultLbl"), 60, 23, True)
        ApplyCustomStyleDColumn(cIldrCreatedBy, Util.GetResxMessage("TmtItemsIldrCreatedByLbl"), 60, 24, True)
    End Sub

    ''' <summary>
    ''' Shadows Form.Show, so LoadMoves runs only when the call goes through this class's type.
    ''' </summary>
    Public Overloads Sub Show()
        MyBase.Show()
        Me.LoadMoves()
    End Sub

    Private Sub InterfaceItemsForm2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
     
    ' Carga de Datos
    Public Sub StartWorker1()
        ' A call made while a load is still running does nothing, so a second worker cannot start.
        If BackgroundWorker1.IsBusy Then
        Else
            ' Poner las opciones de configuración para el LoadingCircle
            Me.LoadingCircle1.NumberSpoke = 90
            Me.LoadingCircle1.SpokeThickness = 3
            Me.LoadingCircle1.InnerCircleRadius = 20
            Me.LoadingCircle1.OuterCircleRadius = 25
            Me.LoadingCircle1.RotationSpeed = 10
            Me.LoadingCircle1.Visible = True
            Me.LoadingCircle1.Active = True
            Me.BackgroundWorker1.RunWorkerAsync()
            ' ParentForm must be an InterfaceInboundOrdersSPMDI; any other parent makes CType
            ' throw, after the worker has already started.
            Dim fParent As InterfaceInboundOrdersSPMDI = CType(Me.ParentForm, InterfaceInboundOrdersSPMDI)
            fParent.BtnBack.Enabled = False
            fParent.BtnNext.Enabled = False
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Any exception from the load is passed on to the completion handler through e.Error.
            Me.Initialize(ctx, Me.parametros)
        Catch ex As Exception
            ' The exception surfaces as e.Error in the completion handler rather than on the UI
            ' thread.
            Throw
        End Try
    End Sub

    ' Aqui se manda llamar el grid para que se ejecute en el Hilo principal de la aplicación
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try



            Me.LoadingCircle1.Visible = False
            Me.LoadingCircle1.Active = False
            If e.Error IsNot Nothing Then
                ' After a failure only Back is re-enabled, so the user cannot move forward without
                ' a successful load.
                CType(Me.ParentForm, InterfaceInboundOrdersSPMDI).BtnBack.Enabled = True
                MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' t is Nothing when the file type was neither xls nor xlsx.
            Me.DataGridView1.DataSource = Me.t
            Dim fParent As InterfaceInboundOrdersSPMDI = CType(Me.ParentForm, InterfaceInboundOrdersSPMDI)
            fParent.BtnBack.Enabled = True
            fParent.BtnNext.Enabled = True
            ' The parent receives the id that names the written file and the row count read from
            ' the sheet.
            fParent.Uid = Me.UId
            fParent.CountRegister = Me.CountRegister
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
