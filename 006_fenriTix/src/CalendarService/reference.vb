' Defines the messages for calls to a calendar web service: request classes a caller fills in,
' reply classes that come back, and event-argument classes that carry the outcome of asynchronous
' calls. Each message class only holds public read-write properties over private fields, so
' XmlSerializer can write it to XML and read it back under one shared XML namespace. No property
' validates or copies its value. Several requests nest a QueryParam, and several replies share a
' CalendarDataTitle array next to a separate count. For an asynchronous call, the reply is boxed
' as the first element of an Object array inside a CompletedEventArgs, whose Result property
' rethrows any error or cancellation before unboxing the typed value.
Option Strict On
Option Explicit On


Namespace CalendarService
    
    ''' <summary>
    ''' XmlType places the type in the service's XML namespace. Serializable also allows field-based
    ''' runtime serialization. DebuggerStepThrough makes the debugger step over its accessors, and
    ''' DesignerCategory("code") keeps Visual Studio from opening it in a designer. Every message
    ''' class below carries the same set. XML element names come straight from the class and
    ''' property names. Renaming either, or reordering the properties, which XmlSerializer writes in
    ''' declaration order, changes the XML the service receives.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetValuesParam
        
        ''' <summary>
        ''' Left Nothing, a reference member like this is omitted from the XML entirely rather than
        ''' sent as an empty element.
        ''' </summary>
        Private queryParamField As QueryParam
        
        ''' <summary>
        ''' A Guid array is written as a wrapper element with one child per Guid. A Nothing array is
        ''' omitted, while an empty array produces an empty wrapper, so the receiver can see the two
        ''' differently.
        ''' </summary>
        Private calendarDataTitleIdsField() As System.Guid
        
        ''' <summary>
        ''' A plain Guid, not Nullable, so it is written on every call even if the caller never set
        ''' it. There is no way to send "no value" for this member.
        ''' </summary>
        Private realEstateIdField As System.Guid
        
        Private zoneIdsField() As System.Guid
        
        ''' <summary>
        ''' XmlSerializer only handles public members with both a getter and a setter. Making this
        ''' setter private or removing it would drop the property from the XML without any compile
        ''' error.
        ''' </summary>
        Public Property QueryParam() As QueryParam
            Get
                Return Me.queryParamField
            End Get
            Set
                Me.queryParamField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter keeps the caller's array reference, so changing the array's elements after
        ''' assigning it changes what gets serialized.
        ''' </summary>
        Public Property CalendarDataTitleIds() As System.Guid()
            Get
                Return Me.calendarDataTitleIdsField
            End Get
            Set
                Me.calendarDataTitleIdsField = value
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
        
        ''' <summary>
        ''' Filled independently of CalendarDataTitleIds. Nothing here checks that either array is
        ''' non-empty, free of duplicates or consistent with the other.
        ''' </summary>
        Public Property ZoneIds() As System.Guid()
            Get
                Return Me.zoneIdsField
            End Get
            Set
                Me.zoneIdsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Query settings nested in several request types: two Integers, two Strings and a loosely
    ''' typed Object array. One XML type definition serves every request that nests it, so a change
    ''' here affects all of them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class QueryParam
        
        ''' <summary>
        ''' Integer fields default to 0 and, as value types, are always serialized, so a caller that
        ''' never sets Take or Skip still sends 0 for each.
        ''' </summary>
        Private takeField As Integer
        
        Private skipField As Integer
        
        ''' <summary>
        ''' Where and Sort are passed as raw strings. Nothing here parses, escapes or checks them
        ''' before they are sent.
        ''' </summary>
        Private whereField As String
        
        Private sortField As String
        
        ''' <summary>
        ''' Each Object element is written with an xsi:type attribute naming its runtime type.
        ''' Primitives such as Integer, String and Date work this way. An instance of a class the
        ''' serializer was not told about makes serialization throw InvalidOperationException.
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
        
        ''' <summary>
        ''' Neither Skip nor Take is range-checked here. Negative values are serialized like any
        ''' other Integer.
        ''' </summary>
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
        
        ''' <summary>
        ''' Get and set pass the array itself, so its Object elements must still be of serializable
        ''' types when the call is actually made.
        ''' </summary>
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
    ''' Reply holding a CalendarDataTitle array and an integer count. The count is its own field,
    ''' not derived from the array's length, so the two can differ and one should not stand in for
    ''' the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetCalendarDataTitlesBySecurityRolesResult
        
        ''' <summary>
        ''' Comes back Nothing when the reply contains no such element, so check for Nothing before
        ''' looping over it.
        ''' </summary>
        Private calendarDataTitlesField() As CalendarDataTitle
        
        Private outsideUserZoneCalendarDataTitleCountField As Integer
        
        Public Property CalendarDataTitles() As CalendarDataTitle()
            Get
                Return Me.calendarDataTitlesField
            End Get
            Set
                Me.calendarDataTitlesField = value
            End Set
        End Property
        
        Public Property OutsideUserZoneCalendarDataTitleCount() As Integer
            Get
                Return Me.outsideUserZoneCalendarDataTitleCountField
            End Get
            Set
                Me.outsideUserZoneCalendarDataTitleCountField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request pairing a QueryParam with SecurityRoleIds and one RealEstateId. It shares two
    ''' property names with GetValuesParam, but the two are distinct XML types and cannot be used in
    ''' place of each other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetCalendarDataTitlesBySecurityRolesParam
        
        Private queryParamField As QueryParam
        
        ''' <summary>
        ''' An empty array and a Nothing array serialize differently, so choose deliberately which
        ''' one represents "no roles".
        ''' </summary>
        Private securityRoleIdsField() As System.Guid
        
        Private realEstateIdField As System.Guid
        
        Public Property QueryParam() As QueryParam
            Get
                Return Me.queryParamField
            End Get
            Set
                Me.queryParamField = value
            End Set
        End Property
        
        Public Property SecurityRoleIds() As System.Guid()
            Get
                Return Me.securityRoleIdsField
            End Get
            Set
                Me.securityRoleIdsField = value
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
    ''' One validation message: its text, the member names it concerns and an ErrorType of type
    ''' MyValidationResultErrorType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class MyValidationResultItem
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' The reply may leave this Nothing, so check it before indexing or iterating.
        ''' </summary>
        Private memberNamesField() As String
        
        Private errorTypeField As MyValidationResultErrorType
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property MemberNames() As String()
            Get
                Return Me.memberNamesField
            End Get
            Set
                Me.memberNamesField = value
            End Set
        End Property
        
        Public Property ErrorType() As MyValidationResultErrorType
            Get
                Return Me.errorTypeField
            End Get
            Set
                Me.errorTypeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps the list of validation messages. A reply with no errors can arrive with Errors as
    ''' Nothing rather than an empty array, so test for both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class MyValidationResult
        
        Private errorsField() As MyValidationResultItem
        
        Public Property Errors() As MyValidationResultItem()
            Get
                Return Me.errorsField
            End Get
            Set
                Me.errorsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to a can-delete check. It has no Boolean field; a caller has only the nested Errors
    ''' array to inspect.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CanDeleteResult
        
        Private resultField As MyValidationResult
        
        Public Property Result() As MyValidationResult
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries only the ids to check. The matching CanDeleteResult holds one combined validation
    ''' result, not one entry per id.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CanDeleteParam
        
        Private calendarDataTitleIdsField() As System.Guid
        
        Public Property CalendarDataTitleIds() As System.Guid()
            Get
                Return Me.calendarDataTitleIdsField
            End Get
            Set
                Me.calendarDataTitleIdsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The delete, insert and set requests for security roles share one shape, an array of
    ''' CalendarDataSecurityRoleLink. They differ only in XML type name, so the operation that
    ''' receives the array decides what it means.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class DeleteSecurityRoleIdsParam
        
        Private calendarDataSecurityRoleLinksField() As CalendarDataSecurityRoleLink
        
        Public Property CalendarDataSecurityRoleLinks() As CalendarDataSecurityRoleLink()
            Get
                Return Me.calendarDataSecurityRoleLinksField
            End Get
            Set
                Me.calendarDataSecurityRoleLinksField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs a calendar data id with an optional security role id. CalendarData_ID is a plain Guid
    ''' and always written, while SecurityRole_ID is Nullable and can be sent as an explicit nil.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CalendarDataSecurityRoleLink
        
        Private calendarData_IDField As System.Guid
        
        Private securityRole_IDField As System.Nullable(Of System.Guid)
        
        Public Property CalendarData_ID() As System.Guid
            Get
                Return Me.calendarData_IDField
            End Get
            Set
                Me.calendarData_IDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable:=True writes a Nothing value as an element marked xsi:nil="true" instead of
        ''' omitting it. Removing the attribute would change how an unset role is sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property SecurityRole_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.securityRole_IDField
            End Get
            Set
                Me.securityRole_IDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same array shape as the delete request. Duplicate links in the array are not filtered here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class InsertSecurityRoleIdsParam
        
        Private calendarDataSecurityRoleLinksField() As CalendarDataSecurityRoleLink
        
        Public Property CalendarDataSecurityRoleLinks() As CalendarDataSecurityRoleLink()
            Get
                Return Me.calendarDataSecurityRoleLinksField
            End Get
            Set
                Me.calendarDataSecurityRoleLinksField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape again. Nothing here merges, sorts or validates the links before they are sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SetSecurityRoleIdsParam
        
        Private calendarDataSecurityRoleLinksField() As CalendarDataSecurityRoleLink
        
        Public Property CalendarDataSecurityRoleLinks() As CalendarDataSecurityRoleLink()
            Get
                Return Me.calendarDataSecurityRoleLinksField
            End Get
            Set
                Me.calendarDataSecurityRoleLinksField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply carrying calendar entries and their security-role links as two separate arrays.
    ''' Nothing pairs them by position; each link names its CalendarData_ID, so join the two arrays
    ''' on that id.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetCalendarDatasByCalendarDataTitleResult
        
        Private calendarDatasField() As CalendarData
        
        Private calendarDataSecurityRoleLinksField() As CalendarDataSecurityRoleLink
        
        Public Property CalendarDatas() As CalendarData()
            Get
                Return Me.calendarDatasField
            End Get
            Set
                Me.calendarDatasField = value
            End Set
        End Property
        
        Public Property CalendarDataSecurityRoleLinks() As CalendarDataSecurityRoleLink()
            Get
                Return Me.calendarDataSecurityRoleLinksField
            End Get
            Set
                Me.calendarDataSecurityRoleLinksField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One calendar entry: an id, a subject, optional start and end times, a group of Re_-prefixed
    ''' fields, a removal flag, an integer Type and a CalendarDataTitle_ID. Every Nullable member
    ''' carries IsNullable:=True, so an unset one travels as an explicit nil. The Boolean, Integer
    ''' and non-Nullable Guid members are always written with whatever value they hold.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CalendarData
        
        Private calendarData_IDField As System.Guid
        
        ''' <summary>
        ''' A String without IsNullable, so a Nothing subject is omitted from the XML rather than
        ''' sent as nil, unlike the Nullable members.
        ''' </summary>
        Private subjectField As String
        
        ''' <summary>
        ''' Start and end are independent Nullable Dates. Nothing here checks that the end follows
        ''' the start, or that either is set.
        ''' </summary>
        Private startDateTimeField As System.Nullable(Of Date)
        
        Private endDateTimeField As System.Nullable(Of Date)
        
        Private recurrenceIdField As System.Nullable(Of System.Guid)
        
        Private originalStartDateTimeField As System.Nullable(Of Date)
        
        Private re_IDField As System.Nullable(Of System.Guid)
        
        Private re_OccurrenceStartTimeField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' A Nullable Long. Read as TimeSpan ticks of 100 nanoseconds each, 36,000,000,000 ticks
        ''' make one hour.
        ''' </summary>
        Private re_OccurrenceDurationTicksField As System.Nullable(Of Long)
        
        Private re_RangeStartDateField As System.Nullable(Of Date)
        
        Private re_RangeEndDateField As System.Nullable(Of Date)
        
        Private re_RangeLimitField As System.Nullable(Of Integer)
        
        Private re_PatternFrequencyField As System.Nullable(Of Integer)
        
        Private re_PatternDaysOfWeekField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Boolean fields default to False and are always written, so a new CalendarData sends
        ''' A_IsRemoved as False unless it is set.
        ''' </summary>
        Private a_IsRemovedField As Boolean
        
        ''' <summary>
        ''' A bare Integer with no enumeration attached, so its value is not checked against any
        ''' allowed set before sending.
        ''' </summary>
        Private typeField As Integer
        
        Private calendarDataTitle_IDField As System.Guid
        
        Public Property CalendarData_ID() As System.Guid
            Get
                Return Me.calendarData_IDField
            End Get
            Set
                Me.calendarData_IDField = value
            End Set
        End Property
        
        Public Property Subject() As String
            Get
                Return Me.subjectField
            End Get
            Set
                Me.subjectField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer writes a Date as xs:dateTime text. The value's DateTime Kind decides
        ''' whether a Z or a local offset is appended, so Utc, Local and Unspecified values with the
        ''' same clock time produce different text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property StartDateTime() As System.Nullable(Of Date)
            Get
                Return Me.startDateTimeField
            End Get
            Set
                Me.startDateTimeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property EndDateTime() As System.Nullable(Of Date)
            Get
                Return Me.endDateTimeField
            End Get
            Set
                Me.endDateTimeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property RecurrenceId() As System.Nullable(Of System.Guid)
            Get
                Return Me.recurrenceIdField
            End Get
            Set
                Me.recurrenceIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OriginalStartDateTime() As System.Nullable(Of Date)
            Get
                Return Me.originalStartDateTimeField
            End Get
            Set
                Me.originalStartDateTimeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Re_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.re_IDField
            End Get
            Set
                Me.re_IDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Re_OccurrenceStartTime() As System.Nullable(Of Date)
            Get
                Return Me.re_OccurrenceStartTimeField
            End Get
            Set
                Me.re_OccurrenceStartTimeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Re_OccurrenceDurationTicks() As System.Nullable(Of Long)
            Get
                Return Me.re_OccurrenceDurationTicksField
            End Get
            Set
                Me.re_OccurrenceDurationTicksField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Re_RangeStartDate() As System.Nullable(Of Date)
            Get
                Return Me.re_RangeStartDateField
            End Get
            Set
                Me.re_RangeStartDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Re_RangeEndDate() As System.Nullable(Of Date)
            Get
                Return Me.re_RangeEndDateField
            End Get
            Set
                Me.re_RangeEndDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Re_RangeLimit, Re_PatternFrequency and Re_PatternDaysOfWeek are raw Nullable Integers.
        ''' Any encoding they follow is neither applied nor checked in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Re_RangeLimit() As System.Nullable(Of Integer)
            Get
                Return Me.re_RangeLimitField
            End Get
            Set
                Me.re_RangeLimitField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Re_PatternFrequency() As System.Nullable(Of Integer)
            Get
                Return Me.re_PatternFrequencyField
            End Get
            Set
                Me.re_PatternFrequencyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Re_PatternDaysOfWeek() As System.Nullable(Of Integer)
            Get
                Return Me.re_PatternDaysOfWeekField
            End Get
            Set
                Me.re_PatternDaysOfWeekField = value
            End Set
        End Property
        
        Public Property A_IsRemoved() As Boolean
            Get
                Return Me.a_IsRemovedField
            End Get
            Set
                Me.a_IsRemovedField = value
            End Set
        End Property
        
        Public Property Type() As Integer
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A non-Nullable Guid, so every entry sent carries some value here, whether or not the
        ''' caller assigned one.
        ''' </summary>
        Public Property CalendarDataTitle_ID() As System.Guid
            Get
                Return Me.calendarDataTitle_IDField
            End Get
            Set
                Me.calendarDataTitle_IDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request with two Guid arrays and no QueryParam, so this call carries no Where, Sort, Skip or
    ''' Take settings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetCalendarDatasByCalendarDataTitleParam
        
        Private calendarDataTitleIdsField() As System.Guid
        
        Private securityRoleIdsField() As System.Guid
        
        Public Property CalendarDataTitleIds() As System.Guid()
            Get
                Return Me.calendarDataTitleIdsField
            End Get
            Set
                Me.calendarDataTitleIdsField = value
            End Set
        End Property
        
        Public Property SecurityRoleIds() As System.Guid()
            Get
                Return Me.securityRoleIdsField
            End Get
            Set
                Me.securityRoleIdsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Sends two Guid arrays side by side. The class records no pairing between entries of the two
    ''' arrays.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SetNetworkModuleDeviceRelaysParam
        
        Private calendarDataTitleIdsField() As System.Guid
        
        Private netWorkModuleIRelayIdsField() As System.Guid
        
        Public Property CalendarDataTitleIds() As System.Guid()
            Get
                Return Me.calendarDataTitleIdsField
            End Get
            Set
                Me.calendarDataTitleIdsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The XML element uses this exact spelling and capitalisation, so changing the property
        ''' name changes the message the service receives.
        ''' </summary>
        Public Property NetWorkModuleIRelayIds() As System.Guid()
            Get
                Return Me.netWorkModuleIRelayIdsField
            End Get
            Set
                Me.netWorkModuleIRelayIdsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Batches deletes, updates and inserts of CalendarData in one request. The class imposes no
    ''' order among the three arrays and does not check that an id appears in only one of them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SaveCalendarDatasParam
        
        ''' <summary>
        ''' Deletes are sent by id only, while updates and inserts carry whole CalendarData objects.
        ''' </summary>
        Private deleteIdsField() As System.Guid
        
        Private updateCalendarDatasField() As CalendarData
        
        Private insertCalendarDatasField() As CalendarData
        
        Public Property DeleteIds() As System.Guid()
            Get
                Return Me.deleteIdsField
            End Get
            Set
                Me.deleteIdsField = value
            End Set
        End Property
        
        Public Property UpdateCalendarDatas() As CalendarData()
            Get
                Return Me.updateCalendarDatasField
            End Get
            Set
                Me.updateCalendarDatasField = value
            End Set
        End Property
        
        Public Property InsertCalendarDatas() As CalendarData()
            Get
                Return Me.insertCalendarDatasField
            End Get
            Set
                Me.insertCalendarDatasField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The same delete, update and insert batch shape as SaveCalendarDatasParam, but for
    ''' CalendarDataTitle objects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SaveCalendarDataTitlesParam
        
        Private deleteIdsField() As System.Guid
        
        Private updateCalendarDataTitlesField() As CalendarDataTitle
        
        Private insertCalendarDataTitlesField() As CalendarDataTitle
        
        Public Property DeleteIds() As System.Guid()
            Get
                Return Me.deleteIdsField
            End Get
            Set
                Me.deleteIdsField = value
            End Set
        End Property
        
        Public Property UpdateCalendarDataTitles() As CalendarDataTitle()
            Get
                Return Me.updateCalendarDataTitlesField
            End Get
            Set
                Me.updateCalendarDataTitlesField = value
            End Set
        End Property
        
        Public Property InsertCalendarDataTitles() As CalendarDataTitle()
            Get
                Return Me.insertCalendarDataTitlesField
            End Get
            Set
                Me.insertCalendarDataTitlesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A link record with its own id, a required CalendarDataTitle_ID and an optional
    ''' NetworkModuleDeviceRelay_ID that is sent as an explicit nil when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CalendarDataTitleNMDRelayLink
        
        Private calendarDataTitleNMDRelayLink_IDField As System.Guid
        
        Private calendarDataTitle_IDField As System.Guid
        
        Private networkModuleDeviceRelay_IDField As System.Nullable(Of System.Guid)
        
        Public Property CalendarDataTitleNMDRelayLink_ID() As System.Guid
            Get
                Return Me.calendarDataTitleNMDRelayLink_IDField
            End Get
            Set
                Me.calendarDataTitleNMDRelayLink_IDField = value
            End Set
        End Property
        
        Public Property CalendarDataTitle_ID() As System.Guid
            Get
                Return Me.calendarDataTitle_IDField
            End Get
            Set
                Me.calendarDataTitle_IDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property NetworkModuleDeviceRelay_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.networkModuleDeviceRelay_IDField
            End Get
            Set
                Me.networkModuleDeviceRelay_IDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Repeats the two members of GetValuesResult and adds an array of title-to-relay links. It
    ''' does not inherit from GetValuesResult, so code written for one type cannot take the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetValuesAndLinksByNetworkModuleDeviceRelaysResult
        
        Private calendarDataTitlesField() As CalendarDataTitle
        
        Private outsideUserZoneCalendarDataTitleCountField As Integer
        
        Private calendarDataTitleNMDRelayLinksField() As CalendarDataTitleNMDRelayLink
        
        Public Property CalendarDataTitles() As CalendarDataTitle()
            Get
                Return Me.calendarDataTitlesField
            End Get
            Set
                Me.calendarDataTitlesField = value
            End Set
        End Property
        
        Public Property OutsideUserZoneCalendarDataTitleCount() As Integer
            Get
                Return Me.outsideUserZoneCalendarDataTitleCountField
            End Get
            Set
                Me.outsideUserZoneCalendarDataTitleCountField = value
            End Set
        End Property
        
        Public Property CalendarDataTitleNMDRelayLinks() As CalendarDataTitleNMDRelayLink()
            Get
                Return Me.calendarDataTitleNMDRelayLinksField
            End Get
            Set
                Me.calendarDataTitleNMDRelayLinksField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request with a QueryParam and RelayIds only. Unlike GetValuesParam, it has no RealEstateId
    ''' or ZoneIds filter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetValuesAndLinksByNetworkModuleDeviceRelaysParam
        
        Private queryParamField As QueryParam
        
        Private relayIdsField() As System.Guid
        
        Public Property QueryParam() As QueryParam
            Get
                Return Me.queryParamField
            End Get
            Set
                Me.queryParamField = value
            End Set
        End Property
        
        Public Property RelayIds() As System.Guid()
            Get
                Return Me.relayIdsField
            End Get
            Set
                Me.relayIdsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to GetValues: the matching titles plus an integer count kept separately from the array
    ''' length.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetValuesResult
        
        Private calendarDataTitlesField() As CalendarDataTitle
        
        Private outsideUserZoneCalendarDataTitleCountField As Integer
        
        Public Property CalendarDataTitles() As CalendarDataTitle()
            Get
                Return Me.calendarDataTitlesField
            End Get
            Set
                Me.calendarDataTitlesField = value
            End Set
        End Property
        
        Public Property OutsideUserZoneCalendarDataTitleCount() As Integer
            Get
                Return Me.outsideUserZoneCalendarDataTitleCountField
            End Get
            Set
                Me.outsideUserZoneCalendarDataTitleCountField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of an asynchronous GetValues call, built on AsyncCompletedEventArgs, which already
    ''' holds Error, Cancelled and UserState. Unlike the message classes, it carries no XmlType or
    ''' Serializable attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetValuesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw reply values. Only element 0 is ever read, as the typed result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can create these arguments. The array is stored as
        ''' given, not copied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GetValuesResult
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when
                ' the call failed, or an InvalidOperationException when it was cancelled. Check
                ' Error and Cancelled first if a throw here is unwanted.
                Me.RaiseExceptionIfNecessary
                ' Option Strict On forbids implicit narrowing from Object, hence the CType. It
                ' throws InvalidCastException if element 0 holds another type, passes a Nothing
                ' reply through as Nothing, and fails if results is Nothing or empty.
                Return CType(Me.results(0),GetValuesResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same pattern as GetValuesCompletedEventArgs, typed for the reply that also carries relay
    ''' links.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetValuesAndLinksByNetworkModuleDeviceRelaysCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GetValuesAndLinksByNetworkModuleDeviceRelaysResult
            Get
                ' Reading Result after a failed or cancelled call throws here rather than
                ' returning Nothing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GetValuesAndLinksByNetworkModuleDeviceRelaysResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the calendar-data fetch. The same Error and Cancelled checks apply
    ''' before reading Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCalendarDatasByCalendarDataTitleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GetCalendarDatasByCalendarDataTitleResult
            Get
                Me.RaiseExceptionIfNecessary
                ' The unboxed object holds both the calendar entries and their role links from a
                ' single reply.
                Return CType(Me.results(0),GetCalendarDatasByCalendarDataTitleResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of an asynchronous can-delete check, following the same boxed-result pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanDeleteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CanDeleteResult
            Get
                Me.RaiseExceptionIfNecessary
                ' After unboxing, the nested Result and its Errors array can still be Nothing and
                ' need checking before use.
                Return CType(Me.results(0),CanDeleteResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the title lookup by security roles. Result is read-only, so the
    ''' unboxed reply cannot be replaced through these arguments.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCalendarDataTitlesBySecurityRolesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GetCalendarDataTitlesBySecurityRolesResult
            Get
                Me.RaiseExceptionIfNecessary
                ' Like the other Result getters, it returns the same stored object on every read,
                ' so changes a caller makes to it are seen by every later reader.
                Return CType(Me.results(0),GetCalendarDataTitlesBySecurityRolesResult)
            End Get
        End Property
    End Class
    
End Namespace
