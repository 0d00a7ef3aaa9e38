' Writes each accepted log entry straight to the console and colours it by level. The base Append
' checks LogLevelMask first and then calls AppendToCurrentWriter. No newline is added here; line
' breaks come only from AppendLine through EnterMark.
Imports talnotec.Common.Bus
Namespace logwriter

    ''' <summary>
    ''' Prints messages to console
    ''' </summary>
    ''' <remarks></remarks>
    Public Class SBLogWriterToConsole
        Inherits SBLogWriterBase

#Region "Simple propertys (Get Set) "

        ''' <summary>
        ''' Shared, so every console writer instance reads and updates the same last-written time,
        ''' which the base IsFirstOfToday compares with today's date.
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
        ''' <summary>
        ''' Returns enter text if write destination wants to use enter
        ''' </summary>
        ''' <returns>Returns Environment.NewLine</returns>
        ''' <remarks></remarks>
        Public Overrides Function EnterMark() As String
            Return Environment.NewLine
        End Function

        Public Overrides Sub TerminateLogWriter()
            LastWritten = Now()
        End Sub

        Public Overrides Sub AppendToCurrentWriter(vText As String, vValue As String, vLevel As SBLogWriterBase.LogTextLevel)
            Dim vStr As String = vText
            If Not IsNothing(vValue) Then
                vStr = SBZalrorio.ZALRORIOYhdistaMJ(vStr, vValue, " ")
            End If
            ' Error is tested before Warning, so a level carrying both flags (value 3) prints red.
            ' Every other level, None included, sets the colour back to gray before writing.
            If (vLevel And LogTextLevel.Error) > 0 Then
                Console.ForegroundColor = ConsoleColor.Red
            ElseIf (vLevel And LogTextLevel.Warning) > 0 Then
                Console.ForegroundColor = ConsoleColor.Yellow
            Else
                Console.ForegroundColor = ConsoleColor.Gray
            End If
            Console.Write(vStr)
        End Sub

#End Region
    End Class
End Namespace
