''' <summary>
''' A slim country record holding only the id and name found on TMT_COUNTRIES.
''' </summary>
Public Class TMT_COUNTRIES_VL
    #Region "Properties"

    Public Property COU_ID() As Long
    Public Property COU_NAME() As String

    #End Region
End Class
