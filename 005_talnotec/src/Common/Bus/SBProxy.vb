Option Strict On
Option Explicit On

Imports System.Net
Imports System.Web.Services.Protocols


Namespace Common.Bus


''' <summary>
''' Applies proxy settings to ASMX client proxies and returns errors in a result object instead of
''' throwing.
''' </summary>
Public Class SBProxy
    Public Enum eniProxyMode
        eniDoNotUseProxy = 0
        eniUseIEDefaultSettings = 1
        eniUseServerAndPortWithoutCredentials = 2
        eniUseServerAndPortWithDefaultCredentials = 3

        ''' <summary>
        ''' Use server, port, user name and password
        ''' </summary>
        ''' <remarks>
        ''' This is used for http/https/ftp/../.. connections (WebRequest, WebClient, etc)
        ''' </remarks>
        eniUseServerPortAndCredentials = 4
    End Enum

    ''' <summary>
    ''' Set proxy settings to the web service connection object.
    ''' </summary>
    ''' <param name="voWS">The web service connection object to use for the proxy</param>
    ''' <param name="vProxyMode">Proxy usage mode (see eniProxyMode enum)</param>
    ''' <param name="vServerAddress">The proxy serber address</param>
    ''' <param name="vServerPort">The proxy server port</param>
    ''' <param name="vUser">Proxy server user name if needed</param>
    ''' <param name="vPassword">Prpxy server password if needed</param>
    ''' <returns>NetErrorResult -object which contains possible errors</returns>
    Public Shared Function SetProxySettingsToWSConnectionIF(ByVal voWS As SoapHttpClientProtocol, ByVal vProxyMode As eniProxyMode, ByVal vServerAddress As String, ByVal vServerPort As Integer, ByVal vUser As String, ByVal vPassword As String) As SBFunctionErrorResult
        Dim loRetVal As New SBFunctionErrorResult()

        Try
            ' eniDoNotUseProxy leaves voWS.Proxy as it already was; nothing is cleared.
            If vProxyMode <> eniProxyMode.eniDoNotUseProxy Then
                Dim loProxy As IWebProxy
                If vProxyMode = eniProxyMode.eniUseIEDefaultSettings Then
                    ' Uses the system (IE) proxy with the logged-on user's credentials.
                    loProxy = WebRequest.GetSystemWebProxy()
                    loProxy.Credentials = CredentialCache.DefaultNetworkCredentials
                Else
                    ' Modes 2, 3 and 4 all build a WebProxy from address and port. Mode 2 sets no
                    ' credentials.
                    loProxy = New WebProxy(vServerAddress, vServerPort)
                    If vProxyMode = eniProxyMode.eniUseServerPortAndCredentials Then
                        Dim loNetwork As New System.Net.NetworkCredential(vUser, vPassword)
                        loProxy.Credentials = loNetwork
                    ElseIf vProxyMode = eniProxyMode.eniUseServerAndPortWithDefaultCredentials Then
                        loProxy.Credentials = CredentialCache.DefaultNetworkCredentials
                    End If
                End If
                voWS.Proxy = loProxy
            End If
        Catch ex As Exception
            ' Any exception, such as an address WebProxy cannot parse, ends up here, and
            ' voWS.Proxy is then left unchanged.
            loRetVal.SBErr.SetError(ex)
        End Try

        Return loRetVal
    End Function

End Class


End Namespace
