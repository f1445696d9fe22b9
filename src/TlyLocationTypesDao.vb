''' <summary>
''' Builds a drop-down list of undeleted location types sorted by description, optionally narrowed
''' by code and state. The placeholder entry is always first.
''' </summary>
Public Class TlyLocationTypesDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Location types after the placeholder. Code keeps that type only and State the types in that
    ''' state; Nothing, "" and the placeholder's code "0" leave them out.
    ''' </summary>
    Public Function GetCList(ByVal Code As String, ByVal State As String) As List(Of TLY_LOCATION_TYPES_VL)
        Try
            Dim query As IQueryable(Of TLY_LOCATION_TYPES) = From o In Context.TLY_LOCATION_TYPES
                                                             Where o.LCT_DELETED = "N"
                                                             Select o
            ' Code matches exactly, so a known code returns the placeholder plus only the rows
            ' with that code.
            If Not String.IsNullOrEmpty(Code) AndAlso Code <> "0" Then query = query.Where(Function(o) o.LCT_CODE = Code)
            If Not String.IsNullOrEmpty(State) Then query = query.Where(Function(o) o.LCT_STATE = State)
            Dim ListToReturn As New List(Of TLY_LOCATION_TYPES_VL)
            ' The placeholder is added before any row, so the list is never empty even when
            ' nothing matches.
            ListToReturn.Add(New TLY_LOCATION_TYPES_VL With {.LCT_DESCRIPTION = Util.DropDownListFirstValue()(0), .LCT_CODE = Util.DropDownListFirstValue()(1)})
            ' Filtering and sorting run in the database; ToList fixes the order before the rows
            ' are copied in after the placeholder.
            For Each o In query.OrderBy(Function(t) t.LCT_DESCRIPTION).ToList()
                ListToReturn.Add(New TLY_LOCATION_TYPES_VL With {.LCT_CODE = o.LCT_CODE, .LCT_DESCRIPTION = o.LCT_DESCRIPTION})
            Next
            Return ListToReturn
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
