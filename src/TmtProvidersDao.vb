''' <summary>
''' Reads an owner's non-deleted providers through the caller's ContextInbound, either as
''' id-and-name pairs for a drop-down or as rows of the provider view. The private Filter builds one
''' deferred query that GetByFilter sorts by name, GetByFilter_Mod sorts by a given expression and
''' pages, and GetCountByFilter_Mod counts. Because all three share Filter, a page and its total
''' always rest on the same conditions. No database work happens until ToList, Count or enumeration.
''' </summary>
Public Class TmtProvidersDao
    ''' <summary>
    ''' Supplied by the caller and never created or disposed here; every query in this class runs
    ''' through it.
    ''' </summary>
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    Public Function GetCList(ByVal OwnerId As Long) As List(Of TMT_PROVIDERS_VL)
        Try
            ' Only the id and name are selected; the query runs when the loop below enumerates it.
            Dim oCollection = From o In Context.TMT_PROVIDERS
                              Where o.PRV_OWNER_ID = OwnerId And o.PRV_DELETED = "N"
                              Order By o.PRV_NAME
                              Select o.PRV_ID, o.PRV_NAME
            Dim ListToReturn As New List(Of TMT_PROVIDERS_VL)
            ' The first entry is built from Util.DropDownListFirstValue, its element 0 as name and
            ' element 1 as id. The list is therefore one longer than the provider count, and it
            ' holds just this entry when the owner has no providers.
            ListToReturn.Add(New TMT_PROVIDERS_VL With {.PRV_NAME = Util.DropDownListFirstValue()(0), .PRV_ID = Util.DropDownListFirstValue()(1)})
            For Each o In oCollection
                ListToReturn.Add(New TMT_PROVIDERS_VL With {.PRV_ID = o.PRV_ID, .PRV_NAME = o.PRV_NAME})
            Next
            Return ListToReturn
        Catch ex As Exception
            ' Rethrows the same exception with its stack intact, so the caller sees the original
            ' error.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Empty or Nothing text filters are left out; names, contacts and uids match on a part.
    ''' </summary>
    Private Function Filter(ByVal OwnerId As Long, ByVal Name As String, ByVal Contact As String, ByVal Uid As String, ByVal State As String) As IQueryable(Of VMT_PROVIDERS_VO1)
        Dim query As IQueryable(Of VMT_PROVIDERS_VO1) = From o In Context.VMT_PROVIDERS_VO1
                                                        Where o.PRV_OWNER_ID = OwnerId And o.PRV_DELETED = "N"
                                                        Select o
        ' Each supplied text adds one more Where, so all given filters must hold together; Name
        ' "Nor" keeps both "North Supply" and "Nordic".
        If Not String.IsNullOrEmpty(Name) Then query = query.Where(Function(o) o.PRV_NAME.Contains(Name))
        If Not String.IsNullOrEmpty(Contact) Then query = query.Where(Function(o) o.PRV_CONTACT.Contains(Contact))
        If Not String.IsNullOrEmpty(Uid) Then query = query.Where(Function(o) o.PRV_UID.Contains(Uid))
        ' State must match exactly, unlike the partial matches above.
        If Not String.IsNullOrEmpty(State) Then query = query.Where(Function(o) o.PRV_STATE = State)
        Return query
    End Function

    Public Function GetByFilter(ByVal OwnerId As Long, ByVal Name As String, ByVal Contact As String, ByVal Uid As String, ByVal State As String) As List(Of VMT_PROVIDERS_VO1)
        Try
            Return Filter(OwnerId, Name, Contact, Uid, State).OrderBy(Function(o) o.PRV_NAME).ToList()
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetByFilter_Mod(ByVal OwnerId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByVal Name As String, ByVal Contact As String, ByVal Uid As String, ByVal State As String) As List(Of VMT_PROVIDERS_VO1)
        Try
            Dim query = Filter(OwnerId, Name, Contact, Uid, State)
            ' Sorting comes before paging, since LINQ to Entities needs ordered input for Skip;
            ' the sort string names a view column and falls back to PRV_NAME.
            query = query.OrderBy(If(String.IsNullOrEmpty(SortExpression), "PRV_NAME", SortExpression))
            ' Both 0 returns every row; Skip 20 with Take 10 returns rows 21 to 30 of the sorted
            ' result.
            If Take = 0 AndAlso Skip = 0 Then
                Return query.ToList()
            Else
                Return query.Skip(Skip).Take(Take).ToList()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetCountByFilter_Mod(ByVal OwnerId As Long, ByVal Name As String, ByVal Contact As String, ByVal Uid As String, ByVal State As String) As Long
        Try
            ' Counts the whole filtered set without sorting or paging, giving the total for a
            ' pager.
            Return Filter(OwnerId, Name, Contact, Uid, State).Count()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
