Public Class VlyLocationDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The depot's locations; the view has no owner column, so OwnerId narrows nothing. Nothing or
    ''' "" leaves a filter out, and the description matches on a part of the code or description.
    ''' </summary>
    Public Function GetLocationsForPutaway(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LocType As String, ByVal LocDescription As String, ByVal State As String) As List(Of VLY_LOCATIONS_VO1)
        Try
            Dim query As IQueryable(Of VLY_LOCATIONS_VO1) = From o In Context.VLY_LOCATIONS_VO1
                                                            Where o.LOC_DEPOT_ID = DepotId
                                                            Select o
            If Not String.IsNullOrEmpty(LocType) Then query = query.Where(Function(o) o.LOC_TYPE = LocType)
            If Not String.IsNullOrEmpty(LocDescription) Then query = query.Where(Function(o) o.LOC_DESCRIPTION.Contains(LocDescription) Or o.LOC_CODE.Contains(LocDescription))
            If Not String.IsNullOrEmpty(State) Then query = query.Where(Function(o) o.LOC_STATE = State)
            Return query.OrderBy(Function(o) o.LOC_CODE).ToList()
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetById(ByVal LocationId As Long, ByVal LocationType As String) As VLY_LOCATIONS_VO1
        Try
            Return (From o In Context.VLY_LOCATIONS_VO1
                    Where o.LOC_ID = LocationId And o.LOC_TYPE = LocationType
                    Select o).FirstOrDefault()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
