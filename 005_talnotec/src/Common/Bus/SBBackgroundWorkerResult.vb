Option Strict On
Option Explicit On

Namespace Common.Bus

''' <summary>
''' This is like "SBFunctionResult", but used when we
''' want to know if user cancelled or if there was an
''' error which the function was not able to handle.
''' </summary>
Public Class SBBackgroundWorkerResult
    Inherits SBGenericResultBase(Of SBBackgroundWorkerResult.SBBackgroundWorkerResultNumber)

    ''' <summary>
    ''' Numbers that can be used with "SBFunctionResult" based
    ''' classes.
    ''' </summary>
    ''' <remarks>
    ''' Can be used with System.ComponentModel.BackgroundWorker
    ''' </remarks>
    Public Enum SBBackgroundWorkerResultNumber
        ''' <summary>
        ''' OK is 0, so a new result, whose ReturnValue starts at the default, reads as OK.
        ''' </summary>
        OK = 0
        UserCancelled = 1
        ErrorOccured = 2
    End Enum
End Class


End Namespace
