''' <summary>
''' Truck driver.
''' </summary>
Public Class TMT_TRUCKERS

    ''' <summary>
    ''' Declares no navigations. TMT_TRUCKERS_VL carries only TRK_ID and TRK_NAME for selection
    ''' lists.
    ''' </summary>
    Public Property TRK_ID As Long
    Public Property TRK_UID As String
    Public Property TRK_NAME As String
    Public Property TRK_STATE As String
    Public Property TRK_CREATED_BY As String
    Public Property TRK_CREATED_ON As Date
    Public Property TRK_MODIFIED_BY As String
    Public Property TRK_MODIFIED_ON As Date
    Public Property TRK_VERSION As Long
    Public Property TRK_DELETED As String

End Class
