Imports System.Net
Imports System.Threading
Imports COSTSRV.CDBlock

''' <summary>
''' The vendor web service proxy against a local listener that answers as the service would.
''' </summary>
Public Class CDBlockProxyTests

    Private Shared Function FreePort() As Integer
        ' Port 0 makes the OS choose a free port. It is released at once so HttpListener can bind
        ' it.
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Return port
    End Function

    ''' <summary>Answers each request with a CheckCDKey response whose result is True only for
    ''' the key "GOOD-KEY", and keeps the request bodies it received.</summary>
    Private Shared Function Serve(listener As HttpListener, count As Integer, bodies As List(Of String)) As Thread
        ' Answers exactly count requests and then the thread ends; a further request would get no
        ' reply. IsBackground keeps a blocked GetContext from holding the test process open.
        Dim worker As New Thread(
            Sub()
                For i As Integer = 1 To count
                    Dim ctx As HttpListenerContext = listener.GetContext()
                    Dim body As String = New StreamReader(ctx.Request.InputStream).ReadToEnd()
                    ' The test thread reads this list too, so each add is locked.
                    SyncLock bodies
                        bodies.Add(body)
                    End SyncLock
                    ' Matches the exact serialized element, so only that key text yields "true".
                    Dim result As String = If(body.Contains("<CdKey>GOOD-KEY</CdKey>"), "true", "false")
                    ' The envelope is hand-built SOAP 1.1 with the result in the tempuri.org
                    ' namespace.
                    Dim reply As Byte() = Text.Encoding.UTF8.GetBytes(
                        "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" &
                        "<CheckCDKeyResponse xmlns=""http://tempuri.org/""><CheckCDKeyResult>" & result & "</CheckCDKeyResult></CheckCDKeyResponse></soap:Body></soap:Envelope>")
                    ctx.Response.ContentType = "text/xml; charset=utf-8"
                    ctx.Response.OutputStream.Write(reply, 0, reply.Length)
                    ctx.Response.Close()
                Next
            End Sub)
        worker.IsBackground = True
        worker.Start()
        Return worker
    End Function

    <Fact>
    Public Sub CheckCDKey_SyncAndAsync_CarryTheServiceAnswerAndTheHeader()
        Dim port As Integer = FreePort()
        Dim listener As New HttpListener()
        ' The listener's prefix is the root, so the service's "/srv_mail.asmx" path also reaches
        ' it.
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Try
            Dim bodies As New List(Of String)
            ' Three requests are served: two synchronous calls and one asynchronous.
            Dim worker As Thread = Serve(listener, 3, bodies)
            Dim service As New Service1()
            service.Url = "http://127.0.0.1:" & port & "/srv_mail.asmx"
            Dim header As New AuthHeader()
            header.UserName = "user1"
            header.Password = "pass1"
            service.AuthHeaderValue = header

            Assert.True(service.CheckCDKey("GOOD-KEY"))
            Assert.False(service.CheckCDKey("BAD-KEY"))
            ' bodies(0) is filled before the first reply is sent, so it exists once the
            ' synchronous call returns.
            Assert.Contains("<UserName>user1</UserName>", bodies(0))

            Dim done As New ManualResetEvent(False)
            Dim asyncResult As Boolean = False
            Dim asyncError As Exception = Nothing
            ' The handler only records the error and result and signals. The assertions run on the
            ' test thread after the wait, where a failure is reported.
            AddHandler service.CheckCDKeyCompleted,
                Sub(sender As Object, e As CheckCDKeyCompletedEventArgs)
                    asyncError = e.Error
                    If e.Error Is Nothing Then asyncResult = e.Result
                    done.Set()
                End Sub
            service.CheckCDKeyAsync("GOOD-KEY")
            ' A missing Completed event fails after 20 seconds instead of hanging.
            Assert.True(done.WaitOne(20000), "the Completed event was not raised")
            Assert.Null(asyncError)
            Assert.True(asyncResult)
            worker.Join(5000)
        Finally
            ' Stopping in Finally frees the port even when an assertion fails.
            listener.Stop()
        End Try
    End Sub
End Class
