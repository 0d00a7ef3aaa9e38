' Decides whether a path may be read, written, deleted or created over by combining the file's
' attribute flags with the current user's rights. The constructor builds both helpers only when
' something exists at the path. It records any failure in SBErr instead of throwing, and HasError
' later reads that record. CanRead, CanWrite and CanDelete all return False when there is no file,
' so they never touch the helpers left as Nothing. CanCreateFile falls back to the parent folder's
' rights when nothing exists at the path.
Imports System
Imports System.ComponentModel
Imports System.IO


Namespace Common.Bus
Public Class SBFileAccess
    Public SBErr As New SBErr
    Public FileAccessAttributes As SBFileAccessAttributes
    Public FileAccessUserRights As SBFileAccessUserRights
    Public FileNameWithPath As String

    Private _HasFile As Boolean

    ''' <summary>
    ''' An existing file can be created over only if it is writable; otherwise the parent
    ''' directory's rights decide. A file whose attributes or rights could not be read (HasError)
    ''' is not created over either.
    ''' </summary>
    Public ReadOnly Property CanCreateFile() As Boolean
        Get
            Dim result As Boolean
            If _HasFile OrElse HasError Then
                If CanWrite() Then
                    result = True
                Else
                    result = False
                End If
            Else
                ' If the parent folder does not exist, result keeps its default False and no error
                ' is recorded.
                Try
                    Dim dirPath As String = Path.GetDirectoryName(FileNameWithPath)
                    If Directory.Exists(dirPath) Then
                        Dim dirRights As New SBFileAccessUserRights(dirPath)
                        If dirRights.canCreateFiles() Then
                            result = True
                        Else
                            result = False
                        End If
                    End If
                Catch ex As Exception
                    result = False
                    ' Recording the error makes HasError true, so later calls on this instance
                    ' take the CanWrite branch instead.
                    SBErr.SetError(ex)
                End Try
            End If
            Return result
        End Get
    End Property

    Public ReadOnly Property HasError() As Boolean
        Get
            ' Len returns a count that converts to True only when nonzero, so empty, blank-only or
            ' Nothing error text counts as no error.
            If Len(Trim(SBErr.ErrorText)) Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public Sub New(ByVal vPath As String)
        Try
            Me.FileNameWithPath = vPath
            ' Attributes and rights are built only for an existing file or folder and stay Nothing
            ' otherwise, so every check tests HasFile first.
            If File.Exists(vPath) OrElse Directory.Exists(vPath) Then
                FileAccessAttributes = New SBFileAccessAttributes(vPath)
                FileAccessUserRights = New SBFileAccessUserRights(vPath)
                _HasFile = True
            Else
                _HasFile = False
            End If
        Catch ex As Exception
            SBErr.SetError(ex)
        End Try
    End Sub

    Public Function CanRead() As Boolean
        If Me.HasFile Then
            ' Reading checks only the user's rights, because the ReadOnly attribute does not block
            ' reads.
            If Me.FileAccessUserRights.canRead Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    Public Function CanDelete() As Boolean
        If Me.HasFile Then
            ' Deleting needs both the ReadOnly flag clear and the delete right.
            If Me.FileAccessAttributes.CanDelete Then
                If Me.FileAccessUserRights.canDelete Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    Public Function CanWrite() As Boolean
        If Me.HasFile Then
            If Me.FileAccessAttributes.CanWrite Then
                If Me.FileAccessUserRights.canWrite Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Set only in the constructor, so it reflects the path as it was when the object was built.
    ''' </summary>
    Public Function HasFile() As Boolean
        Return _HasFile
    End Function
End Class
End Namespace
