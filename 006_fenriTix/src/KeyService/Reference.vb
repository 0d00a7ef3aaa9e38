' Defines the XML message shapes exchanged with a SOAP service and the event-argument types that
' return the outcome of its asynchronous operations. Each data class is a set of public read/write
' properties over private fields, which XmlSerializer maps to elements in the namespace named by
' XmlTypeAttribute. Request types such as GetValuesParam, GetKeyListParam, GetKeyMoreInfoParam and
' GetLogicalValuesParam embed a shared QueryParam next to arrays of Guid ids, while response types
' wrap arrays of row types such as Key, KeyList, KeyMoreInfo and LNKey. No property validates or
' transforms its value, so nothing here rejects out-of-range or missing values before they go on
' the wire. When an asynchronous call finishes, a CompletedEventArgs subclass is built inside this
' assembly with the call's return values in an Object array, and its Result property rethrows any
' failure or cancellation before casting the first slot to the expected type.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace KeyService
    
    ''' <summary>
    ''' Request wrapper whose only content is one QueryParam. DebuggerStepThrough makes the debugger
    ''' step over these trivial accessors, and Serializable lets the private field take part in
    ''' runtime serialization as well as in the XML form produced from the public property.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetValuesParam
        
        ''' <summary>
        ''' Left as Nothing, the QueryParam element is dropped from the request entirely rather than
        ''' sent empty, because reference-typed members are not marked nillable here.
        ''' </summary>
        Private queryParamField As QueryParam
        
        '''<remarks/>
        Public Property QueryParam() As QueryParam
            Get
                Return Me.queryParamField
            End Get
            Set
                Me.queryParamField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class QueryParam
        
        ''' <summary>
        ''' Query shape shared by GetValuesParam, GetKeyMoreInfoParam, GetLogicalValuesParam and
        ''' GetKeyListParam, so changing a member here changes all four requests at once. Take and
        ''' Skip are Integers and are always written: a freshly constructed instance sends 0 for
        ''' both, and the receiving side cannot tell an unset value from an explicit zero.
        ''' </summary>
        Private takeField As Integer
        
        ''' <summary>
        ''' Skip has the same Integer range as Take, from -2,147,483,648 to 2,147,483,647, and no
        ''' check keeps it non-negative.
        ''' </summary>
        Private skipField As Integer
        
        ''' <summary>
        ''' Where and Sort travel as plain strings: nothing here parses, trims or checks them, and a
        ''' Nothing value omits the element instead of sending an empty one.
        ''' </summary>
        Private whereField As String
        
        Private sortField As String
        
        ''' <summary>
        ''' Typed Object(), so XmlSerializer writes each item as an anyType element tagged with its
        ''' runtime XML type. For example, a boxed Integer 5 goes out marked as xs:int. An item
        ''' whose type the serializer does not know makes serialization fail when the request is
        ''' built, not at compile time.
        ''' </summary>
        Private whereValuesField() As Object
        
        '''<remarks/>
        Public Property Take() As Integer
            Get
                Return Me.takeField
            End Get
            Set
                ' The setter stores the value unchecked; a negative Take is sent exactly as given.
                Me.takeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Skip() As Integer
            Get
                Return Me.skipField
            End Get
            Set
                Me.skipField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Where() As String
            Get
                Return Me.whereField
            End Get
            Set
                ' Any string is accepted, including one with characters that need XML escaping;
                ' the serializer escapes them on output and restores them on input.
                Me.whereField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sort() As String
            Get
                Return Me.sortField
            End Get
            Set
                Me.sortField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WhereValues() As Object()
            Get
                Return Me.whereValuesField
            End Get
            Set
                ' Stores the caller's array reference itself, so changes made to that array before
                ' the request is serialized show up in what is sent.
                Me.whereValuesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ResultItem
        
        ''' <summary>
        ''' Row of person and contact data. Each String member is Nothing when its element is absent
        ''' from the response, so readers must check for Nothing before calling string methods on
        ''' these values.
        ''' </summary>
        Private addressField As String
        
        ''' <summary>
        ''' CompanyName, Email, FirstName and LastName are independent strings; no rule here ties
        ''' them together or requires any of them to be present.
        ''' </summary>
        Private companyNameField As String
        
        Private emailField As String
        
        ''' <summary>
        ''' Marked IsNullable, so a Nothing end date is written as an element carrying
        ''' xsi:nil="true" rather than left out, and a nil element read back gives Nothing.
        ''' </summary>
        Private endDateUtcField As System.Nullable(Of Date)
        
        Private firstNameField As String
        
        ''' <summary>
        ''' Same nil handling as EndDateUtc. Reading Value while HasValue is False throws
        ''' InvalidOperationException, so check HasValue first.
        ''' </summary>
        Private handOverDateUtcField As System.Nullable(Of Date)
        
        Private lastNameField As String
        
        ''' <summary>
        ''' A Guid wrapped in Nullable with IsNullable set: a missing person id travels as an
        ''' explicit nil element, while a present one is written in the usual hyphenated Guid text
        ''' form.
        ''' </summary>
        Private person_IDField As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' The three phone slots are separate strings; the class imposes no order or fill pattern
        ''' among them, so Phone3 may hold a value while Phone1 is Nothing.
        ''' </summary>
        Private phone1Field As String
        
        Private phone2Field As String
        
        Private phone3Field As String
        
        ''' <summary>
        ''' PostOffice and ZipCode are strings, so leading zeros in a code survive the round trip,
        ''' which a numeric type would drop.
        ''' </summary>
        Private postOfficeField As String
        
        ''' <summary>
        ''' Unlike EndDateUtc this is a plain Date, so it is always serialized. Left unset it goes
        ''' out as Date.MinValue, and a response lacking the element leaves it at that value. The
        ''' Utc in the name is not enforced: the value is written according to its own Kind.
        ''' </summary>
        Private startDateUtcField As Date
        
        Private workTitleField As String
        
        ''' <summary>
        ''' A string, so formats with letters, spaces or dashes pass through unchanged.
        ''' </summary>
        Private zipCodeField As String
        
        '''<remarks/>
        Public Property Address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CompanyName() As String
            Get
                Return Me.companyNameField
            End Get
            Set
                Me.companyNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property EndDateUtc() As System.Nullable(Of Date)
            Get
                Return Me.endDateUtcField
            End Get
            Set
                Me.endDateUtcField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property HandOverDateUtc() As System.Nullable(Of Date)
            Get
                Return Me.handOverDateUtcField
            End Get
            Set
                Me.handOverDateUtcField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Person_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.person_IDField
            End Get
            Set
                Me.person_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Phone1() As String
            Get
                Return Me.phone1Field
            End Get
            Set
                Me.phone1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Phone2() As String
            Get
                Return Me.phone2Field
            End Get
            Set
                Me.phone2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Phone3() As String
            Get
                Return Me.phone3Field
            End Get
            Set
                Me.phone3Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PostOffice() As String
            Get
                Return Me.postOfficeField
            End Get
            Set
                Me.postOfficeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property StartDateUtc() As Date
            Get
                Return Me.startDateUtcField
            End Get
            Set
                Me.startDateUtcField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WorkTitle() As String
            Get
                Return Me.workTitleField
            End Get
            Set
                Me.workTitleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ZipCode() As String
            Get
                Return Me.zipCodeField
            End Get
            Set
                Me.zipCodeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class KeyMoreInfo
        
        ''' <summary>
        ''' Detailed per-key row delivered in GetKeyMoreInfoResult.Keys. For XML its members fall
        ''' into three groups: plain value types (Guid, Boolean, Integer, Date) that are always
        ''' written, Nullable ones marked IsNullable that become nil elements when empty, and
        ''' strings that are omitted when Nothing.
        ''' </summary>
        Private fNKey_IDField As System.Guid
        
        ''' <summary>
        ''' Description, PersonName and CompanyName are copied as received; nothing here derives
        ''' PersonName from Person_ID or keeps the two consistent.
        ''' </summary>
        Private descriptionField As String
        
        Private person_IDField As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' Nil in the XML becomes Nothing here; test HasValue before reading Value, or an
        ''' InvalidOperationException follows.
        ''' </summary>
        Private handOverDateField As System.Nullable(Of Date)
        
        Private personNameField As String
        
        ''' <summary>
        ''' Boolean defaults to False, so a response that leaves this element out reads as False,
        ''' indistinguishable from an explicit False.
        ''' </summary>
        Private inBlackListField As Boolean
        
        ''' <summary>
        ''' Typed as pniLogicalState rather than a numeric type, so the XML text for this element
        ''' must match that type's own serialized form or deserialization fails.
        ''' </summary>
        Private latestLNKeyStateField As pniLogicalState
        
        ''' <summary>
        ''' Integer, so values up to 2,147,483,647 fit; a number outside xs:int in the response
        ''' makes deserialization throw.
        ''' </summary>
        Private accessCountField As Integer
        
        Private stampField As String
        
        ''' <summary>
        ''' ExpireDate and Expired are separate members, and nothing here keeps them consistent;
        ''' each is taken as received.
        ''' </summary>
        Private expireDateField As System.Nullable(Of Date)
        
        Private latestLNKeyUserNameField As String
        
        ''' <summary>
        ''' Non-nullable, so every row carries a timestamp; when the element is absent it reads as
        ''' Date.MinValue.
        ''' </summary>
        Private latestLNKeyTimeStampUtcField As Date
        
        Private expiredField As Boolean
        
        ''' <summary>
        ''' Typed as pniFNKeyState, so the same rule as for LatestLNKeyState applies: incoming text
        ''' must match that type's serialized form.
        ''' </summary>
        Private physicalStateField As pniFNKeyState
        
        ''' <summary>
        ''' TimeLimit and the two TimeLimit dates are independent: as far as this class goes, the
        ''' flag can be True with both dates Nothing, or False with dates set.
        ''' </summary>
        Private timeLimitField As Boolean
        
        ''' <summary>
        ''' Nullable Integer marked IsNullable: a nil element yields Nothing, while a numeric
        ''' element such as one holding 3 yields 3.
        ''' </summary>
        Private sAAVersionNrField As System.Nullable(Of Integer)
        
        Private timeLimitStartDateField As System.Nullable(Of Date)
        
        Private timeLimitEndDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' TagKey and TagKeyRfid are separate strings; neither is computed from the other.
        ''' </summary>
        Private tagKeyField As String
        
        Private infoTextField As String
        
        Private companyNameField As String
        
        ''' <summary>
        ''' A raw Integer with no named values here, so callers must know what each number stands
        ''' for; unset it is sent as 0.
        ''' </summary>
        Private onlineAccessTypeField As Integer
        
        ''' <summary>
        ''' Three-state flag: True, False or Nothing, the last written as a nil element and distinct
        ''' from an explicit False.
        ''' </summary>
        Private hasOnlineAccessCodeField As System.Nullable(Of Boolean)
        
        Private tagKeyRfidField As String
        
        ''' <summary>
        ''' Same nil handling as the other dates; compare LNKey.PacketValidFromDateUtc and
        ''' SetKeyPacketValidDateParam, which use the same Nullable Date shape.
        ''' </summary>
        Private programmingPacketValidFromDateUtcField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' IsReplacedKey, ReplacedFNKey_ID and ReplacedKeyDescription are stored independently; the
        ''' flag may be True while the id is Nothing.
        ''' </summary>
        Private isReplacedKeyField As Boolean
        
        Private replacedFNKey_IDField As System.Nullable(Of System.Guid)
        
        Private replacedKeyDescriptionField As String
        
        ''' <summary>
        ''' Another raw Integer code with no named values; unset it goes out as 0.
        ''' </summary>
        Private tagKeyTypeField As Integer
        
        '''<remarks/>
        Public Property FNKey_ID() As System.Guid
            Get
                Return Me.fNKey_IDField
            End Get
            Set
                Me.fNKey_IDField = value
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
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Person_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.person_IDField
            End Get
            Set
                Me.person_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property HandOverDate() As System.Nullable(Of Date)
            Get
                Return Me.handOverDateField
            End Get
            Set
                Me.handOverDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PersonName() As String
            Get
                Return Me.personNameField
            End Get
            Set
                Me.personNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InBlackList() As Boolean
            Get
                Return Me.inBlackListField
            End Get
            Set
                Me.inBlackListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LatestLNKeyState() As pniLogicalState
            Get
                Return Me.latestLNKeyStateField
            End Get
            Set
                Me.latestLNKeyStateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AccessCount() As Integer
            Get
                Return Me.accessCountField
            End Get
            Set
                Me.accessCountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Stamp() As String
            Get
                Return Me.stampField
            End Get
            Set
                Me.stampField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ExpireDate() As System.Nullable(Of Date)
            Get
                Return Me.expireDateField
            End Get
            Set
                Me.expireDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LatestLNKeyUserName() As String
            Get
                Return Me.latestLNKeyUserNameField
            End Get
            Set
                Me.latestLNKeyUserNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LatestLNKeyTimeStampUtc() As Date
            Get
                Return Me.latestLNKeyTimeStampUtcField
            End Get
            Set
                Me.latestLNKeyTimeStampUtcField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Expired() As Boolean
            Get
                Return Me.expiredField
            End Get
            Set
                Me.expiredField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PhysicalState() As pniFNKeyState
            Get
                Return Me.physicalStateField
            End Get
            Set
                Me.physicalStateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TimeLimit() As Boolean
            Get
                Return Me.timeLimitField
            End Get
            Set
                Me.timeLimitField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property SAAVersionNr() As System.Nullable(Of Integer)
            Get
                Return Me.sAAVersionNrField
            End Get
            Set
                Me.sAAVersionNrField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TimeLimitStartDate() As System.Nullable(Of Date)
            Get
                Return Me.timeLimitStartDateField
            End Get
            Set
                Me.timeLimitStartDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TimeLimitEndDate() As System.Nullable(Of Date)
            Get
                Return Me.timeLimitEndDateField
            End Get
            Set
                Me.timeLimitEndDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TagKey() As String
            Get
                Return Me.tagKeyField
            End Get
            Set
                Me.tagKeyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InfoText() As String
            Get
                Return Me.infoTextField
            End Get
            Set
                Me.infoTextField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CompanyName() As String
            Get
                Return Me.companyNameField
            End Get
            Set
                Me.companyNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OnlineAccessType() As Integer
            Get
                Return Me.onlineAccessTypeField
            End Get
            Set
                Me.onlineAccessTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property HasOnlineAccessCode() As System.Nullable(Of Boolean)
            Get
                Return Me.hasOnlineAccessCodeField
            End Get
            Set
                Me.hasOnlineAccessCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TagKeyRfid() As String
            Get
                Return Me.tagKeyRfidField
            End Get
            Set
                Me.tagKeyRfidField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ProgrammingPacketValidFromDateUtc() As System.Nullable(Of Date)
            Get
                Return Me.programmingPacketValidFromDateUtcField
            End Get
            Set
                Me.programmingPacketValidFromDateUtcField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsReplacedKey() As Boolean
            Get
                Return Me.isReplacedKeyField
            End Get
            Set
                Me.isReplacedKeyField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ReplacedFNKey_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.replacedFNKey_IDField
            End Get
            Set
                Me.replacedFNKey_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReplacedKeyDescription() As String
            Get
                Return Me.replacedKeyDescriptionField
            End Get
            Set
                Me.replacedKeyDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TagKeyType() As Integer
            Get
                Return Me.tagKeyTypeField
            End Get
            Set
                Me.tagKeyTypeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetKeyMoreInfoResult
        
        ''' <summary>
        ''' Array wrapper: XmlSerializer writes a Keys element holding one KeyMoreInfo element per
        ''' item. An empty Keys element yields a zero-length array, while a missing one leaves the
        ''' property Nothing, so loops over Keys must check for Nothing first.
        ''' </summary>
        Private keysField() As KeyMoreInfo
        
        '''<remarks/>
        Public Property Keys() As KeyMoreInfo()
            Get
                Return Me.keysField
            End Get
            Set
                Me.keysField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetKeyMoreInfoParam
        
        ''' <summary>
        ''' Pairs the shared QueryParam with a list of key Guids. Both are independent and either
        ''' may be Nothing, which omits its element from the request.
        ''' </summary>
        Private queryParamField As QueryParam
        
        ''' <summary>
        ''' Each Guid is written in its canonical hyphenated text form. Duplicates are sent as
        ''' given, since the array is neither deduplicated nor sorted.
        ''' </summary>
        Private keyIdsField() As System.Guid
        
        '''<remarks/>
        Public Property QueryParam() As QueryParam
            Get
                Return Me.queryParamField
            End Get
            Set
                Me.queryParamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property KeyIds() As System.Guid()
            Get
                Return Me.keyIdsField
            End Get
            Set
                Me.keyIdsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class LNKey
        
        ''' <summary>
        ''' Row type delivered inside GetLogicalValuesResult.Keys. DataVersion and State are Shorts,
        ''' limited to -32768 through 32767; a larger number in a response makes deserialization
        ''' fail.
        ''' </summary>
        Private dataVersionField As Short
        
        Private fNKey_IDField As System.Guid
        
        ''' <summary>
        ''' Both ids here are plain Guids and always written; FNKey_ID holds a second Guid alongside
        ''' this one and is not derived from it.
        ''' </summary>
        Private lNKey_IDField As System.Guid
        
        ''' <summary>
        ''' A raw Short rather than pniLogicalState as used in KeyMoreInfo; the numbers carry no
        ''' names in this class.
        ''' </summary>
        Private stateField As Short
        
        Private timeStampUtcField As Date
        
        ''' <summary>
        ''' A free-form string; Nothing omits the element.
        ''' </summary>
        Private workTypeField As String
        
        ''' <summary>
        ''' A plain Guid here, whereas KeyMoreInfo.ReplacedFNKey_ID is Nullable. This element
        ''' therefore always carries a Guid value, the type's default when nothing was assigned.
        ''' </summary>
        Private replacedFNKey_IDField As System.Guid
        
        ''' <summary>
        ''' Nullable with IsNullable, so this date can be absent per row; a nil element gives
        ''' Nothing.
        ''' </summary>
        Private packetValidFromDateUtcField As System.Nullable(Of Date)
        
        '''<remarks/>
        Public Property DataVersion() As Short
            Get
                Return Me.dataVersionField
            End Get
            Set
                Me.dataVersionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FNKey_ID() As System.Guid
            Get
                Return Me.fNKey_IDField
            End Get
            Set
                Me.fNKey_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LNKey_ID() As System.Guid
            Get
                Return Me.lNKey_IDField
            End Get
            Set
                Me.lNKey_IDField = value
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
        Public Property TimeStampUtc() As Date
            Get
                Return Me.timeStampUtcField
            End Get
            Set
                Me.timeStampUtcField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WorkType() As String
            Get
                Return Me.workTypeField
            End Get
            Set
                Me.workTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReplacedFNKey_ID() As System.Guid
            Get
                Return Me.replacedFNKey_IDField
            End Get
            Set
                Me.replacedFNKey_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PacketValidFromDateUtc() As System.Nullable(Of Date)
            Get
                Return Me.packetValidFromDateUtcField
            End Get
            Set
                Me.packetValidFromDateUtcField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLogicalValuesResult
        
        ''' <summary>
        ''' Keys follows the same array rules as GetKeyMoreInfoResult.Keys: Nothing when the element
        ''' is missing, zero-length when it is present but empty.
        ''' </summary>
        Private keysField() As LNKey
        
        '''<remarks/>
        Public Property Keys() As LNKey()
            Get
                Return Me.keysField
            End Get
            Set
                Me.keysField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLogicalValuesParam
        
        ''' <summary>
        ''' Three independent filters travel together: the shared QueryParam, a list of key ids and
        ''' a list of LNKey ids. Any of them left as Nothing is left out of the request.
        ''' </summary>
        Private queryParamField As QueryParam
        
        Private keyIdsField() As System.Guid
        
        ''' <summary>
        ''' Guid array like KeyIds; the two arrays are not checked against each other, so the same
        ''' Guid may appear in both.
        ''' </summary>
        Private lNKeyIdsField() As System.Guid
        
        '''<remarks/>
        Public Property QueryParam() As QueryParam
            Get
                Return Me.queryParamField
            End Get
            Set
                Me.queryParamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property KeyIds() As System.Guid()
            Get
                Return Me.keyIdsField
            End Get
            Set
                Me.keyIdsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LNKeyIds() As System.Guid()
            Get
                Return Me.lNKeyIdsField
            End Get
            Set
                Me.lNKeyIdsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SetKeyPacketValidDateParam
        
        ''' <summary>
        ''' Names one LNKey by LNKeyId and carries the date to set. LNKeyId is a plain Guid and
        ''' always written, so forgetting to assign it still sends a value, the Guid default.
        ''' </summary>
        Private lNKeyIdField As System.Guid
        
        ''' <summary>
        ''' IsNullable is set, so passing Nothing sends an explicit nil element rather than dropping
        ''' the element, and the XML shows a cleared date distinctly from a missing member.
        ''' </summary>
        Private packetValidFromDateUtcField As System.Nullable(Of Date)
        
        '''<remarks/>
        Public Property LNKeyId() As System.Guid
            Get
                Return Me.lNKeyIdField
            End Get
            Set
                Me.lNKeyIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PacketValidFromDateUtc() As System.Nullable(Of Date)
            Get
                Return Me.packetValidFromDateUtcField
            End Get
            Set
                Me.packetValidFromDateUtcField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetReturnedKeyStampResult
        
        ''' <summary>
        ''' Single-string result; Stamp is Nothing when the response omits it.
        ''' </summary>
        Private stampField As String
        
        '''<remarks/>
        Public Property Stamp() As String
            Get
                Return Me.stampField
            End Get
            Set
                Me.stampField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetReturnedKeyStampParam
        
        ''' <summary>
        ''' Spelled Rom_ID here but ROM_ID in Key and KeyList. Element names follow property names
        ''' exactly and XML matching is case-sensitive, so renaming either property breaks the
        ''' mapping for its message.
        ''' </summary>
        Private rom_IDField As String
        
        '''<remarks/>
        Public Property Rom_ID() As String
            Get
                Return Me.rom_IDField
            End Get
            Set
                Me.rom_IDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SetZonesParam
        
        ''' <summary>
        ''' Two Guid lists sent side by side; no rule here ties their lengths together, and either
        ''' may be empty or Nothing.
        ''' </summary>
        Private keyIdsField() As System.Guid
        
        Private zoneIdsField() As System.Guid
        
        '''<remarks/>
        Public Property KeyIds() As System.Guid()
            Get
                Return Me.keyIdsField
            End Get
            Set
                Me.keyIdsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ZoneIds() As System.Guid()
            Get
                Return Me.zoneIdsField
            End Get
            Set
                Me.zoneIdsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetZonesResult
        
        ''' <summary>
        ''' Zone ids plus an Integer count that is always written; GetKeyListResult carries a member
        ''' with the same name and type.
        ''' </summary>
        Private zoneIdsField() As System.Guid
        
        ''' <summary>
        ''' Plain Integer, so a response without this element leaves it at 0.
        ''' </summary>
        Private outsideUserZoneCountField As Integer
        
        '''<remarks/>
        Public Property ZoneIds() As System.Guid()
            Get
                Return Me.zoneIdsField
            End Get
            Set
                Me.zoneIdsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OutsideUserZoneCount() As Integer
            Get
                Return Me.outsideUserZoneCountField
            End Get
            Set
                Me.outsideUserZoneCountField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetZonesParam
        
        ''' <summary>
        ''' A single Guid array; Nothing omits the element, an empty array sends an empty one.
        ''' </summary>
        Private keyIdsField() As System.Guid
        
        '''<remarks/>
        Public Property KeyIds() As System.Guid()
            Get
                Return Me.keyIdsField
            End Get
            Set
                Me.keyIdsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class KeyList
        
        ''' <summary>
        ''' Lighter row than KeyMoreInfo. PhysicalState and LogicalState are raw Shorts here rather
        ''' than the pni types, so any meaning of the numbers must be supplied by the caller.
        ''' </summary>
        Private fNKey_IDField As System.Guid
        
        Private descriptionField As String
        
        ''' <summary>
        ''' Nullable with IsNullable: written as nil when no person is set, while PersonName is an
        ''' independent string that may still hold text.
        ''' </summary>
        Private person_IDField As System.Nullable(Of System.Guid)
        
        Private personNameField As String
        
        ''' <summary>
        ''' A plain Guid, always serialized; unlike Person_ID it has no nil form.
        ''' </summary>
        Private realEstate_IDField As System.Guid
        
        Private physicalStateField As Short
        
        ''' <summary>
        ''' Short range applies, -32768 through 32767, and 0 is sent when unset.
        ''' </summary>
        Private logicalStateField As Short
        
        Private stampField As String
        
        ''' <summary>
        ''' String id, spelled ROM_ID to match Key.ROM_ID; see GetReturnedKeyStampParam for the
        ''' differently cased Rom_ID.
        ''' </summary>
        Private rOM_IDField As String
        
        Private companyNameField As String
        
        '''<remarks/>
        Public Property FNKey_ID() As System.Guid
            Get
                Return Me.fNKey_IDField
            End Get
            Set
                Me.fNKey_IDField = value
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
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Person_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.person_IDField
            End Get
            Set
                Me.person_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PersonName() As String
            Get
                Return Me.personNameField
            End Get
            Set
                Me.personNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RealEstate_ID() As System.Guid
            Get
                Return Me.realEstate_IDField
            End Get
            Set
                Me.realEstate_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PhysicalState() As Short
            Get
                Return Me.physicalStateField
            End Get
            Set
                Me.physicalStateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LogicalState() As Short
            Get
                Return Me.logicalStateField
            End Get
            Set
                Me.logicalStateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Stamp() As String
            Get
                Return Me.stampField
            End Get
            Set
                Me.stampField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ROM_ID() As String
            Get
                Return Me.rOM_IDField
            End Get
            Set
                Me.rOM_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CompanyName() As String
            Get
                Return Me.companyNameField
            End Get
            Set
                Me.companyNameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetKeyListResult
        
        ''' <summary>
        ''' Keys follows the usual array rules; OutsideUserZoneCount is an Integer, always written
        ''' and 0 when absent from the response.
        ''' </summary>
        Private keysField() As KeyList
        
        Private outsideUserZoneCountField As Integer
        
        '''<remarks/>
        Public Property Keys() As KeyList()
            Get
                Return Me.keysField
            End Get
            Set
                Me.keysField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OutsideUserZoneCount() As Integer
            Get
                Return Me.outsideUserZoneCountField
            End Get
            Set
                Me.outsideUserZoneCountField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetKeyListParam
        
        ''' <summary>
        ''' Optional zone filter: Nothing is written as an explicit nil element because of
        ''' IsNullable, so the request always contains a ZoneId element.
        ''' </summary>
        Private zoneIdField As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' The shared QueryParam; Nothing omits it, unlike ZoneId above.
        ''' </summary>
        Private queryParamField As QueryParam
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ZoneId() As System.Nullable(Of System.Guid)
            Get
                Return Me.zoneIdField
            End Get
            Set
                Me.zoneIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QueryParam() As QueryParam
            Get
                Return Me.queryParamField
            End Get
            Set
                Me.queryParamField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class Key
        
        ''' <summary>
        ''' Row type held in GetValuesResult.Keys. Guid ids are always written, Person_ID and
        ''' ExpireDate are nillable, and the strings are omitted when Nothing.
        ''' </summary>
        Private fNKey_IDField As System.Guid
        
        ''' <summary>
        ''' String id; the property name sets the element name, so its casing must stay ROM_ID.
        ''' </summary>
        Private rOM_IDField As String
        
        Private descriptionField As String
        
        Private person_IDField As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' Nillable date; test HasValue before reading Value.
        ''' </summary>
        Private expireDateField As System.Nullable(Of Date)
        
        Private realEstate_IDField As System.Guid
        
        Private tagKeyField As String
        
        ''' <summary>
        ''' Raw Short, -32768 through 32767, sent as 0 when unset.
        ''' </summary>
        Private stateField As Short
        
        Private stampField As String
        
        Private infoTextField As String
        
        ''' <summary>
        ''' StampSource and TagKeySource are raw Integers with no named values here; both go out as
        ''' 0 when unset.
        ''' </summary>
        Private stampSourceField As Integer
        
        Private tagKeySourceField As Integer
        
        ''' <summary>
        ''' Free-form string copied as received; nothing here parses or compares it.
        ''' </summary>
        Private versionCodeField As String
        
        '''<remarks/>
        Public Property FNKey_ID() As System.Guid
            Get
                Return Me.fNKey_IDField
            End Get
            Set
                Me.fNKey_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ROM_ID() As String
            Get
                Return Me.rOM_IDField
            End Get
            Set
                Me.rOM_IDField = value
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
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Person_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.person_IDField
            End Get
            Set
                Me.person_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ExpireDate() As System.Nullable(Of Date)
            Get
                Return Me.expireDateField
            End Get
            Set
                Me.expireDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RealEstate_ID() As System.Guid
            Get
                Return Me.realEstate_IDField
            End Get
            Set
                Me.realEstate_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TagKey() As String
            Get
                Return Me.tagKeyField
            End Get
            Set
                Me.tagKeyField = value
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
        Public Property Stamp() As String
            Get
                Return Me.stampField
            End Get
            Set
                Me.stampField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InfoText() As String
            Get
                Return Me.infoTextField
            End Get
            Set
                Me.infoTextField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property StampSource() As Integer
            Get
                Return Me.stampSourceField
            End Get
            Set
                Me.stampSourceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TagKeySource() As Integer
            Get
                Return Me.tagKeySourceField
            End Get
            Set
                Me.tagKeySourceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VersionCode() As String
            Get
                Return Me.versionCodeField
            End Get
            Set
                Me.versionCodeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetValuesResult
        
        ''' <summary>
        ''' Keys follows the same Nothing-versus-empty array rules as the other result wrappers.
        ''' </summary>
        Private keysField() As Key
        
        '''<remarks/>
        Public Property Keys() As Key()
            Get
                Return Me.keysField
            End Get
            Set
                Me.keysField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetValuesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Return values of the finished call. Only slot 0 is read, so on a successful call the
        ''' array needs at least one element whenever Result is read, or an IndexOutOfRangeException
        ''' follows.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can create one. exception, cancelled and userState
        ''' go to AsyncCompletedEventArgs, which exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetValuesResult
            Get
                ' Runs before results is touched: if Error is set it throws a
                ' TargetInvocationException wrapping that error, and if Cancelled is True it
                ' throws InvalidOperationException, so a failed or cancelled call never yields a
                ' result object.
                Me.RaiseExceptionIfNecessary
                ' Option Strict On forces this explicit cast. A Nothing slot yields Nothing, and
                ' an object of another class raises InvalidCastException. Example: with results
                ' holding one GetValuesResult and no error, that same object is returned.
                Return CType(Me.results(0),GetValuesResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetKeyListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as the other completed-event classes: the result object is expected in slot
        ''' 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array reference as passed; the base class keeps the error, the cancellation
        ''' flag and the caller's state object.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetKeyListResult
            Get
                ' Reading Result after a failed call rethrows the stored error wrapped in
                ' TargetInvocationException instead of returning Nothing.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to GetKeyListResult; a different class in that slot raises
                ' InvalidCastException.
                Return CType(Me.results(0),GetKeyListResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetZonesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the call's return values; Result reads only index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetZonesResult
            Get
                ' Cancellation is checked here too: a cancelled call makes Result throw
                ' InvalidOperationException even when results holds an object.
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot passes through as Nothing, so a successful call may still give a
                ' Nothing GetZonesResult.
                Return CType(Me.results(0),GetZonesResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetReturnedKeyStampCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only the first element matters to Result; further slots are kept but never read here.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetReturnedKeyStampResult
            Get
                ' Throws before the cast when Error or Cancelled is set, so callers can wrap only
                ' this property read in a Try block.
                Me.RaiseExceptionIfNecessary
                ' Returns the whole GetReturnedKeyStampResult, whose Stamp may itself be Nothing.
                Return CType(Me.results(0),GetReturnedKeyStampResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLogicalValuesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results array for the logical-values call; slot 0 holds the GetLogicalValuesResult.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetLogicalValuesResult
            Get
                ' Same guard: the stored error or cancellation surfaces as an exception on first
                ' read of Result.
                Me.RaiseExceptionIfNecessary
                ' The cast returns the same object each time Result is read, since nothing here
                ' copies it.
                Return CType(Me.results(0),GetLogicalValuesResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetKeyMoreInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Return values of the call; Result uses slot 0 only.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetKeyMoreInfoResult
            Get
                ' Throws TargetInvocationException wrapping Error, or InvalidOperationException
                ' when Cancelled is True, before any cast.
                Me.RaiseExceptionIfNecessary
                ' An object of a class other than GetKeyMoreInfoResult in slot 0 raises
                ' InvalidCastException.
                Return CType(Me.results(0),GetKeyMoreInfoResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GenerateExternalKeyRomIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the return values; here slot 0 is expected to hold a String rather than a result
        ''' class.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Guard runs first, so an error or cancellation throws instead of returning a
                ' string.
                Me.RaiseExceptionIfNecessary
                ' CType to String works differently from the class casts above: a Nothing slot
                ' gives Nothing, while a non-String value such as a boxed Integer 5 is converted
                ' to "5" instead of being rejected.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace
