' Builds paths inside a per-user updates folder under local application data, creating the folder
' when asked, and downloads a URL to a given file.
Imports System.IO
Imports System.Net

Public Class DownloadManager
    Private Shared ReadOnly UpdateFolder As String =
        Path.Combine(
            Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData),
            "MitariaMobiles",
            "updates"
        )

    Public Shared Function GetUpdateFile(updateFile As String) As String
        ' CreateDirectory does nothing when the folder exists, so the returned path always has a
        ' folder to write into.
        Directory.CreateDirectory(UpdateFolder)
        Return Path.Combine(UpdateFolder, updateFile)
    End Function

    Public Shared Sub DownloadFile(url As String, filePath As String)
        Using client As New WebClient()
            client.DownloadFile(url, filePath)
        End Using
    End Sub
End Class
