' Declares settings for sending log text over SMTP: server, sender, recipient, header, and a mask
' of log text levels.
Imports talnotec.logwriters

Namespace logwriter
Public Interface ISBLogWriterToSmtpSettings
    Property SMTPServer() As String
    Property SendTo() As String
    Property SendFrom() As String
    Property Header() As String
    Property LogLevelMask As SBLogWriterBase.LogTextLevel
End Interface


End Namespace
