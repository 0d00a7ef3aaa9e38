' Applies one style set name to a form's Infragistics components and controls, filling in only
' those whose style set name is blank or whitespace. InitializeStyles first passes the form
' manager, then each top-level control, to a recursive walk that sets the name where the type
' allows and descends into child control collections.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinForm

Namespace UI
    Public Class FormStyleManager
        Public Property StyleSetName As String

        Public Sub New(styleSetName As String)
            Me.StyleSetName = styleSetName
        End Sub

        Public Overridable Sub InitializeStyles(ByVal form As Form, ByVal manager As UltraFormManager)
            ' A null manager is skipped, but the form must not be null because HasChildren is read
            ' on it.
            If (manager IsNot Nothing) Then
                SetStyleForControlAndChildControls(manager, StyleSetName)
            End If

            If form.HasChildren Then
                For Each c In form.Controls
                    SetStyleForControlAndChildControls(c, StyleSetName)
                Next
            End If
        End Sub

        ''' <summary>
        ''' Takes Object because the manager is a component rather than a Control. The first
        ''' matching type wins, so UltraControlBase is tested before the plain Control case, which
        ''' would otherwise catch it and leave its style set name unset. Stylable components get no
        ''' child walk.
        ''' </summary>
        Protected Overridable Sub SetStyleForControlAndChildControls(ByVal control As Object, ByVal styleName As String)
            Dim childControls As Control.ControlCollection = Nothing

            If TypeOf (control) Is Infragistics.Win.UltraStylableComponent Then
                Dim c As Infragistics.Win.UltraStylableComponent = CType(control, Infragistics.Win.UltraStylableComponent)
                ' A non-blank name is kept, so a style set chosen for a single control outlasts
                ' the shared default.
                If String.IsNullOrWhiteSpace(c.StyleSetName) Then c.StyleSetName = styleName
            ElseIf TypeOf (control) Is Infragistics.Win.UltraControlBase Then
                Dim c As Infragistics.Win.UltraControlBase = CType(control, Infragistics.Win.UltraControlBase)
                If String.IsNullOrWhiteSpace(c.StyleSetName) Then c.StyleSetName = styleName
                childControls = c.Controls
            ElseIf TypeOf (control) Is Infragistics.Win.IGPanel Then
                childControls = CType(control, Infragistics.Win.IGPanel).Controls
            ElseIf TypeOf (control) Is System.Windows.Forms.Control Then
                childControls = CType(control, System.Windows.Forms.Control).Controls
            End If

            If (childControls IsNot Nothing) Then
                For Each cc In childControls
                    SetStyleForControlAndChildControls(cc, styleName)
                Next
            End If
        End Sub
    End Class
End Namespace
