' Fetches startup configuration as JSON from an update server and compares a supplied version
' string against the running program's version to decide whether an update exists.
Imports System.Net.Http
Imports Newtonsoft.Json

Public Class UpdateManager
    Private Const DefaultStartupUrl As String = "https://updates.example/api/startup.php"

    ' The environment variable RMA_STARTUP_URL points the program at another update server.
    Private Shared ReadOnly Property StartupUrl As String
        Get
            Return If(Environment.GetEnvironmentVariable("RMA_STARTUP_URL"), DefaultStartupUrl)
        End Get
    End Property

    Public Shared Function IsUpdateAvailable(latestVersion As String) As Boolean
        Try
            ' Versions compare numerically per component, so "1.10" beats "1.9"; any unparsable or
            ' empty string lands in the Catch and reports no update.
            Dim current As New Version(Application.ProductVersion)
            Dim latest As New Version(latestVersion)
            Return latest > current
        Catch
            Return False
        End Try
    End Function

    Public Shared Async Function GetConfigurationAsync() As Task(Of StartupConfig)
        Using client As New HttpClient()
            client.Timeout = TimeSpan.FromSeconds(10)
            ' Timeouts or failing HTTP responses throw here and reach the caller uncaught.
            Dim json = Await client.GetStringAsync(StartupUrl)
            Return JsonConvert.DeserializeObject(Of StartupConfig)(json)
        End Using
    End Function
End Class
