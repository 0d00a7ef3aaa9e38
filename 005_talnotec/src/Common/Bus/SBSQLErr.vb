Option Strict On
Option Explicit On

Imports System.Data.SqlClient

Namespace Common.Bus


''' <summary>
''' Holds the details of one SqlException. All numbers are 0 until SetError is called.
''' </summary>
Public Class SBSQLErr

    Private _GeneralErrNumber As Integer = 0
    Private _GeneralErrMessage As String = ""
    Private _GeneralErrInfo As String = ""

    Private _SQLErrNumber As Integer = 0
    Private _SQLErrMessage As String
    'db errors:
    Private _SQLErrors As SqlErrorCollection = Nothing

    Public Enum pnuCommonSQLError
        UserDoesNotExistInDatabase = 1
    End Enum

    ''' <summary>
    ''' These are SQL Server error numbers, compared against SQLErrorNumber.
    ''' </summary>
    Public Enum pnuSQLErrorCode
        UserDoesNotExistInCurrentDatabase = 15008
        LoginIsAliasedOrMappedToOneOrMoreDatabase = 15175
        Cannot_Action_Object_BecauseDoesNotExistOrNoPermission_SQL2005 = 15151 'SQL 2005
        CouldNotDropLoginCurrentlyLoggedIn = 15434
        'These are only for error checking, do not reduce user mapping
        NotValidLoginOrNoPermission = 15007
        LoginAlreadyExists = 15025
        UserAlreadyExistsInCurrentDatabase = 15023
        LoginAlreadyHasAccountUnderDifferentUserName = 15063
    End Enum


    ''' <summary>
    ''' SQL error number
    ''' </summary>
    Public ReadOnly Property SQLErrorNumber() As Integer
        Get
            Return _SQLErrNumber
        End Get
    End Property

    ''' <summary>
    ''' SQL error message
    ''' </summary>
    Public ReadOnly Property SQLErrorMessage() As String
        Get
            Return _SQLErrMessage
        End Get
    End Property

    ''' <summary>
    ''' Complete exception info as string
    ''' </summary>
    Public ReadOnly Property GeneralErrorInfo() As String
        Get
            Return _GeneralErrInfo
        End Get
    End Property

    ''' <summary>
    ''' Exception number
    ''' </summary>
    ''' <remarks>
    ''' If this is not 0, SQL wasn't executed or error was general error
    ''' outside of SQL server communications protocol
    ''' </remarks>
    Public ReadOnly Property GeneralErrorNumber() As Integer
        Get
            Return _GeneralErrNumber
        End Get
    End Property

    ''' <summary>
    ''' Exception message
    ''' </summary>
    ''' <remarks>
    ''' If SBSQLErr.GeneralErrorNumber is not 0, SQL wasn't executed or
    ''' error was general error outside of SQL server communications protocol
    ''' </remarks>
    Public ReadOnly Property GeneralErrorMessage() As String
        Get
            Return _GeneralErrMessage
        End Get
    End Property

    ''' <summary>
    ''' If something went wrong while executing SQL command
    ''' this return detailed error information
    ''' </summary>
    ''' <remarks>
    ''' This return a reference to the database command exception SqlException.Errors collection
    ''' </remarks>
    Public ReadOnly Property SQLErrors() As SqlErrorCollection
        Get
            Return _SQLErrors
        End Get
    End Property

    ''' <summary>
    ''' Groups several server error numbers under one meaning. UserDoesNotExistInDatabase matches
    ''' 15008 or 15151; any other value returns False.
    ''' </summary>
    Public Function IsCommonSQLError(ByVal vError As SBSQLErr.pnuCommonSQLError) As Boolean
        Dim lbRetVal As Boolean = False
        Select Case vError
            Case SBSQLErr.pnuCommonSQLError.UserDoesNotExistInDatabase
                Select Case SQLErrorNumber
                    Case SBSQLErr.pnuSQLErrorCode.UserDoesNotExistInCurrentDatabase, _
                        SBSQLErr.pnuSQLErrorCode.Cannot_Action_Object_BecauseDoesNotExistOrNoPermission_SQL2005 'SQL2005
                        lbRetVal = True
                End Select

            Case Else
                lbRetVal = False
        End Select
        Return lbRetVal
    End Function

    Public Sub SetError(ByVal voEx As SqlException)

        'For SQL server:

        _GeneralErrNumber = voEx.Number
        _GeneralErrMessage = voEx.Message
        ' GetBaseException gives the innermost exception, and its ToString includes the stack
        ' trace.
        _GeneralErrInfo = voEx.GetBaseException.ToString()
        ' Keeps a reference to the exception's own collection.
        _SQLErrors = voEx.Errors
        ' Only the first SqlError's number and message are kept here; the full list stays in
        ' SQLErrors.
        _SQLErrNumber = voEx.Errors(0).Number
        _SQLErrMessage = voEx.Errors(0).Message

    End Sub

End Class


End Namespace
