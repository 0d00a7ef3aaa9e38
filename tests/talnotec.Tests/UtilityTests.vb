Imports System.IO
Imports System.Xml.Serialization
Imports talnotec.Common.Bus
Imports Xunit

Public Class UtilityTests
    <Fact>
    Public Sub CommandLineAndStringHelpers()
        ' The key is matched without regard to case ("b" finds "/B"), and the value is the token
        ' that follows it.
        Assert.Equal("y", SBVB6.ZALRORIOPalautaKaynnistysParametri("/A x /B y", "b"))
        Assert.Equal("x", SBVB6.ZALRORIOPalautaKaynnistysParametri("/A x /B y", "A"))
        ' A key that is absent gives Nothing, not an empty string.
        Assert.Null(SBVB6.ZALRORIOPalautaKaynnistysParametri("/A x", "C"))
        Assert.Equal("/USER admin", SBVB6.CreateVB6CompatibleCommandLine(New ObjectModel.ReadOnlyCollection(Of String)({"/USER", "admin"})))
        ' The key is matched ignoring case, and the argument after it is the value.
        Assert.Equal("admin", SBZalrorio.GetCommandLineArgByKey("/user", {"/USER", "admin"}))
        ' When the next argument is another switch, the key has no value and "" is returned.
        Assert.Equal("", SBZalrorio.GetCommandLineArgByKey("/user", {"/USER", "/X"}))
        ' Both "X" and "x" are replaced, so the replacement ignores case.
        Assert.Equal("a-b-", SBZalrorio.ZALRORIOVaihdaMerkit("aXbx", "x", "-"))
        ' The separator is not doubled when the first part already ends with it.
        Assert.Equal("C:\dir\file", SBString.CombineStringWithSeparator("C:\dir\", "file", "\"))
        ' The two arrays pair characters by index: each character in the first is replaced by the
        ' character at the same index in the second.
        Assert.Equal("paiva", SBString.ReplaceLetters("päivä", {"ä"c}, {"a"c}))
        ' WhoCalledMe reports the caller of the method that calls it, so calling it through
        ' CallerName yields this test's name.
        Assert.Equal("CommandLineAndStringHelpers", CallerName())
        Assert.Equal("talnotec.dll", SBThisApp.ExeName)
        ' AppPath is the assembly's folder with "/" appended.
        Assert.Equal(Path.GetDirectoryName(GetType(SBThisApp).Assembly.Location) & "/", SBThisApp.AppPath)
    End Sub

    <Fact>
    Public Sub GrowStringNumericValueFromEitherSide()
        ' The trailing number keeps its zero padding: 007 plus 1 gives 008.
        Assert.Equal("AB008", SBZalrorio.GrowStringNumericValue("AB007", 1, True).ReturnValue)
        ' When the sum needs more digits, the number grows: 999 plus 1 gives 1000.
        Assert.Equal("A1000", SBZalrorio.GrowStringNumericValue("A999", 1, True).ReturnValue)
        ' With False, the number at the start of the text is grown instead.
        Assert.Equal("13AB", SBZalrorio.GrowStringNumericValue("12AB", 1, False).ReturnValue)
        Assert.Equal("008bond", SBZalrorio.GrowStringNumericValue("007bond", 1, False).ReturnValue)
        ' Text with no number at the chosen end gets "_1" appended.
        Assert.Equal("Report_1", SBZalrorio.GrowStringNumericValue("Report", 1, False).ReturnValue)
    End Sub

    Private Shared Function CallerName() As String
        Return SBReflection.WhoCalledMe()
    End Function

    <Fact>
    Public Sub ConvertsAndCollects()
        Dim items As New SBCollection
        items.Add("Width", 10)
        items.Add("Height", 20)
        ' Keys ignore case, so "HEIGHT" replaces the value stored under "Height", and "height"
        ' reads 25.
        items.SetValue("HEIGHT") = 25
        Assert.Equal(25, items("height").Value)
        ' Remove returns whether the key was found, so removing the same key a second time gives
        ' False.
        Assert.True(items.Remove("width"))
        Assert.False(items.Remove("width"))
        Assert.Equal(1, items.Count)

        Dim dict As New SBSerializableDictionary(Of String, Integer) From {{"a", 1}, {"b", 2}}
        Dim serializer As New XmlSerializer(GetType(SBSerializableDictionary(Of String, Integer)))
        Dim xml As New StringWriter
        serializer.Serialize(xml, dict)
        Dim copy = DirectCast(serializer.Deserialize(New StringReader(xml.ToString())), SBSerializableDictionary(Of String, Integer))
        ' The dictionary survives an XmlSerializer round trip with the same keys and values.
        Assert.Equal(dict, copy)

        Using units As New SBUnitConverter
            units.UnitList.Add("m", 1)
            units.UnitList.Add("km", 1000)
            ' The units are factors of a base: 2.5 × 1000 / 1 = 2500.
            Assert.Equal(2500.0, units.CalculateValue(2.5, "km", "m"))
            ' A unit not in UnitList raises KeyNotFoundException.
            Assert.Throws(Of KeyNotFoundException)(Function() units.CalculateValue(1, "mile", "m"))
        End Using
    End Sub

    <Fact>
    Public Sub TimerFiresAfterItsIntervalAndFallsBackAfterItsCount()
        Dim start As New Date(2024, 1, 1, 12, 0, 0)
        ' The timestamps below show 1000 ms as the normal interval and 100 ms as the fast one.
        Dim timer As New SBTimerHandlerBasic(1000, 100)
        ' Before Start, the timer never reports that a task is due.
        Assert.False(timer.IsTimeForTask(start))
        timer.Start(start, SBTimerHandlerBase.enuTimerHandlerMode.eniNormal, -1)
        ' The first check at the start time is due at once.
        Assert.True(timer.IsTimeForTask(start))
        Assert.False(timer.IsTimeForTask(start.AddMilliseconds(500)))
        Assert.True(timer.IsTimeForTask(start.AddMilliseconds(1000)))
        ' With fast mode for one firing, the next task is due 100 ms after the last one (1100).
        ' After that the timer falls back to the normal interval, so 1200 is not due and 2100 is.
        timer.ChangeIntervalMode(SBTimerHandlerBase.enuTimerHandlerMode.eniFast, 1)
        Assert.True(timer.IsTimeForTask(start.AddMilliseconds(1100)))
        Assert.False(timer.IsTimeForTask(start.AddMilliseconds(1200)))
        Assert.True(timer.IsTimeForTask(start.AddMilliseconds(2100)))
        ' After StopX, nothing is due even a day later.
        timer.StopX()
        Assert.False(timer.IsTimeForTask(start.AddDays(1)))
        ' A count given to Start limits that mode the same way.
        timer.Start(start.AddDays(1), SBTimerHandlerBase.enuTimerHandlerMode.eniFast, 2)
        Assert.True(timer.IsTimeForTask(start.AddDays(1)))
        Assert.True(timer.IsTimeForTask(start.AddDays(1).AddMilliseconds(100)))
        ' Two fast firings were allowed, at +0 and +100 ms, so at +200 the timer is back on the
        ' 1000 ms interval.
        Assert.False(timer.IsTimeForTask(start.AddDays(1).AddMilliseconds(200)))
    End Sub
End Class
