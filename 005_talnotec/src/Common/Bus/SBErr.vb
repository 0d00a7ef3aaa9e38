' Holds one error state (a number, a technical text, a detail string and an optional user-facing
' message) and fills it from plain values or from exceptions. Every SetError overload ends in one
' of the two Overridable SetError methods, which store the fields and raise AfterSetError, so a
' subclass override or an event handler sees each error set. The Exception overload picks the
' SOAP, OLE DB or SQL Server overload by runtime type and treats anything else as enuGeneralError.
' Clear returns the object to the no-error state.
Option Strict On
Imports System.Web
Imports System.Web.Services.Protocols
Imports Microsoft.Win32
Imports System.Diagnostics


Namespace Common.Bus
Public Class SBErr : Implements IDisposable
    Private prVirheNro As Integer
    Private prVirheTeksti As String
    Private prUserFriendlyMessageText As String = ""
    Private prVirheInfo As String
    Private prAppName As String
    Private disposedValue As Boolean = False        ' To detect redundant calls


    Public Event AfterSetError(sender As Object, e As EventArgs)

    Public Sub New()
        ' The default name is passed to SBEventLog whenever an error is logged to the event log.
        MyClass.New("Talnotec")
    End Sub

    Public Sub New(vAppName As String)
        ' Zero is the value of enuNone, so a new object reports no error.
        prVirheNro = 0
        prAppName = vAppName
    End Sub

    Public Enum TalnotecErrors
        ''' <summary>
        ''' enuNone is zero and every other member is negative.
        ''' </summary>
        enuNone = 0
        enuGeneralError = -999999
        enuSoapError = -999998
        enuFileNotExist = -999997
        enuRecordNotExist = -999996
        enuTooManyRecordExists = -999995
    End Enum

    Public Sub Clear()
        prVirheNro = 0
        prVirheTeksti = Nothing
        ' The user message is reset to an empty string rather than Nothing, because
        ' UserFriendlyMessageText and ToString read its Length.
        prUserFriendlyMessageText = ""
        prVirheInfo = Nothing
    End Sub

    Public Property AppName() As String
        Get
            Return prAppName
        End Get
        Set(Value As String)
            prAppName = Value
        End Set
    End Property

    Public Property ErrorInfo() As String
        Get
            Return prVirheInfo
        End Get
        Set(vVirheInfo As String)
            prVirheInfo = vVirheInfo
        End Set
    End Property

    Public Property ErrorNumber() As Integer
        Get
            Return prVirheNro
        End Get
        Set(vVirheNro As Integer)
            prVirheNro = vVirheNro
        End Set
    End Property

    Public Property UserFriendlyMessageText() As String
        Get
            ' An empty user message falls back to the technical text, so after SetError(-999999,
            ' "Disk full") this returns "Disk full".
            If (prUserFriendlyMessageText.Length > 0) Then
                Return prUserFriendlyMessageText
            End If
            Return prVirheTeksti
        End Get
        Set(vUserFriendlyMessage As String)
            prUserFriendlyMessageText = vUserFriendlyMessage
        End Set
    End Property

    Public Property ErrorText() As String
        Get
            Return prVirheTeksti
        End Get
        Set(vVirheTeksti As String)
            prVirheTeksti = vVirheTeksti
        End Set
    End Property

    Public Overridable Sub SetError(vVirheNro As Integer, vVirheTeksti As String, vVirheTarkenne As String, vUserFriendlyErrorText As String)
        prVirheNro = vVirheNro
        prVirheTeksti = vVirheTeksti
        prVirheInfo = vVirheTarkenne
        prUserFriendlyMessageText = vUserFriendlyErrorText
        ' The event is raised only after all four fields are stored, so handlers read the new
        ' state.
        RaiseEvent AfterSetError(Me, New EventArgs)
    End Sub
    ''' <summary>
    ''' This overload leaves the user message untouched, so a message from an earlier four-argument
    ''' call survives unless Clear is called first.
    ''' </summary>
    Public Overridable Sub SetError(vVirheNro As Integer, vVirheTeksti As String, vVirheTarkenne As String)
        prVirheNro = vVirheNro
        prVirheTeksti = vVirheTeksti
        prVirheInfo = vVirheTarkenne
        RaiseEvent AfterSetError(Me, New EventArgs)
    End Sub

    Public Sub SetError(vVirheNro As Integer, vVirheTeksti As String)
        SetError(vVirheNro, vVirheTeksti, "")
    End Sub

    Public Sub SetError(vSberr As SBErr)
        ' Reads the other instance's private fields directly and copies all four values, including
        ' its user message.
        SetError(vSberr.prVirheNro, vSberr.prVirheTeksti, vSberr.ErrorInfo, vSberr.prUserFriendlyMessageText)
    End Sub
    Public Sub SetError(vSberr As SBErr, vEventLogEnabled As Boolean, vEventType As EventLogEntryType)
        ' Only the number and text are copied; the detail becomes an empty string and the other
        ' instance's user message is not taken over.
        SetError(vSberr.prVirheNro, vSberr.prVirheTeksti, vEventLogEnabled, vEventType)
    End Sub

    Public Sub SetError(vVirheNro As Integer, vVirheTeksti As String, vEventLogEnabled As Boolean, vEventType As EventLogEntryType)
        ' The error is stored before logging, and the log entry is the number, a space and the
        ' text, for example "-999999 Disk full".
        SetError(vVirheNro, vVirheTeksti, "")
        If vEventLogEnabled Then
            SBEventLog.WriteToEventLog(CStr(vVirheNro) & " " & vVirheTeksti, prAppName, vEventType)
        End If
    End Sub

    Public Sub SetError(voSoapEx As SoapException)
        Dim vVirheTeksti As String
        ' The text comes from the first child of Detail only when it has both Code and Message
        ' attributes, giving "Code Message"; otherwise the exception's own Message is used. The
        ' number is enuSoapError in both cases.
        If (voSoapEx.Detail IsNot Nothing AndAlso voSoapEx.Detail.ChildNodes.Count > 0 AndAlso voSoapEx.Detail.ChildNodes.Item(0).Attributes IsNot Nothing AndAlso voSoapEx.Detail.ChildNodes.Item(0).Attributes("Code") IsNot Nothing AndAlso voSoapEx.Detail.ChildNodes.Item(0).Attributes("Message") IsNot Nothing) Then
            vVirheTeksti = voSoapEx.Detail.ChildNodes.Item(0).Attributes("Code").Value & " " & voSoapEx.Detail.ChildNodes.Item(0).Attributes("Message").Value
        Else
            vVirheTeksti = voSoapEx.Message
        End If
        SetError(SBErr.TalnotecErrors.enuSoapError, vVirheTeksti, voSoapEx.GetBaseException.ToString())
    End Sub

    Public Sub SetError(voEx As Exception)
        ' Dispatch uses the runtime type, so a SqlException passed as Exception still keeps its
        ' SQL Server number; unmatched types, including IO and data exceptions, get
        ' enuGeneralError, the same as their dedicated overloads.
        If TypeOf (voEx) Is SoapException Then
            SetError(CType(voEx, SoapException))
        ElseIf TypeOf (voEx) Is OleDb.OleDbException Then
            SetError(CType(voEx, OleDb.OleDbException))
        ElseIf TypeOf (voEx) Is SqlClient.SqlException Then
            SetError(CType(voEx, SqlClient.SqlException))
        Else
            SetError(TalnotecErrors.enuGeneralError, voEx.Message, voEx.GetBaseException.ToString())
        End If
    End Sub
    Public Sub SetError(voEx As System.Data.SqlClient.SqlException)
        ' The SQL Server error number is kept as it is, so it is positive, unlike the negative
        ' TalnotecErrors codes.
        SetError(voEx.Number, voEx.Message, voEx.GetBaseException.ToString())
    End Sub

    Public Sub SetError(voEx As System.Data.OleDb.OleDbException)
        ' ErrorCode is the HRESULT of the OLE DB failure and is stored unchanged as the error
        ' number.
        SetError(voEx.ErrorCode, voEx.Message, voEx.GetBaseException.ToString())
    End Sub
    Public Sub SetError(voEx As System.InvalidOperationException)
        SetError(TalnotecErrors.enuGeneralError, voEx.Message, voEx.GetBaseException.ToString())
    End Sub

    Public Sub SetError(voEx As System.IO.IOException)
        SetError(TalnotecErrors.enuGeneralError, voEx.Message, voEx.GetBaseException.ToString())
    End Sub

    Public Sub SetError(voEx As System.Data.DataException)
        SetError(TalnotecErrors.enuGeneralError, voEx.Message, voEx.GetBaseException.ToString())
    End Sub


    Public Overrides Function ToString() As String
        If (prUserFriendlyMessageText.Length > 0) Then
            Return prUserFriendlyMessageText
        End If

        ' With no user message the result is text, newline, detail and the number in parentheses,
        ' for example "Disk full", newline, "(-999999)" when the detail is empty.
        Return Me.ErrorText & vbNewLine & Me.ErrorInfo & "(" & Me.ErrorNumber & ")"
    End Function

' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' No resources are released here; the method only records that Dispose ran.
        If Not Me.disposedValue Then

        End If
        Me.disposedValue = True
    End Sub


#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
End Namespace
