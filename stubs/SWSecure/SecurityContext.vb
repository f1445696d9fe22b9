' Stand-in for the outside sign-in library SWSecure (its SecurityContext): a plain holder of the session
' (user, owner, depot, plant). It signs nobody in by itself; the program's LoginFrm fills it.
Namespace SWSecure

    Public Class SecurityContext

        Public Property UserName As String
        Public Property IsAuthenticated As Boolean
        Public Property Owner As TMT_OWNERS
        Public Property Depot As TMT_DEPOTS
        Public Property Plant As TMT_PLANTS

        ''' <summary>
        ''' Ends the session: nobody is signed in afterwards.
        ''' </summary>
        Public Sub Logout()
            UserName = Nothing
            Owner = Nothing
            Depot = Nothing
            Plant = Nothing
            IsAuthenticated = False
        End Sub

    End Class

End Namespace

Namespace SWSecure.BL

    ''' <summary>
    ''' The program imports SWSecure.BL but uses none of its members; this marks the namespace.
    ''' </summary>
    Public NotInheritable Class BLNamespace
    End Class

End Namespace
