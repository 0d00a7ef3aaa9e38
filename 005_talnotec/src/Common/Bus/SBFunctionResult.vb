Option Strict On
Option Explicit On

Namespace Common.Bus


''' <summary>
''' Concrete result type with only constructors; SBErr and HasError come from SBErrorResultBase.
''' </summary>
Public Class SBFunctionResult(Of GenericType)
    Inherits SBGenericResultBase(Of GenericType)

    ''' <summary>
    ''' Create a "function result" object.
    ''' </summary>
    ''' <remarks>
    ''' ReturnValue will be the default value of the type.
    ''' See SBFunctionResult(ByVal defaultValue As GenericType) constructor for
    ''' setting a different ReturnValue default value during construction
    ''' </remarks>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Create a "function result" object and set value for ReturnValue
    ''' </summary>
    ''' <param name="defaultValue">Value which will be assigned to ReturnValue</param>
    Public Sub New(ByVal defaultValue As GenericType)
        MyBase.New(defaultValue)
    End Sub

End Class

End Namespace
