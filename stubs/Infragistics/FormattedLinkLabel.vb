' Stand-in for the Infragistics WinForms controls (namespace Infragistics.Win.FormattedLinkLabel):
' an editor that holds its Value as markup (<span>, <br/>, <a href>) and shows it in a
' RichTextBox as plain text with its line breaks.

Imports System.Text.RegularExpressions

Namespace Infragistics.Win.FormattedLinkLabel

    Public Class UltraFormattedTextEditor
        Inherits RichTextBox

        Private _value As Object = ""

        Public Property DisplayStyle As EmbeddableElementDisplayStyle

        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                _value = value
                Text = ToPlainText(Convert.ToString(value))
            End Set
        End Property

        Private Shared Function ToPlainText(markup As String) As String
            Dim withBreaks = Regex.Replace(markup, "<br\s*/?>", vbLf, RegexOptions.IgnoreCase)
            Return System.Net.WebUtility.HtmlDecode(Regex.Replace(withBreaks, "<[^>]*>", ""))
        End Function
    End Class

End Namespace
