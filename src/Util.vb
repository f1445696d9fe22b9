' Shared helpers for an application that talks to an Oracle database through an Entity Framework
' context and through Oracle data-access commands, and that shows data in Windows Forms grids. It
' checks stored-procedure result messages, reads sequence values and the server date, and reduces
' exception chains to the Oracle error text. It parses dates with a Colombian Spanish culture by
' default, styles grid columns, and reads strings from a ResX resource set. It also sorts a
' queryable by a property named at run time and adds typed Oracle parameters that turn empty
' inputs into database nulls.
Imports System.Linq.Expressions
Imports System.Reflection
Imports Oracle.DataAccess.Client
Imports System.Globalization
Imports System.Resources
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Text.RegularExpressions
Public Class Util

    Public Const EXIT_SUCCESS As String = "EXIT_SUCCESS"

    ''' <summary>
    ''' A procedure's message other than EXIT_SUCCESS is its error and is thrown.
    ''' </summary>
    Public Shared Sub CheckMessage(ByVal p_MSG As System.Data.Entity.Core.Objects.ObjectParameter)
        ' Any value other than EXIT_SUCCESS, including a null message, becomes the text of the
        ' thrown exception.
        If Convert.ToString(p_MSG.Value) <> Util.EXIT_SUCCESS Then Throw New Exception(Convert.ToString(p_MSG.Value))
    End Sub

    Public Shared Function GetSequence(Name As String, ByRef Context As ContextInbound) As Long
        ' Sequence names cannot be bind parameters, so the name is spliced into the SQL text; the
        ' pattern limits it to an identifier with optional schema dots before that happens.
        If Not Regex.IsMatch(If(Name, ""), "^[A-Za-z_][A-Za-z0-9_$#.]*$") Then
            Throw New ArgumentException("Invalid sequence name.", "Name")
        End If
        Dim Sql As String = String.Format("SELECT {0}.NEXTVAL FROM DUAL", Name)

        ' NEXTVAL on DUAL yields exactly one row, so the first MoveNext is enough to read the
        ' value.
        Using Enu As IEnumerator(Of Long) = Context.Database.SqlQuery(Of Long)(Sql).GetEnumerator()
            Enu.MoveNext()
            Return Enu.Current
        End Using
    End Function

    Public Shared Function GetCurrentDate(ByRef Context As ContextInbound) As Date
        Dim Sql As String = "SELECT CURRENT_DATE FROM DUAL"
        ' CURRENT_DATE is evaluated in the database session, so the result follows the server's
        ' session time zone rather than the client clock.
        Using Enu As IEnumerator(Of Date) = Context.Database.SqlQuery(Of Date)(Sql).GetEnumerator()
            Enu.MoveNext()
            Return Enu.Current
        End Using
    End Function

    Public Enum TaskTypes
        CI
        IB
        OB
        PA
        PC
        PK
        PW
        PZ
        RL
        RP
        TR
        WI
    End Enum

    Public Shared Function TxtOnlyNumber(KeyChar As Char, Optional DecimalChar As String = Nothing) As Boolean
        ' Returns False for digits, control keys such as backspace, and the given decimal
        ' character, and returns True for every other character.
        If Char.IsDigit(KeyChar) Then Return False
        If Char.IsControl(KeyChar) Then Return False
        If DecimalChar IsNot Nothing And DecimalChar = KeyChar Then Return False

        Return True
    End Function

    Private Shared Function GetFormatException(Message As String) As String
        ' Each "ORA-" marker becomes a split point. For "Failed ORA-20001: bad ORA-06512: at x"
        ' the pieces are "Failed ", "20001: bad " and "06512: at x", and the result is "ORA-20001:
        ' bad ", the first Oracle error only.
        Dim MessageError As String = Message.Replace("ORA-", "|")
        Dim Messages() As String = MessageError.Split("|")

        Select Case Messages.Length
            Case 0
                Return Nothing
            Case 1
                ' With no Oracle marker the message is returned unchanged.
                Return Messages(0)
            Case Else
                Return "ORA-" & Messages(1)
        End Select
    End Function

    Public Shared Function GetInnerExceptionMessage(ex As System.Exception) As String
        ' Recurses down InnerException until it reaches the innermost exception, so only the
        ' deepest message is formatted.
        If ex.InnerException Is Nothing Then
            Return GetFormatException(ex.Message)
        End If

        If ex.InnerException IsNot Nothing Then
            Return GetInnerExceptionMessage(ex.InnerException)
        End If

        Return GetFormatException(ex.InnerException.Message)
    End Function

    Public Enum ActionForm
        CREAR
        EDITAR
    End Enum

    Public Shared Function CTypeDate(ByVal o As Object, Optional ByVal culture As CultureInfo = Nothing) As Date
        Try
            ' In a Date function, Nothing is Date.MinValue, so null input and unparsable text both
            ' return the minimum date.
            If o Is Nothing Then Return Nothing
            ' The es-CO culture reads the day before the month, so "05/03" style text is taken as
            ' the fifth day of the third month.
            If culture Is Nothing Then culture = New CultureInfo("es-CO", True)
            Return DateTime.Parse(o, culture)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Shared Sub ApplyCustomStyleDColumn(ByRef Dgv As DataGridView, ColumnName As String, Header As String, Width As Integer, Index As Integer, Optional IsReadOnly As Boolean = True,
                                              Optional Color As Color = Nothing)
        Try
            ' Every setting goes through the column name, so a name that is not in the grid throws
            ' at this step, the exception is swallowed, and the remaining settings are skipped.
            Dgv.Columns(ColumnName).Visible = True
            Dgv.Columns(ColumnName).HeaderText = Header
            Dgv.Columns(ColumnName).Width = Width
            Dgv.Columns(ColumnName).DisplayIndex = Index
            Dgv.Columns(ColumnName).ReadOnly = IsReadOnly
            ' The default Color parameter is Color.Empty, which leaves the cell back color unset
            ' so it inherits from the grid.
            Dgv.Columns(ColumnName).DefaultCellStyle.BackColor = Color
        Catch ex As Exception
        End Try
    End Sub

    Public Shared Sub ApplyCustomStyleComboBoxColumn(ByRef Dgv As DataGridView, ByVal Ds As Object, ByVal Name As String, ByVal DataPropertyName As String, ByVal Header As String, DisplayMember As String, ByVal ValueMember As String, Width As Integer, Index As Integer, Optional IsReadOnly As Boolean = True)
        ' Styling again after a new data source replaces the column instead of adding a second one.
        If Dgv.Columns.Contains(Name) Then Dgv.Columns.Remove(Name)
        Dim ColumnCommand As New DataGridViewComboBoxColumn
        ' Ds is late bound, so it must expose a ToArray method; the array fixes the list items
        ' when the column is built.
        ColumnCommand.DataSource = Ds.ToArray()
        ColumnCommand.DisplayMember = DisplayMember
        ColumnCommand.ValueMember = ValueMember
        ColumnCommand.DataPropertyName = DataPropertyName
        ColumnCommand.Name = Name
        ColumnCommand.HeaderText = Header
        ColumnCommand.Width = Width
        ColumnCommand.DisplayIndex = Index
        If IsReadOnly Then
            ColumnCommand.ReadOnly = True
            ' Hiding the drop-down button makes a read-only combo column look like a plain text
            ' column.
            ColumnCommand.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
        End If
        Dgv.Columns.Add(ColumnCommand)

    End Sub

    Public Shared Function CTypeDateString(ByVal o As Object, Optional ByVal culture As CultureInfo = Nothing) As Object
        Try
            If o Is Nothing Then Return Nothing
            ' The blank text "/  /" is treated like null. Because this returns Object, empty or
            ' bad input gives Nothing instead of a minimum date.
            If o.ToString().Trim() = "/  /" Then Return Nothing
            If culture Is Nothing Then culture = New CultureInfo("es-CO", True)
            Return DateTime.Parse(o, culture)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Shared Function GetResxMessage(ByVal Key As String) As String

        ' The resource set is opened and disposed on each call. GetString returns Nothing for a
        ' key that is not present.
        Using resSet As New ResXResourceSet(My.Resources.langFile)
            Return resSet.GetString(Key)
        End Using

    End Function

    Public Shared Function DropDownListFirstValue() As String()
        Dim Strs(2) As String
        Using resSet As New ResXResourceSet(My.Resources.langFile)
            ' Only the first two slots are filled: the display text at index 0 and the id at index
            ' 1.
            Strs(0) = resSet.GetString("DdlFirstValueName")
            Strs(1) = resSet.GetString("DdlFirstValueId")
        End Using

        Return Strs
    End Function

    Public Shared Function OrderBy(Of T)(source As IQueryable(Of T), sortExpression As String) As IQueryable(Of T)
        If source Is Nothing Then Throw New ArgumentNullException("source", "source is null.")
        If String.IsNullOrEmpty(sortExpression) Then Throw New ArgumentException("sortExpression is null or empty.", "sortExpression")

        ' The expression is "Property [direction]". "Name desc" and "Name DESC" sort descending
        ' because they contain "esc". "Name asc" or just "Name" sorts ascending.
        Dim parts As String() = sortExpression.Split(" "c)
        Dim isDescending As Boolean = False
        Dim propertyName As String = ""
        Dim tType As Type = GetType(T)

        ' A leading space makes the first part empty, and the source is then returned unsorted.
        If parts.Length > 0 AndAlso parts(0) <> "" Then
            propertyName = parts(0)
            If parts.Length > 1 Then
                isDescending = parts(1).ToLower().Contains("esc")
            End If

            Dim prop As PropertyInfo = tType.GetProperty(propertyName)

            If prop Is Nothing Then
                Throw New ArgumentException(String.Format("No property '{0}' on type '{1}'", propertyName, tType.Name))
            End If

            ' The delegate type uses the property's real type, so Queryable.OrderBy can be bound
            ' to that key type instead of Object.
            Dim funcType = GetType(Func(Of ,)).MakeGenericType(tType, prop.PropertyType)

            ' Selects a generic two-argument Expression.Lambda overload; the body and parameter
            ' array passed below fit it.
            Dim lambdaBuilder = GetType(Expression).GetMethods().First(Function(x) x.Name = "Lambda" AndAlso x.ContainsGenericParameters AndAlso x.GetParameters().Length = 2).MakeGenericMethod(funcType)

            Dim parameter = Expression.Parameter(tType)
            Dim propExpress = Expression.[Property](parameter, prop)
            Dim sortLambda = lambdaBuilder.Invoke(Nothing, New Object() {propExpress, New ParameterExpression() {parameter}})

            ' The two-parameter overload is the one without a comparer, bound to both the element
            ' type and the key type.
            Dim sorter = GetType(Queryable).GetMethods().FirstOrDefault(Function(x) x.Name = If(isDescending, "OrderByDescending", "OrderBy") AndAlso x.GetParameters().Length = 2).MakeGenericMethod(tType, prop.PropertyType)

            Return DirectCast(sorter.Invoke(Nothing, New Object() {source, sortLambda}), IQueryable(Of T))
        End If
        Return source
    End Function

    Public Shared Function ValidarFecha(Dia As Integer, Mes As Integer, Anio As Integer) As Boolean
        Try
            ' DaysInMonth throws for a month outside 1 to 12 or a year outside 1 to 9999, and the
            ' Catch turns that into False. For Dia 31 and Mes 4 the month has 30 days, so the
            ' result is False.
            Dim DiasEnMes As Integer = Date.DaysInMonth(Anio, Mes)
            If Dia >= 1 AndAlso Dia <= DiasEnMes Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Shared Sub SetParameter(ByVal Comando As OracleCommand,
                                   ByVal ParameterName As String,
                                   ByVal ParameterDirection As ParameterDirection,
                                   ByVal OracleDbType As OracleDbType,
                                   Optional Value As Object = Nothing,
                                   Optional ByVal PermiteCero As Boolean = False)
        Dim Parameter As OracleParameter
        Try
            Parameter = New OracleParameter
            Parameter = New OracleParameter
            Parameter.OracleDbType = OracleDbType
            Parameter.Direction = ParameterDirection
            Parameter.ParameterName = ParameterName
            ' The parameter starts as a database null. Only the branches below replace it, so
            ' values of types not listed here are sent as null.
            Parameter.Value = DBNull.Value
            If Value IsNot Nothing Then
                If Value.GetType() Is GetType(Long) Then
                    If PermiteCero Then
                        Parameter.Value = Value
                    Else
                        ' Unless PermiteCero is set, a zero Long, Integer or Decimal is sent as
                        ' null, so zero ids act as "no value".
                        If Value <> 0 Then Parameter.Value = Value
                    End If
                End If
                If Value.GetType() Is GetType(Integer) Then
                    If PermiteCero Then
                        Parameter.Value = Value
                    Else
                        If Value <> 0 Then Parameter.Value = Value
                    End If
                End If
                If Value.GetType() Is GetType(Decimal) Then
                    If PermiteCero Then
                        Parameter.Value = Value
                    Else
                        If Value <> 0 Then Parameter.Value = Value
                    End If
                End If
                If Value.GetType() Is GetType(String) Then
                    ' An empty string is sent as null as well.
                    If Not String.IsNullOrEmpty(Value) Then Parameter.Value = Value
                End If
                ' Dates, doubles and booleans are always passed through, including a zero double
                ' and False.
                If TypeOf Value Is Date OrElse TypeOf Value Is Double OrElse TypeOf Value Is Boolean Then
                    Parameter.Value = Value
                End If
            End If
            Comando.Parameters.Add(Parameter)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

End Class
