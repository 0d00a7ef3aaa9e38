Imports System.Net
Imports talnotec.Common.Bus
Imports Xunit

Public Class WebTests
    ''' <summary>
    ''' This empty SOAP client exists only to give SetProxySettingsToWSConnectionIF an object with a
    ''' real Proxy property to set.
    ''' </summary>
    <Web.Services.WebServiceBinding(Name:="Test")>
    Private Class TestService
        Inherits Web.Services.Protocols.SoapHttpClientProtocol
    End Class

    <Fact>
    Public Sub MimeTypesAndProxySettings()
        Assert.Equal("application/pdf", SBWeb.GetMIMEType("pdf"))
        Assert.Equal("application/vnd.wap.wbxml", SBWeb.GetMIMEType("wbxml"))
        Dim service As New TestService
        ' On success HasError is False, and Proxy becomes a WebProxy whose address is built from
        ' the host and port, with the user name as its credentials.
        Assert.False(SBProxy.SetProxySettingsToWSConnectionIF(service, SBProxy.eniProxyMode.eniUseServerPortAndCredentials, "127.0.0.1", 3128, "user", "pw").HasError())
        Dim proxy As WebProxy = DirectCast(service.Proxy, WebProxy)
        Assert.Equal(New Uri("http://127.0.0.1:3128/"), proxy.Address)
        Assert.Equal("user", DirectCast(proxy.Credentials, NetworkCredential).UserName)
        Assert.True(SBZalrorio.IsValidUri("http://x/y"))
        ' The expected result drops the first path segment, which matches "main" ignoring case,
        ' and joins the remaining segments with "_".
        Assert.Equal("App_Sub", SBZalrorio.GetVirtualPathNameFromApplicationPath("/Main/App/Sub", "main"))
    End Sub

    <Fact>
    Public Sub UnknownTypesAndBadProxiesFallBack()
        ' An extension that is not known falls back to a download type.
        Assert.Equal("application/x-download", SBWeb.GetMIMEType("unknownext"))
        Dim service As New TestService
        Dim before As IWebProxy = service.Proxy
        ' A host name containing spaces cannot form a proxy address, so an error is reported and
        ' Proxy is left as it was.
        Assert.True(SBProxy.SetProxySettingsToWSConnectionIF(service, SBProxy.eniProxyMode.eniUseServerAndPortWithoutCredentials, "bad host name", 3128, "", "").HasError())
        Assert.Same(before, service.Proxy)
        ' A relative path is not treated as a valid URI.
        Assert.False(SBZalrorio.IsValidUri("page.aspx"))
    End Sub
End Class
