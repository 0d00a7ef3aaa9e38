' Holds optional form heights and widths, each keyed to a minimum screen dimension; FormScaler
' uses the largest tier that is set and that the screen meets.
Namespace UI
Public Class FormScaleSettings
	''' <summary>
	''' Nothing means the tier is skipped during lookup.
	''' </summary>
	Property HeightLessThan768 As Integer?
	Property Height768 As Integer?
	Property Height900 As Integer?
	Property Height1080 As Integer?
	Property Height1200 As Integer?
	Property Height1440 As Integer?
	Property Height2304 As Integer?

	Property WidthLessThan1366 As Integer?
	Property Width1366 As Integer?
	Property Width1600 As Integer?
	Property Width1920 As Integer?
	Property Width2560 As Integer?
	Property Width4096 As Integer?
End Class
End Namespace
