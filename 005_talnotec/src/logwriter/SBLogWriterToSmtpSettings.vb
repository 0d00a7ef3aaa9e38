' Holds the mail header, sender, recipient, server and level mask. SBLogWriterToSmtp reads these
' when it is constructed and again when it mails its collected log.
Namespace logwriter

    Public Class SBLogWriterToSmtpSettings
        Implements ISBLogWriterToSmtpSettings

        ''' <summary>
        ''' SBLogWriterToSmtp replaces the {logtype} tag in this header with the final entry type,
        ''' Information, Warning or Error, to build the mail title.
        ''' </summary>
        Private _Header As String
        Private _SendFrom As String
        Private _SendTo As String
        Private _SMTPServer As String
        ''' <summary>
        ''' Copied into the writer's LogLevelMask at construction. None lets every level through,
        ''' while Warning Or Error (3) keeps only entries that carry one of those flags.
        ''' </summary>
        Private _LogLevelMask As SBLogWriterBase.LogTextLevel = SBLogWriterBase.LogTextLevel.None

        Public Property Header As String Implements ISBLogWriterToSmtpSettings.Header
            Get
                Return _Header
            End Get
            Set(value As String)
                _Header = value
            End Set
        End Property

        Public Property SendFrom As String Implements ISBLogWriterToSmtpSettings.SendFrom
            Get
                Return _SendFrom
            End Get
            Set(value As String)
                _SendFrom = value
            End Set
        End Property

        Public Property SendTo As String Implements ISBLogWriterToSmtpSettings.SendTo
            Get
                Return _SendTo
            End Get
            Set(value As String)
                _SendTo = value
            End Set
        End Property

        Public Property SMTPServer As String Implements ISBLogWriterToSmtpSettings.SMTPServer
            Get
                Return _SMTPServer
            End Get
            Set(value As String)
                _SMTPServer = value
            End Set
        End Property

        Public Property LogLevelMask As SBLogWriterBase.LogTextLevel Implements ISBLogWriterToSmtpSettings.LogLevelMask
            Get
                Return _LogLevelMask
            End Get
            Set(value As SBLogWriterBase.LogTextLevel)
                _LogLevelMask = value
            End Set
        End Property
    End Class
End Namespace
