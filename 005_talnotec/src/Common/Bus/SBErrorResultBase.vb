Option Strict On
Option Explicit On

Namespace Common.Bus


''' <summary>
''' Base for result objects. An error is signalled by a non-zero SBErr.ErrorNumber.
''' </summary>
Public MustInherit Class SBErrorResultBase
    Implements IDisposable

    Public SBErr As New SBErr()

    ''' <summary>
    ''' Return true if error happened, false if all ok
    ''' </summary>
    Public Function HasError() As Boolean
        Return SBErr.ErrorNumber <> 0
    End Function

    ''' <summary>
    ''' Return true if error happened, false if all ok, also fill voErr parameter with error
    ''' </summary>
    ''' <remarks>If error happened, fill voErr with error info</remarks>
    Public Function HasError(ByVal voErr As SBErr) As Boolean
        ' voErr is written only when an error exists, so it is untouched on success and must not
        ' be Nothing when one does.
        Dim lbRetVal As Boolean = HasError()
        If (lbRetVal) Then
            voErr.SetError(SBErr)
        End If
        Return lbRetVal
    End Function

    Private disposedValue As Boolean = False        ' To detect redundant calls

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' After Dispose, SBErr is Nothing and HasError throws NullReferenceException.
                If (Not SBErr Is Nothing) Then SBErr.Dispose()
                SBErr = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class


End Namespace
