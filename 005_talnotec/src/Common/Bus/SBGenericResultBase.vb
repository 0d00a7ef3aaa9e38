' Adds a typed ReturnValue to the SBErrorResultBase error holder, optionally seeded by the
' constructor.
Option Strict On
Option Explicit On

Namespace Common.Bus


Public MustInherit Class SBGenericResultBase(Of GenericType)
    Inherits SBErrorResultBase

    ''' <summary>
    ''' Value returned by the function
    ''' </summary>
    Public ReturnValue As GenericType

    Public Sub New()
    End Sub

    Public Sub New(ByVal defaultValue As GenericType)
        ReturnValue = defaultValue
    End Sub

    ''' <summary>
    ''' Base disposal runs first, then ReturnValue resets to the type's default.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
        ReturnValue = Nothing
    End Sub

End Class

End Namespace
