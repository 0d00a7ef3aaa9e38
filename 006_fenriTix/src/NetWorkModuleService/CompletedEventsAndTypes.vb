Namespace NetWorkModuleService

    ' The handlers of the proxy's Completed events.
    Public Delegate Sub AddNetworkModuleRequestCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    ''' <summary>
    ''' Unlike the AddNetworkModuleRequest handler above, whose e is a plain
    ''' AsyncCompletedEventArgs, this handler's e is a dedicated args class for the call, so the
    ''' handler can tell this event's completions apart from the others by type.
    ''' </summary>
    Public Delegate Sub GetCalendarIdsByNetworkModuleDeviceCompletedEventHandler(ByVal sender As Object, ByVal e As GetCalendarIdsByNetworkModuleDeviceCompletedEventArgs)
    Public Delegate Sub GetCalendarIdsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCalendarIdsCompletedEventArgs)
    ''' <summary>
    ''' A handler must check e.Error and e.Cancelled before using anything else e holds, because a
    ''' failed or cancelled call still raises this event.
    ''' </summary>
    Public Delegate Sub GetLatestLogsByRelayIdsCompletedEventHandler(ByVal sender As Object, ByVal e As GetLatestLogsByRelayIdsCompletedEventArgs)
    Public Delegate Sub GetLockIdsByNetworkModuleDeviceCompletedEventHandler(ByVal sender As Object, ByVal e As GetLockIdsByNetworkModuleDeviceCompletedEventArgs)
    ''' <summary>
    ''' The args type is named after the operation exactly, so renaming an operation means renaming
    ''' both its handler and its args class together.
    ''' </summary>
    Public Delegate Sub GetNetworkModuleDeviceAndRelayAndRelayLockCompletedEventHandler(ByVal sender As Object, ByVal e As GetNetworkModuleDeviceAndRelayAndRelayLockCompletedEventArgs)
    Public Delegate Sub GetNetworkModuleDeviceEquipmentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetNetworkModuleDeviceEquipmentsCompletedEventArgs)
    Public Delegate Sub GetNetworkModuleDeviceRelayLogsCompletedEventHandler(ByVal sender As Object, ByVal e As GetNetworkModuleDeviceRelayLogsCompletedEventArgs)
    Public Delegate Sub GetNetworkModuleDevicesCompletedEventHandler(ByVal sender As Object, ByVal e As GetNetworkModuleDevicesCompletedEventArgs)
    Public Delegate Sub GetNetworkModuleDevicesWithRelaysByNetworkModuleCompletedEventHandler(ByVal sender As Object, ByVal e As GetNetworkModuleDevicesWithRelaysByNetworkModuleCompletedEventArgs)
    ''' <summary>
    ''' The handler gets e as its own GetNetworkModuleErrorCodeCompletedEventArgs type, so code
    ''' written for another Completed event cannot be reused here without changing the parameter
    ''' type.
    ''' </summary>
    Public Delegate Sub GetNetworkModuleErrorCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetNetworkModuleErrorCodeCompletedEventArgs)
    Public Delegate Sub GetNetworkModuleRelayCalendarConnectionsCountCompletedEventHandler(ByVal sender As Object, ByVal e As GetNetworkModuleRelayCalendarConnectionsCountCompletedEventArgs)
    Public Delegate Sub GetNetworkModuleRequestTypeCompletedEventHandler(ByVal sender As Object, ByVal e As GetNetworkModuleRequestTypeCompletedEventArgs)
    Public Delegate Sub GetNetworkModulesAndConnectionsByCalendarCompletedEventHandler(ByVal sender As Object, ByVal e As GetNetworkModulesAndConnectionsByCalendarCompletedEventArgs)
    ''' <summary>
    ''' The casing in NetWorkModules differs from the other members and is part of the name, so code
    ''' that attaches to this event must spell it the same way.
    ''' </summary>
    Public Delegate Sub GetNetWorkModulesAndRelaysCompletedEventHandler(ByVal sender As Object, ByVal e As GetNetWorkModulesAndRelaysCompletedEventArgs)
    Public Delegate Sub GetRelaysByCalendarDataTitleCompletedEventHandler(ByVal sender As Object, ByVal e As GetRelaysByCalendarDataTitleCompletedEventArgs)
    Public Delegate Sub GetRelaysByDeviceCompletedEventHandler(ByVal sender As Object, ByVal e As GetRelaysByDeviceCompletedEventArgs)
    Public Delegate Sub GetRelaysCompletedEventHandler(ByVal sender As Object, ByVal e As GetRelaysCompletedEventArgs)
    ''' <summary>
    ''' This handler and the two after it take System.ComponentModel.AsyncCompletedEventArgs, which
    ''' holds only Error, Cancelled and UserState, so these calls report completion to their
    ''' handlers without any result object.
    ''' </summary>
    Public Delegate Sub SaveNetworkModuleDeviceRelayDataCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    ''' <summary>
    ''' Because no result comes back, e.Error is the only way a handler of this event learns that
    ''' the call failed.
    ''' </summary>
    Public Delegate Sub SetCalendarsToRelaysCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub UpdateRelaysCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class AddNetworkModuleRequestParam
    End Class

    ''' <summary>
    ''' The attribute sets only the namespace, so the XML type name is the class name as written;
    ''' renaming this class or any below changes the name used on the wire.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLatestLogsByRelayIdsParam
    End Class

    ''' <summary>
    ''' Each Result class below pairs with the Param class of the same operation and carries the
    ''' same two attributes, so the namespace rule above holds for all of them.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLatestLogsByRelayIdsResult
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetworkModuleDeviceAndRelayAndRelayLockParam
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetworkModuleDeviceAndRelayAndRelayLockResult
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetworkModuleDeviceEquipmentsParam
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetworkModuleDeviceEquipmentsResult
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetworkModuleDeviceRelayLogsParam
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetworkModuleDeviceRelayLogsResult
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetworkModuleDevicesWithRelaysByNetworkModuleParam
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetworkModuleDevicesWithRelaysByNetworkModuleResult
    End Class

    ''' <summary>
    ''' GetNetworkModuleErrorCode has both a Param and a Result type here, and its Completed handler
    ''' takes its own typed args rather than AsyncCompletedEventArgs.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetworkModuleErrorCodeParam
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetworkModuleErrorCodeResult
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetworkModuleRelayCalendarConnectionsCountParam
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetworkModuleRelayCalendarConnectionsCountResult
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetworkModuleRequestTypeParam
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetworkModuleRequestTypeResult
    End Class

    ''' <summary>
    ''' The SaveNetworkModuleDeviceRelayData Completed handler takes plain AsyncCompletedEventArgs,
    ''' so this Param class is listed without a Result partner, unlike the Get pairs above it.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SaveNetworkModuleDeviceRelayDataParam
    End Class

    ''' <summary>
    ''' Its XML type name is SetCalendarTitlesToRelaysParam as written, while the Completed handler
    ''' is named SetCalendarsToRelays; the two names are independent and each must match what the
    ''' service uses.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SetCalendarTitlesToRelaysParam
    End Class

    ''' <summary>
    ''' This class and the two below are not named after any single operation and take the same
    ''' attributes as the Param and Result classes.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class NetworkModuleDevice
    End Class

    ''' <summary>
    ''' The trailing 1 is part of the class name, so with no TypeName set, the XML type name is
    ''' NetworkModuleDeviceRelay1 as well.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class NetworkModuleDeviceRelay1
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class NetworkModuleDeviceWithRelay
    End Class
End Namespace
