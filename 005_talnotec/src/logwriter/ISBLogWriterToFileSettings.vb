' Declares the log file name, a unique-name switch and a day limit for older files.
Namespace logwriter
    Public Interface ISBLogWriterToFileSettings
        Property FileName() As String
        Property UseUniqueFileName() As Boolean
        Property DeleteOlderDayLimit() As Integer
    End Interface
End Namespace
