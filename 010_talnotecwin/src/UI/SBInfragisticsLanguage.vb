' Replaces the localizable strings of seven Infragistics assemblies with entries from the
' application's own resource files for a given culture. For each assembly the same two steps run
' in order: its customizer is cleared, then every key and value of the matching application
' resource set is copied in. The blocks share nothing beyond reusing the two local variables, so
' each one stands alone and a new assembly is handled by adding one more block of the same shape.
Imports System.Resources
Imports System.Globalization
Imports Infragistics.Win

Namespace UI

Public NotInheritable Class SBInfragisticsLanguage

    Public Shared Sub SetCustomizedStrings(ByVal voCulture As CultureInfo)

        'Credo sia da richiamare ogni volta si cambi cultura

        Dim moEnumerator As IDictionaryEnumerator

        Dim moResource As Infragistics.Shared.ResourceCustomizer = Infragistics.Shared.Resources.Customizer
        ' Clearing first means that a key present for the previous culture but absent from the new
        ' set goes back to the Infragistics default, instead of keeping the old translation.
        moResource.ResetAllCustomizedStrings()

        ' GetResourceSet with createIfNotExists and tryParents both True loads the set on demand.
        ' When no set exists for the exact culture, it walks the parent cultures down to the
        ' neutral resources, and only the entries of the set it returns are applied.
        moEnumerator = Global.My.Resources.InfragisticsShared.ResourceManager.GetResourceSet(voCulture, True, True).GetEnumerator()
        While moEnumerator.MoveNext
            ' Each resource key is used as the Infragistics string id, so the key names in the
            ' application's resource files must match the ids the library expects.
            moResource.SetCustomizedString(moEnumerator.Key.ToString, moEnumerator.Value.ToString)
        End While

        moResource = Nothing
        moEnumerator = Nothing


        moResource = Infragistics.Win.UltraWinGrid.Resources.Customizer
        moResource.ResetAllCustomizedStrings()

        moEnumerator = Global.My.Resources.InfragisticsWinGrid.ResourceManager.GetResourceSet(voCulture, True, True).GetEnumerator()
        While moEnumerator.MoveNext
            moResource.SetCustomizedString(moEnumerator.Key.ToString, moEnumerator.Value.ToString)
        End While

        moResource = Nothing
        moEnumerator = Nothing


        moResource = Infragistics.Win.UltraWinCalcManager.Resources.Customizer
        moResource.ResetAllCustomizedStrings()

        moEnumerator = Global.My.Resources.InfragisticsWinCalcManager.ResourceManager.GetResourceSet(voCulture, True, True).GetEnumerator()
        While moEnumerator.MoveNext
            moResource.SetCustomizedString(moEnumerator.Key.ToString, moEnumerator.Value.ToString)
        End While

        moResource = Nothing
        moEnumerator = Nothing


        moResource = Infragistics.Win.UltraWinSchedule.Resources.Customizer
        moResource.ResetAllCustomizedStrings()

        moEnumerator = Global.My.Resources.InfragisticsWinSchedule.ResourceManager.GetResourceSet(voCulture, True, True).GetEnumerator()
        While moEnumerator.MoveNext
            moResource.SetCustomizedString(moEnumerator.Key.ToString, moEnumerator.Value.ToString)
        End While

        moResource = Nothing
        moEnumerator = Nothing


        moResource = Infragistics.Win.UltraWinTabControl.Resources.Customizer
        moResource.ResetAllCustomizedStrings()

        moEnumerator = Global.My.Resources.InfragisticsWinTab.ResourceManager.GetResourceSet(voCulture, True, True).GetEnumerator()
        While moEnumerator.MoveNext
            moResource.SetCustomizedString(moEnumerator.Key.ToString, moEnumerator.Value.ToString)
        End While

        moResource = Nothing
        moEnumerator = Nothing


        moResource = Infragistics.Win.UltraWinToolbars.Resources.Customizer
        moResource.ResetAllCustomizedStrings()

        moEnumerator = Global.My.Resources.InfragisticsWinToolbarsManager.ResourceManager.GetResourceSet(voCulture, True, True).GetEnumerator()
        While moEnumerator.MoveNext
            moResource.SetCustomizedString(moEnumerator.Key.ToString, moEnumerator.Value.ToString)
        End While

        moResource = Nothing
        moEnumerator = Nothing


        moResource = Infragistics.Win.UltraWinTabbedMdi.Resources.Customizer
        moResource.ResetAllCustomizedStrings()

        moEnumerator = Global.My.Resources.InfragisticsWinTabbedMdi.ResourceManager.GetResourceSet(voCulture, True, True).GetEnumerator()
        While moEnumerator.MoveNext
            moResource.SetCustomizedString(moEnumerator.Key.ToString, moEnumerator.Value.ToString)
        End While

        moResource = Nothing
        moEnumerator = Nothing


    End Sub

    ''' <summary>
    ''' The private constructor, together with NotInheritable, leaves the shared method as the only
    ''' way to use the class.
    ''' </summary>
    Private Sub New()
    End Sub

End Class

End Namespace
