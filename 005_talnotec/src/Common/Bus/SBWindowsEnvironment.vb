Imports System.Security.Principal
Imports System.Security

Namespace Common.Bus
Public Class SBWindowsEnvironment
    ''' <summary>
    ''' Hakee käytössä olevan Windows käyttäjätunnuksen SID-arvon.
    ''' </summary>
    ''' <returns>User SID of the current Windows-security.</returns>
    Public Shared Function GetUserSID() As String
        Dim loUserSID As WindowsIdentity = WindowsIdentity.GetCurrent

        ' User is the token's SID; Value gives its string form, not the account name.
        Return loUserSID.User.Value
    End Function
End Class

End Namespace
