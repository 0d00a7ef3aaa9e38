' Wraps a web service client's request and response bodies in GZip compression layered over
' Rijndael encryption. ContentEncodingProviderSydeto keeps separate keys for reading and writing
' plus one shared IV, and each Create...Stream call builds a new transform around the caller's
' stream. HttpContentEncodingProviderSydeto adds an encoding name, reports False for accepting
' compressed responses and for using a content length, and carries a start-time string.
' WSClientWebRequestHandlerSydeto copies that string into a request header when it is given such a
' provider.
Imports System.IO
Imports System.IO.Compression
Imports System.Security.Cryptography
Imports fenriTix.talveVio
Imports TalnotecCommonLib.modSystemTools

Public Class ContentEncodingProviderSydeto
    Implements IContentEncodingProvider

    ''' <summary>
    ''' The three arrays are kept as the references passed in. The reader and writer keys may
    ''' differ, so each direction has its own key while both share this IV.
    ''' </summary>
    Private ReadOnly _IV As Byte()
    Private ReadOnly _ReaderKey As Byte()
    Private ReadOnly _WriterKey As Byte()
    ' This must be a function so that we create a new Rijndael instance each make. Else we get reentrency problems
    Public Function CreateReaderStream(vBaseStream As Stream) As Stream Implements IContentEncodingProvider.CreateReaderStream
        Using MyCipher As Rijndael = Rijndael.Create
            Dim Transform As ICryptoTransform = MyCipher.CreateDecryptor(_ReaderKey, _IV)
            ' Data read from the returned stream flows from the base stream through decryption and
            ' then decompression, so the sender must compress before it encrypts. Disposing the
            ' returned GZipStream also closes the CryptoStream and vBaseStream.
            Return New GZipStream(New CryptoStream(vBaseStream, Transform, CryptoStreamMode.Read), CompressionMode.Decompress)
        End Using
    End Function

    Public Function CreateWriterStream(vBaseStream As Stream) As Stream Implements IContentEncodingProvider.CreateWriterStream
        Using MyCipher As Rijndael = Rijndael.Create
            Dim Transform As ICryptoTransform = MyCipher.CreateEncryptor(_WriterKey, _IV)
            ' Bytes written are compressed first and then encrypted on their way to vBaseStream.
            ' The caller must close the returned stream so that GZip and the cipher flush their
            ' final blocks.
            Return New GZipStream(New CryptoStream(vBaseStream, Transform, CryptoStreamMode.Write), CompressionMode.Compress)
        End Using
    End Function

    Sub New(vReaderKey As Byte(), vWriterKey As Byte(), vIV As Byte())
        _ReaderKey = vReaderKey
        _WriterKey = vWriterKey
        _IV = vIV
    End Sub
End Class

Public NotInheritable Class HttpContentEncodingProviderSydeto
    Inherits ContentEncodingProviderSydeto
    Implements IHttpContentEncodingProvider

    ''' <summary>
    ''' This value is the encoding name reported through the Name property.
    ''' </summary>
    Public Const MyName = "iloqdynamic"

    Private _SentTimeStamp As String

    Public ReadOnly Property Name As String Implements IHttpContentEncodingProvider.Name
        Get
            Return MyName
        End Get
    End Property

    Public ReadOnly Property AcceptResponseCompress As Boolean Implements IHttpContentEncodingProvider.AcceptResponseCompress
        Get
            Return False
        End Get
    End Property

    Sub New(ByVal vStartTimeText As String,
            vReaderKey As Byte(),
            vWriterKey As Byte(),
            vIV As Byte()
            )
        MyBase.New(vReaderKey, vWriterKey, vIV)
        ' The start-time text is kept unchanged for WSClientWebRequestHandlerSydeto to send as a
        ' header.
        _SentTimeStamp = vStartTimeText
    End Sub

    Public ReadOnly Property CanResponseUseContentLength As Boolean Implements IHttpContentEncodingProvider.CanResponseUseContentLength
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property SentTimeStampString As String
        Get
            Return _SentTimeStamp
        End Get
    End Property
End Class

Public Class WSClientWebRequestHandlerSydeto
    Inherits WSClientWebRequestHandler

    Sub New(request As System.Net.WebRequest, contentProvider As IHttpContentEncodingProvider)
        MyBase.New(request, contentProvider)
        ' Only this provider type carries a sent time, so any other provider leaves the request
        ' headers unchanged.
        If TypeOf contentProvider Is HttpContentEncodingProviderSydeto Then
            request.Headers.Add("Talnotec-senttime", DirectCast(contentProvider, HttpContentEncodingProviderSydeto).SentTimeStampString)
        End If
    End Sub
End Class

Public Class WSThisApp
    Public Shared ReadOnly Property ExeNameWithPath As String
        Get
            ' Gives the file path of the assembly that contains WSThisApp, which need not be the
            ' process's entry executable.
            Return Reflection.Assembly.GetExecutingAssembly.Location
        End Get
    End Property
End Class

Public Class Class1
End Class
