''' <summary>
''' Builds the item types drop-down for one owner: undeleted types sorted by description, after the
''' placeholder entry.
''' </summary>
Public Class TmtItemTypesDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    Public Function GetCList(ByVal OwnerId As Long) As List(Of TMT_ITEM_TYPES_VL)
        Try
            ' Types of other owners never appear, because the owner is always part of the filter.
            Dim oCollection = From o In Context.TMT_ITEM_TYPES
                              Where o.ITT_OWNER_ID = OwnerId And o.ITT_DELETED = "N"
                              Order By o.ITT_DESCRIPTION
                              Select o.ITT_ID, o.ITT_DESCRIPTION
            Dim ListToReturn As New List(Of TMT_ITEM_TYPES_VL)
            ' The placeholder is added first, so the list has one entry even when the owner has no
            ' types.
            ListToReturn.Add(New TMT_ITEM_TYPES_VL With {.ITT_DESCRIPTION = Util.DropDownListFirstValue()(0), .ITT_ID = Util.DropDownListFirstValue()(1)})
            For Each o In oCollection
                ListToReturn.Add(New TMT_ITEM_TYPES_VL With {.ITT_ID = o.ITT_ID, .ITT_DESCRIPTION = o.ITT_DESCRIPTION})
            Next
            Return ListToReturn
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
