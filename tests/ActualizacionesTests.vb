' Checks BuscarActualizaciones against a changelog served over loopback HTTP. Each test serves one
' text through Servir, then asserts the result. A newer version in the log gives that version and
' puts its note in mvarTextoChangelog. A log with no newer version gives VERSION_ACTUALIZADA_OK.
' Text that is not a log, or a port where nothing answers, gives ERROR_CHANGELOG.
Imports System.Net
Imports System.Net.Sockets

Public Class ActualizacionesTests

    ' Serves the given text at http://127.0.0.1:<free port>/cambios.log and returns the URL.
    Private Function Servir(listener As HttpListener, texto As String) As String
        ' Port 0 makes the system pick a free port; the TcpListener is stopped at once so that the
        ' HttpListener can bind that same port.
        Dim tcp As New TcpListener(IPAddress.Loopback, 0)
        tcp.Start()
        Dim puerto As Integer = CType(tcp.LocalEndpoint, IPEndPoint).Port
        tcp.Stop()
        listener.Prefixes.Add("http://127.0.0.1:" & puerto & "/")
        listener.Start()
        ' BeginGetContext is called once, so the listener answers exactly one request, which is
        ' all that each test makes. Any error in the callback, such as EndGetContext failing after
        ' the listener is closed, is swallowed there.
        listener.BeginGetContext(Sub(ar)
                                     Try
                                         Dim ctx = listener.EndGetContext(ar)
                                         Dim datos = Text.Encoding.UTF8.GetBytes(texto)
                                         ctx.Response.OutputStream.Write(datos, 0, datos.Length)
                                         ctx.Response.Close()
                                     Catch ex As Exception
                                     End Try
                                 End Sub, Nothing)
        Return "http://127.0.0.1:" & puerto & "/cambios.log"
    End Function

    <Fact>
    Public Sub DevuelveLaVersionNuevaDelRegistro()
        Using listener As New HttpListener()
            ' The lines are not in order, and "0.9.90" sorts after "0.9.181" as text. Compared
            ' part by part, 90 < 181, so the answer 0.9.200 shows that versions are compared by
            ' number.
            Dim url = Servir(listener, "0.9.181" & vbTab & "estable" & vbLf & "0.9.200" & vbTab & "nueva" & vbLf & "0.9.90" & vbTab & "vieja")
            Assert.Equal("0.9.200", BuscarActualizaciones(url, "0.9.181", True))
            Assert.Contains("nueva", mvarTextoChangelog)
        End Using
    End Sub

    <Fact>
    Public Sub SinVersionNuevaEstaActualizada()
        Using listener As New HttpListener()
            ' This log has the same check with CRLF line ends; no version is above 0.9.181 when
            ' each part is compared as a number.
            Dim url = Servir(listener, "0.9.181" & vbTab & "estable" & vbCrLf & "0.9.90" & vbTab & "vieja")
            Assert.Equal("VERSION_ACTUALIZADA_OK", BuscarActualizaciones(url, "0.9.181", True))
        End Using
    End Sub

    <Fact>
    Public Sub RegistroIlegibleDaError()
        Using listener As New HttpListener()
            Dim url = Servir(listener, "<html>not found</html>")
            Assert.Equal("ERROR_CHANGELOG", BuscarActualizaciones(url, "0.9.181", True))
        End Using
        ' Nothing listens there any more.
        Dim sw = Stopwatch.StartNew()
        ' Port 1 on loopback refuses the connection. The timing check requires that failure to
        ' give ERROR_CHANGELOG within 5 seconds.
        Assert.Equal("ERROR_CHANGELOG", BuscarActualizaciones("http://127.0.0.1:1/cambios.log", "0.9.181", True))
        Assert.True(sw.ElapsedMilliseconds < 5000)
    End Sub
End Class
