' Reports the path, folder, file name and file version of the assembly containing this code, all
' derived from its Location.
Option Strict On
Option Explicit On

Namespace Common.Bus

Public Class SBThisApp

    Public Shared ReadOnly Property ExeNameWithPath() As String
        Get
            Return System.Reflection.Assembly.GetExecutingAssembly().Location
        End Get
    End Property

    Public Shared ReadOnly Property AppPath() As String
        Get
            Dim lcMyPath As String = System.Reflection.Assembly.GetExecutingAssembly().Location
            ' The folder is the location minus ExeName's length: X:\app\prog.exe less prog.exe
            ' leaves X:\app\, which GetFullPath then normalizes.
            Return System.IO.Path.GetFullPath(Left(lcMyPath, Len(lcMyPath) - Len(ExeName)))
        End Get
    End Property

    Public Shared ReadOnly Property ExeName() As String
        Get
            ' Dir returns only the file-name part of an existing path.
            Return FileSystem.Dir(System.Reflection.Assembly.GetExecutingAssembly().Location)
        End Get
    End Property

    Public Shared ReadOnly Property ExeVersion() As String
        Get
            Return System.Diagnostics.FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly().Location).FileVersion()
        End Get
    End Property

End Class

End Namespace
