Namespace CalendarService

    ' The handlers of the proxy's Completed events.
    Public Delegate Sub CanDeleteCompletedEventHandler(ByVal sender As Object, ByVal e As CanDeleteCompletedEventArgs)
    ''' <summary>
    ''' Handlers whose e is the plain AsyncCompletedEventArgs, as this one, belong to calls that
    ''' return nothing: e carries only Error, Cancelled and UserState.
    ''' </summary>
    Public Delegate Sub DeleteSecurityRoleIdsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    ''' <summary>
    ''' Handlers of calls that reply take an args type named after the method instead of the plain
    ''' AsyncCompletedEventArgs.
    ''' </summary>
    Public Delegate Sub GetCalendarDatasByCalendarDataTitleCompletedEventHandler(ByVal sender As Object, ByVal e As GetCalendarDatasByCalendarDataTitleCompletedEventArgs)
    Public Delegate Sub GetCalendarDataTitlesBySecurityRolesCompletedEventHandler(ByVal sender As Object, ByVal e As GetCalendarDataTitlesBySecurityRolesCompletedEventArgs)
    Public Delegate Sub GetValuesAndLinksByNetworkModuleDeviceRelaysCompletedEventHandler(ByVal sender As Object, ByVal e As GetValuesAndLinksByNetworkModuleDeviceRelaysCompletedEventArgs)
    Public Delegate Sub GetValuesCompletedEventHandler(ByVal sender As Object, ByVal e As GetValuesCompletedEventArgs)
    Public Delegate Sub InsertSecurityRoleIdsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub SaveCalendarDatasCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub SaveCalendarTitlesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub SetNetworkModuleDeviceRelaysCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub SetSecurityRoleIdsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' The attribute puts the enum in the service's XML namespace, so XmlSerializer writes and
    ''' reads its members by name there.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum CalendarDataTitleType
        ''' <summary>
        ''' None is the only member, so XmlSerializer reads only the text None, as 0, and rejects
        ''' any other name; a new field of this type also starts at 0.
        ''' </summary>
        None = 0
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum MyValidationResultErrorType
        ''' <summary>
        ''' As with CalendarDataTitleType, 0 is both the default and the single value the serializer
        ''' accepts.
        ''' </summary>
        None = 0
    End Enum
End Namespace
