Namespace KeyService

    ' The handlers of the proxy's Completed events.
    Public Delegate Sub GenerateExternalKeyRomIdCompletedEventHandler(ByVal sender As Object, ByVal e As GenerateExternalKeyRomIdCompletedEventArgs)
    ''' <summary>
    ''' Each handler receives the sender and an EventArgs type named after its operation. The last
    ''' two handlers take AsyncCompletedEventArgs instead, which carries only Error, Cancelled and
    ''' UserState, with no result.
    ''' </summary>
    Public Delegate Sub GetKeyListCompletedEventHandler(ByVal sender As Object, ByVal e As GetKeyListCompletedEventArgs)
    Public Delegate Sub GetKeyMoreInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetKeyMoreInfoCompletedEventArgs)
    Public Delegate Sub GetLogicalValuesCompletedEventHandler(ByVal sender As Object, ByVal e As GetLogicalValuesCompletedEventArgs)
    Public Delegate Sub GetPersonHistoryListCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersonHistoryListCompletedEventArgs)
    Public Delegate Sub GetReturnedKeyStampCompletedEventHandler(ByVal sender As Object, ByVal e As GetReturnedKeyStampCompletedEventArgs)
    Public Delegate Sub GetValuesCompletedEventHandler(ByVal sender As Object, ByVal e As GetValuesCompletedEventArgs)
    Public Delegate Sub GetZonesCompletedEventHandler(ByVal sender As Object, ByVal e As GetZonesCompletedEventArgs)
    Public Delegate Sub IsUniqueTagKeyCompletedEventHandler(ByVal sender As Object, ByVal e As IsUniqueTagKeyCompletedEventArgs)
    ''' <summary>
    ''' The SetKeyPacketValidFromDate and SetZones completions report no result value, only success,
    ''' error or cancellation.
    ''' </summary>
    Public Delegate Sub SetKeyPacketValidFromDateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub SetZonesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' XmlSerializer reads and writes this enum by member name in the given XML namespace, and None
    ''' is the only member declared.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum pniFNKeyState
        None = 0
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum pniLogicalState
        ''' <summary>
        ''' Same form as pniFNKeyState: one member, None, with value 0, which is also the default of
        ''' a field of this type that was never set.
        ''' </summary>
        None = 0
    End Enum
End Namespace
