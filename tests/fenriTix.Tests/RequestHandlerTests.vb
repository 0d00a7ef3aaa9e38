Imports System.IO
Imports System.Text
Imports System.Threading.Tasks
Imports System.Web.Services.Protocols
Imports Xunit

' The proxies' GetWebRequest hands every request to WSClientWebRequestHandlerSydeto: these calls go through
' KeyService, encoded, to the lock server stand-in, which run-tests.sh starts with these keys.
Public Class RequestHandlerTests

    Private Const ReaderKey = "reader-key-16byt", WriterKey = "writer-key-16byt", IV = "init-vector-16by"

    Private Shared Function Encoded(session As String, writerKey As String, Optional readerKey As String = RequestHandlerTests.ReaderKey) As KeyService.KeyService
        Dim keys = LockServerTests.At(New KeyService.KeyService(), session)
        keys.ContentEncodingProvider = New HttpContentEncodingProviderSydeto("2026-12-15 07:00", Encoding.ASCII.GetBytes(readerKey), Encoding.ASCII.GetBytes(writerKey), Encoding.ASCII.GetBytes(IV))
        Return keys
    End Function

    <Fact>
    Public Sub EncodedCallAndItsFaultGoThroughTheProvider()
        Dim keys = Encoded(LockServerTests.OpenSession(), WriterKey)
        Dim key = Guid.NewGuid(), zone = Guid.NewGuid()
        keys.SetZones(New KeyService.SetZonesParam() With {.KeyIds = {key}, .ZoneIds = {zone}})
        Assert.Equal({zone}, keys.GetZones(New KeyService.GetZonesParam() With {.KeyIds = {key}}).ZoneIds)
        ' An unknown session is a SOAP fault, HTTP 500 in the same encoding.
        keys.SessionID = "no-such-session"
        Assert.Contains("no-such-session", Assert.Throws(Of SoapException)(Function() keys.GetZones(New KeyService.GetZonesParam())).Message)
    End Sub

    ' The Async form goes through BeginGetRequestStream and BeginGetResponse.
    <Fact>
    Public Sub AsyncCallRaisesItsCompletedEventWithTheResult()
        Dim keys = Encoded(LockServerTests.OpenSession(), WriterKey)
        Dim key = Guid.NewGuid(), zone = Guid.NewGuid()
        keys.SetZones(New KeyService.SetZonesParam() With {.KeyIds = {key}, .ZoneIds = {zone}})
        Dim completed As New TaskCompletionSource(Of KeyService.GetZonesCompletedEventArgs)
        AddHandler keys.GetZonesCompleted, Sub(sender, e) completed.SetResult(e)
        keys.GetZonesAsync(New KeyService.GetZonesParam() With {.KeyIds = {key}})
        Assert.True(completed.Task.Wait(10000))
        Assert.Equal({zone}, completed.Task.Result.Result.ZoneIds)
    End Sub

    <Fact>
    Public Sub BodyEncodedWithAnotherKeyIsAFault()
        Dim keys = Encoded(LockServerTests.OpenSession(), "other-key-16byte")
        Assert.Contains("can't be read", Assert.Throws(Of SoapException)(Function() keys.GetZones(New KeyService.GetZonesParam())).Message)
    End Sub

    ' A call whose answer can't be decoded (a wrong reader key) or whose body can't be encoded (a key of a wrong
    ' size) gives its error and gives its connection back: the host allows a client two at a time.
    <Fact>
    Public Sub CallsThatCannotBeDecodedOrEncodedLeaveTheNextCallWorking()
        Dim session = LockServerTests.OpenSession()
        For Each keys In {Encoded(session, WriterKey, "other-key-16byte"), Encoded(session, WriterKey, "other-key-16byte"), Encoded(session, "short"), Encoded(session, "short")}
            Assert.ThrowsAny(Of Exception)(Function() keys.GetZones(New KeyService.GetZonesParam()))
        Next
        Dim working = Encoded(session, WriterKey)
        working.Timeout = 10000
        Assert.Empty(working.GetZones(New KeyService.GetZonesParam() With {.KeyIds = {Guid.NewGuid()}}).ZoneIds)
    End Sub

    ' Started without --client-keys, the stand-in answers an encoded call with a fault and keeps running.
    <Fact>
    Public Sub StandInWithoutKeysAnswersAnEncodedCallWithAFault()
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/LockServer/bin/Release/LockServerStandIn.exe")
        Dim url = "http://127.0.0.1:" & (New Uri(LockServerTests.At(New KeyService.KeyService()).Url).Port + 1) & "/ws/"
        Using server = Process.Start(New ProcessStartInfo("mono", """" & exe & """ --port " & New Uri(url).Port) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            server.StandardOutput.ReadLine()
            Try
                Dim keys = Encoded("any", WriterKey)
                keys.Url = url & "KeyService.asmx"
                Assert.Contains("--client-keys", Assert.Throws(Of SoapException)(Function() keys.GetZones(New KeyService.GetZonesParam())).Message)
                Assert.False(New talveVio.obriLia() With {.Url = url & "App.asmx"}.IsSessionValid("any"))
            Finally
                server.Kill()
            End Try
        End Using
    End Sub

End Class
