' Lock server stand-in: this is NOT the lock back end. It is a small replacement written for the tests,
' examples and CI of this repository, because the back end that 006_fenriTix's proxies call (a server that
' commands locks and other machines) can't be had here.
'
' It listens on 127.0.0.1 with HttpListener and answers SOAP 1.1 document/literal: the operation is the one its
' SOAPAction "http://tempuri.org/<Op>" names, whatever the Url's path; the answer is <OpResponse><OpResult> in
' the namespace http://tempuri.org/, DataSets and tables as an inline schema and a diffgram; a fault is HTTP 500
' with soap:Fault (faultcode, faultstring, <detail/>). It answers only the operations in Operations.vb (the
' session operations and one or two more of each proxy), over what earlier requests stored in memory.
'
' A request sent in the content encoding of 006's HttpContentEncodingProviderSydeto (the Content-Encoding
' name that provider gives, with its Talnotec-senttime header) is read and answered through 006's own
' ContentEncodingProviderSydeto with the client's keys swapped. A body that can't be decoded (a wrong key) gets
' a plain fault, as the client's keys can't be known.
'
' Start:  mono LockServerStandIn.exe --port 18080 [--client-keys readerKey,writerKey,iv]
'   --port         TCP port on 127.0.0.1
'   --client-keys  the reader key, writer key and IV that the clients' HttpContentEncodingProviderSydeto
'                  holds, as UTF-8 text; without them an encoded request is a fault
Imports System.Net
Imports System.Threading
Imports fenriTix

Module Program

    Private ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    ' The server's side of the encoding: it reads with the client's writer key and writes with its reader key.
    Private Encoder As ContentEncodingProviderSydeto

    Function Main(args As String()) As Integer
        Dim port = 0
        For i = 0 To args.Length - 2 Step 2
            Select Case args(i)
                Case "--port" : port = Integer.Parse(args(i + 1))
                Case "--client-keys"
                    Dim keys = args(i + 1).Split(","c).Select(Function(k) Encoding.UTF8.GetBytes(k)).ToArray()
                    Encoder = New ContentEncodingProviderSydeto(keys(1), keys(0), keys(2))
            End Select
        Next
        If port = 0 Then
            Console.Error.WriteLine("usage: LockServerStandIn.exe --port N [--client-keys readerKey,writerKey,iv]")
            Return 2
        End If
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("Lock server stand-in listening on http://127.0.0.1:" & port & "/")
        Do
            Dim context = listener.GetContext()
            ThreadPool.QueueUserWorkItem(Sub() Answer(context))
        Loop
    End Function

    Private Sub Answer(context As HttpListenerContext)
        Dim request = context.Request
        Dim encoded = request.Headers("Content-Encoding") = HttpContentEncodingProviderSydeto.MyName
        Dim action = If(request.Headers("SOAPAction"), "").Trim(""""c)
        Dim name = action.Substring(action.LastIndexOf("/"c) + 1)
        Dim status = HttpStatusCode.OK
        Dim answerBody As XElement
        Try
            ' Without the keys the fault goes out plain, like one for a body that can't be read.
            If encoded AndAlso Encoder Is Nothing Then encoded = False : Throw New SoapFault("Client", "the stand-in was started without --client-keys")
            If encoded AndAlso request.Headers("Talnotec-senttime") Is Nothing Then Throw New SoapFault("Client", "an encoded body comes with Talnotec-senttime")
            Dim envelope As XDocument
            Try
                envelope = XDocument.Load(If(encoded, Encoder.CreateReaderStream(request.InputStream), request.InputStream))
            Catch ex As Exception
                encoded = False
                Throw New SoapFault("Client", "the body can't be read: " & ex.Message)
            End Try
            answerBody = Operations.Run(name, envelope.Root.Element(Soap + "Body").Elements().First(), request.Headers("SessionId"), request.Url)
        Catch ex As Exception
            status = HttpStatusCode.InternalServerError
            answerBody = New XElement(Soap + "Fault", New XElement("faultcode", "soap:" & If(TryCast(ex, SoapFault)?.Code, "Server")),
                                      New XElement("faultstring", ex.Message), New XElement("detail"))
        End Try

        Dim bytes As New MemoryStream()
        Dim output = If(encoded, Encoder.CreateWriterStream(bytes), bytes)
        Using writer = Xml.XmlWriter.Create(output, New Xml.XmlWriterSettings() With {.Encoding = New UTF8Encoding(False)})
            Dim envelope As New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap), New XElement(Soap + "Body", answerBody))
            envelope.Save(writer)
        End Using
        output.Close()
        Dim response = context.Response
        response.StatusCode = status
        response.ContentType = "text/xml; charset=utf-8"
        If encoded Then response.Headers("Content-Encoding") = HttpContentEncodingProviderSydeto.MyName
        Dim data = bytes.ToArray()
        response.ContentLength64 = data.Length
        response.OutputStream.Write(data, 0, data.Length)
        response.Close()
    End Sub

End Module

' A SOAP fault with its code (Client: the request is wrong; Server: the stand-in failed).
Public Class SoapFault
    Inherits Exception

    Public ReadOnly Property Code As String

    Public Sub New(code As String, message As String)
        MyBase.New(message)
        Me.Code = code
    End Sub
End Class
