''' <summary>
''' Builds the units-of-measure drop-down: undeleted units sorted by description, placed after the
''' placeholder entry from Util.DropDownListFirstValue.
''' </summary>
Public Class TinUomsDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    Public Function GetCList() As List(Of TIN_UOMS_VL)
        Try
            Dim oCollection = From o In Context.TIN_UOMS
                              Where o.UOM_DELETED = "N"
                              Order By o.UOM_DESCRIPTION
                              Select o.UOM_ID, o.UOM_DESCRIPTION
            Dim ListToReturn As New List(Of TIN_UOMS_VL)
            ' Element 0 of the placeholder is its text and element 1 is its value.
            ListToReturn.Add(New TIN_UOMS_VL With {.UOM_DESCRIPTION = Util.DropDownListFirstValue()(0), .UOM_ID = Util.DropDownListFirstValue()(1)})
            For Each o In oCollection
                ListToReturn.Add(New TIN_UOMS_VL With {.UOM_ID = o.UOM_ID, .UOM_DESCRIPTION = o.UOM_DESCRIPTION})
            Next
            Return ListToReturn
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
