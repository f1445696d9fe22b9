''' <summary>
''' Holds an Lpn_Code string in a read-write property that starts as String.Empty instead of
''' Nothing.
''' </summary>
Public Class InboundLine
    Public Sub New()

    End Sub

    Private _Lpn_Code As String = String.Empty
    Public Property Lpn_Code() As String
        Get
            Return _Lpn_Code
        End Get
        Set(value As String)
            _Lpn_Code = value
        End Set
    End Property
End Class
