''' <summary>
''' Reads and writes inbound order lines through a ContextInbound shared with the caller. Reads
''' either query the line table for non-deleted lines of one order, or query a view with optional
''' sorting, paging and a matching count. Writes stamp the audit fields and raise IOL_VERSION by
''' one; a delete never removes a row but sets IOL_DELETED to "Y". Only Delete calls SaveChanges, so
''' Create, Update and DeleteByOrder leave their changes pending until the caller saves the context.
''' </summary>
Public Class TibInboundOrderLinesDao
    Private Context As ContextInbound

    Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    Public Function GetList(ByVal InboundOrderId As Long) As List(Of TIB_INBOUND_ORDERLINES)
        Try
            ' Only lines whose deleted flag is "N" are returned, so soft-deleted lines never
            ' appear, and they are ordered by id.
            Dim query As IQueryable(Of TIB_INBOUND_ORDERLINES) = (From l In Context.TIB_INBOUND_ORDERLINES
                                                                  Where l.IOL_DELETED = "N" _
                                                                  And l.IOL_INORDER_ID = InboundOrderId
                                                                  Order By l.IOL_ID
                                                          Select l)
            Return query.ToList()
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function GetListVO1(ByVal InboundOrderId As Long, Optional ByVal Skip As Long = 0, Optional ByVal Take As Long = 0, Optional ByVal SortExpression As String = Nothing) As List(Of VIB_INBOUND_ORDERLINES_VO1)
        Try
            Dim query As IQueryable(Of VIB_INBOUND_ORDERLINES_VO1) = (From o In Context.VIB_INBOUND_ORDERLINES_VO1
                                                                      Where o.IOL_INORDER_ID = InboundOrderId
                                                              Select o)
            ' Sorting comes before Skip/Take so pages follow the sort order. Entity Framework only
            ' accepts Skip on sorted input, so without a sort expression lines go in id order.
            query = query.OrderBy(If(SortExpression, "IOL_ID"))
            ' A value of 0 means "no limit" for Skip and Take. For example, Skip 40 with Take 20
            ' returns rows 41 to 60 in the sort order, while Skip 40 with Take 0 returns every row
            ' from row 41 on.
            If Take = 0 AndAlso Skip = 0 Then
                Return query.ToList()
            ElseIf Take = 0 Then
                Return query.Skip(Skip).ToList()
            Else
                Return query.Skip(Skip).Take(Take).ToList()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function GetListVO1Count(ByVal InboundOrderId As Long) As Long
        Try
            Dim query As IQueryable(Of VIB_INBOUND_ORDERLINES_VO1) = (From o In Context.VIB_INBOUND_ORDERLINES_VO1
                                                                      Where o.IOL_INORDER_ID = InboundOrderId
                                                              Select o)
            ' This uses the same filter as GetListVO1 without paging, so a caller can divide the
            ' count by the page size to get the number of pages.
            Return query.Count()
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function GetUID() As Long
        Try
            ' The id comes from a database sequence, so it is known before the row is inserted.
            Return GetSequence("TIB_INBOUND_ORDERLINES_SEQ", Context)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function Create(ByRef TibInboundOrderLines As TIB_INBOUND_ORDERLINES, ByVal UName As String) As TIB_INBOUND_ORDERLINES
        Try
            ' The caller's object is filled in and added to the context but not saved. It keeps
            ' whatever id and audit values were set here.
            TibInboundOrderLines.IOL_ID = GetUID()
            TibInboundOrderLines.IOL_CREATED_BY = UName
            TibInboundOrderLines.IOL_CREATED_ON = GetCurrentDate(Context)
            TibInboundOrderLines.IOL_MODIFIED_BY = UName
            ' This copies the creation time instead of reading the clock again, so a new line has
            ' identical created and modified times.
            TibInboundOrderLines.IOL_MODIFIED_ON = TibInboundOrderLines.IOL_CREATED_ON
            TibInboundOrderLines.IOL_VERSION = 1
            TibInboundOrderLines.IOL_DELETED = "N"
            Context.TIB_INBOUND_ORDERLINES.Add(TibInboundOrderLines)
            Return TibInboundOrderLines
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function Update(ByRef TibInboundOrderLines As TIB_INBOUND_ORDERLINES, ByVal UName As String) As TIB_INBOUND_ORDERLINES
        Try
            ' Find returns the tracked entity, or Nothing if the id is unknown. In that case the
            ' next assignment throws a NullReferenceException.
            Dim objTibInboundOrderLines As TIB_INBOUND_ORDERLINES = Context.TIB_INBOUND_ORDERLINES.Find(TibInboundOrderLines.IOL_ID)
            ' Only these business fields are copied. The created-by fields and the deleted flag
            ' keep their stored values, and the version is raised by one instead of being taken
            ' from the input.
            objTibInboundOrderLines.IOL_ITEM_ID = TibInboundOrderLines.IOL_ITEM_ID
            objTibInboundOrderLines.IOL_INORDER_ID = TibInboundOrderLines.IOL_INORDER_ID
            objTibInboundOrderLines.IOL_QTY = TibInboundOrderLines.IOL_QTY
            objTibInboundOrderLines.IOL_STATE = TibInboundOrderLines.IOL_STATE
            objTibInboundOrderLines.IOL_UOM_ID = TibInboundOrderLines.IOL_UOM_ID
            objTibInboundOrderLines.IOL_VALUE = TibInboundOrderLines.IOL_VALUE
            objTibInboundOrderLines.IOL_REFERENCE = TibInboundOrderLines.IOL_REFERENCE
            objTibInboundOrderLines.IOL_MODIFIED_BY = UName
            objTibInboundOrderLines.IOL_MODIFIED_ON = GetCurrentDate(Context)
            objTibInboundOrderLines.IOL_VERSION += 1
            ' The return value is the tracked entity, not the argument, and it is still unsaved.
            Return objTibInboundOrderLines
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Sub Delete(ByRef Id As Long, ByVal UName As String)
        Try
            Dim objTibInboundOrderLines As TIB_INBOUND_ORDERLINES = Context.TIB_INBOUND_ORDERLINES.Find(Id)
            objTibInboundOrderLines.IOL_DELETED = "Y"
            objTibInboundOrderLines.IOL_MODIFIED_BY = UName
            objTibInboundOrderLines.IOL_MODIFIED_ON = GetCurrentDate(Context)
            objTibInboundOrderLines.IOL_VERSION += 1
            ' Saving here also commits any other changes pending on the shared context.
            Context.SaveChanges()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub DeleteByOrder(ByVal InboundOrderId As Long, ByVal UName As String)
        Try


            Dim query As IQueryable(Of TIB_INBOUND_ORDERLINES) = (From o As TIB_INBOUND_ORDERLINES In Context.TIB_INBOUND_ORDERLINES
                                                              Where o.IOL_INORDER_ID = InboundOrderId _
                                                              And o.IOL_DELETED = "N"
                                                              Select o)


            Dim objTibInboundOrderLinesDelete As TIB_INBOUND_ORDERLINES
            ' The time is read once, so every line deleted in one call gets the same modified
            ' time.
            Dim mDateTime As DateTime = GetCurrentDate(Context)
            ' ToList loads all matching lines before any change is made. Find then returns those
            ' already tracked instances without another query. Lines that are already deleted are
            ' skipped, so their version stays the same.
            For Each objTibInboundOrderLines As TIB_INBOUND_ORDERLINES In query.ToList
                objTibInboundOrderLinesDelete = Context.TIB_INBOUND_ORDERLINES.Find(objTibInboundOrderLines.IOL_ID)
                objTibInboundOrderLinesDelete.IOL_DELETED = "Y"
                objTibInboundOrderLinesDelete.IOL_MODIFIED_BY = UName
                objTibInboundOrderLinesDelete.IOL_MODIFIED_ON = mDateTime
                objTibInboundOrderLinesDelete.IOL_VERSION += 1
            Next

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace.
            Throw
        End Try
    End Sub

End Class
