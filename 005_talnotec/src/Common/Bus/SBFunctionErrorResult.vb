Option Strict On
Option Explicit On

Namespace Common.Bus

''' <summary>
''' Use this result class if
''' 1) function returns only error object
''' 2) function result needs more than one return value
''' </summary>
Public Class SBFunctionErrorResult
    Inherits SBErrorResultBase


End Class

End Namespace
