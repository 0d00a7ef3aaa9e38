Namespace talveVio
'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsFLock"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsFLock
    Inherits Global.System.Data.DataSet
    
    Private tableFLock As FLockDataTable
    
    Private tableFLockSelection As FLockSelectionDataTable
    
    Private tableFLockBasic As FLockBasicDataTable
    
    Private tableFLockDataList As FLockDataListDataTable

    Private tableFLockLocationCode As FLockLocationCodeDataTable

    Private tableFLockLocationAndAccesses As FLockLocationAndAccessesDataTable

    Private tableFLockIDAndLocationCode As FLockIDAndLocationCodeDataTable

    Private tableFLockLocationAndKeys As FLockLocationAndKeysDataTable

    Private tableFLockLocationAndPersons As FLockLocationAndPersonsDataTable

    Private tableFLockProperties As FLockPropertiesDataTable

    Private tableFLockIPAddress As FLockIPAddressDataTable

    Private tableFLockBasicWithAccessMode As FLockBasicWithAccessModeDataTable

    Private tableFLockKeyMap As FLockKeyMapDataTable

    Private tableFLockRelay As FLockRelayDataTable

    Private tableFLockFProgKey As FLockFProgKeyDataTable

    Private tableFlockSecurityAccessRelay As FlockSecurityAccessRelayDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("FLock")) Is Nothing) Then
                MyBase.Tables.Add(New FLockDataTable(ds.Tables("FLock")))
            End If
            If (Not (ds.Tables("FLockSelection")) Is Nothing) Then
                MyBase.Tables.Add(New FLockSelectionDataTable(ds.Tables("FLockSelection")))
            End If
            If (Not (ds.Tables("FLockBasic")) Is Nothing) Then
                MyBase.Tables.Add(New FLockBasicDataTable(ds.Tables("FLockBasic")))
            End If
            If (Not (ds.Tables("FLockDataList")) Is Nothing) Then
                MyBase.Tables.Add(New FLockDataListDataTable(ds.Tables("FLockDataList")))
            End If
            If (Not (ds.Tables("FLockLocationCode")) Is Nothing) Then
                MyBase.Tables.Add(New FLockLocationCodeDataTable(ds.Tables("FLockLocationCode")))
            End If
            If (Not (ds.Tables("FLockLocationAndAccesses")) Is Nothing) Then
                MyBase.Tables.Add(New FLockLocationAndAccessesDataTable(ds.Tables("FLockLocationAndAccesses")))
            End If
            If (Not (ds.Tables("FLockIDAndLocationCode")) Is Nothing) Then
                MyBase.Tables.Add(New FLockIDAndLocationCodeDataTable(ds.Tables("FLockIDAndLocationCode")))
            End If
            If (Not (ds.Tables("FLockLocationAndKeys")) Is Nothing) Then
                MyBase.Tables.Add(New FLockLocationAndKeysDataTable(ds.Tables("FLockLocationAndKeys")))
            End If
            If (Not (ds.Tables("FLockLocationAndPersons")) Is Nothing) Then
                MyBase.Tables.Add(New FLockLocationAndPersonsDataTable(ds.Tables("FLockLocationAndPersons")))
            End If
            If (Not (ds.Tables("FLockProperties")) Is Nothing) Then
                MyBase.Tables.Add(New FLockPropertiesDataTable(ds.Tables("FLockProperties")))
            End If
            If (Not (ds.Tables("FLockIPAddress")) Is Nothing) Then
                MyBase.Tables.Add(New FLockIPAddressDataTable(ds.Tables("FLockIPAddress")))
            End If
            If (Not (ds.Tables("FLockBasicWithAccessMode")) Is Nothing) Then
                MyBase.Tables.Add(New FLockBasicWithAccessModeDataTable(ds.Tables("FLockBasicWithAccessMode")))
            End If
            If (Not (ds.Tables("FLockKeyMap")) Is Nothing) Then
                MyBase.Tables.Add(New FLockKeyMapDataTable(ds.Tables("FLockKeyMap")))
            End If
            If (Not (ds.Tables("FLockRelay")) Is Nothing) Then
                MyBase.Tables.Add(New FLockRelayDataTable(ds.Tables("FLockRelay")))
            End If
            If (Not (ds.Tables("FLockFProgKey")) Is Nothing) Then
                MyBase.Tables.Add(New FLockFProgKeyDataTable(ds.Tables("FLockFProgKey")))
            End If
            If (Not (ds.Tables("FlockSecurityAccessRelay")) Is Nothing) Then
                MyBase.Tables.Add(New FlockSecurityAccessRelayDataTable(ds.Tables("FlockSecurityAccessRelay")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FLock() As FLockDataTable
        Get
            Return Me.tableFLock
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FLockSelection() As FLockSelectionDataTable
        Get
            Return Me.tableFLockSelection
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FLockBasic() As FLockBasicDataTable
        Get
            Return Me.tableFLockBasic
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FLockDataList() As FLockDataListDataTable
        Get
            Return Me.tableFLockDataList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FLockLocationCode() As FLockLocationCodeDataTable
        Get
            Return Me.tableFLockLocationCode
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FLockLocationAndAccesses() As FLockLocationAndAccessesDataTable
        Get
            Return Me.tableFLockLocationAndAccesses
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FLockIDAndLocationCode() As FLockIDAndLocationCodeDataTable
        Get
            Return Me.tableFLockIDAndLocationCode
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FLockLocationAndKeys() As FLockLocationAndKeysDataTable
        Get
            Return Me.tableFLockLocationAndKeys
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FLockLocationAndPersons() As FLockLocationAndPersonsDataTable
        Get
            Return Me.tableFLockLocationAndPersons
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),
     Global.System.ComponentModel.Browsable(False),
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
    Public ReadOnly Property FLockProperties() As FLockPropertiesDataTable
        Get
            Return Me.tableFLockProperties
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FLockIPAddress() As FLockIPAddressDataTable
        Get
            Return Me.tableFLockIPAddress
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FLockBasicWithAccessMode() As FLockBasicWithAccessModeDataTable
        Get
            Return Me.tableFLockBasicWithAccessMode
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FLockKeyMap() As FLockKeyMapDataTable
        Get
            Return Me.tableFLockKeyMap
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FLockRelay() As FLockRelayDataTable
        Get
            Return Me.tableFLockRelay
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),
     Global.System.ComponentModel.Browsable(false),
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
    Public ReadOnly Property FLockFProgKey() As FLockFProgKeyDataTable
        Get
            Return Me.tableFLockFProgKey
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FlockSecurityAccessRelay() As FlockSecurityAccessRelayDataTable
        Get
            Return Me.tableFlockSecurityAccessRelay
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsFLock = CType(MyBase.Clone,dsFLock)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("FLock")) Is Nothing) Then
                MyBase.Tables.Add(New FLockDataTable(ds.Tables("FLock")))
            End If
            If (Not (ds.Tables("FLockSelection")) Is Nothing) Then
                MyBase.Tables.Add(New FLockSelectionDataTable(ds.Tables("FLockSelection")))
            End If
            If (Not (ds.Tables("FLockBasic")) Is Nothing) Then
                MyBase.Tables.Add(New FLockBasicDataTable(ds.Tables("FLockBasic")))
            End If
            If (Not (ds.Tables("FLockDataList")) Is Nothing) Then
                MyBase.Tables.Add(New FLockDataListDataTable(ds.Tables("FLockDataList")))
            End If
            If (Not (ds.Tables("FLockLocationCode")) Is Nothing) Then
                MyBase.Tables.Add(New FLockLocationCodeDataTable(ds.Tables("FLockLocationCode")))
            End If
            If (Not (ds.Tables("FLockLocationAndAccesses")) Is Nothing) Then
                MyBase.Tables.Add(New FLockLocationAndAccessesDataTable(ds.Tables("FLockLocationAndAccesses")))
            End If
            If (Not (ds.Tables("FLockIDAndLocationCode")) Is Nothing) Then
                MyBase.Tables.Add(New FLockIDAndLocationCodeDataTable(ds.Tables("FLockIDAndLocationCode")))
            End If
            If (Not (ds.Tables("FLockLocationAndKeys")) Is Nothing) Then
                MyBase.Tables.Add(New FLockLocationAndKeysDataTable(ds.Tables("FLockLocationAndKeys")))
            End If
            If (Not (ds.Tables("FLockLocationAndPersons")) Is Nothing) Then
                MyBase.Tables.Add(New FLockLocationAndPersonsDataTable(ds.Tables("FLockLocationAndPersons")))
            End If
            If (Not (ds.Tables("FLockProperties")) Is Nothing) Then
                MyBase.Tables.Add(New FLockPropertiesDataTable(ds.Tables("FLockProperties")))
            End If
            If (Not (ds.Tables("FLockIPAddress")) Is Nothing) Then
                MyBase.Tables.Add(New FLockIPAddressDataTable(ds.Tables("FLockIPAddress")))
            End If
            If (Not (ds.Tables("FLockBasicWithAccessMode")) Is Nothing) Then
                MyBase.Tables.Add(New FLockBasicWithAccessModeDataTable(ds.Tables("FLockBasicWithAccessMode")))
            End If
            If (Not (ds.Tables("FLockKeyMap")) Is Nothing) Then
                MyBase.Tables.Add(New FLockKeyMapDataTable(ds.Tables("FLockKeyMap")))
            End If
            If (Not (ds.Tables("FLockRelay")) Is Nothing) Then
                MyBase.Tables.Add(New FLockRelayDataTable(ds.Tables("FLockRelay")))
            End If
            If (Not (ds.Tables("FLockFProgKey")) Is Nothing) Then
                MyBase.Tables.Add(New FLockFProgKeyDataTable(ds.Tables("FLockFProgKey")))
            End If
            If (Not (ds.Tables("FlockSecurityAccessRelay")) Is Nothing) Then
                MyBase.Tables.Add(New FlockSecurityAccessRelayDataTable(ds.Tables("FlockSecurityAccessRelay")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableFLock = CType(MyBase.Tables("FLock"),FLockDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFLock) Is Nothing) Then
                Me.tableFLock.InitVars
            End If
        End If
        Me.tableFLockSelection = CType(MyBase.Tables("FLockSelection"),FLockSelectionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFLockSelection) Is Nothing) Then
                Me.tableFLockSelection.InitVars
            End If
        End If
        Me.tableFLockBasic = CType(MyBase.Tables("FLockBasic"),FLockBasicDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFLockBasic) Is Nothing) Then
                Me.tableFLockBasic.InitVars
            End If
        End If
        Me.tableFLockDataList = CType(MyBase.Tables("FLockDataList"),FLockDataListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFLockDataList) Is Nothing) Then
                Me.tableFLockDataList.InitVars
            End If
        End If
        Me.tableFLockLocationCode = CType(MyBase.Tables("FLockLocationCode"), FLockLocationCodeDataTable)
        If (initTable = True) Then
            If (Not (Me.tableFLockLocationCode) Is Nothing) Then
                Me.tableFLockLocationCode.InitVars()
            End If
        End If

        Me.tableFLockLocationAndAccesses = CType(MyBase.Tables("FLockLocationAndAccesses"), FLockLocationAndAccessesDataTable)
        If (initTable = True) Then
            If (Not (Me.tableFLockLocationAndAccesses) Is Nothing) Then
                Me.tableFLockLocationAndAccesses.InitVars()
            End If
        End If

        Me.tableFLockIDAndLocationCode = CType(MyBase.Tables("FLockIDAndLocationCode"), FLockIDAndLocationCodeDataTable)
        If (initTable = True) Then
            If (Not (Me.tableFLockIDAndLocationCode) Is Nothing) Then
                Me.tableFLockIDAndLocationCode.InitVars()
            End If
        End If

        Me.tableFLockLocationAndKeys = CType(MyBase.Tables("FLockLocationAndKeys"), FLockLocationAndKeysDataTable)
        If (initTable = True) Then
            If (Not (Me.tableFLockLocationAndKeys) Is Nothing) Then
                Me.tableFLockLocationAndKeys.InitVars()
            End If
        End If

        Me.tableFLockLocationAndPersons = CType(MyBase.Tables("FLockLocationAndPersons"), FLockLocationAndPersonsDataTable)
        If (initTable = True) Then
            If (Not (Me.tableFLockLocationAndPersons) Is Nothing) Then
                Me.tableFLockLocationAndPersons.InitVars()
            End If
        End If

        Me.tableFLockProperties = CType(MyBase.Tables("FLockProperties"), FLockPropertiesDataTable)
        If (initTable = True) Then
            If (Not (Me.tableFLockProperties) Is Nothing) Then
                Me.tableFLockProperties.InitVars()
            End If
        End If

        Me.tableFLockIPAddress = CType(MyBase.Tables("FLockIPAddress"), FLockIPAddressDataTable)
        If (initTable = True) Then
            If (Not (Me.tableFLockIPAddress) Is Nothing) Then
                Me.tableFLockIPAddress.InitVars()
            End If
        End If

        Me.tableFLockBasicWithAccessMode = CType(MyBase.Tables("FLockBasicWithAccessMode"), FLockBasicWithAccessModeDataTable)
        If (initTable = True) Then
            If (Not (Me.tableFLockBasicWithAccessMode) Is Nothing) Then
                Me.tableFLockBasicWithAccessMode.InitVars()
            End If
        End If

        Me.tableFLockKeyMap = CType(MyBase.Tables("FLockKeyMap"), FLockKeyMapDataTable)
        If (initTable = True) Then
            If (Not (Me.tableFLockKeyMap) Is Nothing) Then
                Me.tableFLockKeyMap.InitVars()
            End If
        End If
        Me.tableFLockRelay = CType(MyBase.Tables("FLockRelay"), FLockRelayDataTable)
        If (initTable = True) Then
            If (Not (Me.tableFLockRelay) Is Nothing) Then
                Me.tableFLockRelay.InitVars()
            End If
        End If
        Me.tableFLockFProgKey = CType(MyBase.Tables("FLockFProgKey"), FLockFProgKeyDataTable)
        If (initTable = True) Then
            If (Not (Me.tableFLockFProgKey) Is Nothing) Then
                Me.tableFLockFProgKey.InitVars()
            End If
        End If
        Me.tableFlockSecurityAccessRelay = CType(MyBase.Tables("FlockSecurityAccessRelay"), FlockSecurityAccessRelayDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFlockSecurityAccessRelay) Is Nothing) Then
                Me.tableFlockSecurityAccessRelay.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsFLock"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsFLock.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableFLock = New FLockDataTable()
        MyBase.Tables.Add(Me.tableFLock)
        Me.tableFLockSelection = New FLockSelectionDataTable()
        MyBase.Tables.Add(Me.tableFLockSelection)
        Me.tableFLockBasic = New FLockBasicDataTable()
        MyBase.Tables.Add(Me.tableFLockBasic)
        Me.tableFLockDataList = New FLockDataListDataTable()
        MyBase.Tables.Add(Me.tableFLockDataList)
        Me.tableFLockLocationCode = New FLockLocationCodeDataTable()
        MyBase.Tables.Add(Me.tableFLockLocationCode)
        Me.tableFLockLocationAndAccesses = New FLockLocationAndAccessesDataTable()
        MyBase.Tables.Add(Me.tableFLockLocationAndAccesses)
        Me.tableFLockIDAndLocationCode = New FLockIDAndLocationCodeDataTable()
        MyBase.Tables.Add(Me.tableFLockIDAndLocationCode)
        Me.tableFLockLocationAndKeys = New FLockLocationAndKeysDataTable()
        MyBase.Tables.Add(Me.tableFLockLocationAndKeys)
        Me.tableFLockLocationAndPersons = New FLockLocationAndPersonsDataTable()
        MyBase.Tables.Add(Me.tableFLockLocationAndPersons)
        Me.tableFLockProperties = New FLockPropertiesDataTable()
        MyBase.Tables.Add(Me.tableFLockProperties)
        Me.tableFLockIPAddress = New FLockIPAddressDataTable()
        MyBase.Tables.Add(Me.tableFLockIPAddress)
        Me.tableFLockBasicWithAccessMode = New FLockBasicWithAccessModeDataTable()
        MyBase.Tables.Add(Me.tableFLockBasicWithAccessMode)
        Me.tableFLockKeyMap = New FLockKeyMapDataTable()
        MyBase.Tables.Add(Me.tableFLockKeyMap)
        Me.tableFLockRelay = New FLockRelayDataTable()
        MyBase.Tables.Add(Me.tableFLockRelay)
        Me.tableFLockFProgKey = New FLockFProgKeyDataTable()
        MyBase.Tables.Add(Me.tableFLockFProgKey)
        Me.tableFlockSecurityAccessRelay = New FlockSecurityAccessRelayDataTable()
        MyBase.Tables.Add(Me.tableFlockSecurityAccessRelay)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeFLock() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeFLockSelection() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeFLockBasic() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeFLockDataList() As Boolean
        Return false
    End Function
End Class
End Namespace
