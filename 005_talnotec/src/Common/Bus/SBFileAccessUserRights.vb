Imports System.IO
Imports System.Runtime.InteropServices

Namespace Common.Bus

    ''' <summary>
    ''' The current user's rights on a file or a folder, read once at construction from the file
    ''' system's own permission check (access(2)). Deleting an entry and creating files are rights
    ''' on the folder that holds them.
    ''' </summary>
    Public Class SBFileAccessUserRights
        Private Const R_OK As Integer = 4
        Private Const W_OK As Integer = 2
        Private Const X_OK As Integer = 1

        Public ReadOnly canRead As Boolean
        Public ReadOnly canWrite As Boolean
        Public ReadOnly canDelete As Boolean
        Private ReadOnly _canCreateFiles As Boolean

        <DllImport("libc", EntryPoint:="access", SetLastError:=True)>
        Private Shared Function access(ByVal path As String, ByVal mode As Integer) As Integer
        End Function

        Public Sub New(ByVal vPath As String)
            Dim vFullPath As String = Path.GetFullPath(vPath)
            Dim vParent As String = Path.GetDirectoryName(vFullPath.TrimEnd(Path.DirectorySeparatorChar))
            canRead = (access(vFullPath, R_OK) = 0)
            canWrite = (access(vFullPath, W_OK) = 0)
            canDelete = Not IsNothing(vParent) AndAlso access(vParent, W_OK Or X_OK) = 0
            _canCreateFiles = Directory.Exists(vFullPath) AndAlso access(vFullPath, W_OK Or X_OK) = 0
        End Sub

        ''' <summary>
        ''' True when the path is a folder in which the user may create files.
        ''' </summary>
        Public Function canCreateFiles() As Boolean
            Return _canCreateFiles
        End Function
    End Class

End Namespace
