Imports System.Runtime.CompilerServices

''' <summary>
''' Lets the DAOs write query.OrderBy(SortExpression) with a "Property [direction]" string, as
''' Util.OrderBy reads it.
''' </summary>
Public Module QueryableExtensions

    <Extension()>
    Public Function OrderBy(Of T)(source As IQueryable(Of T), sortExpression As String) As IQueryable(Of T)
        Return Util.OrderBy(source, sortExpression)
    End Function

End Module
