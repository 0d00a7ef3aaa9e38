Imports talnotec.Common.Bus
Imports Xunit

Public Class SBCryptTests

    <Fact>
    Public Sub EncryptThenDecryptGivesTheText()
        Dim crypted As String = SBCrypt3.EnCrypt("Hello, World 123", "key")
        Assert.NotEqual("Hello, World 123", crypted)
        Assert.Equal("Hello, World 123", SBCrypt3.DeCrypt(crypted, "key"))
    End Sub

    <Fact>
    Public Sub FileSizeTextComesFromTheResources()
        Assert.Equal("0 bytes", SBFile.ConvertBytesToUIFriendlyText(0, 0, False))
    End Sub

End Class
