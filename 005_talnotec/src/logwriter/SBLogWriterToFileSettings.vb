' Simple holder for the three values that SBLogWriterToFile's settings constructor passes on: the
' file name, whether to pick a free numbered name, and the day limit for deleting older files.
Namespace logwriter

    Public Class SBLogWriterToFileSettings
        Implements ISBLogWriterToFileSettings

#Region "Simple propertys (Get Set) "
        ''' <summary>
        ''' Defaults to 0, which makes SBLogWriterToFile skip deleting older files. Only values
        ''' above 0 start a deletion attempt.
        ''' </summary>
        Private _DeleteOlderDayLimit As Integer

        Public Property DeleteOlderDayLimit As Integer Implements ISBLogWriterToFileSettings.DeleteOlderDayLimit
            Get
                Return _DeleteOlderDayLimit
            End Get
            Set(Value As Integer)
                _DeleteOlderDayLimit = Value
            End Set
        End Property

        Private _FileName As String

        Public Property FileName As String Implements ISBLogWriterToFileSettings.FileName
            Get
                Return _FileName
            End Get
            Set(Value As String)
                _FileName = Value
            End Set
        End Property

        Private _UseUniqueFileName As Boolean

        Public Property UseUniqueFileName As Boolean Implements ISBLogWriterToFileSettings.UseUniqueFileName
            Get
                Return _UseUniqueFileName
            End Get
            Set(Value As Boolean)
                _UseUniqueFileName = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
