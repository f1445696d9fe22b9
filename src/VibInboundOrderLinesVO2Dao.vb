Imports System.Data.Entity.Core.Objects

Public Class VibInboundOrderLinesVO2Dao
    ''' <summary>
    ''' Supplied by the caller; GetList, GetListCount and the receiving procedure call all run
    ''' through it.
    ''' </summary>
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    Public Function GetList(ByVal Id As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String) As List(Of VIB_INBOUND_ORDERLINES_VO2)
        Try
            Dim query As IQueryable(Of VIB_INBOUND_ORDERLINES_VO2) = From o In Context.VIB_INBOUND_ORDERLINES_VO2
                                                                     Where o.IOL_INORDER_ID = Id
                                                                     Select o
            ' Sorted before paging, since LINQ to Entities needs ordered input for Skip; MAI_SKU
            ' applies when no sort is given.
            query = query.OrderBy(If(String.IsNullOrEmpty(SortExpression), "MAI_SKU", SortExpression))
            ' Both 0 returns every row of the order; Skip 0 with Take 25 returns the first 25.
            If Take = 0 AndAlso Skip = 0 Then
                Return query.ToList()
            Else
                Return query.Skip(Skip).Take(Take).ToList()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetListCount(ByVal Id As Long) As Long
        Try
            ' Same order condition as GetList, unsorted and unpaged, giving the pager total.
            Return (From o In Context.VIB_INBOUND_ORDERLINES_VO2
                    Where o.IOL_INORDER_ID = Id
                    Select o).Count()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Receives p_qty of the item read as p_code on the order; returns the quantity the procedure
    ''' gives back as P_QTY_ORDER. A message other than EXIT_SUCCESS is thrown.
    ''' </summary>
    Public Function sp_process_picking_line3(ByVal p_ibo_id As Long, ByVal p_code As String, ByVal p_qty As Decimal, ByVal p_username As String) As Long
        Dim p_MSG As New ObjectParameter("P_MSG", GetType(String))
        Dim p_QTY_ORDER As New ObjectParameter("P_QTY_ORDER", GetType(Decimal))
        ' CInt narrows the order id; an id above Int32.MaxValue throws OverflowException before
        ' the procedure runs.
        Context.PK_INBOUND_SP_PROCESS_INBOUND_LINE(CInt(p_ibo_id), p_code, p_qty, p_username, p_MSG, p_QTY_ORDER)
        CheckMessage(p_MSG)
        ' A missing value gives 0; otherwise CLng rounds half to even, so 2.5 gives 2 and 3.6
        ' gives 4.
        Return If(IsDBNull(p_QTY_ORDER.Value) OrElse p_QTY_ORDER.Value Is Nothing, 0, CLng(p_QTY_ORDER.Value))
    End Function

End Class
