Option Strict On
Option Explicit On

Imports System.Data.SqlClient

Namespace Common.Bus
''' <summary>
''' SBFunctionResult for functions using SBSQLClient
''' </summary>
Public Class SBSQLClientFunctionResult

    ''' <summary>
    ''' SQL Error object
    ''' </summary>
    Public SBSQLErr As New SBSQLErr

    ''' <summary>
    ''' Return value for functions which do not return data.
    ''' </summary>
    Public ReturnValue As Long = 0

    ''' <summary>
    ''' Only SQLErrorNumber counts. SBSQLErr.SetError takes it from the first SqlError.
    ''' </summary>
    Public Function HasError() As Boolean
        Return SBSQLErr.SQLErrorNumber <> 0
    End Function

End Class

End Namespace
