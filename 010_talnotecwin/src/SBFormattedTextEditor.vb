Public Class SBFormattedTextEditor
	Inherits Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor


	Sub New()

		' This call is required by the Windows Form Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.
		' --> Presets
		' Note. These preset texts may be not show correctly by various skins. 
		' So set corresponding skins in clients application.

		PresetsStyleList = New Dictionary(Of String, String)
		' The keys are strings, so each enum value is converted to text here and again on lookup
		' in AppendPresetsText. Both sides must convert it the same way. Headers use larger sizes
		' (5 and 4) than normal text (3).
		PresetsStyleList.Add(PresetsStyleEnum.eniNormal, Me.GetSpanStartTag(3, False, False))
		PresetsStyleList.Add(PresetsStyleEnum.eniHeader, Me.GetSpanStartTag(5, False, False))
		PresetsStyleList.Add(PresetsStyleEnum.eniHeader2, Me.GetSpanStartTag(4, False, False))


	End Sub

	Private PresetsStyleList As IDictionary(Of String, String)

	Public Sub Clear()
		Me.Value = ""
	End Sub

	Public Sub AppendPresetsText(ByVal vStyle As PresetsStyleEnum, ByVal vText As String)
		' Every preset span is closed after the text. A style missing from the dictionary throws
		' KeyNotFoundException.
		Me.AppendText(Me.PresetsStyleList(vStyle) + vText + Me.GetSpanEndTag())
	End Sub

	Public Sub AppendPresetsTextLine(vStyle As PresetsStyleEnum, ByVal vText As String)
		Me.AppendPresetsText(vStyle, vText + Me.GetLineFeedTag())
	End Sub

	Public Sub AppendText(ByVal vText As String)
		Dim vTempText As String
		' The text is appended as markup without escaping, so any tags in vText take effect. Only
		' CRLF pairs become line breaks, and a lone LF is left as it is.
		vTempText = vText.Replace(vbCrLf, "<br/>")
		Me.Value &= vTempText
	End Sub

	Public Sub AppendText(ByVal vText As String, ByVal vAddLineFeed As Boolean)
		If vAddLineFeed Then
			Me.AppendText(vText + Me.GetLineFeedTag)
		Else
			Me.AppendText(vText)
		End If
	End Sub

	Public Sub AppendTextLine(ByVal vText As String)
		Me.AppendText(vText, True)
	End Sub

	Public Sub AppendLink(ByVal vLink As String, ByVal vLinkText As String)
		Me.AppendText(Me.GetLinkText(vLink, vLinkText))
	End Sub

	Public Function GetLinkText(ByVal vLink As String, ByVal vLinkText As String) As String
		Return String.Format("<a href=""{0}"">{1}</a>", vLink, vLinkText)
	End Function

	''' <summary>
	''' Lisää text-parametrin kautta tekstin sisään vLinkin ja vLinkTextin.
	''' </summary>
	''' <param name="vText">Esim: Paina {0} tulostaaksesi.</param>
	''' <param name="vLink">Kohdesivun nimi.</param>
	''' <param name="vLinkText">Linkin teksti.</param>
	Public Sub AppendTextWithLinkTag(ByVal vText As String, ByVal vLink As String, ByVal vLinkText As String, ByVal vAddLineFeed As Boolean)
		' Without {0} the link is dropped and only vText is appended. With {0} present, any other
		' brace placeholder makes String.Format throw.
		If vText.IndexOf("{0}") > -1 Then ' Automatic linking
			Me.AppendText(String.Format(vText, Me.GetLinkText(vLink, vLinkText)), vAddLineFeed)
		Else
			Me.AppendText(vText, vAddLineFeed)
		End If
	End Sub

	Public Sub AppendFormattedText(ByVal vFontSize As Double, ByVal vBold As Boolean, ByVal vItalic As Boolean, ByVal vText As String)
		Me.AppendText(Me.GetSpanStartTag(vFontSize, vBold, vItalic) + vText + Me.GetSpanEndTag())
	End Sub

	Public Shared Function GetSpanStartTag(ByVal vFontSize As Double, ByVal vBold As Boolean, ByVal vItalic As Boolean) As String
		' For example, (-1, True, True) gives <span style="font-weight:bold;font-style:italic;">.
		Dim vSb As New Text.StringBuilder("<span")
		vSB.Append(" style=""")
		' A negative size such as -1 leaves out font-size, so the inherited size applies. The
		' number is written without a unit.
		If vFontSize > -1 Then
			' 8.4pt means the same as 11.2px. I be using here pt-unit.
            vSB.AppendFormat("font-size:{0};", Common.Bus.SBFormat.FormatDoubleToStringWithForceDOT(vFontSize))
		End If

		If vBold Then
			vSb.Append("font-weight:bold;")
		Else
			' The explicit normal weight overrides bold inherited from an enclosing span.
			vSb.Append("font-weight:normal;")
		End If

		If vItalic Then
			vSb.Append("font-style:italic;")
		End If
		vSb.Append("""")

		vSb.Append(">")
		Return vSb.ToString()
	End Function

	Public Shared Function GetSpanEndTag() As String
		Return "</span>"
	End Function

	Public Sub AppendFormattedTextLine(ByVal vFontSize As Double, ByVal vBold As Boolean, ByVal vItalic As Boolean, ByVal vText As String)
		Me.AppendFormattedText(vFontSize, vBold, vItalic, vText + Me.GetLineFeedTag())
	End Sub

	''' <summary>
	''' <br/>
	''' </summary>
	Public Shared Function GetLineFeedTag() As String
		Return "<br/>"
	End Function

	Public Enum PresetsStyleEnum
		eniNormal
		eniHeader
		eniHeader2
	End Enum

End Class
