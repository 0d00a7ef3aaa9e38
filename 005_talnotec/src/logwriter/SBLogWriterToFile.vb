' Writes log entries as UTF-8 bytes to a file stream that stays open from construction until
' TerminateLogWriter. Before opening the stream, the constructors can try to delete old files with
' the same extension and can pick a free numbered name through ReturnNextPossibleFileName. The
' base Append path calls AppendToCurrentWriter once for each accepted entry. ReadLog reads the
' file back through a second, shared stream.
Imports System.Text
Imports talnotec.Common.Bus
Namespace logwriter

    ''' <summary>
    ''' Writes UTF8 encoded log text to a file
    ''' </summary>
    ''' <remarks></remarks>
    Public Class SBLogWriterToFile
        Inherits SBLogWriterBase
        ''' <summary>
        ''' Opened by the constructor and set to Nothing by TerminateLogWriter.
        ''' AppendToCurrentWriter and ReadLog both use it directly.
        ''' </summary>
        Public voS As IO.FileStream

#Region "Simple propertys (Get Set) "

        ''' <summary>
        ''' Shared by every file writer instance, so closing any one of them updates the time the
        ''' others report.
        ''' </summary>
        Private Shared _LastWritten As Date

        Public Overrides Property LastWritten As Date
            Get
                Return _LastWritten
            End Get
            Set(Value As Date)
                _LastWritten = Value
            End Set
        End Property

#End Region

#Region " SBLogWriterBase Implementation"
        Public Overrides Sub TerminateLogWriter()
            ' The null check, together with the reset below, makes a second call do nothing.
            ' LastWritten only changes when a stream was actually closed.
            If Not IsNothing(voS) Then
                voS.Flush()
                voS.Close()
                voS.Dispose()
                LastWritten = Now()
            End If
            voS = Nothing
        End Sub

        ''' <summary>
        ''' Returns current log
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function ReadLog() As String
            ' Flush pushes buffered bytes to the file so that the second stream can see them.
            ' FileShare.ReadWrite is needed because voS still holds the file open.
            voS.Flush()
            Using vReader As New IO.StreamReader(New IO.FileStream(voS.Name, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite))
                Return vReader.ReadToEnd()
            End Using
        End Function
#End Region

#Region "Private methods"

#End Region

#Region "Constructors (New)"
        Public Sub New(ByVal vDestFileName As String, ByVal vUseUniqueFileName As Boolean, ByVal deleteOlderDayLimit As Integer)
            ' Defaults to FileMode.Create, which overwrites an existing file of the same name.
            Me.New(vDestFileName, vUseUniqueFileName, deleteOlderDayLimit, IO.FileMode.Create)
        End Sub

        Public Sub New(ByVal vDestFileName As String, ByVal vUseUniqueFileName As Boolean, ByVal deleteOlderDayLimit As Integer, ByVal fileMode As IO.FileMode)
            Dim voDestFile As IO.FileInfo
            voDestFile = New IO.FileInfo(vDestFileName)
            ' The pattern is "*" plus the extension, so C:\logs\app.log deletes by "*.log" in
            ' C:\logs. Any exception is swallowed so that logging still starts.
            If deleteOlderDayLimit > 0 Then
                Try
                    'Try to delete older files
                    SBFile.DeleteOldFiles(voDestFile.DirectoryName(), String.Format("*{0}", voDestFile.Extension), deleteOlderDayLimit)

                Catch ex As Exception
                    'Deleting older files is just a nice help attempt
                End Try
            End If
            If vUseUniqueFileName Then
                ' The returned path replaces the caller's, so the stream opens the unique name in
                ' the same folder.
                vDestFileName = ReturnNextPossibleFileName(voDestFile.Name, voDestFile.DirectoryName)
            End If
            voS = New IO.FileStream(vDestFileName, fileMode)
        End Sub

        Public Shared Function ReturnNextPossibleFileName(vFileName As String, vFolder As String, Optional ByVal vFormat As String = "{0}_{timestamp}{1}{2}") As String
            Dim vMyFormat As String = SBFormat.ReplaceTags(vFormat)
            ' The plain name is returned only when ReplaceTags left the format unchanged and no
            ' such file exists yet.
            If vFormat = vMyFormat AndAlso Not IO.File.Exists(SBZalrorio.ZalrorioPalautaTiedostoPolku(vFolder) & vFileName) Then
                Return SBZalrorio.ZalrorioPalautaTiedostoPolku(vFolder) & vFileName
            End If
            Dim vExtension As String = IO.Path.GetExtension(vFileName)
            Dim vFileNameWithoutExtension As String = IO.Path.GetFileNameWithoutExtension(vFileName)
            ' Format slot 0 gets the name without its extension, slot 1 gets a counter and slot 2
            ' gets the extension. For app.log it tries ("app","",".log"), then ("app","1",".log"),
            ' then ("app","2",".log"), and so on until a name is free.
            Dim vReturnFileName As String = String.Format(vMyFormat, vFileNameWithoutExtension, "", vExtension)
            If IO.File.Exists(SBZalrorio.ZalrorioPalautaTiedostoPolku(vFolder) & vReturnFileName) Then
                Dim vNumToAdd As Integer = 1
                vReturnFileName = String.Format(vMyFormat, vFileNameWithoutExtension, vNumToAdd.ToString, vExtension)
                While IO.File.Exists(SBZalrorio.ZalrorioPalautaTiedostoPolku(vFolder) & vReturnFileName)
                    vNumToAdd += 1
                    vReturnFileName = String.Format(vMyFormat, vFileNameWithoutExtension, vNumToAdd.ToString, vExtension)
                End While
                Return SBZalrorio.ZalrorioPalautaTiedostoPolku(vFolder) & vReturnFileName
            Else
                Return SBZalrorio.ZalrorioPalautaTiedostoPolku(vFolder) & vReturnFileName
            End If
        End Function

        Public Sub New(ByVal vDestFileName As String)
            Me.New(vDestFileName, False, 0)
        End Sub

        Public Sub New(settings As ISBLogWriterToFileSettings)
            Me.New(settings.FileName, settings.UseUniqueFileName, settings.DeleteOlderDayLimit)
        End Sub

#End Region

#Region " SBLogWriterBase Implementation"

        ''' <summary>
        ''' Returns enter text if write destination wants to use enter
        ''' </summary>
        ''' <returns>Returns vbCrLf</returns>
        ''' <remarks></remarks>
        Public Overrides Function EnterMark() As String
            ' Always CRLF, whatever Environment.NewLine is on the platform.
            Dim vEnterCharacters As String = vbCrLf
            Return vEnterCharacters
        End Function

        ''' <summary>
        ''' Actual writing part of Logwriter. Writes data to the file defined in voS.
        ''' </summary>
        ''' <param name="vText"></param>
        ''' <param name="vValue"></param>
        ''' <remarks></remarks>
        Public Overrides Sub AppendToCurrentWriter(vText As String, vValue As String, vLevel As SBLogWriterBase.LogTextLevel)
            Dim voUTF8Encoding As UTF8Encoding = New UTF8Encoding()
            Dim bytText() As Byte
            Dim vStr As String

            vStr = vText
            ' When vValue is Nothing, only vText is written; otherwise both go through
            ' ZALRORIOYhdistaMJ with a space. No line break is added here; AppendLine supplies it.
            If Not IsNothing(vValue) Then
                vStr = SBZalrorio.ZALRORIOYhdistaMJ(vStr, vValue, " ")
            End If
            ' GetBytes never includes a byte-order mark, so these writes put none into the file.
            bytText = voUTF8Encoding.GetBytes(vStr)
            voS.Write(bytText, 0, bytText.Length)
        End Sub

#End Region
    End Class
End Namespace
