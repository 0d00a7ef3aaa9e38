Namespace bus.ws

    ''' <summary>Turns a message body stream into its encoded form and back.</summary>
    Public Interface IContentEncodingProvider
        Function CreateReaderStream(vBaseStream As IO.Stream) As IO.Stream
        Function CreateWriterStream(vBaseStream As IO.Stream) As IO.Stream
    End Interface

    ''' <summary>A content encoding as it is named and negotiated over HTTP.</summary>
    Public Interface IHttpContentEncodingProvider
        Inherits IContentEncodingProvider
        ReadOnly Property Name As String
        ReadOnly Property AcceptResponseCompress As Boolean
        ReadOnly Property CanResponseUseContentLength As Boolean
    End Interface

    Public Interface IHasHttpContentEncodingProvider
        Property ContentEncodingProvider As IHttpContentEncodingProvider
    End Interface

    Public Interface ISessionContainer
        Property SessionID As String
    End Interface

    ''' <summary>
    ''' The request a proxy's GetWebRequest returns. It wraps the HTTP request: with a provider the body goes
    ''' out through the provider's writer stream, the request names the encoding in Content-Encoding and
    ''' Accept-Encoding, and an answer sent in that encoding is read through the provider's reader stream.
    ''' Without a provider everything passes through unchanged.
    ''' </summary>
    Public Class WSClientWebRequestHandler
        Inherits Net.WebRequest

        Private ReadOnly _Request As Net.WebRequest
        Private ReadOnly _Provider As IHttpContentEncodingProvider

        Sub New(request As Net.WebRequest, contentProvider As IHttpContentEncodingProvider)
            _Request = request
            _Provider = contentProvider
            If contentProvider IsNot Nothing Then
                request.Headers("Content-Encoding") = contentProvider.Name
                request.Headers("Accept-Encoding") = contentProvider.Name
            End If
        End Sub

        Public Overrides Property Method As String
            Get
                Return _Request.Method
            End Get
            Set(value As String)
                _Request.Method = value
            End Set
        End Property

        Public Overrides Property Headers As Net.WebHeaderCollection
            Get
                Return _Request.Headers
            End Get
            Set(value As Net.WebHeaderCollection)
                _Request.Headers = value
            End Set
        End Property

        Public Overrides Property ContentType As String
            Get
                Return _Request.ContentType
            End Get
            Set(value As String)
                _Request.ContentType = value
            End Set
        End Property

        Public Overrides Property ContentLength As Long
            Get
                Return _Request.ContentLength
            End Get
            Set(value As Long)
                _Request.ContentLength = value
            End Set
        End Property

        Public Overrides Property Timeout As Integer
            Get
                Return _Request.Timeout
            End Get
            Set(value As Integer)
                _Request.Timeout = value
            End Set
        End Property

        Public Overrides Property Credentials As Net.ICredentials
            Get
                Return _Request.Credentials
            End Get
            Set(value As Net.ICredentials)
                _Request.Credentials = value
            End Set
        End Property

        Public Overrides Property PreAuthenticate As Boolean
            Get
                Return _Request.PreAuthenticate
            End Get
            Set(value As Boolean)
                _Request.PreAuthenticate = value
            End Set
        End Property

        Public Overrides ReadOnly Property RequestUri As Uri
            Get
                Return _Request.RequestUri
            End Get
        End Property

        Public Overrides Sub Abort()
            _Request.Abort()
        End Sub

        Public Overrides Function GetRequestStream() As IO.Stream
            Return EncodeBody(_Request.GetRequestStream())
        End Function

        Public Overrides Function BeginGetRequestStream(callback As AsyncCallback, state As Object) As IAsyncResult
            Return _Request.BeginGetRequestStream(callback, state)
        End Function

        Public Overrides Function EndGetRequestStream(asyncResult As IAsyncResult) As IO.Stream
            Return EncodeBody(_Request.EndGetRequestStream(asyncResult))
        End Function

        Public Overrides Function GetResponse() As Net.WebResponse
            Return ReadAnswer(AddressOf _Request.GetResponse)
        End Function

        Public Overrides Function BeginGetResponse(callback As AsyncCallback, state As Object) As IAsyncResult
            Return _Request.BeginGetResponse(callback, state)
        End Function

        Public Overrides Function EndGetResponse(asyncResult As IAsyncResult) As Net.WebResponse
            Return ReadAnswer(Function() _Request.EndGetResponse(asyncResult))
        End Function

        Private Function ReadAnswer(getResponse As Func(Of Net.WebResponse)) As Net.WebResponse
            Try
                Return DecodeAnswer(getResponse())
            Catch ex As Net.WebException When ex.Response IsNot Nothing
                ' A SOAP fault comes back as an HTTP error: its body is encoded like any answer.
                Throw New Net.WebException(ex.Message, ex, ex.Status, DecodeAnswer(ex.Response))
            End Try
        End Function

        Private Function EncodeBody(body As IO.Stream) As IO.Stream
            If _Provider Is Nothing Then Return body
            Try
                Return _Provider.CreateWriterStream(body)
            Catch
                ' The body can't be encoded (a key of a wrong size): the request is given up, which frees its connection.
                _Request.Abort()
                Throw
            End Try
        End Function

        Private Function DecodeAnswer(response As Net.WebResponse) As Net.WebResponse
            If _Provider Is Nothing OrElse response.Headers("Content-Encoding") <> _Provider.Name Then Return response
            Return New DecodedResponse(response, _Provider)
        End Function

        ''' <summary>
        ''' An answer sent in the provider's encoding, seen as the plain answer: its body is read through the
        ''' provider's reader stream.
        ''' </summary>
        Private Class DecodedResponse
            Inherits Net.WebResponse

            Private ReadOnly _Response As Net.WebResponse
            Private ReadOnly _Provider As IHttpContentEncodingProvider

            Sub New(response As Net.WebResponse, provider As IHttpContentEncodingProvider)
                _Response = response
                _Provider = provider
            End Sub

            Public Overrides Function GetResponseStream() As IO.Stream
                ' Decoded whole, so the HTTP body is closed and its connection freed even when it can't be decoded.
                Using body = _Response.GetResponseStream()
                    Dim decoded As New IO.MemoryStream()
                    _Provider.CreateReaderStream(body).CopyTo(decoded)
                    decoded.Position = 0
                    Return decoded
                End Using
            End Function

            Public Overrides Property ContentLength As Long
                Get
                    ' The decoded body is not as long as the one on the wire.
                    Return If(_Provider.CanResponseUseContentLength, _Response.ContentLength, -1)
                End Get
                Set(value As Long)
                    _Response.ContentLength = value
                End Set
            End Property

            Public Overrides Property ContentType As String
                Get
                    Return _Response.ContentType
                End Get
                Set(value As String)
                    _Response.ContentType = value
                End Set
            End Property

            Public Overrides ReadOnly Property Headers As Net.WebHeaderCollection
                Get
                    Return _Response.Headers
                End Get
            End Property

            Public Overrides ReadOnly Property ResponseUri As Uri
                Get
                    Return _Response.ResponseUri
                End Get
            End Property

            Public Overrides Sub Close()
                _Response.Close()
            End Sub
        End Class
    End Class

End Namespace
