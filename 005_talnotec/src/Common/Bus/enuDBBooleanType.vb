' Defines Int16 codes for the form in which a database boolean is returned.
Namespace Common.Bus
    Public Enum enuDBBooleanType As Int16
        eniReturnSBDBBoolean = 0
        eniReturnTrueOrFalse = 1
        eniReturn1Or0 = 2
    End Enum
End Namespace
