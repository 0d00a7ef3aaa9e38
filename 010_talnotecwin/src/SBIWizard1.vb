' Marks a wizard class derived from SBWizard as obsolete. Its one private routine locks an
' UltraToolbarsManager against runtime customization, turning off hiding, floating and customizing
' on each toolbar, the same steps as SBInfragisticsToolbar.RemoveCustomizationFromToolbarsManager.
Imports talnotec.win.Controls

<Obsolete()> _
Public Class SBIWizard1
    Inherits SBWizard


    Private Sub RemoveCustomizationFromToolbarsManager(ByVal voManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        voManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        voManager.LockToolbars = True

        Dim loEnumerator As Infragistics.Win.UltraWinToolbars.ToolbarsCollection.ToolbarEnumerator
        loEnumerator = voManager.Toolbars.GetEnumerator

        ' MoveNext runs before each read of Current, so an empty Toolbars collection ends the loop
        ' without touching any toolbar.
        Do While loEnumerator.MoveNext
            With loEnumerator.Current
                .Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
                .Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
                .Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
            End With
        Loop
    End Sub


End Class
