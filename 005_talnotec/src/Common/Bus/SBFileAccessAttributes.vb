' Captures a path's file-system attributes once, when the object is constructed.
Imports System.IO

Namespace Common.Bus
Public Class SBFileAccessAttributes
    Public FileAttributes As FileAttributes

    Public Function CanDelete() As Boolean
        ' Only the ReadOnly bit matters here: ReadOnly plus Hidden gives False, and Hidden alone
        ' gives True. CanWrite applies the same test.
        If (FileAttributes And FileAttributes.ReadOnly) = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function CanWrite() As Boolean
        If (FileAttributes And FileAttributes.ReadOnly) = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Sub New(ByVal vPath As String)
        Me.FileAttributes = File.GetAttributes(vPath)
    End Sub
End Class
End Namespace
