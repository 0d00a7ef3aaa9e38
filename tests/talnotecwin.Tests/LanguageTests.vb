Imports System.Collections
Imports System.Globalization
Imports System.Resources
Imports Infragistics.Shared
Imports talnotec.win.UI
Imports Xunit

''' <summary>The Infragistics strings of a culture go into the components' customizers.</summary>
Public Class LanguageTests
    ''' <summary>
    ''' The test seeds every customizer with a key that no resource set holds, sets the strings for
    ''' a culture, then checks that the seed is gone and that each invariant-culture entry of the
    ''' paired resource manager reached its customizer unchanged.
    ''' </summary>
    <Fact>
    Public Sub EachCustomizerHoldsTheStringsOfItsResourceSetAndNothingOlder()
        ' Each customizer is paired with the resource manager its strings come from; the keys are
        ' seeded below and the values drive the comparison.
        Dim sets As New Dictionary(Of ResourceCustomizer, ResourceManager) From {
            {Infragistics.Shared.Resources.Customizer, Global.My.Resources.InfragisticsShared.ResourceManager},
            {Infragistics.Win.UltraWinGrid.Resources.Customizer, Global.My.Resources.infragisticswingrid.ResourceManager},
            {Infragistics.Win.UltraWinCalcManager.Resources.Customizer, Global.My.Resources.InfragisticsWinCalcManager.ResourceManager},
            {Infragistics.Win.UltraWinSchedule.Resources.Customizer, Global.My.Resources.InfragisticsWinSchedule.ResourceManager},
            {Infragistics.Win.UltraWinTabControl.Resources.Customizer, Global.My.Resources.InfragisticsWinTab.ResourceManager},
            {Infragistics.Win.UltraWinToolbars.Resources.Customizer, Global.My.Resources.InfragisticsWinToolbarsManager.ResourceManager},
            {Infragistics.Win.UltraWinTabbedMdi.Resources.Customizer, Global.My.Resources.InfragisticsWinTabbedMdi.ResourceManager}}
        For Each customizer In sets.Keys
            ' This entry stands for strings left by an earlier culture, and it must not survive
            ' SetCustomizedStrings.
            customizer.SetCustomizedString("FromAnEarlierCulture", "old")
        Next

        ' fi-FI has no set of its own, so the neutral strings are used.
        SBInfragisticsLanguage.SetCustomizedStrings(New CultureInfo("fi-FI"))

        ' applied counts the compared entries over all seven pairs.
        Dim applied = 0
        For Each pair In sets
            Assert.Null(pair.Key.GetCustomizedString("FromAnEarlierCulture"))
            ' With createIfNotExists and tryParents both True, GetResourceSet loads the neutral
            ' set, which is the one fi-FI falls back to.
            For Each entry As DictionaryEntry In pair.Value.GetResourceSet(CultureInfo.InvariantCulture, True, True)
                Assert.Equal(entry.Value, pair.Key.GetCustomizedString(CStr(entry.Key)))
                applied += 1
            Next
        Next
        ' This keeps the test from passing on empty sets, where the loop would assert nothing at
        ' all.
        Assert.True(applied > 800)
        ' Spot check of one known grid string: the underscore in the key is a space in the value.
        Assert.Equal("AccessibleName AddNewBoxArea", Infragistics.Win.UltraWinGrid.Resources.Customizer.GetCustomizedString("AccessibleName_AddNewBoxArea"))
    End Sub
End Class
