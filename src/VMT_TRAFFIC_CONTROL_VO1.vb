''' <summary>
''' Plain data holder with no behaviour: TTC_ fields sit beside CRR_, TRK_, PLT_, OWN_ and VHT_
''' groups, so one object carries a TTC_ row together with those columns.
''' </summary>
Public Class VMT_TRAFFIC_CONTROL_VO1

    Public Property TTC_ID As Long
    Public Property TTC_CARRIER_ID As Long
    Public Property TTC_TRUCKER_ID As Long
    Public Property TTC_PLANT_ID As Long
    Public Property TTC_PLATE As String
    Public Property TTC_DATE As DateTime
    ''' <summary>
    ''' TTC_DATE is non-nullable and reads DateTime.MinValue if never assigned, while check-in and
    ''' check-out are nullable and may stay Nothing.
    ''' </summary>
    Public Property TTC_CHECK_IN As DateTime?
    'FECHA/HORA INGRESO A PATIO  
    Public Property TTC_CHECK_OUT As DateTime?
    'FECHA/HORA SALIDA DE PATIO 
    Public Property TTC_VERSION As Long
    Public Property TTC_STATE As String
    Public Property TTC_DELETED As String

    Public Property CRR_UID As String
    Public Property CRR_NAME As String
    Public Property CRR_STATE As String
    Public Property CRR_DELETED As String

    Public Property TRK_UID As String
    Public Property TRK_NAME As String
    Public Property TRK_STATE As String
    Public Property TRK_DELETED As String

    ''' <summary>
    ''' PLT_ID and TTC_PLANT_ID are separate Longs, and nothing in this class keeps them equal.
    ''' </summary>
    Public Property PLT_ID As Long
    Public Property PLT_CODE As String
    Public Property PLT_NAME As String
    Public Property PLT_STATE As String
    Public Property PLT_DELETED As String


    ''' <summary>
    ''' Nullable, so an unset carrier owner is Nothing rather than the 0 that the other Long ids
    ''' default to.
    ''' </summary>
    Public Property CRR_OWNER_ID As Long?

    Public Property OWN_NAME As String
    Public Property OWN_DELETED As String
    Public Property OWN_UID As String
    Public Property OWN_PCL As String
    Public Property OWN_ADDRESS As String

    Public Property TTC_TRAILER_PLATE As String
    Public Property TTC_CONTAINER As String
    ''' <summary>
    ''' VHT_ID is nullable while VHT_NAME is a plain String, so either can be empty independently of
    ''' the other.
    ''' </summary>
    Public Property VHT_ID As Long?
    Public Property VHT_NAME As String

End Class
