' Defines Int32 codes for a writer's target file format, where zero means None.
Namespace Common.Bus
    Public Enum SBWriterTargetFileType As Int32
        None = 0
        Xml = 1
        Excel = 2
    End Enum
End Namespace
