Imports talnotec.Common.Bus
Imports Xunit

Public Class SBCryptTests

    <Fact>
    Public Sub EncryptThenDecryptGivesTheText()
        ' The text includes non-ASCII letters; the encrypted form must differ from it and decrypt
        ' back with the same key.
        Dim crypted As String = SBCrypt3.EnCrypt("Hello, World 123 ÄÖ", "key")
        Assert.NotEqual("Hello, World 123 ÄÖ", crypted)
        Assert.Equal("Hello, World 123 ÄÖ", SBCrypt3.DeCrypt(crypted, "key"))
    End Sub

    <Fact>
    Public Sub EveryCharacterOfEachRangeRoundTrips()
        ' Each row holds the highest character code to cover, then the matching encrypt and
        ' decrypt modes: up to 255 for the plain pair and up to 2808 for the Base2x53 pair.
        For Each range In {New Object() {255, SBCrypt3.SBCryptModeEnum.Encrypt, SBCrypt3.SBCryptModeEnum.Decrypt},
                           New Object() {2808, SBCrypt3.SBCryptModeEnum.EncryptBase2x53, SBCrypt3.SBCryptModeEnum.DecryptBase2x53}}
            ' Range(0, n + 1) yields n + 1 codes, so code n itself is included.
            Dim all As New String(Enumerable.Range(0, CInt(range(0)) + 1).Select(Function(i) ChrW(i)).ToArray())
            ' The keys cover a single ASCII letter, U+00FF and a key with spaces.
            For Each key In {"k", "ÿ", "key with spaces"}
                Dim crypted As String = SBCrypt3.IB1300StringCrypt(all, key, CType(range(1), SBCrypt3.SBCryptModeEnum))
                Assert.Equal(all, SBCrypt3.IB1300StringCrypt(crypted, key, CType(range(2), SBCrypt3.SBCryptModeEnum)))
            Next
        Next
        ' The default mode takes every character whose code plus the key character's stays a Char.
        Dim text As New String(Enumerable.Range(0, &HFF00).Select(Function(i) ChrW(i)).ToArray())
        ' &HFF00 codes run from 0 to &HFEFF, and the largest character of "key" is 'y' (121), so
        ' &HFEFF + 121 = &HFF78 stays within a Char.
        Assert.Equal(text, SBCrypt3.DeCrypt(SBCrypt3.EnCrypt(text, "key"), "key"))
    End Sub

    <Fact>
    Public Sub WrongKeyOrDamagedTextGivesNothing()
        Dim crypted As String = SBCrypt3.EnCrypt("Hello", "key")
        ' A wrong key, a changed first character or input that is too short all give "" rather
        ' than an exception.
        Assert.Equal("", SBCrypt3.DeCrypt(crypted, "other"))
        Assert.Equal("", SBCrypt3.DeCrypt("a" & crypted.Substring(1), "key"))
        Assert.Equal("", SBCrypt3.DeCrypt("ab", "key"))
    End Sub

    <Fact>
    Public Sub FileSizeTextComesFromTheResources()
        ' Zero bytes must format as "0 bytes", with the text taken from the library's resources.
        Assert.Equal("0 bytes", SBFile.ConvertBytesToUIFriendlyText(0, 0, False))
    End Sub

End Class
