' Declares one setting: a mask choosing which SBLogWriterWrapper event log targets apply.
Imports talnotec.logwriters

Namespace logwriter
Public Interface ISBLogWriterWrapperSettings

    Property LogWriterTargetMask() As SBLogWriterWrapper.EventLogTargets

End Interface


End Namespace
