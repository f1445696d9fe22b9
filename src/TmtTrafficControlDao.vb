''' <summary>
''' Reads non-deleted rows of the traffic-control view through the caller's ContextInbound. Filter
''' composes a deferred query from optional plant, carrier, trucker, trucker uid, plate and state
''' conditions. GetByFilter sorts that query by TTC_DATE, while GetByFilterCheckInNull first narrows
''' it to one owner's carriers and to rows with no check-in.
''' </summary>
Public Class TmtTrafficControlDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' 0 and empty texts are left out. Carrier, trucker and plate match on a part of the text; the
    ''' trucker uid is compared as text, since the view holds it as a string.
    ''' </summary>
    Private Function Filter(ByVal PlantId As Long, ByVal Carriers As String, ByVal Trucker As String, ByVal TrkUid As Long, ByVal Plate As String, ByVal State As String) As IQueryable(Of VMT_TRAFFIC_CONTROL_VO1)
        Dim query As IQueryable(Of VMT_TRAFFIC_CONTROL_VO1) = From o In Context.VMT_TRAFFIC_CONTROL_VO1
                                                              Where o.TTC_DELETED = "N"
                                                              Select o
        ' PlantId 0 leaves every plant in.
        If PlantId <> 0 Then query = query.Where(Function(o) o.TTC_PLANT_ID = PlantId)
        If Not String.IsNullOrEmpty(Carriers) Then query = query.Where(Function(o) o.CRR_NAME.Contains(Carriers))
        If Not String.IsNullOrEmpty(Trucker) Then query = query.Where(Function(o) o.TRK_NAME.Contains(Trucker))
        If TrkUid <> 0 Then
            ' Converted once outside the lambda, so the query compares text with a ready string;
            ' TrkUid 4521 keeps only rows whose TRK_UID is exactly "4521".
            Dim Uid As String = CStr(TrkUid)
            query = query.Where(Function(o) o.TRK_UID = Uid)
        End If
        If Not String.IsNullOrEmpty(Plate) Then query = query.Where(Function(o) o.TTC_PLATE.Contains(Plate))
        If Not String.IsNullOrEmpty(State) Then query = query.Where(Function(o) o.TTC_STATE = State)
        Return query
    End Function

    Public Function GetByFilter(ByVal PlantId As Long, ByVal Carriers As String, ByVal Trucker As String, ByVal TrkUid As Long, ByVal Plate As String, ByVal State As String) As List(Of VMT_TRAFFIC_CONTROL_VO1)
        Try
            Return Filter(PlantId, Carriers, Trucker, TrkUid, Plate, State).OrderBy(Function(o) o.TTC_DATE).ToList()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The owner's vehicles that have not checked in yet.
    ''' </summary>
    Public Function GetByFilterCheckInNull(ByVal OwnerId As Long, ByVal PlantId As Long, ByVal Carriers As String, ByVal Trucker As String, ByVal TrkUid As Long, ByVal Plate As String, ByVal State As String) As List(Of VMT_TRAFFIC_CONTROL_VO1)
        Try
            ' Added on top of Filter, so the owner and check-in conditions hold together with
            ' every given filter; TTC_CHECK_IN Is Nothing becomes a null test in the query.
            Return Filter(PlantId, Carriers, Trucker, TrkUid, Plate, State).Where(Function(o) o.CRR_OWNER_ID = OwnerId And o.TTC_CHECK_IN Is Nothing).OrderBy(Function(o) o.TTC_DATE).ToList()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
