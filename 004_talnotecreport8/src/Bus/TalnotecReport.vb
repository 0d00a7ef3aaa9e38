' Loads ActiveReports section report layouts, localizes them from resx resources and prepares
' their parameters for printing. SBReportCommon holds shared helpers: picking the culture resx
' file, applying its entries to controls or to a generated script lookup function, finding
' controls by name, converting screen pixels to inches and falling back to a supported paper size.
' SBReportPrint wraps one SectionReport, and InitializeReport must run before its other members
' because it stores the report, copies its parameters into SBReportPrintParameter objects and adds
' script references. Callers then edit Parameters, and PrintReport writes each one back to the
' report as a string.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Resources
Imports System.Text
Imports System.Xml
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports talnotec.DB.SQL
Imports talnotec.report8.Bus
Imports talnotec.report8.Bus.SBReportPrintParameter

Namespace Bus
#Region "Common"
Public Class SBReportCommon
#Region "Public functions"

    ''' <summary>
    ''' Returns resource resx filename for report
    ''' </summary>
    ''' <param name="vRpxFile"></param>
    ''' <param name="vLanguageCode"></param>
    ''' <param name="vNeutralLanguage"></param>
    ''' <returns></returns>
    Public Shared Function ReturnReportResourceResxFileName(ByVal vRpxFile As String, ByVal vLanguageCode As String, ByVal vNeutralLanguage As String, ByVal vUseNeutralIFFileNotExist As Boolean) As String
        Dim valFileName As String 

        ' The language codes are compared without regard to case. For example, report Inv.rpx with
        ' language "fi" and neutral "en" gives Inv.fi.resx. If that file is missing and fallback
        ' is allowed, it gives Inv.resx.
        If UCase(vLanguageCode) = UCase(vNeutralLanguage) Then
            valFileName = Path.ChangeExtension(vRpxFile, "resx")
        Else
            valFileName = Path.ChangeExtension(vRpxFile, vLanguageCode & ".resx")
            If vUseNeutralIFFileNotExist Then
                If File.Exists(valFileName) = False Then
                    valFileName = Path.ChangeExtension(vRpxFile, "resx")
                End If
            End If

        End If

        Return valFileName
    End Function

    ''' <summary>
    ''' Returns False without changing the report when the file does not exist. Otherwise it returns
    ''' the result of the reader overload.
    ''' </summary>
    Public Shared Function SetReportLanguage(ByVal voReport As SectionReport, ByVal vLanguageFile As String) As Boolean
        If File.Exists(vLanguageFile) Then
            Using valiFile As New ResXResourceReader(vLanguageFile)
                SetReportLanguage = SetReportLanguage(voReport, valiFile)
                valiFile.Close()
            End Using

        End If

    End Function

    ''' <summary>
    ''' Keys containing "_" are split at the first underscore into a control name and an attribute;
    ''' for example "Title_Text" sets the Text of the control named Title. Keys without an
    ''' underscore become Case branches of a GetResourceString function, which is injected into the
    ''' report script. Report code can then look up those strings by key. This overload always
    ''' returns True.
    ''' </summary>
    Public Shared Function SetReportLanguage(ByVal voReport As SectionReport, ByVal vLanguageResx As ResXResourceReader) As Boolean
        Dim valiDE As DictionaryEntry
        Dim valiKeyS As String, valiValueS As String
        Dim valiName As String, valiAttribute As String
        Dim valiPisteI As Integer
        Dim valiArControlO As ARControl

        Dim valStrB As StringBuilder = New StringBuilder()

        SetReportLanguage = True

        valStrB.AppendLine("Private Function GetResourceString(vKey as String) as String")
        valStrB.AppendLine("  Dim valiV as String")
        valStrB.AppendLine("  Select Case vKey.ToUpper()")

        vLanguageResx.GetEnumerator()


        For Each valiDE In vLanguageResx


            valiKeyS = valiDE.Key.ToString
            valiValueS = valiDE.Value.ToString

            ' Only the first underscore splits the key, so "Lbl_Total_Text" gives control "Lbl"
            ' and attribute "Total_Text". That attribute matches no case and the entry is ignored.
            valiPisteI = valiKeyS.IndexOf("_")

            If valiPisteI <> -1 Then

                valiName = valiKeyS.Substring(0, valiPisteI)
                valiAttribute = valiKeyS.Substring(valiPisteI + 1)

                valiArControlO = FindReportControl(voReport, valiName)

                ' An underscore key whose control is not found is dropped; it is not added to the
                ' script function either.
                If IsNothing(valiArControlO) = False Then
                    Select Case UCase(valiAttribute)
                        Case "TEXT"
                            ' Text is set only on TextBox, Label and CheckBox controls, matched by
                            ' their runtime type name.
                            Select Case UCase(valiArControlO.GetType().Name)
                                Case "TEXTBOX"
                                    CType(valiArControlO, TextBox).Text = valiValueS
                                Case "LABEL"
                                    CType(valiArControlO, Label).Text = valiValueS
                                Case "CHECKBOX"
                                    CType(valiArControlO, CheckBox).Text = valiValueS
                                Case Else
                            End Select

                        Case "FORMATSTRING"
                            Select Case UCase(valiArControlO.GetType().Name)
                                Case "REPORTINFO"
                                    CType(valiArControlO, ReportInfo).FormatString = valiValueS
                                Case Else

                            End Select

                        Case Else
                        'Don't do anything
                    End Select
                End If

                valiArControlO = Nothing

            Else

                ' The key is upper-cased to match the ToUpper in the generated Select Case, so
                ' lookups ignore case. Embedded quotes are doubled for the script literal: a value
                ' of say "hi" becomes "say ""hi""".
                valStrB.AppendLine("    Case """ & UCase(valiKeyS) & """")
                valStrB.AppendLine("      valiV = """ & valiValueS.Replace("""", """""") & """")

            End If

        Next

        ' Keys with no entry make the generated function return an empty string.
        valStrB.AppendLine("    Case Else")
        valStrB.AppendLine("      valiV = """"")
        valStrB.AppendLine("  End Select")
        valStrB.AppendLine("  Return valiV")
        valStrB.AppendLine("End Function")

        ' AddCode attaches the generated function as report script, so it exists only in the
        ' report's script code.
        voReport.AddCode(valStrB.ToString)


        valStrB = Nothing

    End Function

#End Region
    Public Shared Function SetReportLanguage(ByVal voReport As SectionReport, ByVal vLanguageFileStream As Stream) As Boolean
        Using valiFile As New ResXResourceReader(vLanguageFileStream)
            SetReportLanguage = SetReportLanguage(voReport, valiFile)
            valiFile.Close()
        End Using

    End Function


    ''' <summary>
    ''' Matches control names without regard to case. Exit For leaves only the inner loop, so the
    ''' outer loop keeps scanning the remaining sections. A match in a later section then replaces
    ''' an earlier one. Returns Nothing when no control matches.
    ''' </summary>
    Public Shared Function FindReportControl(ByVal voReport As SectionReport, ByVal vControlName As String) As ARControl
        Dim valiSectionO As GrapeCity.ActiveReports.SectionReportModel.Section
        Dim valiControlO As ARControl

        Dim valiFoundControlO As ARControl = Nothing

        For Each valiSectionO In voReport.Sections

            For Each valiControlO In valiSectionO.Controls
                If UCase(valiControlO.Name) = UCase(vControlName) Then
                    valiFoundControlO = valiControlO
                    Exit For
                End If
            Next
        Next

        Return valiFoundControlO

    End Function


    ''' <summary>
    ''' FromHwnd(IntPtr.Zero) yields a Graphics object for the screen, so this is the display DPI,
    ''' not the printer's.
    ''' </summary>
    Public Shared Function HaeDpiX() As Single
        Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromHwnd(IntPtr.Zero)
            HaeDpiX = g.DpiX
        End Using
    End Function
    ''' <summary>
    ''' Divides by the screen DPI; at 96 DPI, 192 pixels gives 2 inches.
    ''' </summary>
    Public Shared Function ConvertScreenPixelsToInchY(ByVal vPix As Integer) As Single
        Return vPix / HaeDpiY()
    End Function
    Public Shared Function ConvertScreenPixelsToInchX(ByVal vPix As Integer) As Single
        Return vPix / HaeDpiX()
    End Function


    Public Shared Function HaeDpiY() As Single
        Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromHwnd(IntPtr.Zero)
            HaeDpiY = g.DpiY
        End Using
    End Function


    ''' <summary>
    ''' Returns True only when the report's chosen paper kind is missing from the printer's
    ''' PaperSizes. In that case it switches the report to the printer's default paper. When
    ''' DefaultPaperSize is already set, it only updates PaperKind to the printer default and
    ''' returns False.
    ''' </summary>
    Public Shared Function SetDefaultPaperSizeIFSelectedNotSupported(ByVal voAR As SectionReport) As Boolean

        If voAR.PageSettings.DefaultPaperSize = False Then


            If IsSupportedPaperKind(CType(voAR.Document.Printer, System.Drawing.Printing.PrintDocument).PrinterSettings, voAR.PageSettings.PaperKind) = False Then

                voAR.PageSettings.DefaultPaperSize = True
                voAR.PageSettings.PaperKind = CType(voAR.Document.Printer, System.Drawing.Printing.PrintDocument).DefaultPageSettings.PaperSize.Kind

                SetDefaultPaperSizeIFSelectedNotSupported = True
            Else
                SetDefaultPaperSizeIFSelectedNotSupported = False
            End If

        Else
            voAR.PageSettings.PaperKind = CType(voAR.Document.Printer, System.Drawing.Printing.PrintDocument).DefaultPageSettings.PaperSize.Kind
            SetDefaultPaperSizeIFSelectedNotSupported = False

        End If


    End Function

    ''' <summary>
    ''' Scans every paper size the printer reports and returns True if any has the requested kind.
    ''' </summary>
    Public Shared Function IsSupportedPaperKind(ByVal voPS As PrinterSettings, ByVal vKind As PaperKind) As Boolean
        Dim valiPapSize As PaperSize
        Dim valiSupported As Boolean = False

        For Each valiPapSize In voPS.PaperSizes

            If valiPapSize.Kind.Equals(vKind) Then
                valiSupported = True
            End If
        Next

        Return valiSupported

    End Function
End Class
#End Region

#Region "Print functions"
Public Class SBReportPrint

#Region "Common variables, functions and procedures"
    Public SBErr As New talnotec.Common.Bus.SBErr

    ''' <summary>
    ''' _Report must be assigned first, because CreateParamControl and AddScriptReference both read
    ''' it. The script reference to this assembly lets report script code use its types.
    ''' </summary>
    Public Overloads Function InitializeReport(ByVal voAR As SectionReport, ByVal vAddTalnotecCommonLibToScriptReference As Boolean, ByVal vSetActiveReportsLicense As Boolean, ByVal vUserData As Object) As Boolean

        _Report = voAR
        _Report.UserData = vUserData
        CreateParamControl(_Report)
        Me.AddScriptReference(talnotec.report8.SBThisApp.ExeNameWithPath)

        If vAddTalnotecCommonLibToScriptReference Then
            Me.AddScriptReference(Common.Bus.SBThisApp.ExeNameWithPath)
        End If

        Return True
    End Function
    ''' <summary>
    ''' Loads the RPX layout XML into a new SectionReport and passes it to the other overload. A
    ''' missing file records error -999997 with a formatted message and returns False.
    ''' </summary>
    Public Overloads Function InitializeReport(ByVal vRPXFileName As String, ByVal vAddTalnotecCommonLibToScriptReference As Boolean, ByVal vSetActiveReportsLicense As Boolean, ByVal vUserData As Object) As Boolean
        If File.Exists(vRPXFileName) Then

            Dim valiReportO As New SectionReport
            Using TextFile As New XmlTextReader(vRPXFileName)
                valiReportO.LoadLayout(TextFile)
            End Using
            Return InitializeReport(valiReportO, vAddTalnotecCommonLibToScriptReference, vSetActiveReportsLicense, vUserData)

        Else
            SBErr.SetError(-999997, String.Format(My.Resources.UIString.FileNotExist, vRPXFileName))
            Return False

        End If


    End Function
#End Region

    Public Function SetLicenseKey(ByVal vLicenseKey As String) As Boolean
    End Function

#Region "Parameters"
    Private _Parameters As Dictionary(Of String, SBReportPrintParameter)

    ''' <summary>
    ''' Rebuilds the dictionary from the report's parameters, keyed by parameter key. Types other
    ''' than Date, Boolean and String keep the enum default eniString with a Nothing value.
    ''' Duplicate keys would make Add throw.
    ''' </summary>
    Private Sub CreateParamControl(ByVal voReport As SectionReport)

        _Parameters = Nothing
        _Parameters = New Dictionary(Of String, SBReportPrintParameter)


        For Each valiParam As Parameter In voReport.Parameters
            Dim valiType As SBReportPrintParameter.enuPrintReportParameterValueType
            Dim valiValue As Object

            valiValue = Nothing

            Select Case valiParam.Type
                Case Parameter.DataType.Date
                    valiType = SBReportPrintParameter.enuPrintReportParameterValueType.eniDate
                    valiValue = valiParam.Value
                Case Parameter.DataType.Boolean
                    valiType = SBReportPrintParameter.enuPrintReportParameterValueType.eniBoolean
                    valiValue = valiParam.Value
                Case Parameter.DataType.String
                    valiType = SBReportPrintParameter.enuPrintReportParameterValueType.eniString
                    valiValue = valiParam.Value
            End Select

            Dim valiO As New SBReportPrintParameter(valiParam.Key, valiType, valiValue)
            valiO.PromptUser = valiParam.PromptUser
            valiO.Prompt = valiParam.Prompt
            Me._Parameters.Add(valiParam.Key, valiO)

        Next

    End Sub

#End Region

    ''' <summary>
    ''' Both this and AddNamedItem require InitializeReport to have run, since they call _Report
    ''' directly.
    ''' </summary>
    Public Sub AddScriptReference(ByVal vScriptRef As String)
        _Report.AddScriptReference(vScriptRef)

    End Sub

    Public Sub AddNamedItem(ByVal vObjectName As String, ByVal voObjectReference As Object)
        _Report.AddNamedItem(vObjectName, voObjectReference)
    End Sub
    Private _Report As SectionReport
    Public ReadOnly Property Report As SectionReport
        Get
            Return _Report
        End Get
    End Property

    ''' <summary>
    ''' The base implementation only copies the parameter values into the report.
    ''' </summary>
    Public Overridable Sub PrintReport()

        SetParams()
    End Sub


#Region "Parameters"
    Private Sub SetParams()

        Dim valiParamO As KeyValuePair(Of String, SBReportPrintParameter)

        For Each valiParamO In _Parameters

            ' The default indexed property of each SBReportPrintParameter returns the string form
            ' of its value for its ValueType. Each key must exist in the report's Parameters
            ' collection.
            _Report.Parameters(valiParamO.Key).Value = valiParamO.Value(valiParamO.Value.ValueType)

        Next


    End Sub
    ''' <summary>
    ''' Assigning a new dictionary replaces the parameter set that SetParams copies into the report.
    ''' </summary>
    Public Property Parameters As Dictionary(Of String, SBReportPrintParameter)
        Get
            Return _Parameters
        End Get
        Set(value As Dictionary(Of String, SBReportPrintParameter))
            _Parameters = value
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Holds one report parameter, with a separate field for each supported type. ValueType records
''' which field was last set.
''' </summary>
Public Class SBReportPrintParameter
    Public Key As String
    Public PromptUser As Boolean
    Public Prompt As String


    Public SearchConditionType As SBSQLWhere.pnuSeachType = SBSQLWhere.pnuSeachType.eniNothing


    Enum enuPrintReportParameterValueType
        eniString = 0
        eniDate = 1
        eniBoolean = 2
    End Enum

    Public ValueType As enuPrintReportParameterValueType


    Private prValueString As String
    Private prValueDate As Date
    Private prValueBoolean As Boolean

    ''' <summary>
    ''' Returns the value as text for the given type. Dates use Date.ToString with the current
    ''' culture, and unknown types give an empty string.
    ''' </summary>
    Default Public ReadOnly Property GetARValue(ByVal vValueType As enuPrintReportParameterValueType) As String
        Get
            Select Case vValueType
                Case enuPrintReportParameterValueType.eniBoolean
                    Return prValueBoolean.ToString
                Case enuPrintReportParameterValueType.eniDate
                    Return prValueDate.ToString
                Case enuPrintReportParameterValueType.eniString
                    Return prValueString
                Case Else
                    Return ""
            End Select
        End Get
    End Property

    ''' <summary>
    ''' The setter records vValueType as the parameter's ValueType before converting and storing the
    ''' value, so the last write decides which field SetParams reads.
    ''' </summary>
    Public Property Value(ByVal vValueType As enuPrintReportParameterValueType) As Object
        Get
            Select Case vValueType
                Case enuPrintReportParameterValueType.eniBoolean
                    Return prValueBoolean
                Case enuPrintReportParameterValueType.eniDate
                    Return prValueDate
                Case enuPrintReportParameterValueType.eniString
                    Return prValueString
                Case Else
                    Return ""
            End Select

        End Get
        Set(value As Object)
            ValueType = vValueType

            Select Case vValueType
                Case enuPrintReportParameterValueType.eniString
                    prValueString = CType(value, String)
                Case enuPrintReportParameterValueType.eniDate
                    prValueDate = Common.Bus.SBFormat.RecoToBus_Date(value)
                Case enuPrintReportParameterValueType.eniBoolean
                    prValueBoolean = CType(value, Boolean)
            End Select
        End Set
    End Property


    Sub New(vKey As String, vValueType As enuPrintReportParameterValueType, vValue As Object)
        Key = vKey

        ' Assigning through Value sets ValueType as well as the typed field.
        Value(vValueType) = vValue

    End Sub

End Class

#End Region
End Namespace
