' Defines the XML data shapes of a network-module web service and the typed argument classes for
' its asynchronous completions. Each shape class keeps private backing fields behind public
' get/set properties with no validation. XmlTypeAttribute places every shape in one shared XML
' namespace, so XmlSerializer maps each property to an element of the same name. The Param classes
' mostly carry Guid arrays, some with a LockService.QueryParam. The Result classes carry arrays of
' device, relay or id records, and FProgKeyWithNMD nests device lists under an FProgKey. The
' CompletedEventArgs classes keep the object array given to their Friend constructor and return
' its first element, cast to the matching result type, only after the base class has checked for
' an error or a cancellation.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace NetWorkModuleService
    
    #Region "Classes"
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlInclude(GetType(FProgKeyWithNMD)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class FProgKey
        
        ''' <summary>
        ''' FProgKey's fields back its public properties one to one. The XmlInclude on the class
        ''' lets XmlSerializer accept or emit an FProgKeyWithNMD wherever an FProgKey is declared,
        ''' marking it with xsi:type. This Guid is not Nullable, so it is always written, and a
        ''' missing element on read leaves the type's default in place.
        ''' </summary>
        Private fProgKey_IDField As System.Guid
        
        ''' <summary>
        ''' String fields like this start as Nothing. Because their properties are not marked
        ''' IsNullable, the serializer omits the element entirely rather than writing an empty or
        ''' nil one.
        ''' </summary>
        Private descriptionField As String
        
        ''' <summary>
        ''' A Short holds signed 16-bit values from -32768 to 32767. The class attaches no meaning
        ''' to the numbers, and a new instance starts at zero. Being a value type, it is serialized
        ''' even when never assigned.
        ''' </summary>
        Private stateField As Short
        
        ''' <summary>
        ''' Kept as text alongside the Guid identifier; the class imposes no format or uniqueness
        ''' rule on it.
        ''' </summary>
        Private keyIdField As String
        
        ''' <summary>
        ''' Backs the property declared as [Type]. The brackets are needed because Type is a
        ''' reserved word in Visual Basic, and the XML element name is still plain Type.
        ''' </summary>
        Private typeField As Short
        
        ''' <summary>
        ''' Free-form text; nothing here parses or checks its structure, so any string round-trips
        ''' unchanged.
        ''' </summary>
        Private boardSettingsField As String
        
        ''' <summary>
        ''' Short value, zero until set and always written because it is a value type.
        ''' </summary>
        Private boardHotSpotField As Short
        
        ''' <summary>
        ''' The address is stored as plain text with no parsing, so empty or malformed text passes
        ''' through unchanged; the matching Port is a separate Short field.
        ''' </summary>
        Private iPAddressField As String
        
        ''' <summary>
        ''' Signed 16-bit Short; the setter applies no range check.
        ''' </summary>
        Private portField As Short
        
        ''' <summary>
        ''' Stored next to IPAddress. Within this class, neither value replaces or updates the
        ''' other.
        ''' </summary>
        Private iPAddressUserDefinedField As String
        
        ''' <summary>
        ''' Nullable, so "not set" is distinct from zero. With IsNullable on its property, Nothing
        ''' is written as an empty element marked xsi:nil and read back as Nothing, while a value
        ''' such as 8080 round-trips as 8080.
        ''' </summary>
        Private portUserDefinedField As System.Nullable(Of Short)
        
        ''' <summary>
        ''' Text rather than a number, so leading zeros or letters are kept exactly as given.
        ''' </summary>
        Private adapterNrField As String
        
        ''' <summary>
        ''' Typed Short rather than Boolean, and the class does not restrict it to 0 and 1.
        ''' </summary>
        Private allowedSocketRequestField As Short
        
        ''' <summary>
        ''' Plain text with no parsing or list handling in this class.
        ''' </summary>
        Private allowedIPField As String
        
        ''' <summary>
        ''' Version text is stored as given; nothing here compares or orders versions.
        ''' </summary>
        Private adapterVersionField As String
        
        Private onlineSoftwareVersionField As String
        
        ''' <summary>
        ''' Short value, zero for a new instance.
        ''' </summary>
        Private licenseModeField As Short
        
        ''' <summary>
        ''' A Short state stored beside the two nullable calendar dates that follow; the class does
        ''' not keep the three consistent with each other.
        ''' </summary>
        Private calendarDataStateField As Short
        
        ''' <summary>
        ''' Nullable date: Nothing means no timestamp and is sent as xsi:nil, while a set value is
        ''' written in XML dateTime form.
        ''' </summary>
        Private calendarDataModifiedDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Same nil handling as the modified date. The two dates are independent, so neither their
        ''' order nor their presence is enforced.
        ''' </summary>
        Private calendarDataReceivedDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Numeric request kind; the RequestTypeInfo text at the end of the class is stored
        ''' separately and not derived from it.
        ''' </summary>
        Private requestTypeField As Short
        
        ''' <summary>
        ''' Nullable Guid sent as xsi:nil when Nothing, so a receiver can tell an unset online key
        ''' from a set one.
        ''' </summary>
        Private onlineKeyField As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' Double coordinate, zero until assigned. With no Nullable wrapper, a point never set and
        ''' a point at 0 serialize identically.
        ''' </summary>
        Private locationPointXField As Double
        
        ''' <summary>
        ''' Y counterpart of LocationPointX, with the same zero default and the same lack of a "not
        ''' set" state.
        ''' </summary>
        Private locationPointYField As Double
        
        ''' <summary>
        ''' This id and the next two are optional links. Each is Nullable with IsNullable on its
        ''' property, so Nothing travels as xsi:nil.
        ''' </summary>
        Private locationPicture_IDField As System.Nullable(Of System.Guid)
        
        Private realEstate_IDField As System.Nullable(Of System.Guid)
        
        Private space_IDField As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' Nullable timestamp with the same nil handling as the calendar dates.
        ''' </summary>
        Private onlineConnectionDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Free text stored beside the X/Y coordinates; it is not parsed here.
        ''' </summary>
        Private locationPointAttributesField As String
        
        ''' <summary>
        ''' Text kept as given, with no address-format check.
        ''' </summary>
        Private onlineMacAddressField As String
        
        ''' <summary>
        ''' Nullable timestamp; Nothing is sent as xsi:nil rather than being left out.
        ''' </summary>
        Private keyProgPacketListReceivedDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' A 32-bit Integer; the setter accepts any Integer, including zero and negative values.
        ''' </summary>
        Private deviceLimitCountField As Integer
        
        ''' <summary>
        ''' Text companion to the numeric RequestType, stored independently of it.
        ''' </summary>
        Private requestTypeInfoField As String
        
        '''<remarks/>
        Public Property FProgKey_ID() As System.Guid
            Get
                ' Every getter in these shape classes returns its backing field directly, so
                ' reading a property never computes or validates anything. For array fields, the
                ' caller receives the very instance stored.
                Return Me.fProgKey_IDField
            End Get
            Set
                ' Every setter stores the incoming value with no checks and no change
                ' notification, so XmlSerializer and callers can assign properties in any order.
                Me.fProgKey_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property State() As Short
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property KeyId() As String
            Get
                Return Me.keyIdField
            End Get
            Set
                Me.keyIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [Type]() As Short
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BoardSettings() As String
            Get
                Return Me.boardSettingsField
            End Get
            Set
                Me.boardSettingsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BoardHotSpot() As Short
            Get
                Return Me.boardHotSpotField
            End Get
            Set
                Me.boardHotSpotField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IPAddress() As String
            Get
                Return Me.iPAddressField
            End Get
            Set
                Me.iPAddressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Port() As Short
            Get
                Return Me.portField
            End Get
            Set
                Me.portField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IPAddressUserDefined() As String
            Get
                Return Me.iPAddressUserDefinedField
            End Get
            Set
                Me.iPAddressUserDefinedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PortUserDefined() As System.Nullable(Of Short)
            Get
                ' Returns the Nullable as stored. Callers must test HasValue before reading Value,
                ' because Value throws InvalidOperationException when empty.
                Return Me.portUserDefinedField
            End Get
            Set
                ' Assigning Nothing clears the port. It then serializes as xsi:nil instead of
                ' omitting the element.
                Me.portUserDefinedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdapterNr() As String
            Get
                Return Me.adapterNrField
            End Get
            Set
                Me.adapterNrField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AllowedSocketRequest() As Short
            Get
                Return Me.allowedSocketRequestField
            End Get
            Set
                Me.allowedSocketRequestField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AllowedIP() As String
            Get
                Return Me.allowedIPField
            End Get
            Set
                Me.allowedIPField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdapterVersion() As String
            Get
                Return Me.adapterVersionField
            End Get
            Set
                Me.adapterVersionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OnlineSoftwareVersion() As String
            Get
                Return Me.onlineSoftwareVersionField
            End Get
            Set
                Me.onlineSoftwareVersionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LicenseMode() As Short
            Get
                Return Me.licenseModeField
            End Get
            Set
                Me.licenseModeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalendarDataState() As Short
            Get
                Return Me.calendarDataStateField
            End Get
            Set
                Me.calendarDataStateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CalendarDataModifiedDate() As System.Nullable(Of Date)
            Get
                ' Returned as a Nullable(Of Date); callers should use HasValue or
                ' GetValueOrDefault rather than Value when the date may be absent.
                Return Me.calendarDataModifiedDateField
            End Get
            Set
                Me.calendarDataModifiedDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CalendarDataReceivedDate() As System.Nullable(Of Date)
            Get
                Return Me.calendarDataReceivedDateField
            End Get
            Set
                Me.calendarDataReceivedDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RequestType() As Short
            Get
                Return Me.requestTypeField
            End Get
            Set
                Me.requestTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OnlineKey() As System.Nullable(Of System.Guid)
            Get
                ' Returns the Nullable Guid unchanged; no fallback value is substituted when it is
                ' empty.
                Return Me.onlineKeyField
            End Get
            Set
                Me.onlineKeyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LocationPointX() As Double
            Get
                Return Me.locationPointXField
            End Get
            Set
                Me.locationPointXField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LocationPointY() As Double
            Get
                Return Me.locationPointYField
            End Get
            Set
                Me.locationPointYField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LocationPicture_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.locationPicture_IDField
            End Get
            Set
                Me.locationPicture_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property RealEstate_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.realEstate_IDField
            End Get
            Set
                Me.realEstate_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Space_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.space_IDField
            End Get
            Set
                Me.space_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OnlineConnectionDate() As System.Nullable(Of Date)
            Get
                Return Me.onlineConnectionDateField
            End Get
            Set
                Me.onlineConnectionDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LocationPointAttributes() As String
            Get
                Return Me.locationPointAttributesField
            End Get
            Set
                Me.locationPointAttributesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OnlineMacAddress() As String
            Get
                Return Me.onlineMacAddressField
            End Get
            Set
                Me.onlineMacAddressField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property KeyProgPacketListReceivedDate() As System.Nullable(Of Date)
            Get
                Return Me.keyProgPacketListReceivedDateField
            End Get
            Set
                Me.keyProgPacketListReceivedDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DeviceLimitCount() As Integer
            Get
                Return Me.deviceLimitCountField
            End Get
            Set
                Me.deviceLimitCountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RequestTypeInfo() As String
            Get
                Return Me.requestTypeInfoField
            End Get
            Set
                Me.requestTypeInfoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class FProgKeyWithNMD
        Inherits FProgKey
        
        ''' <summary>
        ''' An array is a reference type, so the setter keeps the caller's array itself, and later
        ''' edits to its elements are visible here. Nothing is omitted from the XML, while an empty
        ''' array is written as an empty wrapper element.
        ''' </summary>
        Private networkModuleDevicesField() As NetworkModuleDeviceWithRelay
        
        '''<remarks/>
        Public Property NetworkModuleDevices() As NetworkModuleDeviceWithRelay()
            Get
                ' FProgKeyWithNMD adds only this device list to everything inherited from
                ' FProgKey, and it is the subtype named by the XmlInclude on FProgKey.
                Return Me.networkModuleDevicesField
            End Get
            Set
                Me.networkModuleDevicesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetworkModulesAndConnectionsByCalendarResult
        
        ''' <summary>
        ''' Each entry is an FProgKeyWithNMD, so every module in the response carries its own nested
        ''' device list. The outer array stays Nothing when the element is absent.
        ''' </summary>
        Private networkModulesField() As FProgKeyWithNMD
        
        '''<remarks/>
        Public Property NetworkModules() As FProgKeyWithNMD()
            Get
                Return Me.networkModulesField
            End Get
            Set
                Me.networkModulesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetworkModulesAndConnectionsByCalendarParam
        
        ''' <summary>
        ''' Guid array taken as given; the class neither removes duplicates nor rejects an empty or
        ''' Nothing array.
        ''' </summary>
        Private calendarIdsField() As System.Guid
        
        '''<remarks/>
        Public Property CalendarIds() As System.Guid()
            Get
                Return Me.calendarIdsField
            End Get
            Set
                Me.calendarIdsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLockIdsByNetworkModuleDeviceResult
        
        ''' <summary>
        ''' Result array of Guids; an empty wrapper element deserializes to an empty array, while an
        ''' absent one leaves Nothing.
        ''' </summary>
        Private lockIdsField() As System.Guid
        
        '''<remarks/>
        Public Property LockIds() As System.Guid()
            Get
                Return Me.lockIdsField
            End Get
            Set
                Me.lockIdsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLockIdsByNetworkModuleDeviceParam
        
        ''' <summary>
        ''' Input id list with no duplicate or emptiness check in this class.
        ''' </summary>
        Private deviceIdsField() As System.Guid
        
        '''<remarks/>
        Public Property DeviceIds() As System.Guid()
            Get
                Return Me.deviceIdsField
            End Get
            Set
                Me.deviceIdsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetCalendarIdsByNetworkModuleDeviceResult
        
        ''' <summary>
        ''' Same shape as the other CalendarIds arrays in this file, but it belongs to a distinct
        ''' XML type, so the classes are not interchangeable in serialization.
        ''' </summary>
        Private calendarIdsField() As System.Guid
        
        '''<remarks/>
        Public Property CalendarIds() As System.Guid()
            Get
                Return Me.calendarIdsField
            End Get
            Set
                Me.calendarIdsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetCalendarIdsByNetworkModuleDeviceParam
        
        ''' <summary>
        ''' Id list stored by reference and not copied.
        ''' </summary>
        Private networkModuleDeviceIdsField() As System.Guid
        
        '''<remarks/>
        Public Property NetworkModuleDeviceIds() As System.Guid()
            Get
                Return Me.networkModuleDeviceIdsField
            End Get
            Set
                Me.networkModuleDeviceIdsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetRelaysByDeviceResult
        
        ''' <summary>
        ''' Array of NetworkModuleDeviceRelay1. The same element type is used by GetRelaysResult,
        ''' UpdateRelayParam and GetRelaysByCalendarDataTitleResult.
        ''' </summary>
        Private relaysField() As NetworkModuleDeviceRelay1
        
        '''<remarks/>
        Public Property Relays() As NetworkModuleDeviceRelay1()
            Get
                Return Me.relaysField
            End Get
            Set
                Me.relaysField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetRelaysByDeviceParam
        
        ''' <summary>
        ''' The property name, capitalization included, becomes the XML element name, and XML names
        ''' are case-sensitive, so the other side must use this exact spelling.
        ''' </summary>
        Private netWorkModuleDeviceIdsField() As System.Guid
        
        ''' <summary>
        ''' Declared with the QueryParam type from the LockService namespace, so this shape shares
        ''' that type rather than declaring its own.
        ''' </summary>
        Private queryParamField As LockService.QueryParam
        
        '''<remarks/>
        Public Property NetWorkModuleDeviceIds() As System.Guid()
            Get
                Return Me.netWorkModuleDeviceIdsField
            End Get
            Set
                Me.netWorkModuleDeviceIdsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QueryParam() As LockService.QueryParam
            Get
                Return Me.queryParamField
            End Get
            Set
                Me.queryParamField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetworkModuleDevicesResult
        
        ''' <summary>
        ''' Holds NetworkModuleDevice entries, not the NetworkModuleDeviceWithRelay entries used
        ''' inside FProgKeyWithNMD.
        ''' </summary>
        Private devicesField() As NetworkModuleDevice
        
        '''<remarks/>
        Public Property Devices() As NetworkModuleDevice()
            Get
                Return Me.devicesField
            End Get
            Set
                Me.devicesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetworkModuleDevicesParam
        
        ''' <summary>
        ''' Two independent id lists. The class does not require either one to be set, nor does it
        ''' define how they combine.
        ''' </summary>
        Private netWorkModuleIdsField() As System.Guid
        
        ''' <summary>
        ''' The capitalization differs from NetWorkModuleIds above, and each spelling is its own XML
        ''' element name.
        ''' </summary>
        Private networkModuleDeviceIdsField() As System.Guid
        
        '''<remarks/>
        Public Property NetWorkModuleIds() As System.Guid()
            Get
                Return Me.netWorkModuleIdsField
            End Get
            Set
                Me.netWorkModuleIdsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NetworkModuleDeviceIds() As System.Guid()
            Get
                Return Me.networkModuleDeviceIdsField
            End Get
            Set
                Me.networkModuleDeviceIdsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetRelaysResult
        
        ''' <summary>
        ''' Same relay element type as GetRelaysByDeviceResult, but wrapped in a different result
        ''' class.
        ''' </summary>
        Private relaysField() As NetworkModuleDeviceRelay1
        
        '''<remarks/>
        Public Property Relays() As NetworkModuleDeviceRelay1()
            Get
                Return Me.relaysField
            End Get
            Set
                Me.relaysField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetRelaysParam
        
        ''' <summary>
        ''' Module id list; empty, Nothing and duplicate entries are all accepted as given.
        ''' </summary>
        Private netWorkModuleIdsField() As System.Guid
        
        '''<remarks/>
        Public Property NetWorkModuleIds() As System.Guid()
            Get
                Return Me.netWorkModuleIdsField
            End Get
            Set
                Me.netWorkModuleIdsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class NetWorkModuleDeviceAndRelay
        
        ''' <summary>
        ''' One flat record that places device, key, lock and relay identifiers side by side in a
        ''' single object.
        ''' </summary>
        Private netWorkModuleDevice_IDField As System.Guid
        
        ''' <summary>
        ''' Integer type code, unlike the Short codes on FProgKey.
        ''' </summary>
        Private deviceTypeField As Integer
        
        Private fProgKey_IDField As System.Guid
        
        ''' <summary>
        ''' Non-nullable Guid: it is always serialized, and absence can show up only as the type's
        ''' default value.
        ''' </summary>
        Private fLock_IDField As System.Guid
        
        Private nameField As String
        
        Private netWorkModuleDeviceRelay_IDField As System.Guid
        
        Private relayNameField As String
        
        ''' <summary>
        ''' Integer relay number with no range check.
        ''' </summary>
        Private relayNoField As Integer
        
        ''' <summary>
        ''' Integer code stored independently of DeviceType; the class does not relate the two.
        ''' </summary>
        Private netWorkModuleTypeField As Integer
        
        ''' <summary>
        ''' Serial text kept as given.
        ''' </summary>
        Private serialNoField As String
        
        ''' <summary>
        ''' Zone and real-estate ids are the only optional fields in this record. Both are Nullable
        ''' with IsNullable, so Nothing goes out as xsi:nil.
        ''' </summary>
        Private zone_IDField As System.Nullable(Of System.Guid)
        
        Private realEstate_IDField As System.Nullable(Of System.Guid)
        
        '''<remarks/>
        Public Property NetWorkModuleDevice_ID() As System.Guid
            Get
                Return Me.netWorkModuleDevice_IDField
            End Get
            Set
                Me.netWorkModuleDevice_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DeviceType() As Integer
            Get
                Return Me.deviceTypeField
            End Get
            Set
                Me.deviceTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FProgKey_ID() As System.Guid
            Get
                Return Me.fProgKey_IDField
            End Get
            Set
                Me.fProgKey_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FLock_ID() As System.Guid
            Get
                Return Me.fLock_IDField
            End Get
            Set
                Me.fLock_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NetWorkModuleDeviceRelay_ID() As System.Guid
            Get
                Return Me.netWorkModuleDeviceRelay_IDField
            End Get
            Set
                Me.netWorkModuleDeviceRelay_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RelayName() As String
            Get
                Return Me.relayNameField
            End Get
            Set
                Me.relayNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RelayNo() As Integer
            Get
                Return Me.relayNoField
            End Get
            Set
                Me.relayNoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NetWorkModuleType() As Integer
            Get
                Return Me.netWorkModuleTypeField
            End Get
            Set
                Me.netWorkModuleTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SerialNo() As String
            Get
                Return Me.serialNoField
            End Get
            Set
                Me.serialNoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Zone_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.zone_IDField
            End Get
            Set
                Me.zone_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property RealEstate_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.realEstate_IDField
            End Get
            Set
                Me.realEstate_IDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetWorkModulesAndRelaysResult
        
        ''' <summary>
        ''' Each element is a flat NetWorkModuleDeviceAndRelay record; no grouping by device is
        ''' applied in this class.
        ''' </summary>
        Private netWorkModulesAndRelaysField() As NetWorkModuleDeviceAndRelay
        
        '''<remarks/>
        Public Property NetWorkModulesAndRelays() As NetWorkModuleDeviceAndRelay()
            Get
                Return Me.netWorkModulesAndRelaysField
            End Get
            Set
                Me.netWorkModulesAndRelaysField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetNetWorkModulesAndRelaysParam
        
        ''' <summary>
        ''' Uses the same LockService.QueryParam type as GetRelaysByDeviceParam.
        ''' </summary>
        Private queryParamField As LockService.QueryParam
        
        ''' <summary>
        ''' Calendar id list; the class does not check it against RealEstateId or OnlyLockRelays.
        ''' </summary>
        Private calendarIdsField() As System.Guid
        
        ''' <summary>
        ''' Boolean that starts as False and is always written, so a request that never sets it
        ''' reaches the other side as False.
        ''' </summary>
        Private onlyLockRelaysField As Boolean
        
        ''' <summary>
        ''' Non-nullable Guid, unlike the nullable RealEstate_ID on the records, so the request
        ''' always carries some value here.
        ''' </summary>
        Private realEstateIdField As System.Guid
        
        '''<remarks/>
        Public Property QueryParam() As LockService.QueryParam
            Get
                Return Me.queryParamField
            End Get
            Set
                Me.queryParamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalendarIds() As System.Guid()
            Get
                Return Me.calendarIdsField
            End Get
            Set
                Me.calendarIdsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OnlyLockRelays() As Boolean
            Get
                Return Me.onlyLockRelaysField
            End Get
            Set
                Me.onlyLockRelaysField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RealEstateId() As System.Guid
            Get
                Return Me.realEstateIdField
            End Get
            Set
                Me.realEstateIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class UpdateRelayParam
        
        ''' <summary>
        ''' Takes the same NetworkModuleDeviceRelay1 type that the relay queries return, so an array
        ''' read from a result has the right type to be assigned here.
        ''' </summary>
        Private relaysField() As NetworkModuleDeviceRelay1
        
        '''<remarks/>
        Public Property Relays() As NetworkModuleDeviceRelay1()
            Get
                Return Me.relaysField
            End Get
            Set
                Me.relaysField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetRelaysByCalendarDataTitleResult
        
        Private relaysField() As NetworkModuleDeviceRelay1
        
        ''' <summary>
        ''' Integer count returned alongside the Relays array. It is a separate value and is not
        ''' derived from the array's length here.
        ''' </summary>
        Private outsideUserZoneRelayCountField As Integer
        
        '''<remarks/>
        Public Property Relays() As NetworkModuleDeviceRelay1()
            Get
                Return Me.relaysField
            End Get
            Set
                Me.relaysField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OutsideUserZoneRelayCount() As Integer
            Get
                Return Me.outsideUserZoneRelayCountField
            End Get
            Set
                Me.outsideUserZoneRelayCountField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetRelaysByCalendarDataTitleParam
        
        ''' <summary>
        ''' Title ids, stored as given with no ordering or de-duplication.
        ''' </summary>
        Private calendarDataTitleIdsField() As System.Guid
        
        '''<remarks/>
        Public Property CalendarDataTitleIds() As System.Guid()
            Get
                Return Me.calendarDataTitleIdsField
            End Get
            Set
                Me.calendarDataTitleIdsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetCalendarIdsResult
        
        ''' <summary>
        ''' Calendar id array stored and returned by reference.
        ''' </summary>
        Private calendarIdsField() As System.Guid
        
        '''<remarks/>
        Public Property CalendarIds() As System.Guid()
            Get
                Return Me.calendarIdsField
            End Get
            Set
                Me.calendarIdsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCalendarIdsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw object array passed to the constructor; only its first element is ever
        ''' read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly creates these arguments. The exception, cancelled
        ''' and userState values go to AsyncCompletedEventArgs, which exposes them as Error,
        ''' Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference; the array is not copied or checked for length here.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetCalendarIdsResult
            Get
                ' Throws before any cast when the operation failed or was cancelled: a
                ' TargetInvocationException wrapping Error when Error is set, otherwise an
                ' InvalidOperationException when Cancelled is true. Handlers should check Error
                ' and Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                ' On success, element 0 is cast to GetCalendarIdsResult. An element of another
                ' type throws InvalidCastException, an empty array throws
                ' IndexOutOfRangeException, and a Nothing element is returned as Nothing.
                Return CType(Me.results(0),GetCalendarIdsResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetRelaysByCalendarDataTitleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Same storage pattern as the other completion arguments: the results array is kept
            ' unchanged for the Result getter.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetRelaysByCalendarDataTitleResult
            Get
                ' Error is checked first and Cancelled second, so a cancelled call that also
                ' carries an error surfaces as the wrapped error.
                Me.RaiseExceptionIfNecessary
                ' The returned object carries both the relay array and OutsideUserZoneRelayCount,
                ' read together from the single element 0.
                Return CType(Me.results(0),GetRelaysByCalendarDataTitleResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNetWorkModulesAndRelaysCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetNetWorkModulesAndRelaysResult
            Get
                ' The check runs on every read of Result, so reading it repeatedly after a failure
                ' throws each time.
                Me.RaiseExceptionIfNecessary
                ' Cast of element 0 to GetNetWorkModulesAndRelaysResult; its records are the flat
                ' NetWorkModuleDeviceAndRelay rows.
                Return CType(Me.results(0),GetNetWorkModulesAndRelaysResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetRelaysCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetRelaysResult
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 cast to GetRelaysResult; no copy is made, so callers share the object
                ' held in the results array.
                Return CType(Me.results(0),GetRelaysResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNetworkModuleDevicesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetNetworkModuleDevicesResult
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as GetNetworkModuleDevicesResult after the error and
                ' cancellation check.
                Return CType(Me.results(0),GetNetworkModuleDevicesResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetRelaysByDeviceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetRelaysByDeviceResult
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 cast to GetRelaysByDeviceResult; a Nothing element gives Nothing
                ' rather than an exception.
                Return CType(Me.results(0),GetRelaysByDeviceResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCalendarIdsByNetworkModuleDeviceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetCalendarIdsByNetworkModuleDeviceResult
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 cast to GetCalendarIdsByNetworkModuleDeviceResult after the base-class
                ' check.
                Return CType(Me.results(0),GetCalendarIdsByNetworkModuleDeviceResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLockIdsByNetworkModuleDeviceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetLockIdsByNetworkModuleDeviceResult
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 cast to GetLockIdsByNetworkModuleDeviceResult; its LockIds array may
                ' itself be Nothing when the response had no such element.
                Return CType(Me.results(0),GetLockIdsByNetworkModuleDeviceResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNetworkModulesAndConnectionsByCalendarCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetNetworkModulesAndConnectionsByCalendarResult
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast result holds FProgKeyWithNMD entries, each with its nested device list,
                ' all reached through element 0.
                Return CType(Me.results(0),GetNetworkModulesAndConnectionsByCalendarResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNetworkModuleDevicesWithRelaysByNetworkModuleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetNetworkModuleDevicesWithRelaysByNetworkModuleResult
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 is cast to GetNetworkModuleDevicesWithRelaysByNetworkModuleResult,
                ' with the same throw-before-cast rule as the other completion classes.
                Return CType(Me.results(0),GetNetworkModuleDevicesWithRelaysByNetworkModuleResult)
            End Get
        End Property
    End Class
    
    #End Region
    
End Namespace
