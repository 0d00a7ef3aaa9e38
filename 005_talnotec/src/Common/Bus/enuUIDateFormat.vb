' Defines Int32 codes for the text form a date takes in the user interface.
Namespace Common.Bus
    Public Enum enuUIDateFormat As Int32
        eniShortDateString = 0
        eniShortDateAndShortTimeString = 1
        eniToString = 2
        eniToShortTimeString = 3
    End Enum
End Namespace
