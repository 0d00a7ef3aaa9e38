Option Strict On
Option Explicit On

Namespace Common.Bus


Public Class SBFunctionResultBackgroundTask(Of ReturnValueType)
    Inherits SBGenericResultBase(Of ReturnValueType)

    Private _BackgroundResult As SBBackgroundWorkerResult.SBBackgroundWorkerResultNumber = SBBackgroundWorkerResult.SBBackgroundWorkerResultNumber.OK

    ''' <summary>
    ''' Result from run in background with background worker thread
    ''' </summary>
    ''' <remarks>Used to store e.cancelled value from background worker e variable to function result class</remarks>
    Public Property BackgroundResult() As SBBackgroundWorkerResult.SBBackgroundWorkerResultNumber
        Get
            ' An error in SBErr overrides the stored value, so ErrorOccured is returned even after
            ' UserCancelled was set.
            If (Me.HasError()) Then
                Return SBBackgroundWorkerResult.SBBackgroundWorkerResultNumber.ErrorOccured
            Else
                Return _BackgroundResult
            End If
        End Get
        Set(ByVal value As SBBackgroundWorkerResult.SBBackgroundWorkerResultNumber)
            _BackgroundResult = value
        End Set
    End Property

End Class

End Namespace
