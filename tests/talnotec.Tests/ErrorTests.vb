Imports talnotec.Common.Bus
Imports Xunit

''' <summary>
''' Errors travel from SBFile, SBFunctionResult, the background-task result and SOAP and SQL
''' exceptions into SBErr and SBSQLErr.
''' </summary>
Public Class ErrorTests
    <Fact>
    Public Sub ErrorsTravelInResults()
        ' Reading a missing file doesn't throw; the error rides inside the result until HasError
        ' copies it into the given SBErr.
        Dim result As SBFunctionResult(Of String) = SBFile.ReadFileToString(IO.Path.Combine(WorkDir, "missing.txt"))
        Dim err As New SBErr
        Dim raised As Integer = 0
        ' The counter shows that HasError(err) sets the error once, raising AfterSetError exactly
        ' one time.
        AddHandler err.AfterSetError, Sub() raised += 1
        Assert.True(result.HasError(err))
        Assert.Equal(1, raised)
        Assert.Equal(SBErr.TalnotecErrors.enuGeneralError, CType(err.ErrorNumber, SBErr.TalnotecErrors))
        Assert.Contains("missing.txt", err.ErrorText)
        ' With no user-friendly text set, that text falls back to ErrorText.
        Assert.Equal(err.ErrorText, err.UserFriendlyMessageText)
        ' ToString joins ErrorText, a newline, ErrorInfo and the general error number -999999 in
        ' parentheses; once a user-friendly text is set, ToString returns only that text.
        Assert.Equal(err.ErrorText & vbNewLine & err.ErrorInfo & "(-999999)", err.ToString())
        err.UserFriendlyMessageText = "The file is missing."
        Assert.Equal("The file is missing.", err.ToString())
        err.Clear()
        Assert.Equal(0, err.ErrorNumber)

        ' A result built from a plain value carries no error, and HasError leaves the passed SBErr
        ' at 0.
        Dim ok As New SBFunctionResult(Of Integer)(7)
        Dim untouched As New SBErr
        Assert.False(ok.HasError(untouched))
        Assert.Equal(0, untouched.ErrorNumber)
    End Sub

    <Fact>
    Public Sub BackgroundResultTurnsIntoErrorOnAnError()
        ' UserCancelled is kept until an error is set through the task's SBErr, after which
        ' BackgroundResult reports ErrorOccured.
        Dim task As New SBFunctionResultBackgroundTask(Of Integer) With {.BackgroundResult = SBBackgroundWorkerResult.SBBackgroundWorkerResultNumber.UserCancelled}
        Assert.Equal(SBBackgroundWorkerResult.SBBackgroundWorkerResultNumber.UserCancelled, task.BackgroundResult)
        task.SBErr.SetError(SBErr.TalnotecErrors.enuRecordNotExist, "gone")
        Assert.Equal(SBBackgroundWorkerResult.SBBackgroundWorkerResultNumber.ErrorOccured, task.BackgroundResult)
    End Sub

    <Fact>
    Public Sub SoapErrorWithoutDetailKeepsItsMessage()
        Dim err As New SBErr
        ' A SoapException without a detail element maps to enuSoapError and keeps its Message as
        ' ErrorText.
        err.SetError(New Web.Services.Protocols.SoapException("Server said no", Web.Services.Protocols.SoapException.ServerFaultCode))
        Assert.Equal(SBErr.TalnotecErrors.enuSoapError, CType(err.ErrorNumber, SBErr.TalnotecErrors))
        Assert.Equal("Server said no", err.ErrorText)
    End Sub

    <Fact>
    Public Sub SqlErrorsKeepTheFirstServerError()
        Dim sqlErr As New SBSQLErr
        Try
            ' Nothing listens on port 1 of the loopback address, so Open fails within the 2-second
            ' timeout with a SqlException for SBSQLErr to take apart.
            Using con As New SqlClient.SqlConnection("Server=127.0.0.1,1;Connect Timeout=2;User ID=x;Password=y")
                con.Open()
            End Using
        Catch ex As SqlClient.SqlException
            sqlErr.SetError(ex)
            Assert.Equal(ex.Errors(0).Message, sqlErr.SQLErrorMessage)
            Assert.Equal(ex.Message, sqlErr.GeneralErrorMessage)
        End Try
        ' The test relies on exactly one server error being recorded, and on a refused connection
        ' not being classed as UserDoesNotExistInDatabase.
        Assert.Equal(1, sqlErr.SQLErrors.Count)
        Assert.False(sqlErr.IsCommonSQLError(SBSQLErr.pnuCommonSQLError.UserDoesNotExistInDatabase))
    End Sub
End Class
