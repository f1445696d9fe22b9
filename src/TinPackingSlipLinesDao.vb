''' <summary>
''' Reads packing slip lines through the ContextInbound passed to the constructor, and every method
''' returns a fully built list. Three methods use LINQ over the context's entity sets. The other two
''' build SQL text, put the ids into named placeholders by plain string replacement, and run it
''' through Database.SqlQuery. Nothing is cached, so each call queries the database again.
''' </summary>
Public Class TinPackingSlipLinesDao
    ' For information about what is a DAO class go to TmtItemUomDao.vb

    Dim Context As ContextInbound

    Public Sub New(Context As ContextInbound)
        ' The context is kept for every later query and is never disposed here, so its lifetime
        ' belongs to the caller.
        Me.Context = Context
    End Sub

    Public Function GetList(PackingSlipId As Long) As List(Of TIN_PACKING_SLIPLINES)
        Try
            ' Lines whose PSL_DELETED is anything other than "N" are left out, and ordering by
            ' PSL_ID keeps the result order stable.
            Dim Query = (
                            From l In Context.TIN_PACKING_SLIPLINES
                            Where l.PSL_DELETED = "N" AndAlso l.PSL_PACKINGSLIP_ID = PackingSlipId
                            Order By l.PSL_ID
                            Select l
                        )
            ' ToList runs the query at this point, so database errors are raised inside the Try.
            GetList = Query.ToList
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function GetListVO1(PackingSlipId As Long) As List(Of VIN_PACKING_SLIPLINES_VO1)
        Try
            ' Unlike GetList, there is no deleted filter here. Lines sharing a SKU come out
            ' together, sorted by lot.
            Dim Query = (
                            From o In Context.VIN_PACKING_SLIPLINES_VO1
                            Where o.PSL_PACKINGSLIP_ID = PackingSlipId
                            Order By o.PSL_ITEM_SKU, o.PSL_LOT
                            Select o
                        )
            GetListVO1 = Query.ToList
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetListVO1_2(PackingSlipId As Long, InOrderId As Long) As List(Of VIN_PACKING_SLIPLINES_VO1)
        Try
            ' A slip line with a null serial never passes NOT IN. Null serials and deleted lines
            ' on the inbound order are left out of the subquery.
            Dim q As String = "select * 
from VIN_PACKING_SLIPLINES_VO1 
where PSL_PACKINGSLIP_ID = :PSL_PACKINGSLIP_ID 
  AND PSL_SERIAL NOT IN ( 
    SELECT IOL_SERIAL 
      FROM TIB_INBOUND_ORDERLINES 
      WHERE IOL_INORDER_ID = :IOL_INORDER_ID 
        AND IOL_SERIAL IS NOT NULL 
        AND IOL_DELETED = 'N' 
  ) "
            ' Replace swaps every occurrence of the placeholder for the id's decimal text, so
            ' PackingSlipId 42 gives "PSL_PACKINGSLIP_ID = 42".
            q = q.Replace(":PSL_PACKINGSLIP_ID", CStr(PackingSlipId))
            q = q.Replace(":IOL_INORDER_ID", CStr(InOrderId))
            ' SqlQuery maps result columns to properties by name. The query only runs when the
            ' enumerator is first advanced.
            Dim ie = Context.Database.SqlQuery(Of VIN_PACKING_SLIPLINES_VO1)(q).GetEnumerator
            GetListVO1_2 = New List(Of VIN_PACKING_SLIPLINES_VO1)
            While ie.MoveNext
                GetListVO1_2.Add(ie.Current)
            End While
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GetListVO2(PackingSlipId As Long, OrderId As Long) As List(Of TIN_PACKING_SLIPLINES_VO2)
        Try
            ' INORDER_LINES sums the ordered quantity per item for the inbound order linked to
            ' this slip with order type 'E'. PACKINGSLIP_LINES_DLV sums PSL_QTY_PR on this slip,
            ' and INORDER_LINES_DLV sums it over all non-deleted slips of OrderId. The left joins
            ' keep ordered items that have no receipts, and DECODE turns their null sums into 0.
            ' For example, 10 ordered, 4 on this slip and 7 across all slips gives QTY_RECEIVED 4,
            ' QTY_TOTAL 7 and QTY_REMAINING 3. Rows are sorted by remaining quantity, largest
            ' first, and that column is then dropped. Items that appear only on slips, not on the
            ' order, never show up.
            Dim q As String = "WITH INORDER_LINES AS ( 
    SELECT TMT_ITEMS.MAI_ID, 
           TMT_ITEMS.MAI_SKU, 
           TMT_ITEMS.MAI_DESCRIPTION, 
           TIN_UOMS.UOM_DESCRIPTION, 
           SUM(TIB_INBOUND_ORDERLINES.IOL_QTY) AS IOL_QTY 
    FROM TIN_PACKING_SLIP 
    INNER JOIN TIB_INBOUND_ORDERS ON (TIN_PACKING_SLIP.TPS_ORDER_TYPE = 'E' AND TIN_PACKING_SLIP.TPS_ORDER_ID = TIB_INBOUND_ORDERS.IBO_ID) 
    INNER JOIN TIB_INBOUND_ORDERLINES ON (TIB_INBOUND_ORDERS.IBO_ID = TIB_INBOUND_ORDERLINES.IOL_INORDER_ID AND TIB_INBOUND_ORDERLINES.IOL_DELETED = 'N') 
    INNER JOIN TMT_ITEMS ON TIB_INBOUND_ORDERLINES.IOL_ITEM_ID = TMT_ITEMS.MAI_ID 
    INNER JOIN TIN_UOMS ON TIB_INBOUND_ORDERLINES.IOL_UOM_ID = TIN_UOMS.UOM_ID 
    WHERE TIN_PACKING_SLIP.TPS_ID = :PSL_PACKINGSLIP_ID 
    GROUP BY TMT_ITEMS.MAI_ID, TMT_ITEMS.MAI_SKU, TMT_ITEMS.MAI_DESCRIPTION, TIN_UOMS.UOM_DESCRIPTION 
), PACKINGSLIP_LINES_DLV AS ( 
    SELECT TMT_ITEMS.MAI_ID, SUM(TIN_PACKING_SLIPLINES.PSL_QTY_PR) AS PSL_QTY 
    FROM TIN_PACKING_SLIPLINES 
    INNER JOIN TMT_ITEMS ON TIN_PACKING_SLIPLINES.PSL_ITEM_ID = TMT_ITEMS.MAI_ID 
    INNER JOIN TIN_UOMS TIN_UOMS_PR ON TIN_PACKING_SLIPLINES.PSL_UOM_PR_ID = TIN_UOMS_PR.UOM_ID 
    WHERE TIN_PACKING_SLIPLINES.PSL_DELETED = 'N' AND TIN_PACKING_SLIPLINES.PSL_PACKINGSLIP_ID = :PSL_PACKINGSLIP_ID 
    GROUP BY TMT_ITEMS.MAI_ID 
), INORDER_LINES_DLV AS ( 
    SELECT TMT_ITEMS.MAI_ID, SUM(TIN_PACKING_SLIPLINES.PSL_QTY_PR) AS PSL_QTY 
    FROM TIN_PACKING_SLIPLINES 
    INNER JOIN TIN_PACKING_SLIP ON (TIN_PACKING_SLIP.TPS_DELETED = 'N' AND TIN_PACKING_SLIP.TPS_ID = TIN_PACKING_SLIPLINES.PSL_PACKINGSLIP_ID) 
    INNER JOIN TMT_ITEMS ON TIN_PACKING_SLIPLINES.PSL_ITEM_ID = TMT_ITEMS.MAI_ID 
    INNER JOIN TIN_UOMS TIN_UOMS_PR ON TIN_PACKING_SLIPLINES.PSL_UOM_PR_ID = TIN_UOMS_PR.UOM_ID 
    WHERE TIN_PACKING_SLIPLINES.PSL_DELETED = 'N' AND TIN_PACKING_SLIP.TPS_ORDER_TYPE = 'E' AND TIN_PACKING_SLIP.TPS_ORDER_ID = :TPS_ORDER_ID 
    GROUP BY TMT_ITEMS.MAI_ID 
) 
SELECT MAI_ID, MAI_SKU, MAI_DESCRIPTION, UOM_DESCRIPTION, QTY_ORDERLINE, QTY_RECEIVED, QTY_TOTAL FROM ( 
    SELECT MAI_ID, MAI_SKU, MAI_DESCRIPTION, UOM_DESCRIPTION, QTY_ORDERLINE, QTY_RECEIVED, QTY_TOTAL, QTY_REMAINING FROM ( 
        SELECT INORDER_LINES.MAI_ID, 
               INORDER_LINES.MAI_SKU, 
               INORDER_LINES.MAI_DESCRIPTION, 
               INORDER_LINES.UOM_DESCRIPTION, 
               INORDER_LINES.IOL_QTY AS QTY_ORDERLINE, 
               DECODE(PACKINGSLIP_LINES_DLV.PSL_QTY,NULL,0,PACKINGSLIP_LINES_DLV.PSL_QTY) AS QTY_RECEIVED, 
               DECODE(INORDER_LINES_DLV.PSL_QTY,NULL,0,INORDER_LINES_DLV.PSL_QTY) AS QTY_TOTAL, 
               INORDER_LINES.IOL_QTY - DECODE(INORDER_LINES_DLV.PSL_QTY,NULL,0,INORDER_LINES_DLV.PSL_QTY) AS QTY_REMAINING 
        FROM INORDER_LINES 
        LEFT JOIN PACKINGSLIP_LINES_DLV ON INORDER_LINES.MAI_ID = PACKINGSLIP_LINES_DLV.MAI_ID 
        LEFT JOIN INORDER_LINES_DLV ON INORDER_LINES.MAI_ID = INORDER_LINES_DLV.MAI_ID 
    ) ORDER BY QTY_REMAINING DESC 
) "
            ' The slip id placeholder appears in two CTEs, and Replace fills both. OrderId only
            ' drives the order-wide total, because the ordered quantities come from the slip's own
            ' TPS_ORDER_ID.
            q = q.Replace(":PSL_PACKINGSLIP_ID", CStr(PackingSlipId))
            q = q.Replace(":TPS_ORDER_ID", CStr(OrderId))
            Dim ie = Context.Database.SqlQuery(Of TIN_PACKING_SLIPLINES_VO2)(q).GetEnumerator
            GetListVO2 = New List(Of TIN_PACKING_SLIPLINES_VO2)
            While ie.MoveNext
                GetListVO2.Add(ie.Current)
            End While
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GetInboundLinesListVO1(PackingSlipId As Long) As List(Of VIN_INBOUND_PSL_LINES_VO1)
        Try
            ' Rows are ordered by when the inbound order line was last modified, and no deleted
            ' filter is applied here.
            Dim Query = (
                            From o In Context.VIN_INBOUND_PSL_LINES_VO1
                            Where o.TPS_ID = PackingSlipId
                            Order By o.IOL_MODIFIED_ON
                            Select o
                        )
            GetInboundLinesListVO1 = Query.ToList
        Catch ex As Exception
            Throw
        End Try
    End Function


End Class
