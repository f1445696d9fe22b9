''' <summary>
''' Holds one plant record: code, name, contact, address and audit properties, a city reference, and
''' depot, printer and traffic-control collections that the constructor sets to empty HashSets.
''' </summary>
Public Class TMT_PLANTS
    Public Sub New()
        Me.TMT_DEPOTS = New HashSet(Of TMT_DEPOTS)
        Me.TMT_PRINTERS = New HashSet(Of TMT_PRINTERS)
        Me.TMT_TRAFFIC_CONTROL = New HashSet(Of TMT_TRAFFIC_CONTROL)
    End Sub

    Public Property PLT_ID As Long
    Public Property PLT_CODE As String
    Public Property PLT_NAME As String
    Public Property PLT_CONTACT As String
    ''' <summary>
    ''' PLT_CITY_ID and TMT_CITIES are separate auto-properties, so only the assigning code keeps
    ''' them in step.
    ''' </summary>
    Public Property PLT_CITY_ID As Long
    Public Property PLT_ADDRESS As String
    Public Property PLT_PHONE1 As String
    Public Property PLT_PHONE2 As String
    Public Property PLT_EMAIL As String
    Public Property PLT_STATE As String
    Public Property PLT_CREATED_BY As String
    Public Property PLT_CREATED_ON As Date
    Public Property PLT_MODIFIED_BY As String
    Public Property PLT_MODIFIED_ON As Date
    Public Property PLT_VERSION As Long
    Public Property PLT_DELETED As String

    Public Overridable Property TMT_CITIES As TMT_CITIES
    Public Overridable Property TMT_DEPOTS As ICollection(Of TMT_DEPOTS)
    Public Overridable Property TMT_PRINTERS As ICollection(Of TMT_PRINTERS)
    Public Overridable Property TMT_TRAFFIC_CONTROL As ICollection(Of TMT_TRAFFIC_CONTROL)

End Class
