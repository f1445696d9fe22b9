''' <summary>
''' Holds the quantities and status for one picking line: an ordered quantity, then validated and
''' collected quantities, each with a "_pck" variant and a matching "processqty" counterpart. All
''' members are plain get/set pairs over private fields, with no checks, arithmetic or links between
''' them. Any value a caller assigns, including a negative one, is stored as given.
''' </summary>
Public Class ProcessPickingLine
    ''' <summary>
    ''' Decimal fields start at 0, so a quantity that is never assigned reads as zero rather than
    ''' failing.
    ''' </summary>
    Private _qty_order As Decimal = 0

    Private _qty_validated As Decimal = 0
    Private _processqty_validated As Decimal = 0

    Private _qty_validaded_pck As Decimal = 0
    Private _processqty_validaded_pck As Decimal = 0
    Private _qty_collected As Decimal = 0

    Private _qty_collected_pck As Decimal = 0
    Private _processqty_collected As Decimal = 0

    Private _processqty_collected_pck As Decimal = 0
    ''' <summary>
    ''' Sku and Complete start as Nothing rather than an empty string, so callers must check for
    ''' Nothing before using them as strings.
    ''' </summary>
    Private _Sku As String = Nothing
    ''' <summary>
    ''' Complete is a free String, not a Boolean, and this class defines or checks no allowed values
    ''' for it.
    ''' </summary>
    Private _Complete As String = Nothing
    ''' <summary>Quantity on line</summary>
    Public Property qty_order() As Decimal
        Get
            Return _qty_order
        End Get
        Set(ByVal Value As Decimal)
            _qty_order = Value
        End Set
    End Property
    ''' <summary>Quantity validated</summary>
    Public Property qty_validated() As Decimal
        Get
            Return _qty_validated
        End Get
        Set(ByVal Value As Decimal)
            _qty_validated = Value
        End Set
    End Property
    ''' <summary>Quantity process at Validated level</summary>
    Public Property processqty_validated() As Decimal
        Get
            Return _processqty_validated
        End Get
        Set(ByVal Value As Decimal)
            _processqty_validated = Value
        End Set
    End Property

    ''' <summary>Quantity validated Torch</summary>
    Public Property qty_validaded_pck() As Decimal
        Get
            Return _qty_validaded_pck
        End Get
        Set(ByVal Value As Decimal)
            _qty_validaded_pck = Value
        End Set
    End Property

    ''' <summary>
    ''' This property and qty_validaded_pck are spelled "validaded", so callers must use that
    ''' spelling to reach them.
    ''' </summary>
    Public Property processqty_validaded_pck() As Decimal
        Get
            Return _processqty_validaded_pck
        End Get
        Set(ByVal value As Decimal)
            _processqty_validaded_pck = value
        End Set
    End Property

    Public Property qty_collected() As Decimal
        Get
            Return _qty_collected
        End Get
        Set(ByVal Value As Decimal)
            _qty_collected = Value
        End Set
    End Property
    'Torch

    Public Property qty_collected_pck() As Decimal
        Get
            Return _qty_collected_pck
        End Get
        Set(ByVal Value As Decimal)
            _qty_collected_pck = Value
        End Set
    End Property

    ''' <summary>
    ''' No relation to qty_collected is kept: setting qty_collected to 5 leaves processqty_collected
    ''' at 0 until it is assigned separately.
    ''' </summary>
    Public Property processqty_collected() As Decimal
        Get
            Return _processqty_collected
        End Get
        Set(ByVal Value As Decimal)
            _processqty_collected = Value
        End Set
    End Property

    Public Property processqty_collected_pck() As Decimal
        Get
            Return _processqty_collected_pck
        End Get
        Set(ByVal value As Decimal)
            ' This setter stores the value unchanged, like every other setter here.
            _processqty_collected_pck = value
        End Set
    End Property

    Public Property Sku() As String
        Get
            Return _Sku
        End Get
        Set(ByVal value As String)
            _Sku = value
        End Set
    End Property

    Public Property Complete() As String
        Get
            Return _Complete
        End Get
        Set(ByVal value As String)
            _Complete = value
        End Set
    End Property
End Class
