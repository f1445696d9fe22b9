' Part of the stand-in for Oracle's Entity Framework provider: turns the query, insert and update
' command trees of the program's LINQ and SaveChanges into SQL that MariaDB runs in sql_mode=ORACLE.
' Constants become parameters.
Imports System.Data.Entity.Core.Common.CommandTrees
Imports System.Data.Entity.Core.Metadata.Edm
Imports System.Text

Namespace Oracle.DataAccess.Client

    Friend NotInheritable Class OracleSqlGenerator

        ''' <summary>A row value: named members, each a SQL text (String) or a nested Rec.</summary>
        Private NotInheritable Class Rec
            Public ReadOnly Names As New List(Of String)
            Public ReadOnly Items As New Dictionary(Of String, Object)
            Public Sub Add(name As String, value As Object)
                Names.Add(name)
                Items(name) = value
            End Sub
        End Class

        ''' <summary>One SELECT under construction; Row describes its output over the FROM aliases.</summary>
        Private NotInheritable Class Sel
            Public From As String
            Public IsJoin As Boolean
            Public ReadOnly Where As New List(Of String)
            Public GroupBy As String
            Public OrderBy As String
            Public Distinct As Boolean
            Public Limit As String
            Public Offset As String
            Public Row As Object
            Public ReadOnly Property IsPlain As Boolean
                Get
                    Return Where.Count = 0 AndAlso GroupBy Is Nothing AndAlso OrderBy Is Nothing AndAlso Not Distinct AndAlso Limit Is Nothing AndAlso Offset Is Nothing AndAlso From IsNot Nothing
                End Get
            End Property
        End Class

        Public ReadOnly Constants As New List(Of Tuple(Of String, Object, TypeUsage))
        Private ReadOnly Scope As New Dictionary(Of String, Object)
        Private AliasCount As Integer

        Public Function Generate(tree As DbCommandTree) As String
            If TypeOf tree Is DbQueryCommandTree Then
                Return Emit(Rel(DirectCast(tree, DbQueryCommandTree).Query), Nothing)
            ElseIf TypeOf tree Is DbInsertCommandTree Then
                Dim t = DirectCast(tree, DbInsertCommandTree)
                ' An insert that asks for store-generated values, as for identity or computed
                ' columns, throws in this stub. The real provider reads such values back after the
                ' insert.
                If t.Returning IsNot Nothing Then Throw New NotSupportedException("Store-generated values are not supported.")
                Dim cols = t.SetClauses.Cast(Of DbSetClause)().Select(Function(c) Quote(DirectCast(c.Property, DbPropertyExpression).Property.Name))
                Dim vals = t.SetClauses.Cast(Of DbSetClause)().Select(Function(c) Scalar(c.Value))
                Return "INSERT INTO " & TableName(t.Target) & " (" & String.Join(", ", cols) & ") VALUES (" & String.Join(", ", vals) & ")"
            ElseIf TypeOf tree Is DbUpdateCommandTree Then
                Dim t = DirectCast(tree, DbUpdateCommandTree)
                ' Update trees that ask for store-generated values throw here too, unlike in the
                ' real provider.
                If t.Returning IsNot Nothing Then Throw New NotSupportedException("Store-generated values are not supported.")
                BindTarget(t.Target)
                Dim sets = t.SetClauses.Cast(Of DbSetClause)().Select(Function(c) Quote(DirectCast(c.Property, DbPropertyExpression).Property.Name) & " = " & Scalar(c.Value)).ToList()
                If sets.Count = 0 Then Throw New NotSupportedException("An update without set clauses is not supported.")
                Return "UPDATE " & TableName(t.Target) & " SET " & String.Join(", ", sets) & " WHERE " & Scalar(t.Predicate)
            End If
            Throw New NotSupportedException(tree.GetType().Name)
        End Function

        Private Sub BindTarget(target As DbExpressionBinding)
            Dim r As New Rec()
            For Each p In DirectCast(target.VariableType.EdmType, EntityType).Properties
                r.Add(p.Name, Quote(p.Name))
            Next
            Scope(target.VariableName) = r
        End Sub

        Private Shared Function TableName(target As DbExpressionBinding) As String
            Dim s = DirectCast(target.Expression, DbScanExpression).Target
            Return Quote(If(String.IsNullOrEmpty(s.Table), s.Name, s.Table))
        End Function

        Private Shared Function Quote(name As String) As String
            Return """" & name.Replace("""", """""") & """"
        End Function

        Private Function NewAlias() As String
            AliasCount += 1
            Return "E" & AliasCount
        End Function

        ' ---- relational expressions ----

        Private Function Rel(e As DbExpression) As Sel
            Select Case e.ExpressionKind
                Case DbExpressionKind.Scan
                    Dim s = DirectCast(e, DbScanExpression).Target
                    Dim a = NewAlias()
                    Dim r As New Rec()
                    For Each m In s.ElementType.Members
                        r.Add(m.Name, a & "." & Quote(m.Name))
                    Next
                    Dim src = If(String.IsNullOrEmpty(s.DefiningQuery), Quote(If(String.IsNullOrEmpty(s.Table), s.Name, s.Table)), "(" & s.DefiningQuery & ")")
                    Return New Sel() With {.From = src & " " & a, .Row = r}
                Case DbExpressionKind.Filter
                    Dim f = DirectCast(e, DbFilterExpression)
                    Dim s = Rel(f.Input.Expression)
                    If s.GroupBy IsNot Nothing OrElse s.Distinct OrElse s.Limit IsNot Nothing OrElse s.Offset IsNot Nothing Then s = Wrap(s)
                    Scope(f.Input.VariableName) = s.Row
                    s.Where.Add(Scalar(f.Predicate))
                    Return s
                Case DbExpressionKind.Project
                    Dim p = DirectCast(e, DbProjectExpression)
                    Dim s = Rel(p.Input.Expression)
                    If s.Distinct Then s = Wrap(s)
                    Scope(p.Input.VariableName) = s.Row
                    s.Row = Val(p.Projection)
                    Return s
                Case DbExpressionKind.Sort
                    Dim o = DirectCast(e, DbSortExpression)
                    Dim s = Rel(o.Input.Expression)
                    If s.Distinct OrElse s.Limit IsNot Nothing OrElse s.Offset IsNot Nothing Then s = Wrap(s)
                    Scope(o.Input.VariableName) = s.Row
                    s.OrderBy = SortList(o.SortOrder)
                    Return s
                Case DbExpressionKind.Skip
                    Dim k = DirectCast(e, DbSkipExpression)
                    Dim s = Rel(k.Input.Expression)
                    If s.Distinct OrElse s.Limit IsNot Nothing OrElse s.Offset IsNot Nothing Then s = Wrap(s)
                    Scope(k.Input.VariableName) = s.Row
                    s.OrderBy = SortList(k.SortOrder)
                    s.Offset = Scalar(k.Count)
                    Return s
                Case DbExpressionKind.Limit
                    Dim l = DirectCast(e, DbLimitExpression)
                    Dim s = Rel(l.Argument)
                    If s.Limit IsNot Nothing Then s = Wrap(s)
                    s.Limit = Scalar(l.Limit)
                    Return s
                Case DbExpressionKind.Distinct
                    Dim s = Rel(DirectCast(e, DbDistinctExpression).Argument)
                    If s.Limit IsNot Nothing OrElse s.Offset IsNot Nothing OrElse s.Distinct Then s = Wrap(s)
                    s.Distinct = True
                    s.OrderBy = Nothing
                    Return s
                Case DbExpressionKind.GroupBy
                    Return GroupBy(DirectCast(e, DbGroupByExpression))
                Case DbExpressionKind.InnerJoin, DbExpressionKind.LeftOuterJoin
                    Dim j = DirectCast(e, DbJoinExpression)
                    Dim l = FromItem(j.Left.Expression, False), r = FromItem(j.Right.Expression, True)
                    Scope(j.Left.VariableName) = l.Row
                    Scope(j.Right.VariableName) = r.Row
                    Dim row As New Rec()
                    row.Add(j.Left.VariableName, l.Row)
                    row.Add(j.Right.VariableName, r.Row)
                    Return New Sel() With {.From = l.From & If(e.ExpressionKind = DbExpressionKind.InnerJoin, " INNER JOIN ", " LEFT OUTER JOIN ") & r.From & " ON " & Scalar(j.JoinCondition), .IsJoin = True, .Row = row}
                Case DbExpressionKind.NewInstance
                    ' A collection constructor, such as the single-row table EF puts under scalar queries.
                    Dim n = DirectCast(e, DbNewInstanceExpression)
                    Dim shape As Object = Nothing
                    Dim parts = n.Arguments.Select(Function(x) Emit(New Sel() With {.Row = Val(x)}, shape)).ToList()
                    If parts.Count = 0 Then Throw New NotSupportedException("Empty collection constructor.")
                    Return Derived("(" & String.Join(" UNION ALL ", parts) & ")", shape)
            End Select
            Throw New NotSupportedException("Expression kind " & e.ExpressionKind.ToString() & " is not supported.")
        End Function

        Private Function GroupBy(g As DbGroupByExpression) As Sel
            Dim s = Rel(g.Input.Expression)
            If s.GroupBy IsNot Nothing OrElse s.Distinct OrElse s.Limit IsNot Nothing OrElse s.Offset IsNot Nothing Then s = Wrap(s)
            s.OrderBy = Nothing
            Scope(g.Input.VariableName) = s.Row
            Scope(g.Input.GroupVariableName) = s.Row
            Dim names = DirectCast(DirectCast(g.ResultType.EdmType, CollectionType).TypeUsage.EdmType, RowType).Properties.Select(Function(p) p.Name).ToList()
            Dim row As New Rec(), keys As New List(Of String)
            For i = 0 To g.Keys.Count - 1
                Dim k = Val(g.Keys(i))
                MapLeaves(k, Function(x)
                                 keys.Add(x)
                                 Return x
                             End Function)
                row.Add(names(i), k)
            Next
            For i = 0 To g.Aggregates.Count - 1
                Dim fa = TryCast(g.Aggregates(i), DbFunctionAggregate)
                If fa Is Nothing Then Throw New NotSupportedException("Group aggregates are not supported.")
                Dim fn = fa.Function.Name.ToUpperInvariant()
                If fn = "BIGCOUNT" Then fn = "COUNT"
                Dim arg As String
                If fn = "COUNT" AndAlso Not fa.Distinct AndAlso fa.Arguments.Count = 1 AndAlso fa.Arguments(0).ExpressionKind = DbExpressionKind.Constant Then
                    arg = "*"
                Else
                    arg = If(fa.Distinct, "DISTINCT ", "") & String.Join(", ", fa.Arguments.Select(Function(x) Scalar(x)))
                End If
                row.Add(names(g.Keys.Count + i), fn & "(" & arg & ")")
            Next
            s.GroupBy = String.Join(", ", keys)
            s.Row = row
            Return s
        End Function

        Private Function FromItem(e As DbExpression, isRight As Boolean) As Sel
            Dim s = Rel(e)
            If s.IsPlain Then
                If s.IsJoin AndAlso isRight Then s.From = "(" & s.From & ")"
                Return s
            End If
            Return Wrap(s)
        End Function

        Private Function SortList(clauses As IList(Of DbSortClause)) As String
            Return String.Join(", ", clauses.Select(Function(c) Scalar(c.Expression) & If(c.Ascending, " ASC", " DESC")))
        End Function

        Private Function Wrap(s As Sel) As Sel
            Dim shape As Object = Nothing
            Return Derived("(" & Emit(s, shape) & ")", shape)
        End Function

        Private Function Derived(sql As String, shape As Object) As Sel
            Dim a = NewAlias()
            Return New Sel() With {.From = sql & " " & a, .Row = MapLeaves(shape, Function(c) a & "." & Quote(c))}
        End Function

        ''' <summary>Renders a SELECT with the row's leaves as columns C1..Cn; shape gets the row with the column names as leaves.</summary>
        Private Function Emit(s As Sel, ByRef shape As Object) As String
            Dim cols As New List(Of String), names As New List(Of String)
            shape = MapLeaves(s.Row, Function(x)
                                         cols.Add(x)
                                         names.Add("C" & cols.Count)
                                         Return names(names.Count - 1)
                                     End Function)
            Return Render(s, cols, names)
        End Function

        Private Shared Function Render(s As Sel, cols As List(Of String), names As List(Of String)) As String
            Dim sb As New StringBuilder("SELECT ")
            If s.Distinct Then sb.Append("DISTINCT ")
            For i = 0 To cols.Count - 1
                If i > 0 Then sb.Append(", ")
                sb.Append(cols(i))
                If names IsNot Nothing Then sb.Append(" AS ").Append(Quote(names(i)))
            Next
            sb.Append(" FROM ").Append(If(s.From, "DUAL"))
            If s.Where.Count > 0 Then sb.Append(" WHERE ").Append(String.Join(" AND ", s.Where))
            If Not String.IsNullOrEmpty(s.GroupBy) Then sb.Append(" GROUP BY ").Append(s.GroupBy)
            If s.OrderBy IsNot Nothing Then sb.Append(" ORDER BY ").Append(s.OrderBy)
            If s.Limit IsNot Nothing Then
                sb.Append(" LIMIT ").Append(s.Limit)
            ElseIf s.Offset IsNot Nothing Then
                ' Skip and Take come out as LIMIT and OFFSET clauses for MariaDB, where the real
                ' provider writes Oracle SQL for them.
                sb.Append(" LIMIT 18446744073709551615")
            End If
            If s.Offset IsNot Nothing Then sb.Append(" OFFSET ").Append(s.Offset)
            Return sb.ToString()
        End Function

        Private Shared Function MapLeaves(v As Object, f As Func(Of String, String)) As Object
            Dim r = TryCast(v, Rec)
            If r Is Nothing Then Return f(DirectCast(v, String))
            Dim n As New Rec()
            For Each name In r.Names
                n.Add(name, MapLeaves(r.Items(name), f))
            Next
            Return n
        End Function

        ' ---- scalar expressions ----

        Private Function Scalar(e As DbExpression) As String
            Dim v = Val(e)
            If TypeOf v Is Rec Then Throw New NotSupportedException("A row is used where a value is expected.")
            Return DirectCast(v, String)
        End Function

        Private Function Val(e As DbExpression) As Object
            Select Case e.ExpressionKind
                Case DbExpressionKind.Constant
                    Dim c = DirectCast(e, DbConstantExpression)
                    If TypeOf c.Value Is Boolean Then Return If(CBool(c.Value), "1", "0")
                    Dim name = "c" & Constants.Count
                    Constants.Add(Tuple.Create(name, c.Value, c.ResultType))
                    ' Constants become bind parameters written with an at sign, and so do
                    ' parameter references on the next lines. The real provider writes Oracle bind
                    ' names with a leading colon.
                    Return "@" & name
                Case DbExpressionKind.Null
                    Return "NULL"
                Case DbExpressionKind.ParameterReference
                    Return "@" & DirectCast(e, DbParameterReferenceExpression).ParameterName
                Case DbExpressionKind.VariableReference
                    Return Scope(DirectCast(e, DbVariableReferenceExpression).VariableName)
                Case DbExpressionKind.Property
                    Dim p = DirectCast(e, DbPropertyExpression)
                    Return DirectCast(Val(p.Instance), Rec).Items(p.Property.Name)
                Case DbExpressionKind.NewInstance
                    Dim n = DirectCast(e, DbNewInstanceExpression)
                    Dim rt = TryCast(n.ResultType.EdmType, RowType)
                    If rt Is Nothing Then Throw New NotSupportedException("Constructor of " & n.ResultType.EdmType.Name & " is not supported.")
                    Dim r As New Rec()
                    For i = 0 To n.Arguments.Count - 1
                        r.Add(rt.Properties(i).Name, Val(n.Arguments(i)))
                    Next
                    Return r
                Case DbExpressionKind.Equals : Return Bin(e, " = ")
                Case DbExpressionKind.NotEquals : Return Bin(e, " <> ")
                Case DbExpressionKind.LessThan : Return Bin(e, " < ")
                Case DbExpressionKind.GreaterThan : Return Bin(e, " > ")
                Case DbExpressionKind.LessThanOrEquals : Return Bin(e, " <= ")
                Case DbExpressionKind.GreaterThanOrEquals : Return Bin(e, " >= ")
                Case DbExpressionKind.And : Return Bin(e, " AND ")
                Case DbExpressionKind.Or : Return Bin(e, " OR ")
                Case DbExpressionKind.Not : Return "(NOT " & Scalar(DirectCast(e, DbNotExpression).Argument) & ")"
                Case DbExpressionKind.IsNull
                    Dim v = Val(DirectCast(e, DbIsNullExpression).Argument)
                    Dim tests As New List(Of String)
                    MapLeaves(v, Function(x)
                                     tests.Add(x & " IS NULL")
                                     Return x
                                 End Function)
                    Return "(" & String.Join(" AND ", tests) & ")"
                Case DbExpressionKind.Case
                    Dim c = DirectCast(e, DbCaseExpression)
                    Dim sb As New StringBuilder("CASE")
                    For i = 0 To c.When.Count - 1
                        sb.Append(" WHEN ").Append(Scalar(c.When(i))).Append(" THEN ").Append(Scalar(c.Then(i)))
                    Next
                    If c.Else IsNot Nothing AndAlso c.Else.ExpressionKind <> DbExpressionKind.Null Then sb.Append(" ELSE ").Append(Scalar(c.Else))
                    Return sb.Append(" END").ToString()
                Case DbExpressionKind.Cast
                    Dim c = DirectCast(e, DbCastExpression)
                    Return "CAST(" & Scalar(c.Argument) & " AS " & CastType(c.ResultType) & ")"
                Case DbExpressionKind.Like
                    Dim l = DirectCast(e, DbLikeExpression)
                    Dim esc = If(l.Escape Is Nothing OrElse l.Escape.ExpressionKind = DbExpressionKind.Null, "", " ESCAPE " & Scalar(l.Escape))
                    Return "(" & Scalar(l.Argument) & " LIKE " & Scalar(l.Pattern) & esc & ")"
                Case DbExpressionKind.In
                    Dim i = DirectCast(e, DbInExpression)
                    If i.List.Count = 0 Then Return "(1 = 0)"
                    Return "(" & Scalar(i.Item) & " IN (" & String.Join(", ", i.List.Select(Function(x) Scalar(x))) & "))"
                Case DbExpressionKind.IsEmpty
                    Return "(NOT EXISTS (" & Emit(SubRel(DirectCast(e, DbIsEmptyExpression).Argument), Nothing) & "))"
                Case DbExpressionKind.Function
                    Return Func(DirectCast(e, DbFunctionExpression))
            End Select
            Throw New NotSupportedException("Expression kind " & e.ExpressionKind.ToString() & " is not supported.")
        End Function

        ''' <summary>A subquery inside an expression: its variables must not replace the enclosing ones of the same name.</summary>
        Private Function SubRel(e As DbExpression) As Sel
            Dim saved As New Dictionary(Of String, Object)(Scope)
            Dim s = Rel(e)
            Scope.Clear()
            For Each kv In saved
                Scope.Add(kv.Key, kv.Value)
            Next
            Return s
        End Function

        Private Function Bin(e As DbExpression, op As String) As String
            Dim b = DirectCast(e, DbBinaryExpression)
            Return "(" & Scalar(b.Left) & op & Scalar(b.Right) & ")"
        End Function

        Private Shared Function Kind(t As TypeUsage) As PrimitiveTypeKind?
            Dim pt = TryCast(t.EdmType, PrimitiveType)
            If pt Is Nothing Then Return Nothing
            Return pt.PrimitiveTypeKind
        End Function

        Private Shared Function CastType(t As TypeUsage) As String
            Select Case Kind(t)
                ' Casts name MariaDB types such as SIGNED, DECIMAL, DATETIME and CHAR rather than
                ' the Oracle types the real provider emits, and any other target type throws.
                Case PrimitiveTypeKind.Int16, PrimitiveTypeKind.Int32, PrimitiveTypeKind.Int64 : Return "SIGNED"
                Case PrimitiveTypeKind.Decimal
                    Dim p As Facet = Nothing, s As Facet = Nothing
                    Dim pr = If(t.Facets.TryGetValue("Precision", False, p) AndAlso p.Value IsNot Nothing AndAlso Not p.IsUnbounded, CInt(p.Value), 38)
                    Dim sc = If(t.Facets.TryGetValue("Scale", False, s) AndAlso s.Value IsNot Nothing AndAlso Not s.IsUnbounded, CInt(s.Value), 10)
                    Return "DECIMAL(" & Math.Min(pr, 65) & ", " & Math.Min(sc, 30) & ")"
                Case PrimitiveTypeKind.DateTime : Return "DATETIME"
                Case PrimitiveTypeKind.String : Return "CHAR"
            End Select
            Throw New NotSupportedException("Cast to " & t.EdmType.Name & " is not supported.")
        End Function

        Private Function Func(f As DbFunctionExpression) As String
            Dim a = f.Arguments.Select(Function(x) Scalar(x)).ToList()
            ' Only ToLower and Concat from the canonical Edm functions are translated and every
            ' other function throws, while the real provider translates the canonical functions in
            ' general.
            If f.Function.NamespaceName = "Edm" AndAlso f.Function.Name = "ToLower" Then Return "LOWER(" & a(0) & ")"
            If f.Function.NamespaceName = "Edm" AndAlso f.Function.Name = "Concat" Then Return "CONCAT(" & a(0) & ", " & a(1) & ")"
            Throw New NotSupportedException("Function " & f.Function.FullName & " is not supported.")
        End Function
    End Class

End Namespace
