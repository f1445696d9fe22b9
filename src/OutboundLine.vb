''' <summary>
''' Stores a single Lpn_Code string that starts empty, so it reads as Nothing only if Nothing is
''' explicitly assigned.
''' </summary>
Public Class OutboundLine
    Private _Lpn_Code As String = String.Empty

    Public Property Lpn_Code() As String
        Get
            Return _Lpn_Code
        End Get
        Set(ByVal Value As String)
            _Lpn_Code = Value
        End Set
    End Property
End Class
