' Helpers for ActiveReports section-report controls. They fill WinForms combo boxes with the
' installed font families and a fixed list of sizes. They also read or write text, alignment, font
' and colors on a control passed as Object. Each accessor tests the control's exact runtime type
' with the Is* predicates, then casts and uses the matching property. Setters do nothing for any
' other type, and getters return a default instead; no state is kept between calls.
Option Explicit On
Option Strict On
Option Infer Off


Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel


Public Class clsBUltraWinGridPrintTools

    ''' <summary>
    ''' Appends each installed family name without clearing the list first, so a second call on the
    ''' same combo box repeats every entry.
    ''' </summary>
    Public Shared Sub PopulateComboBoxWithFontFamilies(ByRef vComboBox As System.Windows.Forms.ComboBox)
        For Each vItemFamily As System.Drawing.FontFamily In System.Drawing.FontFamily.Families
            vComboBox.Items.Add(vItemFamily.Name)
        Next
    End Sub

    Public Shared Sub PopulateComboBoxWithFontSizes(ByRef vComboBox As System.Windows.Forms.ComboBox)
        ' Sizes are in points. ToString uses the current culture, and whole values lose their
        ' decimals (8.0F becomes "8"), so callers reading a selection must parse the string back
        ' to a number.
        Dim sizes() As Single = {8.0F, 9.0F, 10.0F, 12.0F, 14.0F, 16.0F, 18.0F, 20.0F, 22.0F, 24.0F, 28.0F, 32.0F, _
                                       36.0F, 48.0F, 72.0F}
        For Each vItemSize As Single In sizes
            vComboBox.Items.Add(vItemSize.ToString)
        Next
    End Sub

    ''' <summary>
    ''' Compares the exact runtime type with Is, so an instance of a class derived from Picture
    ''' returns False; the other predicates below follow the same rule and return False for Nothing.
    ''' </summary>
    Public Shared Function IsPicture(ByVal vObj As Object) As Boolean
        If vObj Is Nothing Then Return False
        Return (vObj.GetType Is GetType(Picture))
    End Function

    ''' <summary>
    ''' test if a vObj is TextBox
    ''' </summary>
    ''' <param name="vObj">object to test</param>
    ''' <returns>true if is a textbox, false if not textbox or nothing</returns>
    Public Shared Function IsTextBox(ByVal vObj As Object) As Boolean
        If vObj Is Nothing Then Return False
        Return (vObj.GetType Is GetType(TextBox))
    End Function

    Public Shared Function IsCheckBox(ByVal vObj As Object) As Boolean
        If vObj Is Nothing Then Return False
        Return (vObj.GetType Is GetType(CheckBox))
    End Function

    Public Shared Function IsLabel(ByVal vObj As Object) As Boolean
        If vObj Is Nothing Then Return False
        Return (vObj.GetType Is GetType(Label))
    End Function

    Public Shared Function IsLine(ByVal vObj As Object) As Boolean
        If vObj Is Nothing Then Return False
        Return (vObj.GetType Is GetType(Line))
    End Function

    Public Shared Function IsShape(ByVal vObj As Object) As Boolean
        If vObj Is Nothing Then Return False
        Return (vObj.GetType Is GetType(Shape))
    End Function

    Public Shared Function IsRichTextBox(ByVal vObj As Object) As Boolean
        If vObj Is Nothing Then Return False
        Return (vObj.GetType Is GetType(RichTextBox))
    End Function

    ''' <summary>
    ''' Only CheckBox, Label, TextBox and RichTextBox carry text here. Anything else, including
    ''' Nothing, Picture, Line or Shape, yields an empty string rather than Nothing. The order of
    ''' the checks does not matter because the type tests are exact.
    ''' </summary>
    Public Shared Function GetText(ByVal vObj As Object) As String
        Dim vText As String = ""

        If IsCheckBox(vObj) Then
            vText = CType(vObj, CheckBox).Text

        ElseIf IsLabel(vObj) Then
            vText = CType(vObj, Label).Text

        ElseIf IsTextBox(vObj) Then
            vText = CType(vObj, TextBox).Text

        ElseIf IsRichTextBox(vObj) Then
            vText = CType(vObj, RichTextBox).Text

        End If

        Return vText
    End Function

    ''' <summary>
    ''' For a control type without text, and for Nothing, the call returns without changing anything
    ''' or raising an error.
    ''' </summary>
    Public Shared Sub SetText(ByVal vObj As Object, ByVal vText As String)
        If IsCheckBox(vObj) Then
            CType(vObj, CheckBox).Text = vText

        ElseIf IsTextBox(vObj) Then
            CType(vObj, TextBox).Text = vText

        ElseIf IsLabel(vObj) Then
            CType(vObj, Label).Text = vText

        ElseIf IsRichTextBox(vObj) Then
            CType(vObj, RichTextBox).Text = vText

        End If
    End Sub

    ''' <summary>
    ''' Left is the fallback, so a CheckBox or a non-text control reports Left. For a RichTextBox,
    ''' the value is read from SelectionAlignment.
    ''' </summary>
    Public Shared Function GetAlignment(ByVal vObj As Object) As TextAlignment
        Dim vAlignment As TextAlignment = TextAlignment.Left

        If IsLabel(vObj) Then
            vAlignment = CType(vObj, Label).Alignment
        ElseIf IsTextBox(vObj) Then
            vAlignment = CType(vObj, TextBox).Alignment
        ElseIf IsRichTextBox(vObj) Then
            vAlignment = CType(vObj, RichTextBox).SelectionAlignment
        End If

        Return vAlignment
    End Function

    ''' <summary>
    ''' Mirrors GetAlignment: a RichTextBox is written through SelectionAlignment, and a CheckBox or
    ''' any other type is left unchanged.
    ''' </summary>
    Public Shared Sub SetAlignment(ByVal vObj As Object, ByVal vAlignment As TextAlignment)
        If IsLabel(vObj) Then
            CType(vObj, Label).Alignment = vAlignment
        ElseIf IsTextBox(vObj) Then
            CType(vObj, TextBox).Alignment = vAlignment
        ElseIf IsRichTextBox(vObj) Then
            CType(vObj, RichTextBox).SelectionAlignment = vAlignment
        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing when the object is not one of the four text-bearing controls, so callers
    ''' must check the result before using it.
    ''' </summary>
    Public Shared Function GetFont(ByVal vObj As Object) As Font
        Dim vFont As Font = Nothing

        If IsLabel(vObj) Then
            vFont = CType(vObj, Label).Font
        ElseIf IsCheckBox(vObj) Then
            vFont = CType(vObj, CheckBox).Font
        ElseIf IsTextBox(vObj) Then
            vFont = CType(vObj, TextBox).Font
        ElseIf IsRichTextBox(vObj) Then
            vFont = CType(vObj, RichTextBox).Font
        End If

        Return vFont
    End Function

    Public Shared Sub SetFont(ByVal vObj As Object, ByVal vFont As Font)
        If IsLabel(vObj) Then
            CType(vObj, Label).Font = vFont
        ElseIf IsCheckBox(vObj) Then
            CType(vObj, CheckBox).Font = vFont
        ElseIf IsTextBox(vObj) Then
            CType(vObj, TextBox).Font = vFont

        ElseIf IsRichTextBox(vObj) Then
            CType(vObj, RichTextBox).Font = vFont

        End If


    End Sub

    ''' <summary>
    ''' Recognises only CheckBox. Every other object, including other report controls, gives
    ''' Nothing.
    ''' </summary>
    Public Shared Function GetControlType(ByVal vObj As Object) As Type
        Dim vType As Type = Nothing

        If IsCheckBox(vObj) Then
            vType = GetType(CheckBox)
        End If

        Return vType
    End Function

    ''' <summary>
    ''' Covers CheckBox, Label, Picture, TextBox, Shape and RichTextBox. A Line, or any other type,
    ''' is left unchanged.
    ''' </summary>
    Public Shared Sub SetBackColor(ByVal vObj As Object, ByVal vColor As Color)
        If IsCheckBox(vObj) Then
            CType(vObj, CheckBox).BackColor = vColor

        ElseIf IsLabel(vObj) Then
            CType(vObj, Label).BackColor = vColor

        ElseIf IsPicture(vObj) Then
            CType(vObj, Picture).BackColor = vColor

        ElseIf IsTextBox(vObj) Then
            CType(vObj, TextBox).BackColor = vColor

        ElseIf IsShape(vObj) Then
            CType(vObj, Shape).BackColor = vColor

        ElseIf IsRichTextBox(vObj) Then
            CType(vObj, RichTextBox).BackColor = vColor

        End If

    End Sub

    ''' <summary>
    ''' Text controls take the color as ForeColor. Picture, Line and Shape take it as LineColor
    ''' instead, so one color choice drives both text color and line color.
    ''' </summary>
    Public Shared Sub SetForeColor(ByVal vObj As Object, ByVal vColor As Color)
        If IsCheckBox(vObj) Then
            CType(vObj, CheckBox).ForeColor = vColor

        ElseIf IsLabel(vObj) Then
            CType(vObj, Label).ForeColor = vColor

        ElseIf IsPicture(vObj) Then
            CType(vObj, Picture).LineColor = vColor

        ElseIf IsTextBox(vObj) Then
            CType(vObj, TextBox).ForeColor = vColor

        ElseIf IsLine(vObj) Then
            CType(vObj, Line).LineColor = vColor

        ElseIf IsShape(vObj) Then
            CType(vObj, Shape).LineColor = vColor

        ElseIf IsRichTextBox(vObj) Then
            CType(vObj, RichTextBox).ForeColor = vColor

        End If

    End Sub
End Class
