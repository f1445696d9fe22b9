' Builds a fixed list of four code and description entries with the codes "50", "100", "200" and
' "0", reading each description from the language resource file. The entries are added in that
' order, and the stored context is not used.
Imports System.Resources
Public Class ReportsDao
    Private Context As ContextInbound
    Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    Public Function GetResults() As List(Of TMT_GET_RESULTS_VL)

        Try
            Dim lst As New List(Of TMT_GET_RESULTS_VL)
            ' The resource set is opened on every call and disposed when the Using block ends. The
            ' descriptions were already copied into the entries as strings, so they remain valid
            ' after disposal.
            Using sampleResourceSet = New ResXResourceSet(My.Resources.langFile)
                '50
                Dim oResult As New TMT_GET_RESULTS_VL
                oResult.CODE = "50"
                oResult.DESCRIPTION = sampleResourceSet.GetString("Ddl50ValuesName")
                lst.Add(oResult)
                '100
                Dim oResult2 As New TMT_GET_RESULTS_VL
                oResult2.CODE = "100"
                oResult2.DESCRIPTION = sampleResourceSet.GetString("Ddl100ValuesName")
                lst.Add(oResult2)
                '200
                Dim oResult3 As New TMT_GET_RESULTS_VL
                oResult3.CODE = "200"
                oResult3.DESCRIPTION = sampleResourceSet.GetString("Ddl200ValuesName")
                lst.Add(oResult3)
                '0
                Dim oResult4 As New TMT_GET_RESULTS_VL
                ' Code "0" is paired with the all-values resource key rather than a count-named
                ' key, so callers can treat zero as the choice that applies no limit.
                oResult4.CODE = "0"
                oResult4.DESCRIPTION = sampleResourceSet.GetString("DdlAllValuesName")
                lst.Add(oResult4)

            End Using
            Return lst
        Catch ex As Exception
            ' A bare Throw rethrows the exception with its original stack trace.
            Throw
        End Try
    End Function


End Class
