' Keeps the log in a StringBuilder and cuts its oldest half whenever it grows past MaxLength, so
' memory stays bounded. ReadLog returns the current text. The event log and SMTP writers derive
' from this class and send that text when they terminate.
Imports System.Text
Imports talnotec.Common.Bus

Namespace logwriter

    ''' <summary>
    ''' Appends written rows to a StringBuilder limited by MaxLength
    ''' </summary>
    ''' <remarks></remarks>
    Public Class SBLogWriterToLimitedMemory
        Inherits SBLogWriterBase
        Public voS As New StringBuilder
#Region "Simple propertys (Get Set) "

        ''' <summary>
        ''' Defaults to 10000; the event log and SMTP writers set it to 32767 in their constructors.
        ''' </summary>
        Private _MaxLength As Integer = 10000

        Public Property MaxLength As Integer
            Get
                Return _MaxLength
            End Get
            Set(Value As Integer)
                _MaxLength = Value
            End Set
        End Property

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
            LastWritten = Now()
            voS = Nothing
        End Sub

        ''' <summary>
        ''' Returns current log
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function ReadLog() As String
            Return voS.ToString()
        End Function

        ''' <summary>
        ''' Returns enter text if write destination wants to use enter
        ''' </summary>
        ''' <returns>Returns vbCrLf</returns>
        ''' <remarks></remarks>
        Public Overrides Function EnterMark() As String
            Return vbCrLf
        End Function

        Public Overrides Sub AppendToCurrentWriter(vText As String, vValue As String, vLevel As SBLogWriterBase.LogTextLevel)
            Dim vStr As String = vText
            If Not IsNothing(vValue) Then
                vStr = SBZalrorio.ZALRORIOYhdistaMJ(vStr, vValue, " ")
            End If
            voS.Append(vStr)
            ' The trim runs once per append and removes from the start. With MaxLength 10000 it
            ' drops 5000 characters. With 32767, half is 16383.5, which CInt rounds to 16384. The
            ' cut can fall in the middle of a line.
            If voS.Length > MaxLength Then
                voS.Remove(0, CInt(MaxLength / 2))
            End If
        End Sub

#End Region
    End Class
End Namespace
