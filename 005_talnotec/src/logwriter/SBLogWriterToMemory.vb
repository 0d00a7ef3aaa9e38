Imports System.Text
Imports talnotec.Common.Bus
Namespace logwriter

    ''' <summary>
    ''' Contains simplest writing class. Just appends text and values to a logbuilder
    ''' </summary>
    ''' <remarks></remarks>
    Public Class SBLogWriterToMemory
        Inherits SBLogWriterBase

#Region "Simple propertys (Get Set) "

        Private _LogBuilder As New StringBuilder

        ''' <summary>
        ''' The setter lets a caller supply its own builder, for example to read the log without
        ''' going through ReadLog.
        ''' </summary>
        Public Property LogBuilder As StringBuilder
            Get
                Return _LogBuilder
            End Get
            Set(Value As StringBuilder)
                _LogBuilder = Value
            End Set
        End Property
        ''' <summary>
        ''' Shared across all memory writer instances.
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

#Region "Constructors (New)"

        Public Sub New()
            Me.LogBuilder = New StringBuilder
        End Sub

#End Region

#Region " SBLogWriterBase Implementation"

        Public Overrides Sub TerminateLogWriter()
            LastWritten = Now()
            ' ReadLog must be called before termination; afterwards there is no builder.
            LogBuilder = Nothing
        End Sub

        Public Function ReadLog() As String
            Return LogBuilder.ToString()
        End Function
        ''' <summary>
        ''' Returns enter text if write destination wants to use enter
        ''' </summary>
        ''' <returns>Returns Environment.NewLine</returns>
        ''' <remarks></remarks>
        Public Overrides Function EnterMark() As String
            Return Environment.NewLine
        End Function

        ''' <summary>
        ''' Actual writing part of Logwriter. Writes to SBLogWriterToMemory.LogBuilder memory
        ''' </summary>
        ''' <param name="vText"></param>
        ''' <param name="vValue"></param>
        ''' <remarks></remarks>
        Public Overrides Sub AppendToCurrentWriter(vText As String, vValue As String, vLevel As SBLogWriterBase.LogTextLevel)
            Dim vStr As String = vText
            If Not IsNothing(vValue) Then
                vStr = SBZalrorio.ZALRORIOYhdistaMJ(vStr, vValue, " ")
            End If
            ' No size limit. SBLogWriterToLimitedMemory is the capped variant.
            LogBuilder.Append(vStr)
        End Sub

#End Region
    End Class
End Namespace
