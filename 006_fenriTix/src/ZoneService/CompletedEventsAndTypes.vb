Namespace ZoneService

    ' The handlers of the proxy's Completed events.
    Public Delegate Sub CanSetToKeysCompletedEventHandler(ByVal sender As Object, ByVal e As CanSetToKeysCompletedEventArgs)
    ''' <summary>
    ''' Handlers for the Can... operations receive typed args whose result is a CanSetTo...Result
    ''' class declared below.
    ''' </summary>
    Public Delegate Sub CanSetToPersonsCompletedEventHandler(ByVal sender As Object, ByVal e As CanSetToPersonsCompletedEventArgs)
    Public Delegate Sub GetGeneralValuesCompletedEventHandler(ByVal sender As Object, ByVal e As GetGeneralValuesCompletedEventArgs)
    ''' <summary>
    ''' PersonRoleService declares handler and args types with these same names; the separate
    ''' namespaces keep them apart, and here the result type resolves to ZoneService.GetValuesResult
    ''' below.
    ''' </summary>
    Public Delegate Sub GetValuesCompletedEventHandler(ByVal sender As Object, ByVal e As GetValuesCompletedEventArgs)
    ''' <summary>
    ''' SetDefault, SetToKeys and SetToPersons complete with AsyncCompletedEventArgs, so their
    ''' handlers learn only Error, Cancelled and UserState.
    ''' </summary>
    Public Delegate Sub SetDefaultCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub SetToKeysCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub SetToPersonsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' The handler gets the outcome as a CanSetToKeysResult object, while the matching SetToKeys
    ''' call completes with no result object at all.
    ''' </summary>
    Public Class CanSetToKeysCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of CanSetToKeysResult)

        ''' <summary>
        ''' Friend means only code in this assembly can create these args; results, exception,
        ''' cancelled and userState go unchanged to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Class CanSetToPersonsCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of CanSetToPersonsResult)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Class GetGeneralValuesCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of GetGeneralValuesResult)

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

    ''' <summary>
    ''' Within ZoneService this is the type that GetValuesCompletedEventArgs carries, and its XML
    ''' type name is GetValuesResult in the tempuri.org namespace.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetValuesResult
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetGeneralValuesParam
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetGeneralValuesResult
    End Class

    ''' <summary>
    ''' This class and CanSetToKeysResult form one call's Param and Result pair; both names are used
    ''' as written for their XML types.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CanSetToKeysParam
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CanSetToKeysResult
    End Class

    ''' <summary>
    ''' SetToKeysParam has no Result partner here because its Completed handler receives only
    ''' AsyncCompletedEventArgs.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SetToKeysParam
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CanSetToPersonsParam
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CanSetToPersonsResult
    End Class

    ''' <summary>
    ''' SetToPersonsParam pairs with a call whose Completed handler also takes plain
    ''' AsyncCompletedEventArgs.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SetToPersonsParam
    End Class

    ''' <summary>
    ''' SetDefaultParam is the input of SetDefault, whose completion carries no result object.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SetDefaultParam
    End Class
End Namespace
