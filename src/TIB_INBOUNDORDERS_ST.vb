''' <summary>
''' An inbound-order state: its code (IBO_STATE) and description.
''' </summary>
Public Class TIB_INBOUNDORDERS_ST
    Public Property IOS_CODE As String
    Public Property IOS_DESCRIPTION As String
End Class
