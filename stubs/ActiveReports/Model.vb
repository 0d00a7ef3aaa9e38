' Plain stand-in for the report engine that 004, 007, 009 and 001 call (a renderer, which can't be
' had here): the report object model. A report holds sections (with their Format event and
' controls), page settings, parameters, a style sheet and its scripts (kept, not run). Layout.vb
' saves and loads it as XML, Run.vb runs it over its data into the pages of Document.vb.

Imports System.Collections.ObjectModel
Imports System.Drawing.Printing
Imports System.Xml
Imports System.Xml.Linq

Namespace DDCssLib
    Public Class StyleSheetRule
        Public Property Definition As String
        Public Property Name As String
        Public Property Parent As String

        Public Sub New(definition As String, name As String)
            Me.New(definition, name, "")
        End Sub

        Public Sub New(definition As String, name As String, parent As String)
            Me.Definition = definition
            Me.Name = name
            Me.Parent = parent
        End Sub
    End Class
End Namespace

Namespace GrapeCity.ActiveReports
    Public Enum BorderLineStyle
        None = 0
        Solid = 1
        Dash = 2
        Dot = 3
    End Enum

    Public Class Border
        Public Property BottomStyle As BorderLineStyle
        Public Property BottomColor As Color = Color.Black
    End Class

    ''' <summary>A banded report: sections over DataSource/DataMember, run into Document's pages.</summary>
    Public Class SectionReport
        Inherits Component
        Implements ISupportInitialize

        Private _document As Global.GrapeCity.ActiveReports.Document.SectionDocument

        Public Property Name As String = "SectionReport"
        Public Property DataSource As Object
        Public Property DataMember As String = ""
        Public Property PrintWidth As Single = 6.5F
        ''' <summary>Script text and language are kept (and saved with the layout); no script is run.</summary>
        <Browsable(False)> Public Property Script As String = ""
        Public Property ScriptLanguage As String = "VB.NET"
        Public Property UserData As Object
        Public ReadOnly Property Sections As New SectionReportModel.SectionCollection
        Public ReadOnly Property Parameters As New SectionReportModel.ParameterCollection
        Public ReadOnly Property PageSettings As New Global.GrapeCity.ActiveReports.Document.Section.PageSettings
        Public ReadOnly Property StyleSheet As New List(Of DDCssLib.StyleSheetRule)
        ''' <summary>What AddCode, AddScriptReference and AddNamedItem handed in, for a script host.</summary>
        Public ReadOnly Property AddedCode As New List(Of String)
        Public ReadOnly Property ScriptReferences As New List(Of String)
        Public ReadOnly Property NamedItems As New Dictionary(Of String, Object)

        ''' <summary>The pages of the last Run (or of a loaded document).</summary>
        Public ReadOnly Property Document As Global.GrapeCity.ActiveReports.Document.SectionDocument
            Get
                If _document Is Nothing Then _document = New Global.GrapeCity.ActiveReports.Document.SectionDocument(Name)
                Return _document
            End Get
        End Property

        Public Sub AddCode(code As String)
            AddedCode.Add(code)
        End Sub

        Public Sub AddScriptReference(path As String)
            If Not ScriptReferences.Contains(path) Then ScriptReferences.Add(path)
        End Sub

        Public Sub AddNamedItem(name As String, item As Object)
            NamedItems(name) = item
        End Sub

        ''' <summary>Raised after LoadLayout has replaced the report's contents (a designer showing it starts over).</summary>
        Friend Event LayoutLoaded As EventHandler

        Public Sub LoadLayout(reader As XmlReader)
            Layout.Load(Me, XElement.Load(reader))
            RaiseEvent LayoutLoaded(Me, EventArgs.Empty)
        End Sub

        Public Sub SaveLayout(writer As XmlWriter)
            Layout.Save(Me).WriteTo(writer)
            writer.Flush()
        End Sub

        ''' <summary>Lays the sections out over the data into Document's pages (see Run.vb).</summary>
        Public Sub Run()
            ReportRun.Run(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace GrapeCity.ActiveReports.Document.Section
    Public Enum PageOrientation
        [Default] = 0
        Portrait = 1
        Landscape = 2
    End Enum

    Public Enum SectionType
        ReportHeader = 0
        ReportFooter = 1
        PageHeader = 2
        PageFooter = 3
        GroupHeader = 4
        GroupFooter = 5
        Detail = 6
    End Enum

    Public Enum TextAlignment
        Left = 0
        Center = 1
        Right = 2
        Justify = 3
    End Enum

    Public Enum VerticalTextAlignment
        Top = 0
        Middle = 1
        Bottom = 2
    End Enum

    Public Enum WrapMode
        NoWrap = 0
        WordWrap = 1
        CharWrap = 2
    End Enum

    ''' <summary>Page margins in inches.</summary>
    Public Class Margins
        Public Property Left As Single = 1
        Public Property Right As Single = 1
        Public Property Top As Single = 1
        Public Property Bottom As Single = 1

        Public Sub New()
        End Sub

        Public Sub New(left As Single, right As Single, top As Single, bottom As Single)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
    End Class

    ''' <summary>The report's paper in inches (PaperWidth/PaperHeight upright; Landscape turns it).</summary>
    Public Class PageSettings
        Private _paperKind As PaperKind = PaperKind.Letter

        ''' <summary>Setting a kind of known size also sets PaperWidth, PaperHeight and PaperName
        ''' (so a layout file lists it before them).</summary>
        Public Property PaperKind As PaperKind
            Get
                Return _paperKind
            End Get
            Set(value As PaperKind)
                _paperKind = value
                Dim size = KnownSize(value)
                If size.IsEmpty Then Return
                PaperWidth = size.Width
                PaperHeight = size.Height
                PaperName = value.ToString()
            End Set
        End Property

        Public Property Margins As New Margins
        Public Property Orientation As PageOrientation
        ''' <summary>Set when the printer's default paper is used instead of the chosen one.</summary>
        Public Property DefaultPaperSize As Boolean
        Public Property PaperName As String = "Letter"
        Public Property PaperWidth As Single = 8.5F
        Public Property PaperHeight As Single = 11

        Private Shared Function KnownSize(kind As PaperKind) As SizeF
            Select Case kind
                Case PaperKind.Letter : Return New SizeF(8.5F, 11)
                Case PaperKind.Legal : Return New SizeF(8.5F, 14)
                Case PaperKind.Executive : Return New SizeF(7.25F, 10.5F)
                Case PaperKind.Tabloid : Return New SizeF(11, 17)
                Case PaperKind.A3 : Return New SizeF(11.69F, 16.54F)
                Case PaperKind.A4 : Return New SizeF(8.27F, 11.69F)
                Case PaperKind.A5 : Return New SizeF(5.83F, 8.27F)
                Case PaperKind.B5 : Return New SizeF(7.17F, 10.12F)
                Case Else : Return SizeF.Empty
            End Select
        End Function

        ''' <summary>The page as it is laid out: width and height swapped for Landscape.</summary>
        Friend ReadOnly Property PageSize As SizeF
            Get
                Return If(Orientation = PageOrientation.Landscape, New SizeF(PaperHeight, PaperWidth), New SizeF(PaperWidth, PaperHeight))
            End Get
        End Property
    End Class
End Namespace

Namespace GrapeCity.ActiveReports.SectionReportModel
    Public Enum PictureAlignment
        TopLeft = 0
        TopRight = 1
        Center = 2
        BottomLeft = 3
        BottomRight = 4
    End Enum

    Public Enum SizeModes
        Clip = 0
        Stretch = 1
        Zoom = 2
    End Enum

    Public Enum SummaryFunc
        Sum = 0
        Avg = 1
        Count = 2
        Min = 3
        Max = 4
        Var = 5
        VarP = 6
        StdDev = 7
        StdDevP = 8
        DSum = 9
        DAvg = 10
        DCount = 11
        DMin = 12
        DMax = 13
        DVar = 14
        DVarP = 15
        DStdDev = 16
        DStdDevP = 17
    End Enum

    Public Enum SummaryRunning
        None = 0
        Group = 1
        All = 2
    End Enum

    Public Enum SummaryType
        None = 0
        GrandTotal = 1
        SubTotal = 2
        PageTotal = 3
        PageCount = 4
    End Enum

#Region "Sections"
    ''' <summary>A band of the report. Format is raised for each printed instance, after its controls are bound.</summary>
    Public MustInherit Class Section
        Public Property Name As String = ""
        Public Property Height As Single = 0.25F
        Public Property BackColor As Color = Color.Transparent
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property KeepTogether As Boolean
        Public Property Visible As Boolean = True
        <Browsable(False)> Public ReadOnly Property Controls As ControlCollection
        <Browsable(False)> Public ReadOnly Property Type As Document.Section.SectionType

        Public Event Format As EventHandler

        Protected Sub New(type As Document.Section.SectionType)
            Me.Type = type
            Controls = New ControlCollection(Me)
        End Sub

        Friend Sub OnFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ReportHeader
        Inherits Section
        Public Sub New()
            MyBase.New(Document.Section.SectionType.ReportHeader)
        End Sub
    End Class
    Public Class ReportFooter
        Inherits Section
        Public Sub New()
            MyBase.New(Document.Section.SectionType.ReportFooter)
        End Sub
    End Class
    Public Class PageHeader
        Inherits Section
        Public Sub New()
            MyBase.New(Document.Section.SectionType.PageHeader)
        End Sub
    End Class
    Public Class PageFooter
        Inherits Section
        Public Sub New()
            MyBase.New(Document.Section.SectionType.PageFooter)
        End Sub
    End Class
    Public Class Detail
        Inherits Section
        Public Sub New()
            MyBase.New(Document.Section.SectionType.Detail)
        End Sub
    End Class
    Public Class GroupFooter
        Inherits Section
        Public Sub New()
            MyBase.New(Document.Section.SectionType.GroupFooter)
        End Sub
    End Class
    ''' <summary>Starts a new group whenever the value of DataField changes (never, without one).</summary>
    Public Class GroupHeader
        Inherits Section
        Public Property DataField As String = ""
        Public Sub New()
            MyBase.New(Document.Section.SectionType.GroupHeader)
        End Sub
    End Class

    ''' <summary>A list whose items are also found by name, ignoring case (Nothing when none has it).</summary>
    Public MustInherit Class NamedCollection(Of T)
        Inherits Collection(Of T)

        Protected MustOverride Function ItemName(item As T) As String

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Return Items.FirstOrDefault(Function(i) String.Equals(ItemName(i), name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Class SectionCollection
        Inherits NamedCollection(Of Section)

        Protected Overrides Function ItemName(item As Section) As String
            Return item.Name
        End Function
    End Class

    ''' <summary>A section's controls; each control added knows its section as Parent.</summary>
    Public Class ControlCollection
        Inherits NamedCollection(Of ARControl)
        Private ReadOnly _section As Section

        Friend Sub New(section As Section)
            _section = section
        End Sub

        Protected Overrides Function ItemName(item As ARControl) As String
            Return item.Name
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As ARControl)
            MyBase.InsertItem(index, item)
            item.Parent = _section
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Items(index).Parent = Nothing
            MyBase.RemoveItem(index)
        End Sub
    End Class
#End Region

#Region "Controls"
    ''' <summary>A control placed in a section; positions and sizes in inches from the section's top left.</summary>
    Public MustInherit Class ARControl
        Public Property Name As String = ""
        Public Property DataField As String = ""
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single = 1
        Public Property Height As Single = 0.2F
        Public Property Visible As Boolean = True
        Public Property BackColor As Color = Color.Transparent
        <Browsable(False)> Public Property Tag As Object
        Public ReadOnly Property Border As New Border
        <Browsable(False)> Public Property Parent As Section
            Get
                Return _parent
            End Get
            Friend Set(value As Section)
                _parent = value
            End Set
        End Property
        Private _parent As Section

        <Browsable(False)> Public Property Location As PointF
            Get
                Return New PointF(Left, Top)
            End Get
            Set(value As PointF)
                Left = value.X
                Top = value.Y
            End Set
        End Property
    End Class

    ''' <summary>Controls that show a text in a font.</summary>
    Public MustInherit Class TextControl
        Inherits ARControl
        Public Property Text As String = ""
        Public Property Font As Font = New Font("Arial", 10)
        Public Property ForeColor As Color = Color.Black
        Public Property ClassName As String = "Normal"
    End Class

    Public MustInherit Class AlignedTextControl
        Inherits TextControl
        Public Property Alignment As Document.Section.TextAlignment
        Public Property VerticalAlignment As Document.Section.VerticalTextAlignment
        Public Property WrapMode As Document.Section.WrapMode = Document.Section.WrapMode.WordWrap
    End Class

    ''' <summary>Shows its DataField's value (or a summary of it) as Text.</summary>
    Public Class TextBox
        Inherits AlignedTextControl
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        <Browsable(False)> Public Property Value As Object
        Public Property SummaryFunc As SummaryFunc
        Public Property SummaryRunning As SummaryRunning
        Public Property SummaryType As SummaryType
        Public Property SummaryGroup As String = ""
        Public Property DistinctField As String = ""
    End Class

    Public Class Label
        Inherits AlignedTextControl
        ''' <summary>Tenths of a degree, counter-clockwise (kept; the text is drawn upright).</summary>
        Public Property Angle As Integer
    End Class

    ''' <summary>Page and run information: FormatString with {PageNumber}, {PageCount} and {RunDateTime}.</summary>
    Public Class ReportInfo
        Inherits AlignedTextControl
        Public Property FormatString As String = "{PageNumber} / {PageCount}"
    End Class

    Public Class CheckBox
        Inherits TextControl
        Public Property Checked As Boolean
        Public Property CheckAlignment As ContentAlignment = ContentAlignment.MiddleLeft
    End Class

    Public Class RichTextBox
        Inherits TextControl
        Public Property SelectionAlignment As Document.Section.TextAlignment
    End Class

    Public Class Picture
        Inherits ARControl
        Public Property Image As Image
        Public Property PictureAlignment As PictureAlignment = PictureAlignment.Center
        Public Property SizeMode As SizeModes
        Public Property LineColor As Color = Color.Black
    End Class

    ''' <summary>A line from the top left to the bottom right of its box.</summary>
    Public Class Line
        Inherits ARControl
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class Shape
        Inherits ARControl
        Public Property LineColor As Color = Color.Black
    End Class

    ''' <summary>Runs its own report where it stands.</summary>
    Public Class SubReport
        Inherits ARControl
        <Browsable(False)> Public Property Report As SectionReport
    End Class
#End Region

#Region "Parameters"
    Public Class Parameter
        Public Enum DataType
            [String] = 0
            [Date] = 1
            [Boolean] = 2
        End Enum

        Public Property Key As String = ""
        Public Property Type As DataType
        ''' <summary>The value as text; a control whose DataField is "param:Key" shows it.</summary>
        Public Property Value As String = ""
        Public Property Prompt As String = ""
        Public Property PromptUser As Boolean
    End Class

    Public Class ParameterCollection
        Inherits NamedCollection(Of Parameter)

        Protected Overrides Function ItemName(item As Parameter) As String
            Return item.Key
        End Function
    End Class
#End Region
End Namespace
