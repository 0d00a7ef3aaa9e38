Imports System.IO
Imports talnotec.logwriter

Namespace Common.Bus
''' <summary>
''' Derived writers declare their target through TargetFileType and SourceType; this base class only
''' stores FileName.
''' </summary>
Public MustInherit Class SBWriter
    Private _FileName As String

    Public Sub New()
        ' Chains to the main constructor, so FileName starts as an empty string, not Nothing.
        Me.New("")
    End Sub
    Public Sub New(ByVal fileName As String)
        Me.FileName = fileName
    End Sub

    ''' <summary>
    ''' Writes SB-object to the target dataset
    ''' </summary>
    ''' <param name="logWriter">Log writer to store the results</param>
    Public MustOverride Function WriteFile(ByVal logWriter As SBLogWriterBase) As SBFunctionErrorResult

    ''' <summary>
    ''' Writes SB-object to stream
    ''' </summary>
    ''' <param name="stream">Target stream</param>
    Public MustOverride Function WriteStream(ByVal stream As Stream) As SBFunctionErrorResult

    Public Property FileName() As String
        Get
            Return _FileName
        End Get
        Set(ByVal value As String)
            _FileName = value
        End Set
    End Property

    Public MustOverride ReadOnly Property TargetFileType() As SBWriterTargetFileType
    Public MustOverride ReadOnly Property SourceType() As SBWriterDataSourceType

    ''' <summary>
    ''' SB considers 3rd item in comma separated string as filename
    ''' </summary>
    Private Shared Function ParseFileNameFromCommandLine(ByVal commandLineValue As String) As String
        ' Returns the third comma-separated part; a value with fewer than three parts throws
        ' IndexOutOfRangeException.
        Return commandLineValue.Split(CChar(","))(2)
    End Function
End Class
End Namespace
