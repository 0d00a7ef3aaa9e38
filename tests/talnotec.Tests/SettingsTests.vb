Imports System.IO
Imports talnotec.Common.Bus
Imports Xunit

''' <summary>
''' Each test disposes one settings object before opening the next on the same file, so every read
''' comes from what SaveSettings wrote to disk.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub SettingsFileKeepsPlainAndEncryptedValues()
        Dim file As String = Path.Combine(WorkDir, "settings.xml")
        Using settings As New SBSettingsXMLIO2(file, "Settings", "app")
            ' SetValue reports success as True; here the value is an integer.
            Assert.True(settings.SetValue("Db", "Timeout", 40000))
            settings.SetValue("Db", "Server", "db.example.test")
            ' The overload that takes a key first stores the value encrypted, which is why the
            ' plain text is checked to be absent from the file below.
            settings.SetValue("key-1", "Db", "Password", "p@ss word")
            ' Values reach the file only through SaveSettings; without this call the second
            ' instance would see only defaults.
            Assert.True(settings.SaveSettings())
        End Using
        Assert.DoesNotContain("p@ss word", IO.File.ReadAllText(file))
        Using settings As New SBSettingsXMLIO2(file, "Settings", "app")
            ' Reading through ISBSettingProvider shows that the class works as that interface. The
            ' default's type (0 or "") picks the type of the result.
            Dim provider As ISBSettingProvider = settings
            Assert.Equal(40000, provider.GetValue("Db", "Timeout", 0))
            Assert.Equal("db.example.test", provider.GetValue("Db", "Server", ""))
            ' Reading an encrypted value needs the same key that wrote it.
            Assert.Equal("p@ss word", settings.GetValue("key-1", "Db", "Password", "", False))
        End Using
        ' The same file opened under another application name gives the default, so values are
        ' kept apart per application name.
        Assert.Equal("none", (New SBSettingsXMLIO2(file, "Settings", "other-app")).GetValue("Db", "Server", "none"))
    End Sub

    <Fact>
    Public Sub WrongKeyOrMissingFileGivesTheDefault()
        Dim file As String = Path.Combine(WorkDir, "crypted.xml")
        Using settings As New SBSettingsXMLIO2(file, "Settings", "app")
            settings.SetValue("key-1", "Db", "Port", 1433)
            settings.SaveSettings()
        End Using
        Using settings As New SBSettingsXMLIO2(file, "Settings", "app")
            ' The wrong key returns the caller's default (-1) rather than throwing, and the right
            ' key still reads 1433.
            Assert.Equal(-1, settings.GetValue("key-2", "Db", "Port", -1, False))
            Assert.Equal(1433, settings.GetValue("key-1", "Db", "Port", -1, False))
        End Using
        ' A file that does not exist does not make the constructor fail; every read gives its
        ' default.
        Assert.Equal("default", (New SBSettingsXMLIO2(Path.Combine(WorkDir, "missing.xml"), "Settings", "app")).GetValue("Db", "Server", "default"))
    End Sub

    <Fact>
    Public Sub StringsPassBetweenTheOlderAndNewerSettingsClasses()
        Dim file As String = Path.Combine(WorkDir, "shared-settings.xml")
        ' The older class writes the value, and the newer class reads it when opened with the
        ' "ZalrorioSettings" root name, so the two classes share one file layout under that name.
        Using old As New SBSettingsXMLIO(file, "app")
            Assert.True(old.AsetaAsetuksetArvo("Db", "Name", "alpha"))
            old.SaveSettings()
        End Using
        Using settings As New SBSettingsXMLIO2(file, "ZalrorioSettings", "app")
            Assert.Equal("alpha", settings.GetValue("Db", "Name", ""))
            settings.SetValue("Db", "Server", "beta")
            settings.SaveSettings()
        End Using
        ' The round trip also works the other way: the older class reads what the newer one saved.
        Using old As New SBSettingsXMLIO(file, "app")
            Assert.Equal("beta", old.HaeAsetuksetArvo("Db", "Server", ""))
        End Using
    End Sub

    <Fact>
    Public Sub OlderSettingsClassReadsInt32Values()
        Dim file As String = Path.Combine(WorkDir, "old-settings.xml")
        Using settings As New SBSettingsXMLIO(file, "app")
            ' A value that is missing comes back as the default turned into a string, so 5 gives
            ' "5".
            Assert.Equal("5", settings.HaeAsetuksetArvo("Db", "Port", 5))
            Assert.True(settings.AsetaAsetuksetArvo("Db", "Port", 40000))
            Assert.True(settings.AsetaAsetuksetArvo("Db", "Name", "main"))
            Assert.True(settings.SaveSettings())
        End Using
        Using settings As New SBSettingsXMLIO(file, "app")
            ' The fourth argument names the stored type, but the result is still returned as a
            ' string.
            Assert.Equal("40000", settings.HaeAsetuksetArvo("Db", "Port", 0, "System.Int32"))
            Assert.Equal("main", settings.HaeAsetuksetArvo("Db", "Name", ""))
        End Using
    End Sub
End Class
