''' <summary>
''' Inbound packing slips with order, type, vehicle and platform (the print forms' row).
''' </summary>
Public Class VIN_INBOUND_PACKINGSLIP_VO1
    Public Property TPS_ID As Long
    Public Property TPS_OWNER_ID As Long
    Public Property TPS_DEPOT_ID As Long
    Public Property TPS_DATE As Date
    Public Property TPS_ORDER_ID As Long
    Public Property IBO_ORDER As String
    Public Property IBO_ORDER2 As String
    Public Property IBO_PURCHASE_ORDER As String
    Public Property IBO_INVOICE As String
    Public Property IBO_INBOUNDTYPE_ID As Long
    Public Property IBT_DESCRIPTION As String
    ''' <summary>
    ''' Vehicle plate and trucker name, with PTF_DESCRIPTION below naming the platform.
    ''' </summary>
    Public Property TTC_PLATE As String
    Public Property TRK_NAME As String
    Public Property PTF_DESCRIPTION As String
    ''' <summary>
    ''' Both times are nullable; an empty TTC_CHECK_IN is the condition
    ''' TmtTrafficControlDao.GetByFilterCheckInNull selects on.
    ''' </summary>
    Public Property TTC_CHECK_IN As Date?
    Public Property TTC_CHECK_OUT As Date?
    Public Property TPS_ISSUER As String
    Public Property TPS_RECEIVER As String
    Public Property TPS_NOTES As String
    Public Property TPS_STATE As String
    ''' <summary>
    ''' Two separate document texts are kept side by side.
    ''' </summary>
    Public Property TPS_DOCUMENT As String
    Public Property TPS_DOCUMENT2 As String
    Public Property TPS_CREATED_BY As String
    Public Property TPS_CREATED_ON As Date
    Public Property TPS_MODIFIED_BY As String
    Public Property TPS_MODIFIED_ON As Date
End Class
