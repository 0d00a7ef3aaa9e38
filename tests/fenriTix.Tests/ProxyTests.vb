Imports System.Web.Services.Protocols
Imports Xunit

Public Class ProxyTests

    ' Every proxy builds its SOAP client description from all of its web methods when it is constructed,
    ' so this also proves that every type in their signatures can be serialized.
    <Fact>
    Public Sub EveryProxyConstructsWithItsUrlFromSettings()
        Dim proxies As SoapHttpClientProtocol() = {
            New talveVio.obriLia(), New dalsaTro.raldanexReportService(), New raldanexUrlServer.raldanexUrlService(),
            New LockLogService.LockLogService(), New CalendarService.CalendarService(), New LockService.LockService(),
            New NetWorkModuleService.NetWorkModuleService(), New PersonRoleService.PersonRoleService(),
            New LockGroupService.LockGroupService(), New ZoneService.ZoneService(), New KeyService.KeyService()}
        For Each proxy In proxies
            Assert.EndsWith("/" & proxy.GetType().Name & ".asmx", proxy.Url, StringComparison.OrdinalIgnoreCase)
        Next
    End Sub

End Class
