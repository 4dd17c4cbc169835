' Serves test files over HTTP on a free loopback port. The constructor picks the port, starts the
' listener and a background thread. Serve answers each request from the shared Files dictionary
' until Dispose closes the listener.
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' A small HTTP server on 127.0.0.1 for the tests: it answers each path in Files with its bytes,
''' and any other path with 404.
''' </summary>
Public NotInheritable Class LocalServer
    Implements IDisposable

    Public ReadOnly Files As New Dictionary(Of String, Byte())
    Public ReadOnly BaseUrl As String
    Private ReadOnly listener As New HttpListener()

    Public Sub New()
        ' Port 0 lets the system choose a free port; the probe is stopped so the HttpListener can
        ' bind it.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        BaseUrl = "http://127.0.0.1:" & port & "/"
        listener.Prefixes.Add(BaseUrl)
        listener.Start()
        Dim thread As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        thread.Start()
    End Sub

    Private Sub Serve()
        While listener.IsListening
            Try
                ' GetContext blocks. Once Dispose closes the listener it throws, the empty Catch
                ' swallows that, and IsListening ends the loop.
                Dim context = listener.GetContext()
                Dim body As Byte() = Nothing
                ' Paths are unescaped, so a request for /a%20b.png finds the key "/a b.png".
                If Files.TryGetValue(Uri.UnescapeDataString(context.Request.Url.AbsolutePath), body) Then
                    context.Response.OutputStream.Write(body, 0, body.Length)
                Else
                    context.Response.StatusCode = 404
                End If
                context.Response.Close()
            Catch
            End Try
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
    End Sub
End Class
