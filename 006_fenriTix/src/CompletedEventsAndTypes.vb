''' <summary>
''' The completion data of an asynchronous web method call that returns a value, as the proxies raise it:
''' Result is the method's return value, or throws when the call failed or was cancelled.
''' </summary>
Public Class SoapCompletedEventArgs(Of T)
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Protected Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As T
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), T)
        End Get
    End Property
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
Public Enum pniPersonCanDeleteErrorType
    None = 0
End Enum
