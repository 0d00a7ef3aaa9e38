Imports talnotec.Common.Bus
Namespace logwriter

    ''' <summary>
    ''' Writes all log entries to Dataset
    ''' </summary>
    ''' <remarks>GetXMLDocument returns the dataset content as xml</remarks>
    Public Class SBLogWriterToDataset
        Inherits SBLogWriterBase
        ''' <summary>
        ''' One dataset per writer. TerminateLogWriter disposes it and sets it to Nothing, so call
        ''' GetXMLDocument before terminating.
        ''' </summary>
        Public LogDS As New dsLog

#Region "Simple propertys (Get Set) "

        ''' <summary>
        ''' Shared, so all dataset writer instances read and set the same LastWritten.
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
        ''' <returns>Empty string</returns>
        ''' <remarks>Dataset handles this automatically</remarks>
        Public Overrides Function EnterMark() As String
            Return ""
        End Function

        Public Overrides Sub TerminateLogWriter()
            ' The Nothing check makes a second terminate call do nothing. LastWritten is updated
            ' only when a dataset was released.
            If Not IsNothing(LogDS) Then
                LogDS.Dispose()
                LastWritten = Now()
                LogDS = Nothing
            End If
        End Sub

        Public Function GetXMLDocument() As XML.XmlDocument
            Dim xDoc As XML.XmlDocument = New XML.XmlDocument
            xDoc.LoadXml(LogDS.GetXml)
            Return xDoc
        End Function

        Public Overrides Sub AppendToCurrentWriter(vText As String, vValue As String, vLevel As SBLogWriterBase.LogTextLevel)
            ' vLevel is not stored. Each row holds only the text and the value.
            LogDS.Log.AddLogRow(vText, vValue)
        End Sub
#End Region

    End Class
End Namespace
