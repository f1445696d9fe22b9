Imports System.IO
Imports System.Xml.Linq

''' <summary>
''' The node's settings, read from the configuration file that AppModule.InitializeAppConfiguration
''' leaves decrypted (AppConfigFile). A key the file does not hold gives Nothing.
''' </summary>
Public Class AppConfiguration

    Public Shared Function Settings(ByVal key As String) As String
        Try
            Using reader As New StreamReader(AppConfigFile)
                Return (From a In XDocument.Load(reader).Descendants("add") Where a.@key = key Select a.@value).FirstOrDefault()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
