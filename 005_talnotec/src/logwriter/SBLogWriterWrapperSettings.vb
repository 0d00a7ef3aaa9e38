' Holds the target mask that SBLogWriterWrapper's constructor tests flag by flag to create the
' SMTP, event log, console and file writers.
Namespace logwriter
    ''' <summary>
    ''' Settings class, creates default settings class constructor
    ''' </summary>
    ''' <remarks></remarks>
    Public Class SBLogWriterWrapperSettings
        Implements ISBLogWriterWrapperSettings

        ''' <summary>
        ''' Defaults to None, so the wrapper creates no writers. Console Or File (10) gives one
        ''' console writer and one file writer.
        ''' </summary>
        Private _LogWriterTargetMask As SBLogWriterWrapper.EventLogTargets

        Public Property LogWriterTargetMask As SBLogWriterWrapper.EventLogTargets Implements ISBLogWriterWrapperSettings.LogWriterTargetMask
            Get
                Return _LogWriterTargetMask
            End Get
            Set(value As SBLogWriterWrapper.EventLogTargets)
                _LogWriterTargetMask = value
            End Set
        End Property
    End Class
End Namespace
