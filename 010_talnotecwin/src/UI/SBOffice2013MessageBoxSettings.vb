' Holds the sizes and style-set names for a message box as auto-implemented properties with
' defaults: a 700 by 300 window and 89 by 24 buttons, which callers can override on each instance.
Namespace UI

Public Class SBOffice2013MessageBoxSettings

    Property MessageBoxWidth As Integer = 700
    Property MessageBoxHeight As Integer = 300

    Property ButtonHeight As Integer = 24
    Property ButtonWidth As Integer = 89

    Property YesButtonStyleSetName As String = ""
    Property NoButtonStyleSetName As String = ""
    Property OKButtonStyleSetName As String = ""
    Property CancelButtonStyleSetName As String = ""
    Property InfoButtonStyleSetName As String = ""

    Property OtherControlsStyleSetName As String = ""

End Class

End Namespace
