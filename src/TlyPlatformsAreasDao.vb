Imports System.Linq.Expressions
Imports System.Collections.Generic

Public Class TlyPlatformsAreasDao

    ''' <summary>
    ''' Supplied by the caller and reused by every query this instance runs.
    ''' </summary>
    Private Context As ContextInbound

    Public Sub New(Context As ContextInbound)
        Me.Context = Context
    End Sub

    Public Function GetCList(DepotId As Long) As List(Of TLY_PLATFORMS_AREAS_VL)

        Try
            ' The inner join drops areas with no platform, and grouping on ID and description
            ' collapses duplicates, so an area with three type E platforms yields one row, sorted
            ' by description.
            Dim qqC = From pta In Context.TLY_PLATFORMS_AREAS
                      Join ptf In Context.TLY_PLATFORMS
                      On pta.PTA_ID Equals ptf.PTF_PTFAREA_ID
                      Where pta.PTA_DELETED = "N" And pta.PTA_DEPOT_ID = DepotId And ptf.PTF_TYPE = "E"
                      Group By g = New With {.ID = pta.PTA_ID, .DESCRIPTION = pta.PTA_DESCRIPTION} Into Group
                      Order By g.DESCRIPTION
                      Select g.ID, g.DESCRIPTION



            ' The placeholder always comes first, so the list is never empty even when the depot
            ' has no matching areas.
            Dim q As New List(Of TLY_PLATFORMS_AREAS_VL)
            Dim itemFirst As New TLY_PLATFORMS_AREAS_VL()
            ' The placeholder's description and ID come from entries 0 and 1 of
            ' Util.DropDownListFirstValue.
            itemFirst.PTA_DESCRIPTION = Util.DropDownListFirstValue(0)
            itemFirst.PTA_ID = Util.DropDownListFirstValue(1)
            q.Add(itemFirst)

            ' The query runs against the database here, when enumerated.
            For Each IT In qqC
                Dim item As New TLY_PLATFORMS_AREAS_VL()
                ' Each grouped row becomes a new item after the placeholder, keeping the query's
                ' description order.
                item.PTA_ID = IT.ID
                item.PTA_DESCRIPTION = IT.DESCRIPTION
                q.Add(item)
            Next
            Return q

        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
