Public Class UpdateTests
    ' The running version is 1.0.0.0: versions are compared as numbers, and one that does not
    ' parse gives no update.
    <Theory>
    <InlineData("1.0.10", True)>
    <InlineData("1.10", True)>
    <InlineData("1.0", False)>
    <InlineData("0.10", False)>
    <InlineData("1.0.0.0", False)>
    <InlineData("latest", False)>
    <InlineData(Nothing, False)>
    Public Sub IsUpdateAvailableComparesVersionsAsNumbers(latest As String, expected As Boolean)
        Assert.Equal(expected, UpdateManager.IsUpdateAvailable(latest))
    End Sub

    <Fact>
    Public Sub DownloadManagerFetchesTheUpdateFileToItsPath()
        Using server As New LocalServer()
            Dim content = Text.Encoding.UTF8.GetBytes("installer bytes")
            server.Files("/files/setup test.exe") = content
            ' UpdateForm downloads on the UI thread, which must not deadlock.
            Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
            Dim target = DownloadManager.GetUpdateFile("setup test.exe")
            If File.Exists(target) Then File.Delete(target)

            DownloadManager.DownloadFile(server.BaseUrl & "files/setup%20test.exe", target)

            Assert.Equal(content, File.ReadAllBytes(target))
        End Using
    End Sub
End Class
