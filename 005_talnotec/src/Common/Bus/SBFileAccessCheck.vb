' Checks a path's syntax through SBFile, then asks SBFileAccess whether the file or directory can
' be read, written, created or deleted. Each outcome becomes a Boolean, and on failure an error is
' copied into the caller's SBErr. Each Can* method first runs the matching name check and stops
' there if it fails, so the SBErr then holds the SBFile error. Only after that check passes is an
' SBFileAccess built for the path. On success the caller's SBErr is left untouched.
Option Strict On
Option Explicit On

Imports System.IO

Namespace Common.Bus


Public Class SBFileAccessCheck
    ''' <summary>
    ''' The second argument True is passed through to SBFile.IsValidFileName unchanged. On failure
    ''' SBFile's own error is copied into vSBErr, so vSBErr must not be Nothing.
    ''' </summary>
    Public Shared Function FileNameCheck(ByVal vPath As String, ByRef vSBErr As SBErr) As Boolean
        Dim oFile As New SBFile()
        If (oFile.IsValidFileName(vPath, True)) Then
            FileNameCheck = True
        Else
            vSBErr.SetError(oFile.SBErr)
            FileNameCheck = False
        End If
        oFile = Nothing
    End Function

    ''' <summary>
    ''' This follows the same pattern as FileNameCheck but uses IsValidDirectoryName, and vSBErr
    ''' receives SBFile's error when the name is rejected.
    ''' </summary>
    Public Shared Function DirectoryNameCheck(ByVal vPath As String, ByRef vSBErr As SBErr) As Boolean
        Dim oFile As New SBFile()
        If (oFile.IsValidDirectoryName(vPath)) Then
            DirectoryNameCheck = True
        Else
            vSBErr.SetError(oFile.SBErr)
            DirectoryNameCheck = False
        End If
        oFile = Nothing
    End Function

    ''' <summary>
    ''' Checks if file path is valid and the file can be read.
    ''' If valid file cannot be read or file path is invali vSBErr will get the error.
    ''' </summary>
    Public Shared Function CanReadFile(ByVal vPath As String, ByRef vSBErr As SBErr) As Boolean
        Dim lbRetVal As Boolean = False
        If (FileNameCheck(vPath, vSBErr)) Then
            Dim loFileAccess As New SBFileAccess(vPath)
            ' Select Case True takes the first branch whose test is true, so granted read access
            ' wins outright. Otherwise an error from SBFileAccess is preferred, then a missing
            ' file, and only then the generic no-access message. Reordering the branches changes
            ' which error the caller sees.
            Select Case True
                Case loFileAccess.CanRead = True
                    lbRetVal = True
                Case loFileAccess.HasError = True
                    vSBErr.SetError(loFileAccess.SBErr)
                Case loFileAccess.HasFile() = False
                    ' The path is formatted into the resource message, and -999997 is the code set
                    ' in this missing-file branch, distinct from the -999999 used in the fallback
                    ' branch.
                    vSBErr.SetError(-999997, String.Format(My.Resources.UIString.FileNotExist, vPath))
                Case Else
                    vSBErr.SetError(-999999, String.Format(My.Resources.UIString.FileNoAccessRights, vPath))
            End Select
            loFileAccess = Nothing
        Else
            lbRetVal = False
        End If
        Return lbRetVal
    End Function

    Public Shared Function CanWriteFile(ByVal vPath As String, ByRef vSBErr As SBErr) As Boolean
        Dim lbRetVal As Boolean = False
        If (FileNameCheck(vPath, vSBErr)) Then
            Dim loFileAccess As New SBFileAccess(vPath)
            ' This uses the same branch order as CanReadFile, tested against write access.
            Select Case True
                Case loFileAccess.CanWrite = True
                    lbRetVal = True
                Case loFileAccess.HasError = True
                    vSBErr.SetError(loFileAccess.SBErr)
                Case loFileAccess.HasFile() = False
                    vSBErr.SetError(-999997, String.Format(My.Resources.UIString.FileNotExist, vPath))
                Case Else
                    vSBErr.SetError(-999999, String.Format(My.Resources.UIString.FileNoAccessRights, vPath))
            End Select
            loFileAccess = Nothing
        Else
            lbRetVal = False
        End If
        Return lbRetVal
    End Function

    Public Shared Function CanCreateFile(ByVal vPath As String, ByRef vSBErr As SBErr) As Boolean
        Dim lbRetVal As Boolean = False
        If (FileNameCheck(vPath, vSBErr)) Then
            Dim loFileAccess As New SBFileAccess(vPath)
            ' There is no missing-file branch here: when creation is not possible and SBFileAccess
            ' reports no error, the result is the no-access message with -999999.
            Select Case True
                Case loFileAccess.CanCreateFile = True
                    lbRetVal = True
                Case loFileAccess.HasError = True
                    vSBErr.SetError(loFileAccess.SBErr)
                Case Else
                    vSBErr.SetError(-999999, String.Format(My.Resources.UIString.FileNoAccessRights, vPath))
            End Select
            loFileAccess = Nothing
        Else
            lbRetVal = False
        End If
        Return lbRetVal
    End Function

    Public Shared Function CanDeleteFile(ByVal vPath As String, ByRef vSBErr As SBErr) As Boolean
        Dim lbRetVal As Boolean = False
        If (FileNameCheck(vPath, vSBErr)) Then
            Dim loFileAccess As New SBFileAccess(vPath)
            Select Case True
                ' This uses the same branch order as CanReadFile, tested against delete access.
                Case loFileAccess.CanDelete = True
                    lbRetVal = True
                Case loFileAccess.HasError = True
                    vSBErr.SetError(loFileAccess.SBErr)
                Case loFileAccess.HasFile() = False
                    vSBErr.SetError(-999997, String.Format(My.Resources.UIString.FileNotExist, vPath))
                Case Else
                    vSBErr.SetError(-999999, String.Format(My.Resources.UIString.FileNoAccessRights, vPath))
            End Select
            loFileAccess = Nothing
        Else
            lbRetVal = False
        End If
        Return lbRetVal
    End Function

    Public Shared Function CanDeleteDirectory(ByVal vPath As String, ByRef vSBErr As SBErr) As Boolean
        Dim lbRetVal As Boolean = False
        If (DirectoryNameCheck(vPath, vSBErr)) Then
            ' Trailing backslashes are removed before the path reaches SBFileAccess, while the
            ' messages below still show vPath as given.
            Dim loFileAccess As New SBFileAccess(TrimPathEnd(vPath))
            Select Case True
                Case loFileAccess.CanDelete = True
                    lbRetVal = True
                Case loFileAccess.HasError = True
                    vSBErr.SetError(loFileAccess.SBErr)
                Case loFileAccess.HasFile() = False
                    vSBErr.SetError(-999997, String.Format(My.Resources.UIString.DirectoryNotExist, vPath))
                Case Else
                    vSBErr.SetError(-999999, String.Format(My.Resources.UIString.DirectoryNoAccessRights, vPath))
            End Select
            loFileAccess = Nothing
        Else
            lbRetVal = False
        End If
        Return lbRetVal
    End Function

    Public Shared Function CanCreateDirectory(ByVal vPath As String, ByRef vSBErr As SBErr) As Boolean
        Dim lbRetVal As Boolean = False
        If (DirectoryNameCheck(vPath, vSBErr)) Then
            ' Directory creation reuses SBFileAccess.CanCreateFile on the trimmed path, with the
            ' same two fallback branches as CanCreateFile.
            Dim loFileAccess As New SBFileAccess(TrimPathEnd(vPath))
            Select Case True
                Case loFileAccess.CanCreateFile = True
                    lbRetVal = True
                Case loFileAccess.HasError = True
                    vSBErr.SetError(loFileAccess.SBErr)
                Case Else
                    vSBErr.SetError(-999999, String.Format(My.Resources.UIString.FileNoAccessRights, vPath))
            End Select
            loFileAccess = Nothing
        Else
            lbRetVal = False
        End If
        Return lbRetVal
    End Function

    ''' <summary>
    ''' Strips every trailing backslash, so X:\data\\ becomes X:\data, and a path of only
    ''' backslashes becomes an empty string.
    ''' </summary>
    Private Shared Function TrimPathEnd(ByVal vPath As String) As String
        Return vPath.TrimEnd("\"c)
    End Function

End Class


End Namespace
