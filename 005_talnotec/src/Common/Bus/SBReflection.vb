Option Strict On
Option Explicit On

Namespace Common.Bus


Public Class SBReflection
    ''' <summary>
    ''' Returns the name of this method
    ''' </summary>
    ''' <returns>Name of this method</returns>
    ''' <example>
    ''' sub myRunMe
    '''     Console.Writeline( SBReflection.MyName() )
    ''' end sub
    ''' </example>
    ''' <remarks>
    ''' Properties will return property name , not the "get_NameOfMe"
    ''' </remarks>
    Public Shared Function MyName() As String
        ' Frame 0 is GetMethodName, 1 is MyName, and 2 is its caller. Wrapping this call in
        ' another helper shifts the index.
        Return GetMethodName(2)
    End Function

    ''' <summary>
    ''' Returns the name of the method which called this method
    ''' </summary>
    ''' <returns>Name of the method which called this method</returns>
    ''' <example>
    ''' sub myRun
    '''     someOtherSub() 'Call this sub
    ''' end sub
    '''
    ''' sub someOtherSub
    '''     console.writeline( SBReflection.WhoCalledMe() ) 'Will return "myRun"
    ''' end sub
    ''' </example>
    ''' <remarks>
    ''' Properties will return "get_NameOfProperty"
    ''' </remarks>
    Public Shared Function WhoCalledMe() As String
        ' Frame 3 is the caller of the method that called WhoCalledMe.
        Return GetMethodName(3)
    End Function

    Private Shared Function GetMethodName(ByVal vMethodIndex As Integer) As String
        Dim loStackTrace As New StackTrace()
        ' GetFrame returns Nothing when the stack is shallower than vMethodIndex, and GetMethod
        ' then throws.
        Dim loStackFrame As StackFrame = loStackTrace.GetFrame(vMethodIndex)
        Dim loMethod As System.Reflection.MethodBase = loStackFrame.GetMethod()
        Return loMethod.Name
    End Function

End Class


End Namespace
