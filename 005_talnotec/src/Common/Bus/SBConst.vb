Namespace Common.Bus

    ''' <summary>
    ''' Constants shared by the talnotec libraries. Imported as a type, so its enums can be named
    ''' without the class name.
    ''' </summary>
    Public Class SBConst

        ''' <summary>
        ''' Which application path a tagged path refers to: Win is the WinForms start-up path, Web the
        ''' physical path of the ASP.NET application.
        ''' </summary>
        Public Enum SBApplicationType
            enuSBApplicationTypeWin = 0
            enuSBApplicationTypeWeb = 1
        End Enum

        ''' <summary>
        ''' The database that SQL text is converted for. Only Access and SQLServer get their own
        ''' dialect conversion; Tietokanta is a plain database with none.
        ''' </summary>
        Public Enum SBADODatabaseType
            Access = 1
            SQLServer = 2
            Tietokanta = 3
        End Enum

    End Class

End Namespace
