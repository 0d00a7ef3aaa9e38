' Defines the data shapes a client exchanges with a lock web service. Request classes end in Param
' and response classes end in Result, and the entity classes they carry are Lock, LockBasic,
' LockBasicAndRelay, LLock and LockTimeLimit. Each class only holds data: every value has a
' private field and a public property that reads or writes it, with no checks or logic.
' XmlSerializer turns the public properties into XML elements named exactly after them, so
' property names, types and order make up the message format. QueryParam is embedded in several
' requests, and LockBasicAndRelay extends LockBasic.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LockService

    ''' <summary>
    ''' The same attribute set appears on every class. SerializableAttribute lets runtime
    ''' serializers copy the private fields. DebuggerStepThroughAttribute makes the debugger step
    ''' over these accessors. DesignerCategoryAttribute("code") opens the class as code instead of a
    ''' designer surface. XmlTypeAttribute places the type name in the XML namespace given. This
    ''' request pairs one Guid with a list of Integer type codes, and both are sent exactly as set.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetCalendarIdsParam
        
        ''' <summary>
        ''' XmlSerializer reads and writes the public property, while a Serializable-based
        ''' serializer copies this private field. Renaming the property changes the XML element, and
        ''' renaming the field changes only the binary form. A Guid is a value type, so an unset
        ''' LockId is still written with its default instead of being left out, and the receiver
        ''' cannot tell it from a deliberate value.
        ''' </summary>
        Private lockIdField As System.Guid
        
        ''' <summary>
        ''' A Nothing array is left out of the XML and reads back as Nothing. An empty array is
        ''' written as an empty CalendarTitleTypes element whose items would be named int. Reading
        ''' code must check for Nothing before iterating.
        ''' </summary>
        Private calendarTitleTypesField() As Integer
        
        Public Property LockId() As System.Guid
            Get
                Return Me.lockIdField
            End Get
            Set
                Me.lockIdField = value
            End Set
        End Property
        
        Public Property CalendarTitleTypes() As Integer()
            Get
                ' The getter returns the stored array itself, not a copy. Changing an element
                ' through the returned reference changes this object's content, and this holds for
                ' every array property in the file.
                Return Me.calendarTitleTypesField
            End Get
            Set
                Me.calendarTitleTypesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' XmlSerializer needs a public parameterless constructor, which every class here gets
    ''' implicitly. Adding a constructor with parameters without also declaring a parameterless one
    ''' would make deserialization fail. This response has two plain Booleans that default to False
    ''' and are always written. It cannot express "not set", unlike the Nullable flags in
    ''' SaveLockOptionTypeParam.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLockOptionTypeMaskResult
        
        Private saveLockAuditTrailField As Boolean
        
        Private lockCollectsAuditTrailField As Boolean
        
        Public Property SaveLockAuditTrail() As Boolean
            Get
                Return Me.saveLockAuditTrailField
            End Get
            Set
                Me.saveLockAuditTrailField = value
            End Set
        End Property
        
        Public Property LockCollectsAuditTrail() As Boolean
            Get
                Return Me.lockCollectsAuditTrailField
            End Get
            Set
                Me.lockCollectsAuditTrailField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This request has one Guid and two optional flags. On the wire each flag has three distinct
    ''' states: True, False or Nothing.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SaveLockOptionTypeParam
        
        ''' <summary>
        ''' The property name begins with a lower-case f, so the element is named flockId with that
        ''' exact casing. XML names are case-sensitive, so aligning it with FLock_ID elsewhere would
        ''' change the message the other side reads.
        ''' </summary>
        Private flockIdField As System.Guid
        
        Private saveLockAuditTrailField As System.Nullable(Of Boolean)
        
        Private lockCollectsAuditTrailField As System.Nullable(Of Boolean)
        
        Public Property flockId() As System.Guid
            Get
                Return Me.flockIdField
            End Get
            Set
                Me.flockIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable:=true makes the serializer write Nothing as an element marked xsi:nil="true"
        ''' and read that marker back as Nothing. The element is therefore always present, even when
        ''' no value is set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property SaveLockAuditTrail() As System.Nullable(Of Boolean)
            Get
                Return Me.saveLockAuditTrailField
            End Get
            Set
                Me.saveLockAuditTrailField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LockCollectsAuditTrail() As System.Nullable(Of Boolean)
            Get
                Return Me.lockCollectsAuditTrailField
            End Get
            Set
                Me.lockCollectsAuditTrailField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This response wraps a single Boolean. If the reply has no Result element, the field keeps
    ''' its default and reads as False, so False also covers that case.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CanProgramNewLockResult
        
        Private resultField As Boolean
        
        Public Property Result() As Boolean
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This request combines a Guid with an Integer serial number. The serial number must fit in
    ''' Int32, and an unset one is sent as 0 rather than omitted.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CanProgramNewLockParam
        
        Private lLockIdField As System.Guid
        
        Private serialNumberField As Integer
        
        ''' <summary>
        ''' The element is named LLockId, with two capitals. GetTimeLimitValuesParam uses the same
        ''' spelling.
        ''' </summary>
        Public Property LLockId() As System.Guid
            Get
                Return Me.lLockIdField
            End Get
            Set
                Me.lLockIdField = value
            End Set
        End Property
        
        Public Property SerialNumber() As Integer
            Get
                Return Me.serialNumberField
            End Get
            Set
                Me.serialNumberField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds one entry of a time-limit list, pairing a flag with a Short. In this file it appears
    ''' only as an item of GetTimeLimitValuesResult.TimeLimits.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class LockTimeLimit
        
        Private highSecurityField As Boolean
        
        ''' <summary>
        ''' A Short holds -32768 to 32767. Assigning 40000 through CShort throws OverflowException,
        ''' and an incoming XML value outside that range makes deserialization throw instead of
        ''' wrapping around.
        ''' </summary>
        Private timeLimitField As Short
        
        Public Property HighSecurity() As Boolean
            Get
                Return Me.highSecurityField
            End Get
            Set
                Me.highSecurityField = value
            End Set
        End Property
        
        Public Property TimeLimit() As Short
            Get
                Return Me.timeLimitField
            End Get
            Set
                Me.timeLimitField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The response's only content is a LockTimeLimit array. By default each item is written as a
    ''' LockTimeLimit element inside a TimeLimits wrapper element, and a missing wrapper leaves the
    ''' property Nothing.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetTimeLimitValuesResult
        
        Private timeLimitsField() As LockTimeLimit
        
        Public Property TimeLimits() As LockTimeLimit()
            Get
                Return Me.timeLimitsField
            End Get
            Set
                Me.timeLimitsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This request carries a single Guid under the element name LLockId, and nothing else.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetTimeLimitValuesParam
        
        Private lLockIdField As System.Guid
        
        Public Property LLockId() As System.Guid
            Get
                Return Me.lLockIdField
            End Get
            Set
                Me.lLockIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This record type fills GetLogicalValuesResult.Locks. It holds two Guids, FLock_ID and
    ''' LLock_ID, and FLock_ID matches the name and type of the identifier on Lock and LockBasic.
    ''' Short, Integer, Boolean and Date members default to zero, False or Date's minimum when
    ''' unset, and are always written.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class LLock
        
        Private activeField As Short
        
        ''' <summary>
        ''' DataVersion is a Short here but an Integer on Lock. A value such as 40000 fits
        ''' Lock.DataVersion but cannot be stored in this field.
        ''' </summary>
        Private dataVersionField As Short
        
        ''' <summary>
        ''' A Nothing string is left out of the XML and reads back as Nothing. The same holds for
        ''' every String member in this file that has no IsNullable setting.
        ''' </summary>
        Private descriptionField As String
        
        Private fLock_IDField As System.Guid
        
        Private lLock_IDField As System.Guid
        
        Private stateField As Short
        
        ''' <summary>
        ''' A Date's type carries no time-zone guarantee. The serializer writes an offset that
        ''' depends on the value's Kind, so a value meant as UTC should already have Kind Utc when
        ''' it is assigned.
        ''' </summary>
        Private timeStampUtcField As Date
        
        Private workTypeField As String
        
        Private work_IDField As Integer
        
        Private relayPacketField As Boolean
        
        Public Property Active() As Short
            Get
                Return Me.activeField
            End Get
            Set
                Me.activeField = value
            End Set
        End Property
        
        Public Property DataVersion() As Short
            Get
                Return Me.dataVersionField
            End Get
            Set
                Me.dataVersionField = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        Public Property FLock_ID() As System.Guid
            Get
                Return Me.fLock_IDField
            End Get
            Set
                Me.fLock_IDField = value
            End Set
        End Property
        
        Public Property LLock_ID() As System.Guid
            Get
                Return Me.lLock_IDField
            End Get
            Set
                Me.lLock_IDField = value
            End Set
        End Property
        
        Public Property State() As Short
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        Public Property TimeStampUtc() As Date
            Get
                Return Me.timeStampUtcField
            End Get
            Set
                Me.timeStampUtcField = value
            End Set
        End Property
        
        Public Property WorkType() As String
            Get
                Return Me.workTypeField
            End Get
            Set
                Me.workTypeField = value
            End Set
        End Property
        
        Public Property Work_ID() As Integer
            Get
                Return Me.work_IDField
            End Get
            Set
                Me.work_IDField = value
            End Set
        End Property
        
        Public Property RelayPacket() As Boolean
            Get
                Return Me.relayPacketField
            End Get
            Set
                Me.relayPacketField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This response holds an LLock array, written as LLock items inside a Locks wrapper element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLogicalValuesResult
        
        Private locksField() As LLock
        
        Public Property Locks() As LLock()
            Get
                Return Me.locksField
            End Get
            Set
                Me.locksField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This request combines one QueryParam with three independent arrays, and any of them may be
    ''' Nothing, which omits that element. The class does not relate the arrays to one another or
    ''' require any of them to be set.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLogicalValuesParam
        
        ''' <summary>
        ''' This holds a reference, not a copy. One QueryParam instance assigned to several requests
        ''' is shared, and a later change to it shows up in all of them until they are serialized.
        ''' </summary>
        Private queryParamField As QueryParam
        
        Private lockIdsField() As System.Guid
        
        Private lLockIdsField() As System.Guid
        
        ''' <summary>
        ''' These are Short values, so each item has the same -32768 to 32767 range as the Short
        ''' members of LLock and LockBasic.
        ''' </summary>
        Private logicalStatesField() As Short
        
        Public Property QueryParam() As QueryParam
            Get
                Return Me.queryParamField
            End Get
            Set
                Me.queryParamField = value
            End Set
        End Property
        
        Public Property LockIds() As System.Guid()
            Get
                Return Me.lockIdsField
            End Get
            Set
                Me.lockIdsField = value
            End Set
        End Property
        
        Public Property LLockIds() As System.Guid()
            Get
                Return Me.lLockIdsField
            End Get
            Set
                Me.lLockIdsField = value
            End Set
        End Property
        
        Public Property LogicalStates() As Short()
            Get
                Return Me.logicalStatesField
            End Get
            Set
                Me.logicalStatesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This query block is embedded by four requests in this file: GetLogicalValuesParam,
    ''' GetValuesParam, GetRelayLockBasicParam and GetLocksAndRelaysParam. It only carries values.
    ''' Nothing here checks the ranges of Skip or Take, parses Where or Sort, or matches WhereValues
    ''' against Where.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class QueryParam
        
        ''' <summary>
        ''' Take and Skip are Integers that default to 0 and are always written. A request that
        ''' never sets them still sends two zeros, for example Take 0 and Skip 0.
        ''' </summary>
        Private takeField As Integer
        
        Private skipField As Integer
        
        ''' <summary>
        ''' Where and Sort travel as opaque text and are never inspected here. Any meaning is
        ''' applied only by whatever reads them on the receiving side.
        ''' </summary>
        Private whereField As String
        
        Private sortField As String
        
        ''' <summary>
        ''' Each item is written with an xsi:type attribute naming its runtime type. Only types the
        ''' serializer already knows, such as String, Integer, Boolean, Double or Date, can appear
        ''' here. An instance of any other class makes serialization throw InvalidOperationException
        ''' unless the serializer is told about that type.
        ''' </summary>
        Private whereValuesField() As Object
        
        Public Property Take() As Integer
            Get
                Return Me.takeField
            End Get
            Set
                Me.takeField = value
            End Set
        End Property
        
        Public Property Skip() As Integer
            Get
                Return Me.skipField
            End Get
            Set
                Me.skipField = value
            End Set
        End Property
        
        Public Property Where() As String
            Get
                Return Me.whereField
            End Get
            Set
                Me.whereField = value
            End Set
        End Property
        
        Public Property Sort() As String
            Get
                Return Me.sortField
            End Get
            Set
                Me.sortField = value
            End Set
        End Property
        
        Public Property WhereValues() As Object()
            Get
                Return Me.whereValuesField
            End Get
            Set
                Me.whereValuesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This full lock record is the element type of GetValuesResult.Locks and the widest entity
    ''' here. Most members are Strings or numbers passed through unchanged. Five are Nullable and
    ''' marked IsNullable, so a missing value travels as an explicit nil element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class Lock
        
        Private fLock_IDField As System.Guid
        
        Private locationCodeField As String
        
        Private zone_IDField As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' This property ends in a lower-case d, while LockBasic uses RealEstate_ID, so the two
        ''' element names differ. Copying between the two types must map these members by hand, and
        ''' renaming either one changes its element.
        ''' </summary>
        Private realEstate_IdField As System.Guid
        
        Private descriptionField As String
        
        Private extField As Short
        
        Private extDescriptionField As String
        
        Private keyChamberField As String
        
        Private doorTypeField As String
        
        Private mountingField As String
        
        Private lockFrameworkField As String
        
        Private extentionPieceField As String
        
        Private doorThicknessField As String
        
        Private lockFrameworkDepthField As String
        
        Private otherEquipmentField As String
        
        Private lockingObjectField As String
        
        Private handedField As String
        
        Private directionField As String
        
        Private stampField As String
        
        Private lockTypeField As Short
        
        ''' <summary>
        ''' ClockInstalled and ClockInstalledDateUtc are independent. Nothing here keeps the date
        ''' Nothing while the flag is False or requires a date while it is True.
        ''' </summary>
        Private clockInstalledField As Boolean
        
        Private clockInstalledDateUtcField As System.Nullable(Of Date)
        
        Private physicalStateField As Short
        
        Private networkModuleDevice_IDField As System.Nullable(Of System.Guid)
        
        Private dataVersionField As Integer
        
        Private defaultProgramStationFProgKey_IDField As System.Nullable(Of System.Guid)
        
        Private hwVersionField As Integer
        
        Private floorPlan_IDField As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' Doubles are written in the serializer's culture-invariant form, with a dot as the
        ''' decimal separator whatever the machine locale. They default to 0 when unset.
        ''' </summary>
        Private floorPlanPointXField As Double
        
        Private floorPlanPointYField As Double
        
        Private lockCodeField As String
        
        Private lockSettingsField As String
        
        ''' <summary>
        ''' LockState is an Integer on this class, whereas LockBasic carries a Short named
        ''' LogicalState. The two members have different names and ranges and are not linked by any
        ''' code here.
        ''' </summary>
        Private lockStateField As Integer
        
        Private mACField As String
        
        Private manufacturingInfoField As String
        
        Private mechVersionField As Integer
        
        ''' <summary>
        ''' Secret is sent and received as a plain String like the other text members. This class
        ''' neither encodes nor checks it.
        ''' </summary>
        Private secretField As String
        
        Private serialNumberField As Integer
        
        Private swVersionField As Integer
        
        Public Property FLock_ID() As System.Guid
            Get
                Return Me.fLock_IDField
            End Get
            Set
                Me.fLock_IDField = value
            End Set
        End Property
        
        Public Property LocationCode() As String
            Get
                Return Me.locationCodeField
            End Get
            Set
                Me.locationCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Zone_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.zone_IDField
            End Get
            Set
                Me.zone_IDField = value
            End Set
        End Property
        
        Public Property RealEstate_Id() As System.Guid
            Get
                Return Me.realEstate_IdField
            End Get
            Set
                Me.realEstate_IdField = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        Public Property Ext() As Short
            Get
                Return Me.extField
            End Get
            Set
                Me.extField = value
            End Set
        End Property
        
        Public Property ExtDescription() As String
            Get
                Return Me.extDescriptionField
            End Get
            Set
                Me.extDescriptionField = value
            End Set
        End Property
        
        Public Property KeyChamber() As String
            Get
                Return Me.keyChamberField
            End Get
            Set
                Me.keyChamberField = value
            End Set
        End Property
        
        Public Property DoorType() As String
            Get
                Return Me.doorTypeField
            End Get
            Set
                Me.doorTypeField = value
            End Set
        End Property
        
        Public Property Mounting() As String
            Get
                Return Me.mountingField
            End Get
            Set
                Me.mountingField = value
            End Set
        End Property
        
        Public Property LockFramework() As String
            Get
                Return Me.lockFrameworkField
            End Get
            Set
                Me.lockFrameworkField = value
            End Set
        End Property
        
        Public Property ExtentionPiece() As String
            Get
                Return Me.extentionPieceField
            End Get
            Set
                Me.extentionPieceField = value
            End Set
        End Property
        
        Public Property DoorThickness() As String
            Get
                Return Me.doorThicknessField
            End Get
            Set
                Me.doorThicknessField = value
            End Set
        End Property
        
        Public Property LockFrameworkDepth() As String
            Get
                Return Me.lockFrameworkDepthField
            End Get
            Set
                Me.lockFrameworkDepthField = value
            End Set
        End Property
        
        Public Property OtherEquipment() As String
            Get
                Return Me.otherEquipmentField
            End Get
            Set
                Me.otherEquipmentField = value
            End Set
        End Property
        
        Public Property LockingObject() As String
            Get
                Return Me.lockingObjectField
            End Get
            Set
                Me.lockingObjectField = value
            End Set
        End Property
        
        Public Property Handed() As String
            Get
                Return Me.handedField
            End Get
            Set
                Me.handedField = value
            End Set
        End Property
        
        Public Property Direction() As String
            Get
                Return Me.directionField
            End Get
            Set
                Me.directionField = value
            End Set
        End Property
        
        Public Property Stamp() As String
            Get
                Return Me.stampField
            End Get
            Set
                Me.stampField = value
            End Set
        End Property
        
        Public Property LockType() As Short
            Get
                Return Me.lockTypeField
            End Get
            Set
                Me.lockTypeField = value
            End Set
        End Property
        
        Public Property ClockInstalled() As Boolean
            Get
                Return Me.clockInstalledField
            End Get
            Set
                Me.clockInstalledField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ClockInstalledDateUtc() As System.Nullable(Of Date)
            Get
                Return Me.clockInstalledDateUtcField
            End Get
            Set
                Me.clockInstalledDateUtcField = value
            End Set
        End Property
        
        Public Property PhysicalState() As Short
            Get
                Return Me.physicalStateField
            End Get
            Set
                Me.physicalStateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property NetworkModuleDevice_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.networkModuleDevice_IDField
            End Get
            Set
                Me.networkModuleDevice_IDField = value
            End Set
        End Property
        
        Public Property DataVersion() As Integer
            Get
                Return Me.dataVersionField
            End Get
            Set
                Me.dataVersionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property DefaultProgramStationFProgKey_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.defaultProgramStationFProgKey_IDField
            End Get
            Set
                Me.defaultProgramStationFProgKey_IDField = value
            End Set
        End Property
        
        Public Property HwVersion() As Integer
            Get
                Return Me.hwVersionField
            End Get
            Set
                Me.hwVersionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property FloorPlan_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.floorPlan_IDField
            End Get
            Set
                Me.floorPlan_IDField = value
            End Set
        End Property
        
        Public Property FloorPlanPointX() As Double
            Get
                Return Me.floorPlanPointXField
            End Get
            Set
                Me.floorPlanPointXField = value
            End Set
        End Property
        
        Public Property FloorPlanPointY() As Double
            Get
                Return Me.floorPlanPointYField
            End Get
            Set
                Me.floorPlanPointYField = value
            End Set
        End Property
        
        Public Property LockCode() As String
            Get
                Return Me.lockCodeField
            End Get
            Set
                Me.lockCodeField = value
            End Set
        End Property
        
        Public Property LockSettings() As String
            Get
                Return Me.lockSettingsField
            End Get
            Set
                Me.lockSettingsField = value
            End Set
        End Property
        
        Public Property LockState() As Integer
            Get
                Return Me.lockStateField
            End Get
            Set
                Me.lockStateField = value
            End Set
        End Property
        
        Public Property MAC() As String
            Get
                Return Me.mACField
            End Get
            Set
                Me.mACField = value
            End Set
        End Property
        
        Public Property ManufacturingInfo() As String
            Get
                Return Me.manufacturingInfoField
            End Get
            Set
                Me.manufacturingInfoField = value
            End Set
        End Property
        
        Public Property MechVersion() As Integer
            Get
                Return Me.mechVersionField
            End Get
            Set
                Me.mechVersionField = value
            End Set
        End Property
        
        Public Property Secret() As String
            Get
                Return Me.secretField
            End Get
            Set
                Me.secretField = value
            End Set
        End Property
        
        Public Property SerialNumber() As Integer
            Get
                Return Me.serialNumberField
            End Get
            Set
                Me.serialNumberField = value
            End Set
        End Property
        
        Public Property SwVersion() As Integer
            Get
                Return Me.swVersionField
            End Get
            Set
                Me.swVersionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This response returns full Lock records. The other result classes below hold the smaller
    ''' LockBasic or LockBasicAndRelay shapes.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetValuesResult
        
        Private locksField() As Lock
        
        Public Property Locks() As Lock()
            Get
                Return Me.locksField
            End Get
            Set
                Me.locksField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This request pairs a QueryParam with a Guid array. Either may be Nothing, and the array is
    ''' sent in the order given, including any duplicates.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetValuesParam
        
        Private queryParamField As QueryParam
        
        Private lockIdsField() As System.Guid
        
        Public Property QueryParam() As QueryParam
            Get
                Return Me.queryParamField
            End Get
            Set
                Me.queryParamField = value
            End Set
        End Property
        
        Public Property LockIds() As System.Guid()
            Get
                Return Me.lockIdsField
            End Get
            Set
                Me.lockIdsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The array is typed LockBasic, but the XmlInclude on LockBasic lets an item arrive as a
    ''' LockBasicAndRelay. Test each item with TypeOf before reading relay members.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLocksByLockIdsResult
        
        Private locksField() As LockBasic
        
        Public Property Locks() As LockBasic()
            Get
                Return Me.locksField
            End Get
            Set
                Me.locksField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' XmlIncludeAttribute registers LockBasicAndRelay with the serializer, which then writes a
    ''' derived item with an xsi:type attribute and rebuilds the derived class on reading. Any
    ''' further subclass needs its own XmlInclude here, otherwise serializing an instance of it
    ''' throws.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LockBasicAndRelay))>  _
    Public Class LockBasic
        
        Private fLock_IDField As System.Guid
        
        Private locationCodeField As String
        
        Private realEstate_IDField As System.Guid
        
        Private descriptionField As String
        
        Private extField As Short
        
        Private keyChamberField As String
        
        Private lockingObjectField As String
        
        ''' <summary>
        ''' PhysicalState and LogicalState are separate Shorts, and nothing here ties one value to
        ''' the other.
        ''' </summary>
        Private physicalStateField As Short
        
        Private logicalStateField As Short
        
        ''' <summary>
        ''' AccessCount is an Integer that defaults to 0. A missing element and a real zero
        ''' therefore read the same.
        ''' </summary>
        Private accessCountField As Integer
        
        Private networkModuleDevice_IDField As System.Nullable(Of System.Guid)
        
        Private serialNumberField As Integer
        
        Public Property FLock_ID() As System.Guid
            Get
                Return Me.fLock_IDField
            End Get
            Set
                Me.fLock_IDField = value
            End Set
        End Property
        
        Public Property LocationCode() As String
            Get
                Return Me.locationCodeField
            End Get
            Set
                Me.locationCodeField = value
            End Set
        End Property
        
        Public Property RealEstate_ID() As System.Guid
            Get
                Return Me.realEstate_IDField
            End Get
            Set
                Me.realEstate_IDField = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        Public Property Ext() As Short
            Get
                Return Me.extField
            End Get
            Set
                Me.extField = value
            End Set
        End Property
        
        Public Property KeyChamber() As String
            Get
                Return Me.keyChamberField
            End Get
            Set
                Me.keyChamberField = value
            End Set
        End Property
        
        Public Property LockingObject() As String
            Get
                Return Me.lockingObjectField
            End Get
            Set
                Me.lockingObjectField = value
            End Set
        End Property
        
        Public Property PhysicalState() As Short
            Get
                Return Me.physicalStateField
            End Get
            Set
                Me.physicalStateField = value
            End Set
        End Property
        
        Public Property LogicalState() As Short
            Get
                Return Me.logicalStateField
            End Get
            Set
                Me.logicalStateField = value
            End Set
        End Property
        
        Public Property AccessCount() As Integer
            Get
                Return Me.accessCountField
            End Get
            Set
                Me.accessCountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property NetworkModuleDevice_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.networkModuleDevice_IDField
            End Get
            Set
                Me.networkModuleDevice_IDField = value
            End Set
        End Property
        
        Public Property SerialNumber() As Integer
            Get
                Return Me.serialNumberField
            End Get
            Set
                Me.serialNumberField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This type extends LockBasic with one relay Guid and a relay name. The serializer writes the
    ''' inherited elements first and then these two.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class LockBasicAndRelay
        Inherits LockBasic
        
        ''' <summary>
        ''' The W is capitalized here, unlike the inherited NetworkModuleDevice_ID, so they are two
        ''' separate elements. This one is a plain Guid that is always written and never nil, unlike
        ''' the inherited Nullable one.
        ''' </summary>
        Private netWorkModuleDeviceRelay_IDField As System.Guid
        
        Private relayNameField As String
        
        Public Property NetWorkModuleDeviceRelay_ID() As System.Guid
            Get
                Return Me.netWorkModuleDeviceRelay_IDField
            End Get
            Set
                Me.netWorkModuleDeviceRelay_IDField = value
            End Set
        End Property
        
        Public Property RelayName() As String
            Get
                Return Me.relayNameField
            End Get
            Set
                Me.relayNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This request holds only a Guid array. A Nothing array omits the LockIds element entirely.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLocksByLockIdsParam
        
        Private lockIdsField() As System.Guid
        
        Public Property LockIds() As System.Guid()
            Get
                Return Me.lockIdsField
            End Get
            Set
                Me.lockIdsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This response mirrors GetLocksByLockIdsResult and has the same LockBasic typing, so items
    ''' may also arrive as LockBasicAndRelay.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLocksByNetworkModuleDeviceIdsResult
        
        Private locksField() As LockBasic
        
        Public Property Locks() As LockBasic()
            Get
                Return Me.locksField
            End Get
            Set
                Me.locksField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This request takes an array of device Guids, whereas GetLockBasicByNetworkModuleParam takes
    ''' a single Guid.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLocksByNetworkModuleDeviceIdsParam
        
        Private networkModuleDeviceIdsField() As System.Guid
        
        Public Property NetworkModuleDeviceIds() As System.Guid()
            Get
                Return Me.networkModuleDeviceIdsField
            End Get
            Set
                Me.networkModuleDeviceIdsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The array here is typed LockBasicAndRelay, so every item deserializes with the relay members
    ''' available. A plain LockBasic cannot be stored in it.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLockBasicByCalendarResult
        
        Private locksField() As LockBasicAndRelay
        
        Public Property Locks() As LockBasicAndRelay()
            Get
                Return Me.locksField
            End Get
            Set
                Me.locksField = value
            End Set
        End Property
    End Class
    
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLockBasicByCalendarParam
        
        Private calendarIdsField() As System.Guid
        
        Public Property CalendarIds() As System.Guid()
            Get
                Return Me.calendarIdsField
            End Get
            Set
                Me.calendarIdsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This response carries an Integer count next to the array. Nothing in this class derives the
    ''' count from the array, so they can disagree; for example, Locks may hold 3 items while
    ''' OutsideUserZoneLockCount is 5.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetRelayLockBasicByLockResult
        
        Private locksField() As LockBasicAndRelay
        
        Private outsideUserZoneLockCountField As Integer
        
        Public Property Locks() As LockBasicAndRelay()
            Get
                Return Me.locksField
            End Get
            Set
                Me.locksField = value
            End Set
        End Property
        
        Public Property OutsideUserZoneLockCount() As Integer
            Get
                Return Me.outsideUserZoneLockCountField
            End Get
            Set
                Me.outsideUserZoneLockCountField = value
            End Set
        End Property
    End Class
    
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetRelayLockBasicByLockParam
        
        Private lockIdsField() As System.Guid
        
        Public Property LockIds() As System.Guid()
            Get
                Return Me.lockIdsField
            End Get
            Set
                Me.lockIdsField = value
            End Set
        End Property
    End Class
    
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetRelayLockBasicResult
        
        Private locksField() As LockBasicAndRelay
        
        Public Property Locks() As LockBasicAndRelay()
            Get
                Return Me.locksField
            End Get
            Set
                Me.locksField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This request pairs a QueryParam with one Guid named RealEstateId. That name has no
    ''' underscore, unlike the RealEstate_Id and RealEstate_ID members of Lock and LockBasic.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetRelayLockBasicParam
        
        Private queryParamField As QueryParam
        
        Private realEstateIdField As System.Guid
        
        Public Property QueryParam() As QueryParam
            Get
                Return Me.queryParamField
            End Get
            Set
                Me.queryParamField = value
            End Set
        End Property
        
        Public Property RealEstateId() As System.Guid
            Get
                Return Me.realEstateIdField
            End Get
            Set
                Me.realEstateIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This response holds LockBasic items, which may also arrive as LockBasicAndRelay through the
    ''' XmlInclude on LockBasic.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLockBasicByNetworkModuleResult
        
        Private locksField() As LockBasic
        
        Public Property Locks() As LockBasic()
            Get
                Return Me.locksField
            End Get
            Set
                Me.locksField = value
            End Set
        End Property
    End Class
    
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLockBasicByNetworkModuleParam
        
        ''' <summary>
        ''' A single Guid that is always written; an unset one goes out with the Guid default.
        ''' </summary>
        Private networkModuleIdField As System.Guid
        
        Public Property NetworkModuleId() As System.Guid
            Get
                Return Me.networkModuleIdField
            End Get
            Set
                Me.networkModuleIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The array property is named LocksAndRelays rather than Locks, so its wrapper element carries
    ''' that name. Code that reads these results must use this property.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLocksAndRelaysResult
        
        Private locksAndRelaysField() As LockBasicAndRelay
        
        Public Property LocksAndRelays() As LockBasicAndRelay()
            Get
                Return Me.locksAndRelaysField
            End Get
            Set
                Me.locksAndRelaysField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This request pairs a QueryParam with a Guid array. Either one may be Nothing and is then
    ''' left out.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLocksAndRelaysParam
        
        Private queryParamField As QueryParam
        
        Private calendarIdsField() As System.Guid
        
        Public Property QueryParam() As QueryParam
            Get
                Return Me.queryParamField
            End Get
            Set
                Me.queryParamField = value
            End Set
        End Property
        
        Public Property CalendarIds() As System.Guid()
            Get
                Return Me.calendarIdsField
            End Get
            Set
                Me.calendarIdsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This response returns a Guid array. It has the same type and name as CalendarIds in
    ''' GetLockBasicByCalendarParam and GetLocksAndRelaysParam, so the array can be assigned to
    ''' either directly. A Nothing value should be checked first, because it would then send no
    ''' CalendarIds at all.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetCalendarIdsResult
        
        Private calendarIdsField() As System.Guid
        
        Public Property CalendarIds() As System.Guid()
            Get
                Return Me.calendarIdsField
            End Get
            Set
                Me.calendarIdsField = value
            End Set
        End Property
    End Class
    
End Namespace
