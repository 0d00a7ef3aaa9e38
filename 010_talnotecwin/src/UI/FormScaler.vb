' Resizes a form to values from a FormScaleSettings, chosen by screen bounds. ScaleForm gets a
' height and a width from the two lookups, and keeps the form's current dimension where a lookup
' returns Nothing. Each lookup walks the tiers from largest to smallest and returns the first tier
' that is set and whose minimum the screen meets; the lowest tier needs no minimum. Height always
' measures the given form's screen, while width measures MainForm's screen when MainForm is set.
Namespace UI
Public Class FormScaler
	''' <summary>
	''' Shared by every call. When set, width lookups measure the screen this form is on instead of
	''' the scaled form's screen.
	''' </summary>
	Public Shared Property MainForm As Form = Nothing

	Public Shared Function ScaleForm(ByVal frm As Form, ByVal settings As FormScaleSettings) As Size
		Dim h As Integer? = GetClosestHeight(frm, settings)
		' If settings is Nothing or no tier matches, that dimension stays as it is.
		If Not h.HasValue Then h = frm.Height
		Dim w As Integer? = GetClosestWidth(frm, settings)
		If Not w.HasValue Then w = frm.Width

		Dim finalSize As New Size(w.Value, h.Value)
		frm.Size = finalSize

		Return finalSize
	End Function

	Public Shared Function GetClosestHeight(ByVal frm As Form, ByVal settings As FormScaleSettings) As Integer?
		Dim sb As Rectangle = Screen.FromControl(frm).Bounds
		Dim value As Integer? = Nothing
		If Not settings Is Nothing Then
			' Example: on a 1050-pixel-tall screen, the 2304, 1440, 1200 and 1080 tiers are
			' skipped. Height900 is used if set, else Height768, else HeightLessThan768.
			If settings.Height2304.HasValue AndAlso sb.Height >= 2304 Then
				value = settings.Height2304.Value
			ElseIf settings.Height1440.HasValue AndAlso sb.Height >= 1440 Then
				value = settings.Height1440.Value
			ElseIf settings.Height1200.HasValue AndAlso sb.Height >= 1200 Then
				value = settings.Height1200.Value
			ElseIf settings.Height1080.HasValue AndAlso sb.Height >= 1080 Then
				value = settings.Height1080.Value
			ElseIf settings.Height900.HasValue AndAlso sb.Height >= 900 Then
				value = settings.Height900.Value
			ElseIf settings.Height768.HasValue AndAlso sb.Height >= 768 Then
				value = settings.Height768.Value
			ElseIf settings.HeightLessThan768.HasValue Then
				value = settings.HeightLessThan768.Value
			End If
		End If
		Return value
	End Function

	Public Shared Function GetClosestWidth(ByVal frm As Form, ByVal settings As FormScaleSettings) As Integer?
		Dim currentScreen As Screen
		If IsNothing(MainForm) Then
			currentScreen = Screen.FromControl(frm)
		Else
			currentScreen = Screen.FromControl(MainForm)
		End If
		Dim sb As Rectangle = currentScreen.Bounds
		Dim value As Integer? = Nothing
		If Not settings Is Nothing Then
			If settings.Width4096.HasValue AndAlso sb.Width >= 4096 Then
				value = settings.Width4096.Value
			ElseIf settings.Width2560.HasValue AndAlso sb.Width >= 2560 Then
				value = settings.Width2560.Value
			ElseIf settings.Width1920.HasValue AndAlso sb.Width >= 1920 Then
				value = settings.Width1920.Value
			ElseIf settings.Width1600.HasValue AndAlso sb.Width >= 1600 Then
				value = settings.Width1600.Value
			ElseIf settings.Width1366.HasValue AndAlso sb.Width >= 1366 Then
				value = settings.Width1366.Value
			ElseIf settings.WidthLessThan1366.HasValue Then
				value = settings.WidthLessThan1366.Value
			End If
		End If
		Return value
	End Function

End Class
End Namespace
