' Builds a dropdown-ready list of location states: a leading placeholder entry, then every
' undeleted state read through the shared context.
Imports System.Data.Entity

Public Class TlyLocationStatesDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    Public Function GetCList() As List(Of TLY_LOCATION_STATES_VL)
        Try
            ' Only rows flagged "N" are kept, ordered by lowercased name so sorting ignores case.
            Dim oCollection = From o In Context.TLY_LOCATION_STATES Where o.RLS_DELETED = "N" Order By o.RLS_NAME.ToLower Select New With {.RLS_CODE = o.RLS_CODE, .RLS_NAME = o.RLS_NAME}
            Dim ListToReturn As New List(Of TLY_LOCATION_STATES_VL)

            ' The placeholder always comes first; element 0 supplies its name and element 1 its
            ' code.
            Dim org As New TLY_LOCATION_STATES_VL
            org.RLS_NAME = Util.DropDownListFirstValue()(0)
            org.RLS_CODE = Util.DropDownListFirstValue()(1)
            ListToReturn.Add(org)

            For Each o In oCollection
                Dim org1 As New TLY_LOCATION_STATES_VL
                org1.RLS_CODE = o.RLS_CODE
                org1.RLS_NAME = o.RLS_NAME
                ListToReturn.Add(org1)
            Next

            Return ListToReturn
        Catch ex As Exception
            ' Rethrows with the original stack trace intact.
            Throw
        End Try

    End Function

End Class
