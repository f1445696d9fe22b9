''' <summary>
''' Plain data holder with no behaviour: provider fields (PRV_) sit beside CIT_, DEP_, COU_ and OWN_
''' groups, so one object carries a provider row together with the other groups' columns.
''' </summary>
Public Class VMT_PROVIDERS_VO1
    Public Property PRV_ID As Long
    Public Property PRV_UID As String
    Public Property PRV_NAME As String
    Public Property PRV_CONTACT As String
    Public Property PRV_CITY_ID As Long
    Public Property PRV_ADDRESS As String
    Public Property PRV_PHONE1 As String
    Public Property PRV_PHONE2 As String
    Public Property PRV_EMAIL As String
    ''' <summary>
    ''' DELETED and STATE are Strings in every group, not Booleans, so any text can be stored and
    ''' nothing here restricts it.
    ''' </summary>
    Public Property PRV_DELETED As String
    Public Property PRV_STATE As String

    ''' <summary>
    ''' The CIT_ group has no id property, unlike the DEP_ and COU_ groups, which each carry a Long
    ''' id.
    ''' </summary>
    Public Property CIT_CODE As String
    Public Property CIT_NAME As String
    Public Property CIT_STATE As String
    Public Property CIT_DELETED As String

    Public Property DEP_ID As Long
    Public Property DEP_CODE As String
    Public Property DEP_NAME As String
    Public Property DEP_STATE As String
    Public Property DEP_DELETED As String

    Public Property COU_ID As Long
    Public Property COU_CODE As String
    Public Property COU_NAME As String
    Public Property COU_STATE As String
    Public Property COU_DELETED As String


    ''' <summary>
    ''' Nullable, unlike the other Long ids, which read 0 when unset; here an unset owner stays
    ''' Nothing.
    ''' </summary>
    Public Property PRV_OWNER_ID As Long?

    Public Property OWN_NAME As String
    Public Property OWN_DELETED As String
    Public Property OWN_UID As String
    Public Property OWN_PCL As String
    Public Property OWN_ADDRESS As String

End Class
