Namespace PersonRoleService

    ' The handlers of the proxy's Completed events.
    Public Delegate Sub CanAddSecurityRolesCompletedEventHandler(ByVal sender As Object, ByVal e As CanAddSecurityRolesCompletedEventArgs)
    ''' <summary>
    ''' The args class wraps SoapCompletedEventArgs(Of PersonRoleAccessRight()), so the result
    ''' arrives as an array of PersonRoleAccessRight.
    ''' </summary>
    Public Delegate Sub GetAccessRightValuesCompletedEventHandler(ByVal sender As Object, ByVal e As GetAccessRightValuesCompletedEventArgs)
    Public Delegate Sub GetValuesCompletedEventHandler(ByVal sender As Object, ByVal e As GetValuesCompletedEventArgs)
    ''' <summary>
    ''' The removal completes with plain AsyncCompletedEventArgs, so the handler gets only Error,
    ''' Cancelled and UserState, with no result.
    ''' </summary>
    Public Delegate Sub RemoveOnlineSecurityRoleGroupFromCalendarsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    Public Class CanAddSecurityRolesCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of Boolean)

        ''' <summary>
        ''' Friend limits construction to this assembly; the four values pass unchanged to
        ''' SoapCompletedEventArgs(Of Boolean).
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Class GetAccessRightValuesCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of PersonRoleAccessRight())

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Class GetValuesCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of GetValuesResult)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PersonRolesGetValuesQueryParam
    End Class

    ''' <summary>
    ''' The enum gets the same XML namespace as the classes, and the XML serializer writes enum
    ''' values by member name.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum SecurityRoleTypeMask
        ''' <summary>
        ''' Zero is the default value of any enum, so a field of this type that is never set holds
        ''' None.
        ''' </summary>
        None = 0
    End Enum
End Namespace
