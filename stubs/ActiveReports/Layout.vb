' Plain stand-in for the report engine: the layout file (.rpx) in the stand-in's own plain XML, and
' the attribute conversions that the document file (.rdf, Document.vb) shares.

Imports System.IO
Imports System.Reflection
Imports System.Xml.Linq
Imports GrapeCity.ActiveReports.SectionReportModel

Namespace GrapeCity.ActiveReports
    ''' <summary>
    ''' A layout is a Report element: PageSettings, Margins, Parameter, StyleRule and Script
    ''' elements, then one Section element (Type attribute) a section, holding one element a control,
    ''' named by the control's type (a SubReport holds its Report). Every plain property (text,
    ''' number, flag, enum, colour, font, image as PNG) that is not Browsable(False) is an attribute;
    ''' a control's border is written as Border.* attributes.
    ''' </summary>
    Friend Module Layout
        Private ReadOnly ModelNamespace As String = GetType(Section).Namespace

        Friend Function Save(report As SectionReport) As XElement
            Dim root = Attributes(New XElement("Report"), report)
            root.Add(Attributes(New XElement("PageSettings"), report.PageSettings), Attributes(New XElement("Margins"), report.PageSettings.Margins))
            For Each parameter In report.Parameters
                root.Add(Attributes(New XElement("Parameter"), parameter))
            Next
            For Each rule In report.StyleSheet
                root.Add(Attributes(New XElement("StyleRule"), rule))
            Next
            If report.Script <> "" Then root.Add(New XElement("Script", report.Script))
            For Each section In report.Sections
                Dim sectionElement = Attributes(New XElement("Section", New XAttribute("Type", section.Type.ToString())), section)
                For Each control In section.Controls
                    Dim controlElement = Attributes(Attributes(New XElement(control.GetType().Name), control), control.Border, "Border.")
                    Dim subReport = TryCast(control, SubReport)
                    If subReport IsNot Nothing AndAlso subReport.Report IsNot Nothing Then controlElement.Add(Save(subReport.Report))
                    sectionElement.Add(controlElement)
                Next
                root.Add(sectionElement)
            Next
            Return root
        End Function

        ''' <summary>Replaces the report's sections, parameters, style sheet and script with the file's.</summary>
        Friend Sub Load(report As SectionReport, root As XElement)
            report.Sections.Clear()
            report.Parameters.Clear()
            report.StyleSheet.Clear()
            SetFrom(root, report)
            SetFrom(root.Element("PageSettings"), report.PageSettings)
            SetFrom(root.Element("Margins"), report.PageSettings.Margins)
            For Each element In root.Elements("Parameter")
                report.Parameters.Add(SetFrom(element, New Parameter))
            Next
            For Each element In root.Elements("StyleRule")
                report.StyleSheet.Add(SetFrom(element, New DDCssLib.StyleSheetRule("", "")))
            Next
            report.Script = If(CStr(root.Element("Script")), "")
            For Each element In root.Elements("Section")
                Dim section = SetFrom(element, DirectCast(Create(CStr(element.Attribute("Type"))), Section))
                For Each controlElement In element.Elements()
                    Dim control = SetFrom(controlElement, DirectCast(Create(controlElement.Name.LocalName), ARControl))
                    Dim subReport = TryCast(control, SubReport)
                    If subReport IsNot Nothing AndAlso controlElement.Element("Report") IsNot Nothing Then
                        subReport.Report = New SectionReport
                        Load(subReport.Report, controlElement.Element("Report"))
                    End If
                    section.Controls.Add(control)
                Next
                report.Sections.Add(section)
            Next
        End Sub

        Private Function Create(typeName As String) As Object
            Return Activator.CreateInstance(GetType(Section).Assembly.GetType(ModelNamespace & "." & typeName, True))
        End Function

        ''' <summary>Writes the plain properties of an object as attributes of the element.</summary>
        Friend Function Attributes(element As XElement, source As Object, Optional prefix As String = "") As XElement
            For Each p In source.GetType().GetProperties()
                If Not p.CanRead OrElse Not p.CanWrite OrElse p.GetIndexParameters().Length > 0 OrElse Not If(p.GetCustomAttribute(Of BrowsableAttribute)()?.Browsable, True) Then Continue For
                Dim value = p.GetValue(source)
                Dim text = If(value Is Nothing, Nothing, ToText(p.PropertyType, value))
                If text IsNot Nothing Then element.SetAttributeValue(prefix & p.Name, text)
            Next
            Return element
        End Function

        ''' <summary>Sets the properties that the element's attributes name (Border.* on a control's border).</summary>
        Friend Function SetFrom(Of T)(element As XElement, target As T) As T
            If element Is Nothing Then Return target
            For Each attribute In element.Attributes()
                Dim name = attribute.Name.LocalName
                Dim owner As Object = target
                If name.StartsWith("Border.") AndAlso TypeOf owner Is ARControl Then
                    owner = DirectCast(owner, ARControl).Border
                    name = name.Substring(7)
                End If
                Dim p = owner.GetType().GetProperty(name)
                If p IsNot Nothing AndAlso p.CanWrite Then p.SetValue(owner, FromText(p.PropertyType, attribute.Value))
            Next
            Return target
        End Function

        Private Function ToText(type As Type, value As Object) As String
            If GetType(Image).IsAssignableFrom(type) Then
                Using stream As New MemoryStream
                    DirectCast(value, Image).Save(stream, Imaging.ImageFormat.Png)
                    Return Convert.ToBase64String(stream.ToArray())
                End Using
            End If
            If type.IsEnum Then Return value.ToString()
            Dim converter = TypeDescriptor.GetConverter(type)
            If type Is GetType(Object) OrElse Not converter.CanConvertFrom(GetType(String)) Then Return Nothing
            Return converter.ConvertToInvariantString(value)
        End Function

        Private Function FromText(type As Type, text As String) As Object
            If GetType(Image).IsAssignableFrom(type) Then
                Using stream As New MemoryStream(Convert.FromBase64String(text)), image = System.Drawing.Image.FromStream(stream)
                    Return New Bitmap(image)
                End Using
            End If
            Dim value = TypeDescriptor.GetConverter(type).ConvertFromInvariantString(text)
            ' Mono reads "0, 100, 0" as the named DarkGreen, which isn't equal to the colour written.
            If TypeOf value Is Color AndAlso text.Contains(",") Then Return Color.FromArgb(DirectCast(value, Color).ToArgb())
            Return value
        End Function
    End Module
End Namespace
