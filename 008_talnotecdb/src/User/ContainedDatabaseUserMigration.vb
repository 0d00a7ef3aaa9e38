' Holds one user name with a rename choice and a disable-login choice, defaulting to keeping the
' name and disabling login.
Namespace User
Public Class ContainedDatabaseUserMigration

  Public Property UserName As String
  Public Property Rename As RenameType
  Public Property DisableLogin As DisableLoginType

  Sub New(ByVal userName As String)
    ' The one-argument form chains to the full constructor, so both defaults live in one place.
    Me.New(userName, RenameType.keep_name, DisableLoginType.disable_login)
  End Sub

  Sub New(ByVal userName As String, ByVal rename As RenameType, ByVal disableLogin As DisableLoginType)
    Me.UserName = userName
    Me.Rename = rename
    Me.DisableLogin = disableLogin
  End Sub
End Class
End Namespace
