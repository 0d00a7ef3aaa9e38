' Wraps common file-system chores for the rest of the program: listing, reading, writing, copying,
' deleting and pruning files, creating folders, validating names, formatting sizes, and converting
' paths to and from a portable tagged form. Shared methods report failure through a returned
' SBFunctionResult or SBFunctionErrorResult whose SBErr is filled by SetError. Instance methods
' instead write into the object's own SBErr field and return False or an empty string, so a caller
' must read that field after a failed instance call. GetTaggedPath and
' GetPhysicalPathFromTaggedPath are a pair built on the same ${Name} tags from CreatePathTag and
' must change together. The only state an instance keeps is that SBErr field.
Imports talnotec.Common
Imports talnotec.Common.Bus.SBConst
Imports System.Drawing.Imaging
Imports talnotec.My.Resources
Imports System.Drawing
Imports System.IO

Namespace Common.Bus
Public Class SBFile
    Implements IDisposable
    ''' <summary>
    ''' Holds the error recorded by failing instance methods. None of them reset it before working,
    ''' so after a later success it can still hold an earlier error.
    ''' </summary>
    Public SBErr As SBErr
    Public Sub New()
        Me.SBErr = New SBErr
    End Sub

#Region " IDisposable "

    ''' <summary>
    ''' Only releases the SBErr reference, so instance methods that record errors must not be called
    ''' on the object after Dispose.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Me.SBErr = Nothing
    End Sub

#End Region


    ''' <summary>
    ''' Keeps just the file with the latest LastWriteTime among files in vPath matching
    ''' vSearchPattern (top level only) and deletes every other match as the loop goes. An empty
    ''' match list does nothing. Delete or directory failures are not caught and propagate to the
    ''' caller, possibly after some files are already gone.
    ''' </summary>
    Public Shared Sub RemovFilesExceptNewes(vPath As String, vSearchPattern As String)
        Dim directory = New IO.DirectoryInfo(vPath)
        Dim vFiles = directory.GetFiles(vSearchPattern)
        Dim newestFile As IO.FileInfo = Nothing
        For Each file As IO.FileInfo In vFiles
            If IsNothing(newestFile) Then
                newestFile = file
            Else
                ' The comparison is strict, so on a tie the file seen first survives and the later
                ' one is deleted. Example: a.log and b.log both written at 10:00 keeps whichever
                ' GetFiles returned first.
                If file.LastWriteTime > newestFile.LastWriteTime Then
                    newestFile.Delete()
                    newestFile = file
                Else
                    file.Delete()
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Turns either a single file or a folder into a list of paths. A file yields a one-element
    ''' array, and a folder yields its top-level files only, without subfolders. Anything else sets
    ''' error -999997 with UIString.String9 and leaves ReturnValue unset.
    ''' </summary>
    Public Shared Function GetFileList(vPathOrFileName As String) As SBFunctionResult(Of String())
        Dim FuncResult = New SBFunctionResult(Of String())
        Try
            If SBFile.FileExists(vPathOrFileName) Then
                FuncResult.ReturnValue = {vPathOrFileName}
            ElseIf System.IO.Directory.Exists(vPathOrFileName) Then
                FuncResult.ReturnValue = System.IO.Directory.GetFiles(vPathOrFileName)
            Else
                FuncResult.SBErr.SetError(-999997, UIString.String9)
            End If
        Catch ex As Exception
            FuncResult.SBErr.SetError(ex)
        End Try
        Return FuncResult
    End Function

    ''' <summary>
    ''' Compares only the last three characters, case-insensitively, so vValidExtension should be
    ''' three characters without the dot. Example: "Report.PDF" with "pdf" gives True. With ".pdf"
    ''' it gives False because four characters never equal three.
    ''' </summary>
    Public Shared Function IsValidFileExtension(vFileName As String, vValidExtension As String) As Boolean
        Dim LoppuPaate As String
        If Len(vFileName) >= 3 Then
            ' Mid is 1-based, so starting at Len-2 takes exactly the final three characters. For
            ' "a.txt" (length 5) that is Mid(...,3,3) = "TXT".
            LoppuPaate = Mid(UCase(vFileName), Len(vFileName) - 2, 3)
            If LoppuPaate = UCase(vValidExtension) Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Reads a whole file into memory in one array sized from the stream length. On any exception
    ''' ReturnValue is Nothing and the error is stored in the result's SBErr.
    ''' </summary>
    Public Shared Function WriteFileToByteArray(vFileName As String) As SBFunctionResult(Of Byte())
        Dim vReturnValue = New SBFunctionResult(Of Byte())
        Try
            Using vFileStream As IO.FileStream = File.OpenRead(vFileName)
                ' A file over Integer.MaxValue bytes makes this conversion throw
                ' OverflowException, which ends up in the Catch as an ordinary error.
                Dim vLuku As Integer = CType(vFileStream.Length, Integer)
                Dim vArray(vLuku - 1) As Byte
                vFileStream.Read(vArray, 0, vLuku)
                vReturnValue.ReturnValue = vArray
            End Using
        Catch ex As Exception
            vReturnValue.ReturnValue = Nothing
            vReturnValue.SBErr.SetError(ex)
        End Try
        Return vReturnValue
    End Function

    ''' <summary>
    ''' Converts a physical path to a portable form by replacing known special-folder paths with
    ''' ${FolderName} tags, then the application's own folder. The whole result is lowercased,
    ''' including parts that were not replaced.
    ''' </summary>
    Public Shared Function GetTaggedPath(vPath As String, vApplicationType As SBConst.SBApplicationType) As String

        Dim Pathstring As String
        Dim Workstring = LCase(vPath)

        ' Replacements run in order on the already-changed string, so when one listed folder lies
        ' inside another, the one listed earlier claims the path and later ones no longer match.
        ' ReplaceNonEmpty skips folders that resolve to an empty string on this machine, because
        ' String.Replace throws on an empty search value.
        Pathstring = ReplaceNonEmpty(Workstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData)), CreatePathTag(System.Environment.SpecialFolder.ApplicationData.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData)), CreatePathTag(System.Environment.SpecialFolder.CommonApplicationData.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonProgramFiles)), CreatePathTag(System.Environment.SpecialFolder.CommonProgramFiles.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Cookies)), CreatePathTag(System.Environment.SpecialFolder.Cookies.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)), CreatePathTag(System.Environment.SpecialFolder.DesktopDirectory.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Favorites)), CreatePathTag(System.Environment.SpecialFolder.Favorites.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.History)), CreatePathTag(System.Environment.SpecialFolder.History.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.InternetCache)), CreatePathTag(System.Environment.SpecialFolder.InternetCache.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)), CreatePathTag(System.Environment.SpecialFolder.LocalApplicationData.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyMusic)), CreatePathTag(System.Environment.SpecialFolder.MyMusic.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyPictures)), CreatePathTag(System.Environment.SpecialFolder.MyPictures.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)), CreatePathTag(System.Environment.SpecialFolder.Personal.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles)), CreatePathTag(System.Environment.SpecialFolder.ProgramFiles.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Programs)), CreatePathTag(System.Environment.SpecialFolder.Programs.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Recent)), CreatePathTag(System.Environment.SpecialFolder.Recent.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.SendTo)), CreatePathTag(System.Environment.SpecialFolder.SendTo.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Startup)), CreatePathTag(System.Environment.SpecialFolder.Startup.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.System)), CreatePathTag(System.Environment.SpecialFolder.System.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Templates)), CreatePathTag(System.Environment.SpecialFolder.Templates.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.StartMenu)), CreatePathTag(System.Environment.SpecialFolder.StartMenu.ToString))
        Pathstring = ReplaceNonEmpty(Pathstring, LCase(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)), CreatePathTag(System.Environment.SpecialFolder.Personal.ToString))

        ' The startup or web folder is replaced after the special folders. Example: an application
        ' installed under Program Files is already tagged ${ProgramFiles} by this point, so the
        ' ApplicationStartupPath tag is not applied.
        Select Case vApplicationType
            Case SBConst.SBApplicationType.enuSBApplicationTypeWin
                Pathstring = Pathstring.Replace(LCase(Windows.Forms.Application.StartupPath), CreatePathTag("ApplicationStartupPath"))

            Case SBConst.SBApplicationType.enuSBApplicationTypeWeb
                ' HttpContext.Current exists only during a web request, so the web branch must be
                ' called from request-handling code.
                Pathstring = Pathstring.Replace(LCase(System.Web.HttpContext.Current.Request.PhysicalApplicationPath), CreatePathTag("WebApplicationPhysicalPath"))
        End Select
        Return Pathstring
    End Function

    ''' <summary>
    ''' Reverses GetTaggedPath by swapping each ${Name} tag back to this machine's folder path. Tags
    ''' can be matched in any case, but the input is lowercased first, so text outside the tags
    ''' comes back lowercase while inserted folder paths keep their own casing.
    ''' </summary>
    Public Shared Function GetPhysicalPathFromTaggedPath(vTaggedPath As String, vApplicationType As SBConst.SBApplicationType) As String
        ' Lowercasing the input is what lets the lowercased tag strings below match. Example:
        ' "${ApplicationData}\App\x.cfg" becomes "${applicationdata}\app\x.cfg", and then the tag
        ' is replaced with the roaming application-data path.
        Dim vReturnValue = LCase(vTaggedPath)
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.ApplicationData.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.CommonApplicationData.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.CommonProgramFiles.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonProgramFiles))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.Cookies.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.Cookies))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.DesktopDirectory.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.Favorites.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.Favorites))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.History.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.History))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.InternetCache.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.InternetCache))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.LocalApplicationData.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.MyMusic.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyMusic))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.MyPictures.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyPictures))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.Personal.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.ProgramFiles.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.Programs.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.Programs))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.Recent.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.Recent))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.SendTo.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.SendTo))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.Startup.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.Startup))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.System.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.System))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.Templates.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.Templates))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.StartMenu.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.StartMenu))
        vReturnValue = vReturnValue.Replace(LCase(CreatePathTag(System.Environment.SpecialFolder.Personal.ToString)), System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal))

        Select Case vApplicationType
            Case SBConst.SBApplicationType.enuSBApplicationTypeWin
                vReturnValue = vReturnValue.Replace(LCase(CreatePathTag("ApplicationStartupPath")), Windows.Forms.Application.StartupPath)

            Case SBConst.SBApplicationType.enuSBApplicationTypeWeb
                vReturnValue = vReturnValue.Replace(LCase(CreatePathTag("WebApplicationPhysicalPath")), System.Web.HttpContext.Current.Request.PhysicalApplicationPath.ToString)
        End Select

        ' ${userfoldername} is produced nowhere in this file. It expands to the last segment of
        ' the user-profile path (DirectoryInfo.Name), so tagged paths can carry the user's folder
        ' name without the full profile path.
        vReturnValue = vReturnValue.Replace(CreatePathTag("userfoldername"), (New DirectoryInfo(System.Environment.GetFolderPath(System.Environment.SpecialFolder.UserProfile))).Name)

        Return vReturnValue
    End Function

    ''' <summary>
    ''' Builds the tag text shared by both conversion methods. Example: "ProgramFiles" gives
    ''' "${ProgramFiles}".
    ''' </summary>
    Private Shared Function CreatePathTag(vTagName As String) As String
        Return "${" + vTagName + "}"
    End Function

    ''' <summary>
    ''' Guards String.Replace, which throws ArgumentException when the search value is empty. With
    ''' an empty value the text passes through unchanged.
    ''' </summary>
    Private Shared Function ReplaceNonEmpty(vText As String, vOldValue As String, vNewValue As String) As String
        If String.IsNullOrEmpty(vOldValue) Then
            Return vText
        End If
        Return vText.Replace(vOldValue, vNewValue)
    End Function


    Public Shared Function FileExists(ByVal pFileName As String) As Boolean
        Return File.Exists(pFileName)
    End Function

    ''' <summary>
    ''' Returns False and stores error -999999 with the exception message instead of throwing.
    ''' File.Delete itself does not fail for a missing file in an existing folder.
    ''' </summary>
    Public Function FileDelete(ByVal pFileName As String) As Boolean
        Dim vPalauttava As Boolean = False
        Try
            IO.File.Delete(pFileName)
            vPalauttava = True
        Catch e As Exception
            Me.SBErr.ErrorNumber = -999999
            Me.SBErr.ErrorText = e.Message
        End Try
        Return vPalauttava
    End Function

    ''' <summary>
    ''' Deletes matching files whose last access is more than vDayLimit whole days ago. Exceptions
    ''' are not caught.
    ''' </summary>
    Public Shared Sub DeleteOldFiles(vFileDirectory As String, filePattern As String, vDayLimit As Integer)
        Dim vFiles() As IO.FileInfo = GetFilesFromDirectory(vFileDirectory, filePattern)
        For Each vFile In vFiles
            ' TimeSpan.Days truncates. Example: with vDayLimit 7, a file last accessed 7 days 20
            ' hours ago gives Days = 7 and is kept, while one accessed 8 days ago is deleted.
            If (Now() - vFile.LastAccessTime).Days > vDayLimit Then
                vFile.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Searches the top level of vFileDirectory only. A missing directory throws from GetFiles.
    ''' </summary>
    Public Shared Function GetFilesFromDirectory(vFileDirectory As String, filePattern As String) As IO.FileInfo()
        Dim GetFilesHandlerDir As New IO.DirectoryInfo(vFileDirectory)
        Return GetFilesHandlerDir.GetFiles(filePattern)
    End Function

    ''' <summary>
    ''' File.Copy without the overwrite flag, so an existing target throws and the method returns
    ''' False with error -999999.
    ''' </summary>
    Public Function FileCopy(ByVal pFromFileName As String, ByVal pToFileName As String) As Boolean
        Dim vPalauttava As Boolean = False
        Try
            File.Copy(pFromFileName, pToFileName)
            vPalauttava = True
        Catch e As Exception
            Me.SBErr.ErrorNumber = -999999
            Me.SBErr.ErrorText = e.Message
        End Try
        Return vPalauttava
    End Function


    ''' <summary>
    ''' Returns pPolku when the folder already exists or could be created, otherwise Nothing. A
    ''' failure creating the folder is not passed on, because the SBFunctionResult from
    ''' CreateDirectoryIfNeeded is discarded.
    ''' </summary>
    <Obsolete("Älä käytä. Käytä CreateDirectoryIfNeeded tämän sijaan. Huomaa että palautusarvo vaihtoo (Tämä palauttanut string joka on null jos virhe tai ei tarvinnut perustaa)")>
    Public Shared Function LisaaKansioJosTarvii(ByVal pPolku As String) As String
        Dim vResult As String = Nothing
        Try
            If New DirectoryInfo(pPolku).Exists Then
                vResult = pPolku
            End If
        Catch ex As Exception
            vResult = Nothing
        End Try
        ' Reached both when the folder is missing and when the existence check threw. Either way
        ' creation is attempted once.
        If vResult Is Nothing Then
            If Not (CreateDirectoryIfNeeded(pPolku).HasError) Then
                vResult = pPolku
            Else
                vResult = Nothing
            End If
        End If

        Return vResult
    End Function


    ''' <summary>
    ''' Returns True when the folder is considered present or was created, and then writes vPolku +
    ''' vKansio into vPath. On failure it returns False with vPath Nothing. Creation errors record
    ''' -999999, and failures listing vPolku record -1.
    ''' </summary>
    Public Function LisaaKansioJosTarvii(ByVal vPolku As String, ByVal vKansio As String, ByRef vPath As String) As Boolean
        LisaaKansioJosTarvii = True
        Try
            'Katso onko kansiota olemassa (on)
            Dim vKansiot() As String = IO.Directory.GetDirectories(vPolku)
            Dim vIndex As Integer = Array.IndexOf(vKansiot, vKansio, 0, vKansiot.Length)
            If vIndex > -1 Then
                LisaaKansioJosTarvii = True
                'Do nothing. Kansio on olemassa
            Else
                ' The path is joined by plain concatenation, so vPolku must end with a separator.
                ' "C:\data\" + "logs" works, but "C:\data" + "logs" becomes "C:\datalogs".
                Try
                    'Luo kansio
                    IO.Directory.CreateDirectory(vPolku + vKansio)
                Catch e As Exception
                    LisaaKansioJosTarvii = False
                    Me.SBErr.SetError(-999999, e.Message)

                End Try
            End If
        Catch e As Exception
            LisaaKansioJosTarvii = False
            Me.SBErr.SetError(-1, e.Message)
        End Try
        If LisaaKansioJosTarvii = True Then
            vPath = vPolku + vKansio
        Else
            vPath = Nothing
        End If

    End Function

    ''' <summary>
    ''' Appends a backslash to the directory part. Example: "C:\a\b.txt" gives "C:\a\". Exceptions
    ''' from GetDirectoryName return "" and record -1 in SBErr.
    ''' </summary>
    Public Function ReturnPathFromFileName(vFileName As String) As String
        Try
            Return Path.GetDirectoryName(vFileName) + "\"
        Catch e As Exception
            Me.SBErr.SetError(-1, e.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Example: "C:\a\b.txt" gives "b" when vWithoutExtension is True and "b.txt" otherwise.
    ''' Failures return "" and record -1.
    ''' </summary>
    Public Function ReturnFileNameFromPath(vPath As String, vWithoutExtension As Boolean) As String
        Try
            If vWithoutExtension = True Then
                Return Path.GetFileNameWithoutExtension(vPath)
            Else
                Return Path.GetFileName(vPath)
            End If

        Catch e As Exception
            Me.SBErr.SetError(-1, e.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Tries to delete a file even when it is read-only: it clears the ReadOnly attribute, asks
    ''' SBFileAccessCheck.CanDeleteFile, and only then deletes. SBFileAccessCheck reports through
    ''' Me.SBErr, so the error number it leaves decides the outcome.
    ''' </summary>
    Public Function ForceDelete(vPath As String) As Boolean

        Dim vPalauttava As Boolean = False
        Dim vFa As SBFileAccessAttributes = If(File.Exists(vPath), New SBFileAccessAttributes(vPath), Nothing)
        Dim vDeletePossible As Boolean

        ' vFa is Nothing when the file does not exist, so attribute handling is skipped for a
        ' missing path.
        If vFa IsNot Nothing AndAlso vFa.CanWrite = False Then
            Try
                ' Subtracting the flag clears it here because CanWrite being False is taken to
                ' mean the ReadOnly bit is set. A failure is only recorded, and the deletability
                ' check still runs.
                File.SetAttributes(vPath, File.GetAttributes(vPath) - FileAttributes.ReadOnly)
            Catch e As Exception
                Me.SBErr.SetError(e)
            End Try
        End If

        If SBFileAccessCheck.CanDeleteFile(vPath, Me.SBErr) Then
            vDeletePossible = True
        Else
            ' Error -999997 from CanDeleteFile is treated as nothing to delete: the method returns
            ' True without calling File.Delete. Any other refusal returns False.
            If Me.SBErr.ErrorNumber = -999997 Then
                vDeletePossible = False
                vPalauttava = True
            Else
                vPalauttava = False
            End If
        End If

        If vDeletePossible = True Then
            Try
                File.Delete(vPath)
                vPalauttava = True
            Catch e As Exception
                Me.SBErr.SetError(e)
                vPalauttava = False
            End Try

        End If

        Return vPalauttava
    End Function

    ''' <summary>
    ''' Clears one attribute flag and returns True whether or not it was set, so True means the flag
    ''' is now absent. Failures return False with the exception stored in SBErr.
    ''' </summary>
    Public Function RemoveFileAttribute(vPath As String, ByVal vAttribute As FileAttributes) As Boolean
        Dim vPalauttava As Boolean
        Try
            ' The subtraction runs only after this test confirms the bit is set. Subtracting a set
            ' bit equals clearing it. Example: ReadOnly|Archive minus ReadOnly leaves Archive.
            If (File.GetAttributes(vPath) And vAttribute) = vAttribute Then
                File.SetAttributes(vPath, File.GetAttributes(vPath) - vAttribute)
                vPalauttava = True
            Else
                vPalauttava = True
            End If

        Catch e As Exception
            Me.SBErr.SetError(e)
            Return False
        End Try
        Return vPalauttava
    End Function

    ''' <summary>
    ''' Checks a name in up to three stages and stops at the first failure, which records -999999
    ''' with a UIString message. Empty input fails. A bare name (vWithPath False) must contain no
    ''' backslash. A full path must also pass Path.GetFullPath. Both cases must have a non-empty
    ''' file-name part.
    ''' </summary>
    Public Function IsValidFileName(ByVal vFileName As String, ByVal vWithPath As Boolean) As Boolean
        Dim vReturnValue As Boolean = False
        Dim vPalauttava As Boolean = True

        If vFileName.Length > 0 Then
            If vWithPath = False Then
                If InStr(vFileName, "\") > 0 Then
                    vPalauttava = False
                End If
            End If
            If vPalauttava = True Then
                If vWithPath = True Then
                    Try
                        ' The result is discarded. The call is made only for the exceptions it
                        ' throws, which are mapped to the too-long or illegal-name messages.
                        System.IO.Path.GetFullPath(vFileName)
                    Catch e As PathTooLongException
                        Me.SBErr.SetError(-999999, String.Format(UIString.FileNameTooLong, vFileName))
                        vPalauttava = False
                    Catch e As ArgumentException
                        Me.SBErr.SetError(-999999, String.Format(UIString.FileNameIllegal, vFileName))
                        vPalauttava = False
                    Catch e As Exception
                        Me.SBErr.SetError(e)
                        vPalauttava = False
                    End Try

                End If
                If vPalauttava = True Then
                    Try
                        ' An empty file name means the input ends in a separator, as in
                        ' "C:\temp\", which names a folder rather than a file.
                        If System.IO.Path.GetFileName(vFileName).Length = 0 Then
                            Me.SBErr.SetError(-999999, UIString.SString1)
                            vPalauttava = False
                        End If
                    Catch e As PathTooLongException
                        Me.SBErr.SetError(-999999, String.Format(UIString.FileNameTooLong, vFileName))
                        vPalauttava = False
                    Catch e As ArgumentException
                        Me.SBErr.SetError(-999999, String.Format(UIString.FileNameIllegal, vFileName))
                        vPalauttava = False
                    Catch e As Exception
                        Me.SBErr.SetError(e)
                        vPalauttava = False
                    End Try

                End If
            End If

        Else
            Me.SBErr.SetError(-999999, String.Format(UIString.FileNameEmpty, vFileName))
            vPalauttava = False
        End If
        If vPalauttava = True Then
            vReturnValue = True
        Else
            vReturnValue = False
        End If
        Return vReturnValue
    End Function

    ''' <summary>
    ''' Same checks as IsValidFileName with a path, minus the file-name part test. It does not check
    ''' that the folder exists.
    ''' </summary>
    Public Function IsValidDirectoryName(ByVal vDirectoryName As String) As Boolean
        Dim vReturnValue As Boolean = False
        Dim vPalauttava As Boolean = True

        If vDirectoryName.Length > 0 Then
            Try
                System.IO.Path.GetFullPath(vDirectoryName)
            Catch e As PathTooLongException
                Me.SBErr.SetError(-999999, String.Format(UIString.FileNameTooLong, vDirectoryName))
                vPalauttava = False
            Catch e As ArgumentException
                Me.SBErr.SetError(-999999, String.Format(UIString.FileNameIllegal, vDirectoryName))
                vPalauttava = False
            Catch e As Exception
                Me.SBErr.SetError(e)
                vPalauttava = False
            End Try
        Else
            Me.SBErr.SetError(-999999, String.Format(UIString.FileNameEmpty, vDirectoryName))
            vPalauttava = False
        End If
        If vPalauttava = True Then
            vReturnValue = True
        Else
            vReturnValue = False
        End If
        Return vReturnValue
    End Function


    ''' <summary>
    ''' Returns True when the folder already exists or was created, including any missing parent
    ''' folders. Any exception returns False with -999999 and the message. Both catch blocks do the
    ''' same thing.
    ''' </summary>
    Public Shared Function CreateDirectoryIfNeeded(vPath As String) As SBFunctionResult(Of Boolean)
        Dim vResult = New SBFunctionResult(Of Boolean)
        Try
            If Not System.IO.Directory.Exists(vPath) Then
                IO.Directory.CreateDirectory(vPath)
            End If
            vResult.ReturnValue = True
        Catch ex As IO.IOException
            vResult.SBErr.SetError(-999999, ex.Message)
            vResult.ReturnValue = False
        Catch ex As Exception
            vResult.SBErr.SetError(-999999, ex.Message)
            vResult.ReturnValue = False
        End Try
        Return vResult

    End Function

    Public Shared Function RunFile(vFileName As String) As SBFunctionResult(Of Boolean)
        Dim FuncResult = New SBFunctionResult(Of Boolean)
        Try
            Using vProcess = New Process With {
                    .EnableRaisingEvents = False}
                vProcess.StartInfo.FileName = vFileName
                ' Process.Start with the default shell execute on .NET Framework, so a document
                ' opens in its associated program. True means it started, not that it finished.
                ' Disposing the Process object only releases its handle; the started program
                ' keeps running.
                vProcess.Start()
                FuncResult.ReturnValue = True
            End Using
        Catch ex As Exception
            FuncResult.ReturnValue = False
            FuncResult.SBErr.SetError(ex)
        End Try
        Return FuncResult
    End Function

    ''' <summary>
    ''' Priority lookup: returns the first argument naming an existing file, in argument order, or
    ''' "" when none exists or no arguments are given.
    ''' </summary>
    Friend Shared Function GetFirstFilePath(ParamArray vFileNameWithPathList() As String) As String
        Dim Palautettava As String = ""

        For nCounter = 0 To vFileNameWithPathList.Length - 1
            If FileExists(vFileNameWithPathList(nCounter)) Then
                Palautettava = vFileNameWithPathList(nCounter)
                Exit For
            End If
        Next
        Return Palautettava
    End Function

    ''' <summary>
    ''' Builds a full path in the folder returned by SBZalrorio.ZalrorioPalautaTiedostoPolku, which
    ''' is joined to the file name by plain concatenation. When the tag-expanded format differs from
    ''' vFormat, or the plain name is already taken, the name is rebuilt with String.Format using
    ''' {0} as the base name, {1} as a counter and {2} as the extension including its dot.
    ''' </summary>
    Public Shared Function ReturnNextPossibleFileName(vFileName As String, vFolder As String, vFormat As String) As String
        Dim vPalautettava As String
        Dim vTagFormat = SBFormat.ReplaceTags(vFormat)
        ' A format containing tags always goes through formatting, even when the plain name is
        ' free, so the tags appear in the result.
        If (vFormat <> vTagFormat) OrElse System.IO.File.Exists(SBZalrorio.ZalrorioPalautaTiedostoPolku(vFolder) + vFileName) Then
            Dim ext = System.IO.Path.GetExtension(vFileName)
            Dim fn = System.IO.Path.GetFileNameWithoutExtension(vFileName)

            ' The first attempt uses an empty counter. Example with format "{0}({1}){2}":
            ' report.txt becomes report().txt, then report(1).txt, report(2).txt and so on until a
            ' name is free.
            vFileName = String.Format(vTagFormat, fn, "", ext)
            If System.IO.File.Exists(SBZalrorio.ZalrorioPalautaTiedostoPolku(vFolder) + vFileName) Then
                ' The loop has no upper bound and ends at the first counter value whose file does
                ' not exist.
                Dim nro = 1
                vFileName = String.Format(vTagFormat, fn, nro.ToString, ext)
                Do While System.IO.File.Exists(SBZalrorio.ZalrorioPalautaTiedostoPolku(vFolder) + vFileName)
                    nro += 1
                    vFileName = String.Format(vTagFormat, fn, nro.ToString, ext)
                Loop
                vPalautettava = SBZalrorio.ZalrorioPalautaTiedostoPolku(vFolder) + vFileName

            Else
                vPalautettava = SBZalrorio.ZalrorioPalautaTiedostoPolku(vFolder) + vFileName
            End If
        Else
            vPalautettava = SBZalrorio.ZalrorioPalautaTiedostoPolku(vFolder) + vFileName
        End If

        Return vPalautettava
    End Function

    ''' <summary>
    ''' Inserts the language code before the extension and drops any directory. Example:
    ''' "docs\help.html" with "en" gives "help.en.html".
    ''' </summary>
    Public Shared Function GetLanguageFileName(vFileName As String, vLanguageCode As String) As String
        Return IO.Path.GetFileNameWithoutExtension(vFileName) + "." + vLanguageCode + IO.Path.GetExtension(vFileName)
    End Function

    ''' <summary>
    ''' FileInfo.Length throws FileNotFoundException when the file does not exist, and this method
    ''' does not catch it.
    ''' </summary>
    Public Shared Function GetFileSize(vFileName As String) As Long
        Dim fileInfo = New System.IO.FileInfo(vFileName)
        Return fileInfo.Length
    End Function

    ''' <summary>
    ''' Thin overload that treats the input as bytes.
    ''' </summary>
    Public Shared Function ConvertBytesToUIFriendlyText(bytes As Double, vDec As Integer) As String
        Return ConvertBytesToUIFriendlyText(bytes, vDec, False)
    End Function

    ''' <summary>
    ''' Thin overload that treats the input as kilobytes. The shared method multiplies by 1024
    ''' before choosing a unit.
    ''' </summary>
    Public Shared Function ConvertKiloBytesToUIFriendlyText(kilobytes As Double, vDec As Integer) As String
        Return ConvertBytesToUIFriendlyText(kilobytes, vDec, True)
    End Function

    ''' <summary>
    ''' Picks the largest binary unit (1024-based) the value reaches and formats it with vDec
    ''' decimals through SBFormat.BusToUi_Dbl. Each unit has its own UIString template. Zero and
    ''' values under 1024 are shown unscaled with ToString, so vDec does not apply to them.
    ''' </summary>
    Public Shared Function ConvertBytesToUIFriendlyText(bytes As Double, vDec As Integer, kiloBytes As Boolean) As String
        ' Zero is checked before the kilobyte conversion. Any negative value falls through to the
        ' final byte branch.
        If bytes = 0 Then
            Return String.Format(UIString.String2, bytes.ToString)

        Else
            If kiloBytes Then
                bytes = bytes * 1024
            End If

            ' Example: 1536 bytes fails the GB and MB tests, reaches the 1024 branch and becomes
            ' 1.5 with String5. Input 1536 with kiloBytes True is 1572864 bytes and gives 1.5 with
            ' String4.
            If bytes >= 1073741824 Then
                bytes = bytes / 1024 / 1024 / 1024
                Return String.Format(UIString.String3, SBFormat.BusToUi_Dbl(bytes, vDec))

            ElseIf bytes >= 1048576 Then
                bytes = bytes / 1024 / 1024
                Return String.Format(UIString.String4, SBFormat.BusToUi_Dbl(bytes, vDec))

            ElseIf bytes >= 1024 Then
                bytes = bytes / 1024
                Return String.Format(UIString.String5, SBFormat.BusToUi_Dbl(bytes, vDec))

            Else
                Return String.Format(UIString.String6, bytes.ToString)

            End If
        End If
    End Function


    ''' <summary>
    ''' Encodes the whole bitmap into memory in the given format only to measure the encoded length.
    ''' Nothing is written to disk.
    ''' </summary>
    Public Shared Function GetFileSizeFromBitmap(voBitmap As Bitmap, vFormat As ImageFormat) As Long
        Using ms = New MemoryStream()
            voBitmap.Save(ms, vFormat)
            Return ms.Length
        End Using
    End Function

    ''' <summary>
    ''' StreamReader with no encoding argument reads as UTF-8 and detects a byte-order mark. On
    ''' failure ReturnValue keeps its default and the error is in SBErr.
    ''' </summary>
    Public Shared Function ReadFileToString(FullPath As String) As SBFunctionResult(Of String)
        Dim vReturnValue = New SBFunctionResult(Of String)
        Try
            Using sr As StreamReader = New StreamReader(FullPath)
                vReturnValue.ReturnValue = sr.ReadToEnd()
                sr.Close()
            End Using
        Catch e As Exception
            vReturnValue.SBErr.SetError(e)

        End Try
        Return vReturnValue
    End Function

    ''' <summary>
    ''' StreamWriter(path) creates or overwrites the file and writes UTF-8 without a byte-order
    ''' mark. Errors are returned in the result, not thrown.
    ''' </summary>
    Public Shared Function WriteStringToFile(vData As String, FullPath As String) As SBFunctionErrorResult
        Dim vReturnValue = New SBFunctionErrorResult
        Try
            Using sr As StreamWriter = New StreamWriter(FullPath)
                sr.Write(vData)
                sr.Close()
            End Using
        Catch e As Exception
            vReturnValue.SBErr.SetError(e)
        End Try
        Return vReturnValue
    End Function

    ''' <summary>
    ''' Splits on backslash only. Example: "C:\x\y.txt" gives "y.txt", while a forward-slash path
    ''' comes back whole and a trailing backslash gives "".
    ''' </summary>
    Public Shared Function GetFileNameFromPath(path As String) As String
        Dim nimet = path.Split("\"c)
        Return nimet(nimet.Length - 1)

    End Function

    ''' <summary>
    ''' Going through FileInfo makes the result an absolute path, so a relative "a.txt" resolves
    ''' against the current directory. A missing leading dot is added: "a.txt" with "csv" gives
    ''' "...\a.csv".
    ''' </summary>
    Public Shared Function ChangeFileExtension(vFileName As String, vNewExtension As String) As String
        Dim f = New FileInfo(vFileName)
        Dim vDotString = ""
        If vNewExtension.Length > 0 AndAlso vNewExtension.Substring(0, 1) <> "." Then
            vDotString = "."
        End If
        ' A name without an extension gets the new one appended. An empty vNewExtension removes
        ' the existing extension.
        If Not String.IsNullOrEmpty(f.Extension) Then
            Return f.FullName.Substring(0, f.FullName.Length - f.Extension.Length) + vDotString + vNewExtension
        Else
            Return f.FullName + vDotString + vNewExtension
        End If
    End Function

    ''' <summary>
    ''' Directory.Create makes every missing folder on the way to the file's parent. The file itself
    ''' is not created.
    ''' </summary>
    Public Shared Sub CreateDirectoriesFromFilePath(fileName As String)
        Dim fileDir As New FileInfo(fileName)
        If Not fileDir.Directory.Exists Then
            fileDir.Directory.Create()
        End If
    End Sub
End Class
End Namespace
