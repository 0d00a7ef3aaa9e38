' Holds one calendar data title as a plain record: a Guid identity, a name and a description, Guid
' links to a zone and to a real estate, and a CalendarDataTitleType. Each property reads and
' writes only its own backing field, with no checks. The XmlType attribute places the type in the
' tempuri.org namespace when XmlSerializer reads or writes it. ToString returns the name, so the
' object shows as its name wherever items are displayed through ToString.
Namespace CalendarService
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class CalendarDataTitle

        ''' <summary>
        ''' Guid is a value type, so these identifiers can never be Nothing; one that is never set
        ''' keeps the default Guid value.
        ''' </summary>
        Private calendarDataTitle_IDField As System.Guid

        Private nameField As String

        Private descriptionField As String

        Private zoneIdField As System.Guid

        Private realEstate_IDField As System.Guid

        ''' <summary>
        ''' Being an enum, an unset Type holds the enum's zero value rather than Nothing.
        ''' </summary>
        Private typeField As CalendarDataTitleType

        ''' <summary>
        ''' Returns Nothing when Name was never set, because no fallback text is supplied.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Me.Name
        End Function

        ''' <remarks/>
        Public Property CalendarDataTitle_ID() As System.Guid
            Get
                Return Me.calendarDataTitle_IDField
            End Get
            Set(ByVal value As System.Guid)
                Me.calendarDataTitle_IDField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set(ByVal value As String)
                Me.descriptionField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property ZoneId() As System.Guid
            Get
                Return Me.zoneIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.zoneIdField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property RealEstate_ID() As System.Guid
            Get
                Return Me.realEstate_IDField
            End Get
            Set(ByVal value As System.Guid)
                Me.realEstate_IDField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property Type() As CalendarDataTitleType
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As CalendarDataTitleType)
                Me.typeField = value
            End Set
        End Property
    End Class
End Namespace
