Namespace Common.Bus

    ''' <summary>
    ''' The older cipher class. Its checksum (the sum of each character code times its position)
    ''' and its base-1 modes live on in SBCrypt3's CompatibilityModeAscii, which this class uses.
    ''' </summary>
    Public Class SBCrypt

        Public Enum SBCryptModeEnum
            Encrypt = SBCrypt3.SBCryptModeEnum.Encrypt
            Decrypt = SBCrypt3.SBCryptModeEnum.Decrypt
        End Enum

        Public Shared Function CountAsciiCodeTotalFromCode(ByVal vText As String) As Long
            Return CLng(SBCrypt3.GetCheckSum(vText.ToCharArray, SBCrypt3.SBCheckSumType.CompatibilityModeAscii))
        End Function

        ''' <summary>
        ''' An empty string when the checksum does not match.
        ''' </summary>
        Public Shared Function IB1300StringCryptWithCheckSum(ByVal OrigTxt As String, ByVal CryptKey As String, ByVal vCheckSumLenght As Integer, ByVal vAction As SBCryptModeEnum) As String
            Return SBCrypt3.IB1300StringCryptWithCheckSum(OrigTxt, CryptKey, vCheckSumLenght, CType(vAction, SBCrypt3.SBCryptModeEnum), SBCrypt3.SBCheckSumType.CompatibilityModeAscii)
        End Function

    End Class

End Namespace
