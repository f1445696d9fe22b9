''' <summary>
''' Builds a drop-down list of one platform area's undeleted inbound platforms, sorted by
''' description, after the placeholder entry.
''' </summary>
Public Class TlyPlatformsDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The area's inbound ("E") platforms, after the placeholder.
    ''' </summary>
    Public Function GetCList(ByVal PlatformAreaId As Long) As List(Of TLY_PLATFORMS_VL)
        Try
            ' The query runs only when the loop below enumerates it, and it reads just ids and
            ' descriptions.
            Dim oCollection = From o In Context.TLY_PLATFORMS
                              Where o.PTF_PTFAREA_ID = PlatformAreaId And o.PTF_TYPE = "E" And o.PTF_DELETED = "N"
                              Order By o.PTF_DESCRIPTION
                              Select o.PTF_ID, o.PTF_DESCRIPTION
            Dim ListToReturn As New List(Of TLY_PLATFORMS_VL)
            ' The placeholder is added for every area, so an area with no inbound platforms still
            ' yields one entry.
            ListToReturn.Add(New TLY_PLATFORMS_VL With {.PTF_DESCRIPTION = Util.DropDownListFirstValue()(0), .PTF_ID = Util.DropDownListFirstValue()(1)})
            For Each o In oCollection
                ListToReturn.Add(New TLY_PLATFORMS_VL With {.PTF_ID = o.PTF_ID, .PTF_DESCRIPTION = o.PTF_DESCRIPTION})
            Next
            Return ListToReturn
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
