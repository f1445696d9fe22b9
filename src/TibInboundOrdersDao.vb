Imports System.Data.Entity.Core.Objects
Imports System.Resources
Imports System.Text.RegularExpressions

Public Class TibInboundOrdersDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' 0, Nothing, "" and a default ServiceDate leave a filter out. Document, purchase order,
    ''' invoice and note match on a part; a service date keeps the orders of that day.
    ''' </summary>
    Private Function Filter(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Document As String, ByVal ProviderId As Long, ByVal State As String, ByVal ServiceDate As Date, ByVal Id As Long, ByVal OrderTypeId As Long, ByVal Note As String, ByVal PurchaseOrder As String, ByVal Invoice As String) As IQueryable(Of VIB_INBOUND_ORDERS_VO1)
        Dim query As IQueryable(Of VIB_INBOUND_ORDERS_VO1) = From o In Context.VIB_INBOUND_ORDERS_VO1
                                                             Where o.IBO_OWNER_ID = OwnerId And o.IBO_DEPOT_ID = DepotId
                                                             Select o
        If Not String.IsNullOrEmpty(Document) Then query = query.Where(Function(o) o.IBO_ORDER.Contains(Document))
        If ProviderId <> 0 Then query = query.Where(Function(o) o.IBO_PROVIDER_ID = ProviderId)
        If Not String.IsNullOrEmpty(State) Then query = query.Where(Function(o) o.IBO_STATE = State)
        If ServiceDate <> Nothing Then
            Dim DayFrom As Date = ServiceDate.Date, DayTo As Date = ServiceDate.Date.AddDays(1)
            query = query.Where(Function(o) o.IBO_SERVICE_DATE >= DayFrom And o.IBO_SERVICE_DATE < DayTo)
        End If
        If Id <> 0 Then query = query.Where(Function(o) o.IBO_ID = Id)
        If OrderTypeId <> 0 Then query = query.Where(Function(o) o.IBO_INBOUNDTYPE_ID = OrderTypeId)
        If Not String.IsNullOrEmpty(Note) Then query = query.Where(Function(o) o.IBO_NOTE.Contains(Note))
        If Not String.IsNullOrEmpty(PurchaseOrder) Then query = query.Where(Function(o) o.IBO_PURCHASE_ORDER.Contains(PurchaseOrder))
        If Not String.IsNullOrEmpty(Invoice) Then query = query.Where(Function(o) o.IBO_INVOICE.Contains(Invoice))
        Return query
    End Function

    Public Function GetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Document As String, ByVal ProviderId As Long, ByVal State As String, ByVal ServiceDate As Date, ByVal Id As Long, ByVal PurchaseOrder As String, ByVal Invoice As String, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByVal OrderTypeId As Long, ByVal Note As String) As List(Of VIB_INBOUND_ORDERS_VO1)
        Try
            Dim query = Filter(OwnerId, DepotId, Document, ProviderId, State, ServiceDate, Id, OrderTypeId, Note, PurchaseOrder, Invoice)
            query = query.OrderBy(If(String.IsNullOrEmpty(SortExpression), "IBO_ID Descending", SortExpression))
            If Take = 0 AndAlso Skip = 0 Then
                Return query.ToList()
            Else
                Return query.Skip(Skip).Take(Take).ToList()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' OrderTypeId and Note come before PurchaseOrder and Invoice here; the filter is GetList's.
    ''' </summary>
    Public Function GetListCount(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Document As String, ByVal ProviderId As Long, ByVal State As String, ByVal ServiceDate As Date, ByVal Id As Long, ByVal OrderTypeId As Long, ByVal Note As String, ByVal PurchaseOrder As String, ByVal Invoice As String) As Long
        Try
            Return Filter(OwnerId, DepotId, Document, ProviderId, State, ServiceDate, Id, OrderTypeId, Note, PurchaseOrder, Invoice).Count()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The order states after the placeholder (code ""): pending PE, received in part RE and
    ''' confirmed CO.
    ''' </summary>
    Public Function GetStates() As List(Of TIB_INBOUNDORDERS_ST)
        Try
            GetStates = New List(Of TIB_INBOUNDORDERS_ST)
            Using reader As New ResXResourceSet(My.Resources.langFile)
                GetStates.Add(New TIB_INBOUNDORDERS_ST With {.IOS_CODE = "", .IOS_DESCRIPTION = reader.GetString("DdlFirstValueName")})
                GetStates.Add(New TIB_INBOUNDORDERS_ST With {.IOS_CODE = "PE", .IOS_DESCRIPTION = reader.GetString("TibInboundOrdersPendingState")})
                GetStates.Add(New TIB_INBOUNDORDERS_ST With {.IOS_CODE = "RE", .IOS_DESCRIPTION = reader.GetString("TibInboundOrdersReceivedState")})
                GetStates.Add(New TIB_INBOUNDORDERS_ST With {.IOS_CODE = "CO", .IOS_DESCRIPTION = reader.GetString("TibInboundOrdersConfirmedState")})
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Soft delete: flags the order "Y" on the context only; the caller saves it together with
    ''' its lines.
    ''' </summary>
    Public Sub Delete(ByVal Id As Long, ByVal UName As String)
        Try
            Dim objTibInboundOrders As TIB_INBOUND_ORDERS = Context.TIB_INBOUND_ORDERS.Find(Id)
            objTibInboundOrders.IBO_DELETED = "Y"
            objTibInboundOrders.IBO_MODIFIED_BY = UName
            objTibInboundOrders.IBO_MODIFIED_ON = GetCurrentDate(Context)
            objTibInboundOrders.IBO_VERSION += 1
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Nothing when the owner and depot have no such order.
    ''' </summary>
    Public Function GetById(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal OrderId As Long) As VIB_INBOUND_ORDERS_VO1
        Try
            Return (From o In Context.VIB_INBOUND_ORDERS_VO1
                    Where o.IBO_OWNER_ID = OwnerId And o.IBO_DEPOT_ID = DepotId And o.IBO_ID = OrderId
                    Select o).FirstOrDefault()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' OrderId holds the order ids separated by commas. Returns {processed, skipped, message}.
    ''' </summary>
    Public Function SpUnfilledOrders(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal OrderId As String, ByVal User As String) As String()
        Try
            Dim p_PROCESSED As New ObjectParameter("P_PROCESSED", GetType(Decimal))
            Dim p_SKIPPED As New ObjectParameter("P_SKIPPED", GetType(Decimal))
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Context.PK_INBOUND_SP_UNFILLED_ORDERS(CStr(OwnerId), DepotId, OrderId, User, p_PROCESSED, p_SKIPPED, p_MSG)
            Return {Convert.ToString(p_PROCESSED.Value), Convert.ToString(p_SKIPPED.Value), Convert.ToString(p_MSG.Value)}
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' OrderId holds the order ids separated by commas. Returns {processed, skipped, message}.
    ''' </summary>
    Public Function SpEnabledOrders(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal OrderId As String, ByVal User As String) As String()
        Try
            Dim p_PROCESSED As New ObjectParameter("P_PROCESSED", GetType(Decimal))
            Dim p_SKIPPED As New ObjectParameter("P_SKIPPED", GetType(Decimal))
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Context.PK_INBOUND_SP_ENABLED_ORDERS(CStr(OwnerId), DepotId, OrderId, User, p_PROCESSED, p_SKIPPED, p_MSG)
            Return {Convert.ToString(p_PROCESSED.Value), Convert.ToString(p_SKIPPED.Value), Convert.ToString(p_MSG.Value)}
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The procedure writes the copy and answers with the new order's id, or with the reason it
    ''' refused, which is thrown.
    ''' </summary>
    Public Function CopyInboundOrder(ByVal InboundOrderId As Long, ByVal User As String) As Long
        Try
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Context.PK_INBOUND_COPY_INORDER(InboundOrderId, User, p_MSG)
            Dim NewId As Long
            If Not Long.TryParse(Convert.ToString(p_MSG.Value), NewId) Then Throw New Exception(Convert.ToString(p_MSG.Value))
            Return NewId
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' One row of the order import (columns N_ORDER, PRV_ID, IBT_ID, ORDER_DATE, SERVICE_DATE, NOTE
    ''' and the line's MAI_ID, UOM_ID, QTY, VALUE, REFERENCE). The order is looked up by its
    ''' document in the owner and depot of its inbound type, and added when missing. The line is
    ''' only staged on it; the caller saves it.
    ''' </summary>
    Public Function UpdInterface(ByVal Row As DataRow, ByVal UName As String) As TIB_INBOUND_ORDERS
        Try
            Dim mDateTime As Date = GetCurrentDate(Context)
            Dim InboundType As TMT_INBOUND_TYPES = Context.TMT_INBOUND_TYPES.Find(CLng(Row("IBT_ID")))
            Dim Order As String = CStr(Row("N_ORDER"))
            Dim objTibInboundOrders As TIB_INBOUND_ORDERS = (From o In Context.TIB_INBOUND_ORDERS
                                                             Where o.IBO_ORDER = Order And o.IBO_OWNER_ID = InboundType.IBT_OWNER_ID And o.IBO_DEPOT_ID = InboundType.IBT_DEPOT_ID And o.IBO_DELETED = "N"
                                                             Select o).FirstOrDefault()
            If objTibInboundOrders Is Nothing Then
                objTibInboundOrders = New TIB_INBOUND_ORDERS With {.IBO_ID = GetUID(), .IBO_ORDER = Order, .IBO_OWNER_ID = InboundType.IBT_OWNER_ID, .IBO_DEPOT_ID = InboundType.IBT_DEPOT_ID,
                    .IBO_INBOUNDTYPE_ID = InboundType.IBT_ID, .IBO_PROVIDER_ID = CLng(Row("PRV_ID")), .IBO_ORDER_DATE = CDate(Row("ORDER_DATE")), .IBO_SERVICE_DATE = CDate(Row("SERVICE_DATE")),
                    .IBO_NOTE = If(IsDBNull(Row("NOTE")), Nothing, CStr(Row("NOTE"))), .IBO_STATE = "PE", .IBO_CREATED_BY = UName, .IBO_CREATED_ON = mDateTime,
                    .IBO_MODIFIED_BY = UName, .IBO_MODIFIED_ON = mDateTime, .IBO_VERSION = 1, .IBO_DELETED = "N"}
                Context.TIB_INBOUND_ORDERS.Add(objTibInboundOrders)
                ' The model does not link lines to orders, so nothing would write a new order
                ' before its line; it is saved here.
                Context.SaveChanges()
            End If
            Dim objLine As New TIB_INBOUND_ORDERLINES With {.IOL_INORDER_ID = objTibInboundOrders.IBO_ID, .IOL_ITEM_ID = CLng(Row("MAI_ID")), .IOL_UOM_ID = CLng(Row("UOM_ID")), .IOL_QTY = CDec(Row("QTY")),
                .IOL_VALUE = If(IsDBNull(Row("VALUE")), 0D, CDec(Row("VALUE"))), .IOL_REFERENCE = If(IsDBNull(Row("REFERENCE")), Nothing, CStr(Row("REFERENCE"))), .IOL_STATE = "PE"}
            Call New TibInboundOrderLinesDao(Context).Create(objLine, UName)
            Return objTibInboundOrders
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Sub TmtInboundAutomatic(ByVal TpsId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal UserName As String)
        Try
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Context.PK_INBOUND_SP_INBOUND_AUTOMATIC(TpsId, OwnerId, DepotId, UserName, p_MSG)
            CheckMessage(p_MSG)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs the simulation of the automatic receipt of the slip and returns the rows it wrote under
    ''' its process id.
    ''' </summary>
    Public Function SpInboundAutomaticSim(ByVal TpsId As Decimal, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal User As String) As List(Of VIB_INBOUND_ORDERS_PREVIEW_VO1)
        Try
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Dim p_PROCESS_ID As New ObjectParameter("P_PROCESS_ID", GetType(Decimal))
            Context.PK_INBOUND_SP_INBOUND_AUTOMATIC_SIM(TpsId, OwnerId, DepotId, User, p_MSG, p_PROCESS_ID)
            CheckMessage(p_MSG)
            Dim ProcessId As Long = CLng(p_PROCESS_ID.Value)
            Return (From o In Context.VIB_INBOUND_ORDERS_PREVIEW_VO1
                    Where o.IBP_PROCESS_ID = ProcessId
                    Order By o.IBP_ID
                    Select o).ToList()
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetUID() As Long
        Try
            Return GetSequence("TIB_INBOUND_ORDERS_SEQ", Context)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Loads the rows InterfaceInboundOrdersSPForm2 wrote to Temp\inboundorders_&lt;Uid&gt;.csv (under
    ''' the current directory; header line of column names, fields separated by ";", a field in double
    ''' quotes may hold ";", doubled quotes and line breaks) into
    ''' TIB_INBOUND_ORDERS_LOAD, then runs the import procedure over them and hands back its counts.
    ''' </summary>
    Public Sub ExecuteImportOrders(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As Integer?, ByRef ReadRows As Integer?)
        Try
            Using Reader As New FileIO.TextFieldParser(IO.Path.Combine(IO.Directory.GetCurrentDirectory(), "Temp", "inboundorders_" & Uid.ToString() & ".csv")) With {.Delimiters = {";"}, .HasFieldsEnclosedInQuotes = True, .TrimWhiteSpace = False}
                Dim Columns = Reader.ReadFields()
                ' Column names go into the SQL text, so only plain identifiers pass.
                If Not Columns.All(Function(c) Regex.IsMatch(c, "^[A-Za-z_][A-Za-z0-9_]*$")) Then Throw New ArgumentException(Util.GetResxMessage("TmtInterfaceInvalidFileAlert"))
                Dim Sql As String = "INSERT INTO TIB_INBOUND_ORDERS_LOAD (" & String.Join(", ", Columns) & ") VALUES (" & String.Join(", ", Columns.Select(Function(c, i) "{" & i & "}")) & ")"
                Context.Database.ExecuteSqlCommand("DELETE FROM TIB_INBOUND_ORDERS_LOAD WHERE IBL_PROCESS_ID = {0}", Uid)
                Do Until Reader.EndOfData
                    Dim Values = Reader.ReadFields().Concat(Enumerable.Repeat("", Columns.Length)).Take(Columns.Length)
                    Context.Database.ExecuteSqlCommand(Sql, Values.Select(Function(v) If(v = "", CObj(DBNull.Value), v)).ToArray())
                Loop
            End Using
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Dim p_INSERTED_ROWS As New ObjectParameter("P_INSERTED_ROWS", GetType(Integer))
            Dim p_ROWS_READ As New ObjectParameter("P_ROWS_READ", GetType(Integer))
            Context.PK_INBOUND_SP_INBOUNDORDERS_IMPORT_WIZARD(Uid, UName, p_MSG, p_INSERTED_ROWS, p_ROWS_READ)
            CheckMessage(p_MSG)
            If Not IsDBNull(p_INSERTED_ROWS.Value) Then InsertedRows = CInt(p_INSERTED_ROWS.Value)
            If Not IsDBNull(p_ROWS_READ.Value) Then ReadRows = CInt(p_ROWS_READ.Value)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The import's log lines for the process and user, in the order they were written.
    ''' </summary>
    Public Function GetLogImportOrders(ByVal Uid As Decimal, ByVal UName As String) As List(Of VMT_LOADER_LOG_VO1)
        Try
            Dim ProcessId As Long = CLng(Uid)
            Return (From o In Context.VMT_LOADER_LOG_VO1
                    Where o.LDL_PROCESS_ID = ProcessId And o.LDL_CREATED_BY = UName
                    Order By o.LDL_ID
                    Select o).ToList()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Receives a line of the slip through the procedure; the LPN code goes in and comes back as
    ''' the procedure sets it. A message other than EXIT_SUCCESS is thrown.
    ''' </summary>
    Public Function sp_Inbound2(ByVal p_TPS_ID As Integer?, ByVal p_ITEM_CODE As String, ByVal p_LPN_CODE As String, ByVal p_QTY As Decimal?, ByVal p_LOT As String, ByVal p_CREATED_DATE As String, ByVal p_EXP_DATE As String, ByVal p_WHEIGH As Decimal?, ByVal p_FIELDS As String, ByVal p_SERIAL_NUMBERS As String, ByVal p_QA_STATE_ID As Decimal?, ByVal p_OWNER_ID As Decimal?, ByVal p_DEPOT_ID As Decimal?, ByVal p_USER As String) As InboundLine
        Try
            Dim p_LPN As ObjectParameter = If(p_LPN_CODE IsNot Nothing, New ObjectParameter("P_LPN_CODE", p_LPN_CODE), New ObjectParameter("P_LPN_CODE", GetType(String)))
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Context.PK_INBOUND_SP_INBOUND2(p_TPS_ID, p_ITEM_CODE, p_LPN, p_QTY, p_LOT, p_CREATED_DATE, p_EXP_DATE, p_WHEIGH, p_FIELDS, p_SERIAL_NUMBERS, p_QA_STATE_ID, p_OWNER_ID, p_DEPOT_ID, p_USER, p_MSG)
            CheckMessage(p_MSG)
            Return New InboundLine With {.Lpn_Code = Convert.ToString(p_LPN.Value)}
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Closes the receipt of the slip (CLOSE_INBOUND_ORDER "Y" also closes its order); p_OBO_ID is
    ''' not used by the procedure.
    ''' </summary>
    Public Sub sp_close_inbound_tps(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal p_TPS_ID As Long, ByVal p_OBO_ID As Long, ByVal p_CLOSE_INBOUND_ORDER As String, ByVal p_username As String)
        Try
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Context.PK_INBOUND_SP_CLOSE_INBOUND2(CInt(p_TPS_ID), CInt(OwnerId), CInt(DepotId), p_CLOSE_INBOUND_ORDER, p_username, p_MSG)
            CheckMessage(p_MSG)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The label text of p_qty labels of the item on the order.
    ''' </summary>
    Public Function sp_label_inboundorder(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal p_ibo_id As Long, ByVal p_item_id As Long, ByVal p_qty As Long, ByVal p_username As String) As String
        Try
            Dim p_LABELS As New ObjectParameter("P_LABELS", GetType(String))
            Context.PK_TSPL_SP_LABEL_INBOUNDORDER(CInt(p_ibo_id), CInt(p_item_id), CInt(p_qty), p_LABELS)
            Return Convert.ToString(p_LABELS.Value)
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
