' Defines Int32 codes for a writer's data source, where zero means None.
Namespace Common.Bus
    Public Enum SBWriterDataSourceType As Int32
        None = 0
        DataSet = 1
    End Enum
End Namespace
