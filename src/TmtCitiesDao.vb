''' <summary>
''' Lists the cities that are in the given state and have an undeleted plant in that same state,
''' sorted by name.
''' </summary>
Public Class TmtCitiesDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The cities in State that have at least one plant in State.
    ''' </summary>
    Public Function GetListOnPlants(ByVal State As String) As List(Of TMT_CITIES)
        Try
            ' Any becomes an existence test, so a city with several plants is listed once.
            Return (From c In Context.TMT_CITIES
                    Where c.CIT_STATE = State And c.CIT_DELETED = "N" _
                    And Context.TMT_PLANTS.Any(Function(p) p.PLT_CITY_ID = c.CIT_ID And p.PLT_STATE = State And p.PLT_DELETED = "N")
                    Order By c.CIT_NAME
                    Select c).ToList()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
