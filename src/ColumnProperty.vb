''' <summary>
''' Holds metadata for one column: an index and description, an expression, a mapping name, a label
''' and a .NET type. Each constructor fills only its own pair of fields, and the rest stay at
''' defaults (0 or Nothing) until set through the properties. Update copies index, description and
''' expression from another instance.
''' </summary>
Public Class ColumnProperty
    Private _Index As Integer
    Private _Descripcion As String
    Private _Expresion As String
    Private _ColumnMapping As String
    Private _ColumnLabel As String
    Private _DataType As System.Type

    ''' <summary>
    ''' ColumnLabel, DataType, ColumnMapping and Expresion stay Nothing after this constructor.
    ''' </summary>
    Public Sub New(Index As Integer, Descripcion As String)
        _Index = Index
        _Descripcion = Descripcion
    End Sub

    ''' <summary>
    ''' Index stays 0 and Descripcion stays Nothing here, so code that reads Index must set it
    ''' afterwards.
    ''' </summary>
    Public Sub New(ColumnLabel As String, DataType As System.Type)
        _ColumnLabel = ColumnLabel
        _DataType = DataType
    End Sub

    ''' <summary>
    ''' Passing Nothing leaves this object unchanged; ColumnMapping, ColumnLabel and DataType are
    ''' never copied and keep their current values.
    ''' </summary>
    Public Sub Update(o As ColumnProperty)
        If Not (o Is Nothing) Then
        _Index = o.Index
        _Descripcion = o.Descripcion
        _Expresion = o.Expresion
        End If
    End Sub

    Public Property Index As Integer
        Get
            Return _Index
        End Get
        Set(ByVal value As Integer)
            _Index = value
        End Set
    End Property

    Public Property Descripcion As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property


    Public Property ColumnMapping As String
        Get
            Return _ColumnMapping
        End Get
        Set(ByVal value As String)
            _ColumnMapping = value
        End Set
    End Property

    Public Property ColumnLabel As String
        Get
            Return _ColumnLabel
        End Get
        Set(ByVal value As String)
            _ColumnLabel = value
        End Set
    End Property

    Public Property Expresion As String
        Get
            Return _Expresion
        End Get
        Set(ByVal value As String)
            _Expresion = value
        End Set
    End Property

    Public Property DataType As System.Type
        Get
            Return _DataType
        End Get
        Set(ByVal value As System.Type)
            _DataType = value
        End Set
    End Property
End Class
