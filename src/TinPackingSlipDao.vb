Imports System.Data.Entity.Core.Objects

''' <summary>
''' Every method works on the ContextInbound passed to the constructor. Queries are built from its
''' sets. UpdInterface stages changes on entities the context tracks and never calls SaveChanges, so
''' whoever owns the context decides when the changes are written.
''' </summary>
Public Class TinPackingSlipDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The depot's pending inbound slips of the owner, in id order.
    ''' </summary>
    Public Function GetInboundUnconfirmedList(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of TIN_PACKING_SLIP)
        Try
            ' Type "E", state "PE" and the undeleted flag are the same values UpdInterface gives a
            ' new slip, so a newly staged slip appears here once it is saved.
            Return (From o In Context.TIN_PACKING_SLIP
                    Where o.TPS_OWNER_ID = OwnerId And o.TPS_DEPOT_ID = DepotId And o.TPS_ORDER_TYPE = "E" And o.TPS_STATE = "PE" And o.TPS_DELETED = "N"
                    Order By o.TPS_ID
                    Select o).ToList()
        Catch ex As Exception
            ' Every Catch in this class rethrows with a bare Throw, which passes the same
            ' exception and its stack trace on to the caller.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 0, Nothing, "" and a default Date leave a filter out; a date keeps the slips of that day.
    ''' </summary>
    Private Function FilterVO1(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Id As Long, ByVal OrderTypeId As Long, ByVal OrderId As Long, ByVal PackinSlipDate As Date, ByVal State As String) As IQueryable(Of VIN_INBOUND_PACKINGSLIP_VO1)
        ' Owner and depot always apply. Each optional filter below adds another Where, so every
        ' filter that is given must hold at the same time.
        Dim query As IQueryable(Of VIN_INBOUND_PACKINGSLIP_VO1) = From o In Context.VIN_INBOUND_PACKINGSLIP_VO1
                                                                  Where o.TPS_OWNER_ID = OwnerId And o.TPS_DEPOT_ID = DepotId
                                                                  Select o
        If Id <> 0 Then query = query.Where(Function(o) o.TPS_ID = Id)
        If OrderTypeId <> 0 Then query = query.Where(Function(o) o.IBO_INBOUNDTYPE_ID = OrderTypeId)
        If OrderId <> 0 Then query = query.Where(Function(o) o.TPS_ORDER_ID = OrderId)
        ' Nothing for a Date is its default value, so a caller that sets no date skips this
        ' filter.
        If PackinSlipDate <> Nothing Then
            ' The bounds are whole days: a date with any time of day keeps slips from that day's
            ' midnight up to, but not including, the next midnight. A slip stamped 23:59 is kept;
            ' one stamped 00:00 the next day is not.
            Dim DayFrom As Date = PackinSlipDate.Date, DayTo As Date = PackinSlipDate.Date.AddDays(1)
            query = query.Where(Function(o) o.TPS_DATE >= DayFrom And o.TPS_DATE < DayTo)
        End If
        If Not String.IsNullOrEmpty(State) Then query = query.Where(Function(o) o.TPS_STATE = State)
        Return query
    End Function

    Public Function GetListVO1(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Id As Long, ByVal OrderTypeId As Long, ByVal OrderId As Long, ByVal PackinSlipDate As Date, ByVal State As String, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String) As List(Of VIN_INBOUND_PACKINGSLIP_VO1)
        Try
            ' The list and the count overload both call FilterVO1, so the total a pager shows
            ' matches the rows it pages through.
            Dim query = FilterVO1(OwnerId, DepotId, Id, OrderTypeId, OrderId, PackinSlipDate, State)
            ' The string overload of OrderBy takes a property name and direction as text, such as
            ' a grid's sort expression. With no expression, the highest TPS_ID comes first.
            query = query.OrderBy(If(String.IsNullOrEmpty(SortExpression), "TPS_ID Descending", SortExpression))
            ' Skip and Take both 0 mean no paging. For example, Skip 20 and Take 10 return rows 21
            ' to 30 of the sorted result.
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
    ''' The count of GetListVO1 with the same filters.
    ''' </summary>
    Public Function GetListVO1(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Id As Long, ByVal OrderTypeId As Long, ByVal OrderId As Long, ByVal PackinSlipDate As Date, ByVal State As String) As Long
        Try
            ' Count runs in the database on the same filters, with no sorting or paging.
            Return FilterVO1(OwnerId, DepotId, Id, OrderTypeId, OrderId, PackinSlipDate, State).Count()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' With FilterDate, keeps the slips from the day of PackinSlipDateFrom to the day of
    ''' PackinSlipDateTo, both included.
    ''' </summary>
    Private Function FilterVO3(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Id As Long, ByVal OrderId As Long, ByVal FilterDate As Boolean, ByVal PackinSlipDateFrom As Date, ByVal PackinSlipDateTo As Date) As IQueryable(Of VIN_INBOUND_PACKINGSLIP_VO3)
        Dim query As IQueryable(Of VIN_INBOUND_PACKINGSLIP_VO3) = From o In Context.VIN_INBOUND_PACKINGSLIP_VO3
                                                                  Where o.TPS_OWNER_ID = OwnerId And o.TPS_DEPOT_ID = DepotId
                                                                  Select o
        If Id <> 0 Then query = query.Where(Function(o) o.TPS_ID = Id)
        If OrderId <> 0 Then query = query.Where(Function(o) o.TPS_ORDER_ID = OrderId)
        ' When FilterDate is False both dates are ignored, so callers can pass default dates.
        If FilterDate Then
            ' The range runs from midnight of the From day to the midnight after the To day. For
            ' example, From on day 3 at 15:00 and To on day 5 at 09:00 keep all of days 3, 4 and
            ' 5. A To day earlier than the From day keeps nothing.
            Dim DayFrom As Date = PackinSlipDateFrom.Date, DayTo As Date = PackinSlipDateTo.Date.AddDays(1)
            query = query.Where(Function(o) o.TPS_DATE >= DayFrom And o.TPS_DATE < DayTo)
        End If
        Return query
    End Function

    Public Function GetListVO3(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Id As Long, ByVal OrderId As Long, ByVal FilterDate As Boolean, ByVal PackinSlipDateFrom As Date, ByVal PackinSlipDateTo As Date, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String) As List(Of VIN_INBOUND_PACKINGSLIP_VO3)
        Try
            Dim query = FilterVO3(OwnerId, DepotId, Id, OrderId, FilterDate, PackinSlipDateFrom, PackinSlipDateTo)
            ' Same default sort and paging rule as GetListVO1, so its count overload agrees with
            ' these pages.
            query = query.OrderBy(If(String.IsNullOrEmpty(SortExpression), "TPS_ID Descending", SortExpression))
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
    ''' The count of GetListVO3 with the same filters.
    ''' </summary>
    Public Function GetListVO3(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Id As Long, ByVal OrderId As Long, ByVal FilterDate As Boolean, ByVal PackinSlipDateFrom As Date, ByVal PackinSlipDateTo As Date) As Long
        Try
            Return FilterVO3(OwnerId, DepotId, Id, OrderId, FilterDate, PackinSlipDateFrom, PackinSlipDateTo).Count()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' True when the procedure accepts confirming the slip (CloseInboundOrder "Y" also closes the
    ''' order); a refusal throws the procedure's message, so the caller can show its reason.
    ''' </summary>
    Public Function SpClosePackingSlipVld(ByVal PackingSlipId As Long, ByVal CloseInboundOrder As String, ByVal UName As String) As Boolean
        Try
            ' P_MSG is an output parameter, typed as String, that the procedure fills with its
            ' message.
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            Context.PK_INBOUND_SP_VALIDATE_PSL_CONFIRM(PackingSlipId, CloseInboundOrder, UName, p_MSG)
            ' This line must come after the call, because the output value is only set once the
            ' procedure has run.
            CheckMessage(p_MSG)
            ' A refusal throws, so this method either returns True or throws; it never returns
            ' False.
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Sub SpClosePackingSlip(ByVal PackingSlipId As Long, ByVal CloseInboundOrder As String, ByVal UName As String)
        Try
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            ' Same arguments and message handling as SpClosePackingSlipVld, but this procedure
            ' does the confirming itself. A caller can therefore validate and then confirm with
            ' identical values.
            Context.PK_INBOUND_SP_PSL_CONFIRM(PackingSlipId, CloseInboundOrder, UName, p_MSG)
            CheckMessage(p_MSG)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' True when every item of the order's live lines has been delivered in full on its live
    ''' inbound slips.
    ''' </summary>
    Public Function IsCompleteInboundOrder(ByVal InboundOrderId As Long) As Boolean
        Try
            ' Ordered quantity per item, summed over the order's undeleted lines. For example, two
            ' lines for one item with 6 and 4 give 10.
            Dim Ordered = (From l In Context.TIB_INBOUND_ORDERLINES
                           Where l.IOL_INORDER_ID = InboundOrderId And l.IOL_DELETED = "N"
                           Group l By l.IOL_ITEM_ID Into Qty = Sum(l.IOL_QTY)
                           Select IOL_ITEM_ID, Qty).ToList()
            ' Delivered quantity per item from PSL_QTY_PR. It covers undeleted lines of the
            ' order's undeleted inbound "E" slips, whatever state each slip is in.
            Dim Delivered = (From s In Context.TIN_PACKING_SLIP
                             Join l In Context.TIN_PACKING_SLIPLINES On s.TPS_ID Equals l.PSL_PACKINGSLIP_ID
                             Where s.TPS_ORDER_ID = InboundOrderId And s.TPS_ORDER_TYPE = "E" And s.TPS_DELETED = "N" And l.PSL_DELETED = "N"
                             Group l By l.PSL_ITEM_ID Into Qty = Sum(l.PSL_QTY_PR)
                             Select PSL_ITEM_ID, Qty).ToList()
            ' Both lists are already in memory here. An ordered item with no delivery sums to 0
            ' and fails unless 0 was ordered. Items delivered but not ordered are ignored. An
            ' order with no live lines gives True, because All holds on an empty list. For
            ' example, 10 ordered against 7 + 3 delivered is complete, but against 7 alone it is
            ' not.
            Return Ordered.All(Function(o) Delivered.Where(Function(d) d.PSL_ITEM_ID = o.IOL_ITEM_ID).Sum(Function(d) d.Qty) >= o.Qty)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' One label text per slip line, through the label procedure of the slip, which has no wrapper
    ''' in the context.
    ''' </summary>
    Public Function GetInboundLabels(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal PackingSlipId As Long) As List(Of String)
        Try
            ' The {0} to {2} placeholders become command parameters rather than text pasted into
            ' the SQL. Each result row must map to a single string column.
            Return Context.Database.SqlQuery(Of String)("CALL PK_INBOUND_SP_INBOUND_LABELS({0}, {1}, {2})", OwnerId, DepotId, PackingSlipId).ToList()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The packing slip id comes first.
    ''' </summary>
    Public Sub SpDeletePackingSlip(ByVal PackingSlipId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal User As String)
        Try
            Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
            ' This procedure takes owner and depot after the slip id, unlike the confirm
            ' procedures. Its refusal comes back through P_MSG in the same way.
            Context.PK_INBOUND_SP_DELETE_PACKING_SLIP(PackingSlipId, OwnerId, DepotId, User, p_MSG)
            CheckMessage(p_MSG)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The row's columns carry TIN_PACKING_SLIP property names. With a TPS_ID of a stored slip the
    ''' slip is updated, otherwise a new one is added; only staged, the caller saves.
    ''' </summary>
    Public Function UpdInterface(ByVal Row As DataRow, ByVal UName As String) As TIN_PACKING_SLIP
        Try
            ' One timestamp serves the whole call, so a new slip gets the same created and
            ' modified time.
            Dim mDateTime As Date = GetCurrentDate(Context)
            Dim objPackingSlip As TIN_PACKING_SLIP = Nothing
            ' Find returns a slip the context already tracks or loads it. A missing column, a null
            ' id, or an id with no stored slip all lead to a new slip below.
            If Row.Table.Columns.Contains("TPS_ID") AndAlso Not IsDBNull(Row("TPS_ID")) Then objPackingSlip = Context.TIN_PACKING_SLIP.Find(CLng(Row("TPS_ID")))
            If objPackingSlip Is Nothing Then
                ' These defaults are set before the columns are copied, so a row column such as
                ' TPS_STATE can still replace them. The version starts at 0 and becomes 1 further
                ' down.
                objPackingSlip = New TIN_PACKING_SLIP With {.TPS_CREATED_BY = UName, .TPS_CREATED_ON = mDateTime, .TPS_VERSION = 0, .TPS_DELETED = "N", .TPS_STATE = "PE", .TPS_ORDER_TYPE = "E"}
                Context.TIN_PACKING_SLIP.Add(objPackingSlip)
            End If
            For Each Column As DataColumn In Row.Table.Columns
                ' Columns are matched to properties by exact name; a column with no such property
                ' is ignored.
                Dim Prop = GetType(TIN_PACKING_SLIP).GetProperty(Column.ColumnName)
                ' TPS_ID is never copied, so a found slip keeps its key. A DBNull cell leaves the
                ' current value as it is instead of clearing it.
                If Prop IsNot Nothing AndAlso Column.ColumnName <> "TPS_ID" AndAlso Not IsDBNull(Row(Column)) Then
                    ' The cell is converted to the property's type, or to the underlying type of a
                    ' nullable property. For example, a text cell "12" becomes 12 for a Long?
                    ' property. Text that cannot convert throws.
                    Prop.SetValue(objPackingSlip, Convert.ChangeType(Row(Column), If(Nullable.GetUnderlyingType(Prop.PropertyType), Prop.PropertyType)), Nothing)
                End If
            Next
            ' Only a new slip has TPS_ID 0, and it takes the next sequence value. This happens
            ' even when the row named an id that was not found.
            If objPackingSlip.TPS_ID = 0 Then objPackingSlip.TPS_ID = GetSequence("TIN_PACKING_SLIP_SEQ", Context)
            objPackingSlip.TPS_MODIFIED_BY = UName
            objPackingSlip.TPS_MODIFIED_ON = mDateTime
            ' A new slip ends at version 1; an existing slip at version N ends at N + 1.
            objPackingSlip.TPS_VERSION += 1
            Return objPackingSlip
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
