' Stand-in for the outside sign-in library SWSecure: its own owner, depot and plant records, with the
' members the program reads from the session (ids and names; the owner's data for the packing-slip layouts).
Namespace SWSecure

    Public Class TMT_OWNERS
        Public Property OWN_ID As Long
        Public Property OWN_UID As String
        Public Property OWN_NAME As String
        Public Property OWN_STATE As String
        Public Property OWN_PCL As String
        Public Property OWN_EMAIL As String
        Public Property OWN_PHONE1 As String
        Public Property OWN_PHONE2 As String
        Public Property OWN_ADDRESS As String
        Public Property OWN_CONTACT As String
        Public Property OWN_CITY_ID As Long
        Public Property OWN_CODE As String
        Public Property OWN_EAN13 As String
        Public Property OWN_LOGO As Byte()
    End Class

    Public Class TMT_DEPOTS
        Public Property DPT_ID As Long
        Public Property DPT_NAME As String
    End Class

    Public Class TMT_PLANTS
        Public Property PLT_ID As Long
    End Class

End Namespace
