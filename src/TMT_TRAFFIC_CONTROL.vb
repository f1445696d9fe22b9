''' <summary>
''' A vehicle's visit to a plant: carrier, driver, plates, check-in and check-out.
''' </summary>
Public Class TMT_TRAFFIC_CONTROL

    ''' <summary>
    ''' Of the ids, only the vehicle type is nullable, so a visit can exist without a vehicle type.
    ''' </summary>
    Public Property TTC_ID As Long
    Public Property TTC_CARRIER_ID As Long
    Public Property TTC_TRUCKER_ID As Long
    Public Property TTC_PLANT_ID As Long
    Public Property TTC_VEHICLE_TYPE_ID As Long?
    Public Property TTC_PLATE As String
    Public Property TTC_TRAILER_PLATE As String
    Public Property TTC_CONTAINER As String
    Public Property TTC_DATE As Date
    ''' <summary>
    ''' Nothing means no check-in or check-out has been recorded. TTC_DATE is non-nullable and
    ''' always holds a value.
    ''' </summary>
    Public Property TTC_CHECK_IN As Date?
    Public Property TTC_CHECK_OUT As Date?
    Public Property TTC_STATE As String
    Public Property TTC_CREATED_BY As String
    Public Property TTC_CREATED_ON As Date
    Public Property TTC_MODIFIED_BY As String
    Public Property TTC_MODIFIED_ON As Date
    Public Property TTC_VERSION As Long
    Public Property TTC_DELETED As String

    ''' <summary>
    ''' The plant is the only navigation; the carrier and the driver can be reached only through
    ''' their ids.
    ''' </summary>
    Public Overridable Property TMT_PLANTS As TMT_PLANTS

End Class
