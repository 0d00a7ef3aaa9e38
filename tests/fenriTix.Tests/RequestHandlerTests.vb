Imports System.Text
Imports System.Threading.Tasks
Imports System.Web.Services.Protocols
Imports Xunit

' The proxies' GetWebRequest hands every request to WSClientWebRequestHandlerSydeto: these calls go through
' KeyService, encoded, to the lock server stand-in, which run-tests.sh starts with these keys.
Public Class RequestHandlerTests

    Private Const ReaderKey = "reader-key-16byt", WriterKey = "writer-key-16byt", IV = "init-vector-16by"

    Private Shared Function Encoded(session As String, writerKey As String) As KeyService.KeyService
        Dim keys = LockServerTests.At(New KeyService.KeyService(), session)
        keys.ContentEncodingProvider = New HttpContentEncodingProviderSydeto("2026-12-15 07:00", Encoding.ASCII.GetBytes(ReaderKey), Encoding.ASCII.GetBytes(writerKey), Encoding.ASCII.GetBytes(IV))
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

End Class
