''' <summary>
''' Queries the owner's items from the item view for a paged list and a count. Optional filters
''' cover SKU, second SKU, description, type, EAN-13 and price. Filter holds the conditions for both
''' methods. GetByFilter always passes Nothing as Deleted, so it lists only undeleted items, while
''' GetCountByFilter lets the caller choose the deleted flag.
''' </summary>
Public Class TmtItemsDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' 0, Nothing and "" leave a filter out, but Deleted then keeps the items not deleted; SKUs
    ''' and description match on a part, the rest exactly.
    ''' </summary>
    Private Function Filter(ByVal OwnerId As Long, ByVal Sku As String, ByVal Description As String, ByVal ItemTypeId As Long, ByVal Ean13 As String, ByVal Price As Decimal, ByVal Deleted As String, ByVal Sku2 As String) As IQueryable(Of VMT_ITEMS_VO1)
        Dim query As IQueryable(Of VMT_ITEMS_VO1) = From o In Context.VMT_ITEMS_VO1
                                                    Where o.MAI_OWNER_ID = OwnerId
                                                    Select o
        If Not String.IsNullOrEmpty(Sku) Then query = query.Where(Function(o) o.MAI_SKU.Contains(Sku))
        If Not String.IsNullOrEmpty(Description) Then query = query.Where(Function(o) o.MAI_DESCRIPTION.Contains(Description))
        If ItemTypeId <> 0 Then query = query.Where(Function(o) o.MAI_ITEMTYPE_ID = ItemTypeId)
        If Not String.IsNullOrEmpty(Ean13) Then query = query.Where(Function(o) o.MAI_EAN13 = Ean13)
        ' Price 0 means no price filter, so a zero price cannot be used to select items.
        If Price <> 0 Then query = query.Where(Function(o) o.MAI_PRICE = Price)
        ' An empty flag falls back to "N". Passing "Y", for example, keeps only deleted items.
        Dim DeletedFlag As String = If(String.IsNullOrEmpty(Deleted), "N", Deleted)
        query = query.Where(Function(o) o.MAI_DELETED = DeletedFlag)
        If Not String.IsNullOrEmpty(Sku2) Then query = query.Where(Function(o) o.MAI_SKU2.Contains(Sku2))
        Return query
    End Function

    ''' <summary>
    ''' A page of items in SKU order; Skip and Take 0 return them all.
    ''' </summary>
    Public Function GetByFilter(ByVal OwnerId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal Sku As String, ByVal Description As String, ByVal ItemTypeId As Long, ByVal Ean13 As String, ByVal Price As Decimal, ByVal Sku2 As String) As List(Of VMT_ITEMS_VO1)
        Try
            ' ThenBy on MAI_ID gives rows with equal SKUs a fixed order, so pages neither repeat
            ' nor skip rows from one call to the next.
            Dim query = Filter(OwnerId, Sku, Description, ItemTypeId, Ean13, Price, Nothing, Sku2).OrderBy(Function(o) o.MAI_SKU).ThenBy(Function(o) o.MAI_ID)
            If Take = 0 AndAlso Skip = 0 Then
                Return query.ToList()
            Else
                Return query.Skip(Skip).Take(Take).ToList()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetCountByFilter(ByVal OwnerId As Long, ByVal Sku As String, ByVal Description As String, ByVal ItemTypeId As Long, ByVal Ean13 As String, ByVal Price As Decimal, ByVal Deleted As String, ByVal Sku2 As String) As Long
        Try
            ' This count matches GetByFilter only when Deleted is Nothing, "" or "N".
            Return Filter(OwnerId, Sku, Description, ItemTypeId, Ean13, Price, Deleted, Sku2).Count()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
