' Stand-in for the ADO.NET classes of Oracle's data provider (Oracle.DataAccess.Client): only the
' members the program and Entity Framework call. Every statement goes to MariaDB (sql_mode=ORACLE)
' through MySqlConnector; the connect descriptor's HOST, PORT, SERVICE_NAME/SID, User Id and
' Password pick the server, database and account.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports MySqlConnector

Namespace Oracle.DataAccess.Client

    ''' <summary>The types Util.SetParameter takes for the values it sends (Long, Integer, Decimal, String).</summary>
    Public Enum OracleDbType
        ''' <summary>
        ''' Only these four members exist here, while the provider's OracleDbType has many more.
        ''' </summary>
        Int32
        Int64
        [Decimal]
        Varchar2
    End Enum

    Public NotInheritable Class OracleClientFactory
        Inherits DbProviderFactory

        Public Shared ReadOnly Instance As New OracleClientFactory()

        Public Overrides Function CreateConnection() As DbConnection
            Return New OracleConnection()
        End Function

        Public Overrides Function CreateCommand() As DbCommand
            Return New OracleCommand()
        End Function
    End Class

    Public NotInheritable Class OracleConnection
        Inherits DbConnection

        Friend ReadOnly Inner As New MySqlConnection()
        Private _connectionString As String = ""

        Public Sub New()
            AddHandler Inner.StateChange, Sub(sender, e) OnStateChange(e)
        End Sub

        ''' <summary>Reads the Oracle connect descriptor: Data Source=(DESCRIPTION=...(HOST=h)(PORT=p)...(SERVICE_NAME=s) or (SID=s));User Id=u;Password=pw.</summary>
        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = If(value, "")
                Dim b As New MySqlConnectionStringBuilder()
                b.Server = Part("\(\s*HOST\s*=\s*([^)]*)\)", "127.0.0.1")
                b.Port = CUInt(Part("\(\s*PORT\s*=\s*([^)]*)\)", "1521"))
                b.Database = Part("\(\s*SERVICE_NAME\s*=\s*([^)]*)\)", Part("\(\s*SID\s*=\s*([^)]*)\)", ""))
                b.UserID = Part("User\s*Id\s*=\s*([^;]*)", "")
                b.Password = Part("Password\s*=\s*([^;]*)", "")
                b.IgnoreCommandTransaction = True
                b.AllowUserVariables = True
                b.ConvertZeroDateTime = True
                Inner.ConnectionString = b.ConnectionString
            End Set
        End Property

        Private Function Part(pattern As String, fallback As String) As String
            Dim m = Regex.Match(_connectionString, pattern, RegexOptions.IgnoreCase)
            If m.Success AndAlso m.Groups(1).Value.Trim() <> "" Then Return m.Groups(1).Value.Trim()
            Return fallback
        End Function

        Public Overrides ReadOnly Property Database As String
            Get
                Return Inner.Database
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Inner.DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return Inner.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Protected Overrides ReadOnly Property DbProviderFactory As DbProviderFactory
            Get
                Return OracleClientFactory.Instance
            End Get
        End Property

        Public Overrides Sub Open()
            Inner.Open()
            Using c As New MySqlCommand("SET SESSION sql_mode='ORACLE'", Inner)
                c.ExecuteNonQuery()
            End Using
        End Sub

        Public Overrides Sub Close()
            Inner.Close()
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Inner.ChangeDatabase(databaseName)
        End Sub

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Return New OracleTransaction(Me, Inner.BeginTransaction(isolationLevel))
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OracleCommand() With {.Connection = Me}
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Inner.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class OracleTransaction
        Inherits DbTransaction

        Private ReadOnly _connection As OracleConnection
        Friend ReadOnly Inner As MySqlTransaction

        Friend Sub New(connection As OracleConnection, inner As MySqlTransaction)
            _connection = connection
            Me.Inner = inner
        End Sub

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return Inner.IsolationLevel
            End Get
        End Property

        Public Overrides Sub Commit()
            Inner.Commit()
        End Sub

        Public Overrides Sub Rollback()
            Inner.Rollback()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Inner.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class OracleCommand
        Inherits DbCommand
        Implements ICloneable

        Private ReadOnly _parameters As New OracleParameterCollection()

        Public Overrides Property CommandText As String = ""
        ''' <summary>
        ''' This stub starts every command with a 30-second timeout, while the provider's
        ''' OracleCommand starts at 0, which means no limit.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource
        Public Shadows Property Connection As OracleConnection
        Public Shadows Property Transaction As OracleTransaction

        Public Shadows ReadOnly Property Parameters As OracleParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return Connection
            End Get
            Set(value As DbConnection)
                Connection = DirectCast(value, OracleConnection)
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return Transaction
            End Get
            Set(value As DbTransaction)
                Transaction = DirectCast(value, OracleTransaction)
            End Set
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OracleParameter()
        End Function

        ''' <summary>
        ''' This stub's Cancel does nothing, so a running statement is never stopped, while the
        ''' provider's Cancel tries to stop the command running on the connection.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Public Function Clone() As Object Implements ICloneable.Clone
            Dim c As New OracleCommand() With {.CommandText = CommandText, .CommandTimeout = CommandTimeout, .CommandType = CommandType, .Connection = Connection, .Transaction = Transaction}
            For Each p As OracleParameter In _parameters
                c.Parameters.Add(p.Clone())
            Next
            Return c
        End Function

        ''' <summary>Builds MySqlConnector's command with a copy of each parameter.</summary>
        Private Function ToMySql() As MySqlCommand
            If Connection Is Nothing Then Throw New InvalidOperationException("OracleCommand has no connection.")
            Dim c As New MySqlCommand(CommandText, Connection.Inner)
            c.CommandType = CommandType
            c.CommandTimeout = CommandTimeout
            If Transaction IsNot Nothing Then c.Transaction = Transaction.Inner
            For Each p As OracleParameter In _parameters
                c.Parameters.Add(p.ToMySql())
            Next
            Return c
        End Function

        Private Sub CopyBack(c As MySqlCommand)
            For i = 0 To _parameters.Count - 1
                Dim p = DirectCast(_parameters(i), OracleParameter)
                If p.Direction <> ParameterDirection.Input Then p.Value = c.Parameters(i).Value
            Next
        End Sub

        Public Overrides Function ExecuteNonQuery() As Integer
            Using c = ToMySql()
                Dim n = c.ExecuteNonQuery()
                CopyBack(c)
                Return n
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using c = ToMySql()
                Dim v = c.ExecuteScalar()
                CopyBack(c)
                Return v
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Using c = ToMySql()
                Dim r As New OracleDataReader(c.ExecuteReader(behavior And Not CommandBehavior.CloseConnection))
                CopyBack(c)
                ' With CloseConnection, this stub closes the connection as soon as all rows are
                ' read, before the caller uses the reader. The provider's reader closes the
                ' connection only when the reader itself is closed.
                If (behavior And CommandBehavior.CloseConnection) <> 0 Then Connection.Close()
                Return r
            End Using
        End Function
    End Class

    Public NotInheritable Class OracleParameter
        Inherits DbParameter

        Private _oracleDbType As OracleDbType = OracleDbType.Varchar2
        Private _dbType As DbType = DbType.String
        Private _typeSet As Boolean

        Public Property OracleDbType As OracleDbType
            Get
                Return _oracleDbType
            End Get
            Set(value As OracleDbType)
                _oracleDbType = value
                _typeSet = True
                Select Case value
                    Case OracleDbType.Int32 : _dbType = DbType.Int32
                    Case OracleDbType.Int64 : _dbType = DbType.Int64
                    Case OracleDbType.Decimal : _dbType = DbType.Decimal
                    Case Else : _dbType = DbType.String
                End Select
            End Set
        End Property

        Public Overrides Property DbType As DbType
            Get
                Return _dbType
            End Get
            Set(value As DbType)
                ' This stub leaves OracleDbType as it was when DbType is set, while the provider's
                ' parameter changes OracleDbType to match the new DbType.
                _dbType = value
                _typeSet = True
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            _dbType = DbType.String
            _typeSet = False
        End Sub

        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Friend Function Clone() As OracleParameter
            Return DirectCast(MemberwiseClone(), OracleParameter)
        End Function

        ''' <summary>MySqlConnector's parameter; an empty string goes as NULL, as Oracle stores and compares it.</summary>
        Friend Function ToMySql() As MySqlParameter
            Dim v = If(TypeOf Value Is String AndAlso CStr(Value) = "", DBNull.Value, If(Value, DBNull.Value))
            Dim p As New MySqlParameter() With {.ParameterName = ParameterName.TrimStart(":"c, "@"c), .Direction = Direction, .Value = v}
            If _typeSet Then p.DbType = _dbType
            If Size > 0 Then p.Size = Size
            Return p
        End Function
    End Class

    Public NotInheritable Class OracleParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _items As New List(Of OracleParameter)

        Public Overloads Function Add(p As OracleParameter) As OracleParameter
            _items.Add(p)
            Return p
        End Function

        Public Overrides Function Add(value As Object) As Integer
            _items.Add(DirectCast(value, OracleParameter))
            Return _items.Count - 1
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each v In values
                Add(v)
            Next
        End Sub

        Public Overrides Sub Clear()
            _items.Clear()
        End Sub

        Public Overrides Function Contains(value As Object) As Boolean
            Return _items.Contains(TryCast(value, OracleParameter))
        End Function

        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            DirectCast(_items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _items.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return _items(index)
        End Function

        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            Dim i = IndexOf(parameterName)
            If i < 0 Then Throw New IndexOutOfRangeException(parameterName)
            Return _items(i)
        End Function

        Public Overrides Function IndexOf(value As Object) As Integer
            Return _items.IndexOf(TryCast(value, OracleParameter))
        End Function

        Public Overrides Function IndexOf(parameterName As String) As Integer
            Dim n = If(parameterName, "").TrimStart(":"c, "@"c)
            Return _items.FindIndex(Function(p) String.Equals(p.ParameterName.TrimStart(":"c, "@"c), n, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            _items.Insert(index, DirectCast(value, OracleParameter))
        End Sub

        Public Overrides ReadOnly Property IsFixedSize As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsSynchronized As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides Sub Remove(value As Object)
            _items.Remove(DirectCast(value, OracleParameter))
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            _items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(parameterName As String)
            _items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            _items(index) = DirectCast(value, OracleParameter)
        End Sub

        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            _items(IndexOf(parameterName)) = DirectCast(value, OracleParameter)
        End Sub

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _items
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A reader over the rows MySqlConnector returned, read in full before the command returns:
    ''' Oracle lets a connection run commands while a reader is open (the program leaves readers
    ''' open), MySqlConnector does not. The typed getters convert, as Oracle NUMBER columns arrive as Decimal.
    ''' </summary>
    Public NotInheritable Class OracleDataReader
        Inherits DbDataReader

        Private NotInheritable Class ResultSet
            Public Names As String(), Types As Type(), TypeNames As String()
            Public ReadOnly Rows As New List(Of Object())
        End Class

        Private ReadOnly _sets As New List(Of ResultSet)
        Private ReadOnly _recordsAffected As Integer
        Private _set As Integer
        Private _row As Integer = -1
        Private _closed As Boolean

        Friend Sub New(inner As MySqlDataReader)
            Using inner
                Do
                    Dim rs As New ResultSet()
                    Dim n = inner.FieldCount
                    rs.Names = Enumerable.Range(0, n).Select(Function(i) inner.GetName(i)).ToArray()
                    rs.Types = Enumerable.Range(0, n).Select(Function(i) inner.GetFieldType(i)).ToArray()
                    rs.TypeNames = Enumerable.Range(0, n).Select(Function(i) inner.GetDataTypeName(i)).ToArray()
                    While inner.Read()
                        Dim values(n - 1) As Object
                        inner.GetValues(values)
                        rs.Rows.Add(values)
                    End While
                    _sets.Add(rs)
                Loop While inner.NextResult()
                _recordsAffected = inner.RecordsAffected
            End Using
        End Sub

        Private ReadOnly Property Current As ResultSet
            Get
                Return _sets(_set)
            End Get
        End Property

        Public Overrides Sub Close()
            _closed = True
        End Sub

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return Current.Names.Length
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return Current.Rows.Count > 0
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _closed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _recordsAffected
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            _row += 1
            Return _row < Current.Rows.Count
        End Function

        Public Overrides Function NextResult() As Boolean
            If _set + 1 >= _sets.Count Then Return False
            _set += 1
            _row = -1
            Return True
        End Function

        Public Overrides Function GetValue(ordinal As Integer) As Object
            Return Current.Rows(_row)(ordinal)
        End Function

        Public Overrides Function GetValues(values() As Object) As Integer
            Dim n = Math.Min(values.Length, FieldCount)
            Array.Copy(Current.Rows(_row), values, n)
            Return n
        End Function

        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return TypeOf GetValue(ordinal) Is DBNull
        End Function

        Public Overrides Function GetName(ordinal As Integer) As String
            Return Current.Names(ordinal)
        End Function

        Public Overrides Function GetOrdinal(name As String) As Integer
            ' This stub returns -1 when no column has the name, and Item(name) then fails inside
            ' GetValue. The provider's reader throws IndexOutOfRangeException from GetOrdinal
            ' itself.
            Return Array.FindIndex(Current.Names, Function(x) String.Equals(x, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return Current.TypeNames(ordinal)
        End Function

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return Current.Types(ordinal)
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return Convert.ToBoolean(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Dim b = DirectCast(GetValue(ordinal), Byte())
            If buffer Is Nothing Then Return b.Length
            Dim n = CInt(Math.Max(0, Math.Min(length, b.Length - dataOffset)))
            Array.Copy(b, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return Convert.ToChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Dim c = GetString(ordinal).ToCharArray()
            If buffer Is Nothing Then Return c.Length
            Dim n = CInt(Math.Max(0, Math.Min(length, c.Length - dataOffset)))
            Array.Copy(c, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetDateTime(ordinal As Integer) As DateTime
            Return Convert.ToDateTime(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return DirectCast(GetValue(ordinal), Guid)
        End Function

        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return Convert.ToInt32(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ordinal As Integer) As String
            Return Convert.ToString(GetValue(ordinal))
        End Function
    End Class

End Namespace
