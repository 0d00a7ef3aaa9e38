' Reports file facts about the assembly that contains this code: its full path, folder, file name
' and file version.
Imports System.IO

Public Class SBThisApp
    Shared ReadOnly Property ExeNameWithPath As String
        Get
            Return System.Reflection.Assembly.GetExecutingAssembly.Location

        End Get

    End Property
    Shared ReadOnly Property AppPath As String
        Get
            Dim valExeWithPath As String = System.Reflection.Assembly.GetExecutingAssembly.Location

            ' Cuts the file name's length off the end of the full location, leaving the folder
            ' path.
            Return Path.GetFullPath(Left(valExeWithPath, Len(valExeWithPath) - Len(ExeName)))


        End Get
    End Property

    Shared ReadOnly Property ExeName As String
        Get
            ' Dir returns only the file-name part of an existing path.
            Return Dir(System.Reflection.Assembly.GetExecutingAssembly.Location)

        End Get
    End Property

    Shared ReadOnly Property ExeVersion As String
        Get
            Return FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location).FileVersion

        End Get
    End Property


End Class
