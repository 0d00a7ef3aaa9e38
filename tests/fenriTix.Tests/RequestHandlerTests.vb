Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading.Tasks
Imports System.Web.Services.Protocols
Imports Xunit

' The proxies' GetWebRequest hands every request to WSClientWebRequestHandlerSydeto: these calls go
' through KeyService to a listener on this machine that plays the server's side of the encoding.
Public Class RequestHandlerTests

    Private Shared ReadOnly ClientReaderKey As Byte() = Encoding.ASCII.GetBytes("reader-key-16byt")
    Private Shared ReadOnly ClientWriterKey As Byte() = Encoding.ASCII.GetBytes("writer-key-16byt")
    Private Shared ReadOnly IV As Byte() = Encoding.ASCII.GetBytes("init-vector-16by")

    Private Const Unique = "<IsUniqueTagKeyResponse xmlns=""http://tempuri.org/""><IsUniqueTagKeyResult>{0}</IsUniqueTagKeyResult></IsUniqueTagKeyResponse>"
    Private Const Envelope = "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>{0}</soap:Body></soap:Envelope>"

    <Fact>
    Public Sub EncodedCallSendsAndReadsThroughTheProvider()
        Dim server = New ContentEncodingProviderSydeto(ClientWriterKey, ClientReaderKey, IV)
        Using listener = StartListener()
            Dim proxy = NewProxy(listener)
            proxy.ContentEncodingProvider = New HttpContentEncodingProviderSydeto("2026-12-15 07:00", ClientReaderKey, ClientWriterKey, IV)
            Dim call1 = Task.Run(Function() proxy.IsUniqueTagKey("TAG-7", 3))
            Dim request = Answer(listener, server, HttpStatusCode.OK, String.Format(Unique, "true"))
            Assert.True(call1.Result)
            Assert.Equal(HttpContentEncodingProviderSydeto.MyName, request.Headers("Content-Encoding"))
            Assert.Equal("S-1", request.Headers("SessionId"))
            Assert.Equal("2026-12-15 07:00", request.Headers("Talnotec-senttime"))
            Assert.Contains("<tagKey>TAG-7</tagKey><tagKeyType>3</tagKeyType>", request.Body)

            ' The Async form goes through BeginGetRequestStream and BeginGetResponse.
            Dim completed As New TaskCompletionSource(Of Boolean)
            AddHandler proxy.IsUniqueTagKeyCompleted, Sub(sender, e) completed.SetResult(e.Result)
            proxy.IsUniqueTagKeyAsync("TAG-10", 3)
            Assert.Contains("<tagKey>TAG-10</tagKey>", Answer(listener, server, HttpStatusCode.OK, String.Format(Unique, "true")).Body)
            Assert.True(completed.Task.Result)

            ' A SOAP fault comes back as HTTP 500 in the same encoding.
            Dim call2 = Task.Run(Function() proxy.IsUniqueTagKey("TAG-8", 3))
            Answer(listener, server, HttpStatusCode.InternalServerError, "<soap:Fault><faultcode>soap:Server</faultcode><faultstring>tag taken</faultstring></soap:Fault>")
            Dim fault = Assert.IsAssignableFrom(Of SoapException)(Assert.Throws(Of AggregateException)(Function() call2.Result).InnerException)
            Assert.Equal("tag taken", fault.Message)
        End Using
    End Sub

    <Fact>
    Public Sub CallWithoutProviderGoesOutPlain()
        Using listener = StartListener()
            Dim proxy = NewProxy(listener)
            Dim call1 = Task.Run(Function() proxy.IsUniqueTagKey("TAG-9", 1))
            Dim request = Answer(listener, Nothing, HttpStatusCode.OK, String.Format(Unique, "false"))
            Assert.False(call1.Result)
            Assert.Null(request.Headers("Content-Encoding"))
            Assert.Contains("<tagKey>TAG-9</tagKey>", request.Body)
        End Using
    End Sub

    Private Shared Function StartListener() As HttpListener
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = DirectCast(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Return listener
    End Function

    Private Shared Function NewProxy(listener As HttpListener) As KeyService.KeyService
        Return New KeyService.KeyService() With {.Url = listener.Prefixes.First() & "KeyService.asmx", .SessionID = "S-1"}
    End Function

    ' Takes one request, decodes it with the server's provider (when given) and answers the SOAP body in its encoding.
    Private Shared Function Answer(listener As HttpListener, server As ContentEncodingProviderSydeto, status As HttpStatusCode, soapBody As String) As (Headers As Specialized.NameValueCollection, Body As String)
        Dim context = listener.GetContext()
        Dim input = If(server Is Nothing, context.Request.InputStream, server.CreateReaderStream(context.Request.InputStream))
        Dim body = New StreamReader(input).ReadToEnd()
        context.Response.StatusCode = status
        context.Response.ContentType = "text/xml; charset=utf-8"
        Dim output = context.Response.OutputStream
        If server IsNot Nothing Then
            context.Response.Headers("Content-Encoding") = HttpContentEncodingProviderSydeto.MyName
            output = server.CreateWriterStream(output)
        End If
        Dim bytes = Encoding.UTF8.GetBytes(String.Format(Envelope, soapBody))
        output.Write(bytes, 0, bytes.Length)
        output.Close()
        context.Response.Close()
        Return (context.Request.Headers, body)
    End Function

End Class
