Namespace Common.Bus

    ''' <summary>
    ''' Implements a key-driven character shift cipher with an optional checksum. Optional encodings
    ''' spell each shifted code as two or three letters. All members are Shared.
    ''' </summary>
    Public Class SBCrypt3
        ''' <summary>
        ''' Radix of the 2x27 encoding: each output letter carries one digit from 0 to 26.
        ''' </summary>
        Private Const NUM_RANGE27 As Short = 27
        ''' <summary>
        ''' Code of '@', added to each 2x27 digit, so digits 0 to 26 map to '@' through 'Z'.
        ''' </summary>
        Private Const FIRST_CHAR27 As Short = 64     'frstChar=63
        ''' <summary>
        ''' Largest value two base-27 digits can hold, 27 * 27 - 1.
        ''' </summary>
        Private Const MAX_CHAR27 As Short = 728    'CHAR(90)^2
        ''' <summary>
        ''' Radix of the 2x53 and 3x53 encodings. Their digits 0 to 26 map to '@' through 'Z', and
        ''' 27 to 52 map to 'a' through 'z'.
        ''' </summary>
        Private Const NUM_RANGE53 As Integer = 53
        Private Const FIRST_CHAR53MIN As Short = 64   'CHR(64)= @
        Private Const FIRST_CHAR53MAX As Short = 90 'CHR(90)= Z
        Private Const SECOND_CHAR53MIN As Short = 97   'CHR(97)= a
        Private Const SECOND_CHAR53MAX As Short = 122  'CHR(122)= z
        ''' <summary>
        ''' Largest two-digit base-53 value, 53 * 53 - 1. MAX_CHAR2x53 + 1 (2809) is the weight of
        ''' the leading digit in the 3x53 encoding.
        ''' </summary>
        Private Const MAX_CHAR2x53 As Short = 2808   '(CHR(122)^ 1 ) n1 + (CHR(122)^2 ) *n2 = 53 * z + 53^2 * z
        '                                 2809*x or 2809 ^2*y or 2809^3*n  cryptkey52stellige:  2809*z+2809^2*z+2809^3*z
        Private Const MAX_CHAR3x53 As Integer = 148876  '(mod1+3csh^256) / 256^2 zul.max wert 'nein 128876

        ''' <summary>
        ''' Plain Encrypt and Decrypt keep one output character per input character. The Base2x27
        ''' and Base2x53 modes use two letters per character and Base3x53 uses three. Each Decrypt
        ''' value must be paired with its matching Encrypt value.
        ''' </summary>
        Public Enum SBCryptModeEnum
            Encrypt = 0
            Decrypt = 1
            EncryptBase2x27 = 2
            DecryptBase2x27 = 3
            EncryptBase2x53 = 4
            DecryptBase2x53 = 5
            EncryptBase3x53 = 6
            DecryptBase3x53 = 7
        End Enum

        ''' <summary>
        ''' Selects how GetCheckSum reduces the text to a number: a plain code sum, a
        ''' position-weighted code sum, or the string hash.
        ''' </summary>
        Public Enum SBCheckSumType
            Ascii = 0
            Hash = 1
            CompatibilityModeAscii = 2
        End Enum

        ''' <summary>
        ''' String overload that delegates to the fixed-length char-array overload.
        ''' </summary>
        Private Shared Function GetCheckSum(ByVal vText As String, _
                                            ByVal vLength As Integer, _
                                            ByVal vType As SBCheckSumType) As String
            Return GetCheckSum(vText.ToCharArray, vLength, vType)
        End Function

        ''' <summary>
        ''' Returns the checksum as an unpadded decimal string. For "AB", Ascii gives 65 + 66 = 131
        ''' and CompatibilityModeAscii gives 65*1 + 66*2 = 197. The sum is held in a Long.
        ''' </summary>
        Friend Shared Function GetCheckSum(ByVal vTextCharArray() As Char, _
                                            ByVal vType As SBCheckSumType) As String
            Dim oCount As Long = 0
            Dim j As Integer = 0
            Select Case vType
                Case SBCheckSumType.Ascii
                    For j = 0 To vTextCharArray.Length - 1
                        oCount += AscW(vTextCharArray(j))
                    Next
                Case SBCheckSumType.CompatibilityModeAscii
                    'Siehe SBCrypt SBChecksumCount
                    For j = 0 To vTextCharArray.Length - 1
                        ' Weighting by the 1-based position makes the sum change when characters
                        ' are swapped, unlike the plain Ascii sum.
                        oCount += AscW(vTextCharArray(j)) * (j + 1)
                    Next
                Case SBCheckSumType.Hash
                    ' String.GetHashCode may be negative, which gives a leading minus sign. The
                    ' runtime does not promise the same value across processes, so Hash checksums
                    ' are comparable only within one run.
                    oCount = New String(vTextCharArray).GetHashCode
            End Select

            Return oCount.ToString
        End Function

        ''' <summary>
        ''' Fixes the checksum to exactly vLength characters. Shorter values are left-padded with
        ''' zeros and longer ones keep their rightmost digits: 131 becomes "00131" at length 5 and
        ''' "31" at length 2.
        ''' </summary>
        Private Shared Function GetCheckSum(ByVal vTextCharArray() As Char, _
                                            ByVal vLength As Integer, _
                                            ByVal vType As SBCheckSumType) As String
            '15.03.024 Groesse := Summe-Berechnung
            Return Right(GetCheckSum(vTextCharArray, vType).PadLeft(vLength, "0"c), vLength)
        End Function

        '**************************************************************************************************

#Region "Enhanced Cryptation 1300"

        ''' <summary>
        ''' Encrypts with the 3x53 letter encoding and a 3-digit Ascii checksum, so n input
        ''' characters become 3 * n + 9 letters.
        ''' </summary>
        Public Shared Function EnCrypt(ByVal vOrigTxt As String, ByVal vCryptKey As String) As String
            '16.11.2009 Processor
            Return IB1300StringCryptWithCheckSum(vOrigTxt, vCryptKey, 3, SBCryptModeEnum.EncryptBase3x53, SBCheckSumType.Ascii)
        End Function

        ''' <summary>
        ''' Inverse of EnCrypt with the same key. A wrong checksum or too-short input yields an
        ''' empty string, because the String constructor turns the Nothing array from the checksum
        ''' routine into "".
        ''' </summary>
        Public Shared Function DeCrypt(ByVal vCryptedText As String, ByVal vCryptKey As String) As String
            '16.11.2009 
            Return IB1300StringCryptWithCheckSum(vCryptedText, vCryptKey, 3, SBCryptModeEnum.DecryptBase3x53, SBCheckSumType.Ascii)
        End Function

        ''' <summary>
        ''' String wrapper around IB1300CharArrayCryptWithCheckSum.
        ''' </summary>
        Public Shared Function IB1300StringCryptWithCheckSum(ByVal OrigTxt As String, ByVal CryptKey As String, ByVal vCheckSumLenght As Integer, ByVal vAction As SBCryptModeEnum, ByVal vCheckSumType As SBCheckSumType) As String
            Return New String(IB1300CharArrayCryptWithCheckSum(OrigTxt.ToCharArray, CryptKey, vCheckSumLenght, vAction, vCheckSumType))
        End Function

        ''' <summary>
        ''' Encryption shifts the text, then appends the checksum of the shifted characters, itself
        ''' shifted in the same mode with a key derived from CryptKey. Decryption splits that tail
        ''' off, unshifts it, and unshifts the body only if the tail matches a checksum recomputed
        ''' over the still-encrypted body; otherwise Nothing is returned. Any exception also yields
        ''' Nothing.
        ''' </summary>
        Public Shared Function IB1300CharArrayCryptWithCheckSum(ByVal OrigTxtCharA() As Char, ByVal CryptKey As String, ByVal vCheckSumLenght As Integer, ByVal Action As SBCryptModeEnum, ByVal vCheckSumType As SBCheckSumType) As Char()
            Dim vCryptResult() As Char = Nothing
            Dim vCrypt() As Char
            Dim vCheckSumStr As String = Nothing

            Try
                Select Case Action
                    Case SBCryptModeEnum.Decrypt, SBCryptModeEnum.DecryptBase2x27, SBCryptModeEnum.DecryptBase2x53, SBCryptModeEnum.DecryptBase3x53

                        If OrigTxtCharA.Length >= vCheckSumLenght Then
                            Dim vStrToEval As String = New String(OrigTxtCharA)

                            ' The tail length is the checksum digit count times the letters per
                            ' character of the mode. For example, DecryptBase3x53 with a 3-digit
                            ' checksum uses 3 * 3 = 9 letters.
                            Dim vFactor As Integer
                            If Action = SBCryptModeEnum.DecryptBase3x53 Then
                                vFactor = 3

                            ElseIf Action = SBCryptModeEnum.DecryptBase2x27 Or Action = SBCryptModeEnum.DecryptBase2x53 Then
                                vFactor = 2
                            Else
                                vFactor = 1
                            End If
                            vCrypt = Mid$(vStrToEval, 1, vStrToEval.Length - vCheckSumLenght * vFactor).ToCharArray

                            vCheckSumStr = IB1300StringCrypt(Right(vStrToEval, vCheckSumLenght * vFactor), GetCheckSumCryptKey(CryptKey), Action)
                            ' The check covers the encrypted body. The checksum key depends only
                            ' on the code sum of CryptKey, so keys with the same sum decode the
                            ' tail alike.
                            If vCheckSumStr = GetCheckSum(vCrypt, vCheckSumLenght, vCheckSumType) Then
                                vCryptResult = IB1300CharArrayCrypt(vCrypt, CryptKey, Action)
                            Else
                                Return Nothing
                            End If
                        Else
                            Return Nothing
                        End If

                    Case SBCryptModeEnum.Encrypt
                        vCrypt = IB1300CharArrayCrypt(OrigTxtCharA, CryptKey, Action)
                        vCheckSumStr = GetCheckSum(vCrypt, vCheckSumLenght, vCheckSumType)
                        ' In plain Encrypt mode each checksum digit stays one character, so Right
                        ' keeps exactly vCheckSumLenght characters.
                        vCryptResult = JoinCharArray(vCrypt, Right(IB1300StringCrypt(vCheckSumStr, GetCheckSumCryptKey(CryptKey), Action), vCheckSumLenght).ToCharArray)
                    Case SBCryptModeEnum.EncryptBase2x27, SBCryptModeEnum.EncryptBase2x53
                        vCrypt = IB1300CharArrayCrypt(OrigTxtCharA, CryptKey, Action)
                        vCheckSumStr = GetCheckSum(vCrypt, vCheckSumLenght, vCheckSumType)
                        ' The base-2 modes spell each checksum digit with two letters.
                        vCryptResult = JoinCharArray(vCrypt, Right(IB1300StringCrypt(vCheckSumStr, GetCheckSumCryptKey(CryptKey), Action), vCheckSumLenght * 2).ToCharArray)
                    Case SBCryptModeEnum.EncryptBase3x53
                        vCrypt = IB1300CharArrayCrypt(OrigTxtCharA, CryptKey, Action)
                        vCheckSumStr = GetCheckSum(vCrypt, vCheckSumLenght, vCheckSumType)
                        ' Three letters per checksum digit, matching the factor 3 used when
                        ' decrypting.
                        vCryptResult = JoinCharArray(vCrypt, Right(IB1300StringCrypt(vCheckSumStr, GetCheckSumCryptKey(CryptKey), Action), vCheckSumLenght * 3).ToCharArray)

                End Select
            Catch ex As Exception
                vCryptResult = Nothing
            End Try
            Return vCryptResult
        End Function

        ''' <summary>
        ''' Derives the checksum key as the decimal code sum of CryptKey; for example "ab" gives 97
        ''' + 98 = "195".
        ''' </summary>
        Private Shared Function GetCheckSumCryptKey(ByVal vCryptKey As String) As String
            Return GetCheckSum(vCryptKey.ToCharArray, SBCheckSumType.Ascii)
        End Function

#Region "Translate IB1300 Routine2"

        ''' <summary>
        ''' String wrapper around IB1300CharArrayCrypt.
        ''' </summary>
        Public Shared Function IB1300StringCrypt(ByVal OrigTxt As String, ByVal CryptKey As String, ByVal Action As SBCryptModeEnum) As String
            Return New String(IB1300CharArrayCrypt(OrigTxt.ToCharArray, CryptKey, Action))
        End Function


        ''' <summary>
        ''' Shifts each character code by the code of the matching key character, cycling through
        ''' the key, and wraps within 0 to EndChar. Encoding modes then spell each shifted code as
        ''' letters, and decoding modes rebuild the code from those letters first. Codes above
        ''' EndChar are not shifted.
        ''' </summary>
        Public Shared Function IB1300CharArrayCrypt(ByVal vOrigCharA() As Char, ByVal CryptKey As String, ByVal Action As SBCryptModeEnum) As Char()

            Dim y1x As Integer = 0
            Dim x As Integer = 0
            '1300 Startchar für verschlüsselung/Entschlüsselung
            Dim KeyZ As Integer = 0
            Dim ACW As Integer = 0
            Dim xWK As Integer = 0
            Dim NCW As Integer = 0
            '214 Endchar für verschlüsselung/Entschlüsselung
            Dim StartChar As Integer = 0
            Dim EndChar As Integer = 0

            Select Case Action
                ' The plain and 2x27 modes wrap at 255, so only codes 0 to 255 are shifted.
                Case SBCryptModeEnum.Encrypt, SBCryptModeEnum.Decrypt, SBCryptModeEnum.EncryptBase2x27, SBCryptModeEnum.DecryptBase2x27
                    StartChar = 0
                    EndChar = 255
                Case SBCryptModeEnum.EncryptBase2x53, SBCryptModeEnum.DecryptBase2x53
                    StartChar = 0
                    ' 2808 is MAX_CHAR2x53, the largest two-letter base-53 value.
                    EndChar = 2808
                Case SBCryptModeEnum.EncryptBase3x53, SBCryptModeEnum.DecryptBase3x53
                    StartChar = 0
                    ' MAX_CHAR3x53 is 53^3 - 1, the largest three-letter base-53 value. A key code
                    ' plus a character code is at most 131070, so the wrap branch is never reached
                    ' in these modes.
                    EndChar = MAX_CHAR3x53  'max inteber-wert im zugelassenen Basisbereich
            End Select

            Try
                y1x = 1
                Dim CryptKeyC() As Char = CryptKey.ToCharArray
                Dim crcLenCrypKey As Integer = CryptKeyC.Length
                Dim vLength As Integer
                Dim vRetCharList() As Char = Nothing
                Select Case Action
                    Case SBCryptModeEnum.Encrypt
                        vLength = vOrigCharA.Length
                        ReDim vRetCharList(vLength - 1)
                    Case SBCryptModeEnum.Decrypt
                        vLength = vOrigCharA.Length
                        ReDim vRetCharList(vLength - 1)
                    Case SBCryptModeEnum.DecryptBase2x27, SBCryptModeEnum.DecryptBase2x53
                        ' Decoding modes read two letters (three for 3x53) per output character,
                        ' so the input length must be a multiple of the group size.
                        vLength = CInt(vOrigCharA.Length / 2)
                        ReDim vRetCharList(vLength - 1)
                    Case SBCryptModeEnum.EncryptBase2x27, SBCryptModeEnum.EncryptBase2x53
                        vLength = vOrigCharA.Length
                        ' Encoding modes produce two letters per input character here and three in
                        ' the 3x53 case below.
                        ReDim vRetCharList(vLength * 2 - 1)
                    Case SBCryptModeEnum.DecryptBase3x53
                        vLength = CInt(vOrigCharA.Length / 3)
                        ReDim vRetCharList(vLength - 1)
                    Case SBCryptModeEnum.EncryptBase3x53
                        vLength = vOrigCharA.Length
                        ReDim vRetCharList(vLength * 3 - 1)
                End Select


                For x = 1 To vLength
                    ' Keeps y1x within 1 to the key length so the key repeats; for a 3-character
                    ' key the indices run 1, 2, 3, 1, 2, and so on. An empty key makes Mod divide
                    ' by zero, and the Catch then returns an empty array whenever the text is not
                    ' empty.
                    y1x = ((y1x - 1) Mod crcLenCrypKey) + 1
                    Select Case Action
                        Case SBCryptModeEnum.Encrypt
                            KeyZ = AscW(CryptKeyC(y1x - 1))
                            ACW = AscW(vOrigCharA(x - 1))
                            ' Codes above EndChar are copied unshifted.
                            If ACW > EndChar Then
                                NCW = ACW
                            Else
                                xWK = (ACW - StartChar) + 1        'Normierung der Zahl als Sumand auf die Endchar–Zahl
                                ' xWK is ACW + 1 here, so NCW = KeyZ + ACW; for example 'A' (65)
                                ' with key 'z' (122) gives 187.
                                NCW = (KeyZ - 1) + xWK
                                If NCW > EndChar Then
                                    ' Wraps modulo EndChar + 1: code 200 with key 100 gives 300,
                                    ' which becomes 300 - 256 = 44.
                                    NCW = (StartChar - 1) + (NCW - EndChar)
                                End If
                            End If
                            vRetCharList(x - 1) = ChrW(NCW)
                        Case SBCryptModeEnum.EncryptBase2x27
                            KeyZ = AscW(CryptKeyC(y1x - 1))
                            ACW = AscW(vOrigCharA(x - 1))
                            If ACW > EndChar Then
                                NCW = ACW
                            Else
                                xWK = (ACW - StartChar) + 1        'Normierung der Zahl als Sumand auf die Endchar–Zahl
                                NCW = (KeyZ - 1) + xWK
                                If NCW > EndChar Then
                                    NCW = (StartChar - 1) + (NCW - EndChar)
                                End If
                            End If
                            ' Shifted codes up to 728 fit in two base-27 letters. Larger ones,
                            ' from pass-through characters or key characters above 255, are
                            ' written as "aa".
                            Dim vChar2x27() As Char = ConvertCharTo2x27(NCW)
                            vRetCharList((x - 1) * 2) = vChar2x27(0)
                            vRetCharList((x - 1) * 2 + 1) = vChar2x27(1)
                        Case SBCryptModeEnum.Decrypt
                            KeyZ = AscW(CryptKeyC(y1x - 1))
                            ACW = AscW(vOrigCharA(x - 1))
                            If ACW > EndChar Then
                                NCW = ACW
                            Else
                                ' Reverses the shift, so NCW = ACW - KeyZ whenever that is not
                                ' negative.
                                xWK = ACW - KeyZ + 1       ''Normierung der Zahl als Minuend auf die StartChar–Zahl
                                If xWK <= 0 Then
                                    ' Undoes the wrap: for 44 with key 100, xWK = 156 + 45 = 201,
                                    ' so NCW = 200, the original code.
                                    xWK = (EndChar - KeyZ + 1) + (ACW - StartChar + 1)
                                End If
                                'Wert zwischen 0 und StartChar, EndChar  + verschoeben um StartChar
                                NCW = StartChar + xWK - 1
                            End If

                            vRetCharList(x - 1) = ChrW(NCW)
                        Case SBCryptModeEnum.DecryptBase2x27
                            KeyZ = AscW(CryptKeyC(y1x - 1))
                            ' Rebuilds the shifted code from its two letters before unshifting.
                            ACW = AscW(Convert2x27ToChar(vOrigCharA((x - 1) * 2), vOrigCharA((x - 1) * 2 + 1)))
                            If ACW > EndChar Then
                                NCW = ACW
                            Else
                                xWK = ACW - KeyZ + 1       ''Normierung der Zahl als Minuend auf die StartChar–Zahl
                                If xWK <= 0 Then
                                    xWK = (EndChar - KeyZ + 1) + (ACW - StartChar + 1)
                                End If
                                'Wert zwischen 0 und StartChar, EndChar  + verschoeben um StartChar
                                NCW = StartChar + xWK - 1
                            End If

                            vRetCharList(x - 1) = ChrW(NCW)
                        Case SBCryptModeEnum.DecryptBase2x53
                            KeyZ = AscW(CryptKeyC(y1x - 1))
                            ' Key codes above 2808 are capped so the shift stays inside the wrap
                            ' range. Encryption caps the same way, keeping both directions in
                            ' step.
                            If KeyZ > EndChar Then KeyZ = EndChar
                            ACW = AscW(Convert2x53ToChar(vOrigCharA((x - 1) * 2), vOrigCharA((x - 1) * 2 + 1)))
                            If ACW > EndChar Then
                                NCW = ACW
                            Else
                                xWK = ACW - KeyZ + 1       ''Normierung der Zahl als Minuend auf die StartChar–Zahl
                                If xWK <= 0 Then
                                    xWK = (EndChar - KeyZ + 1) + (ACW - StartChar + 1)
                                End If
                                'Wert zwischen 0 und StartChar, EndChar  + verschoeben um StartChar
                                NCW = StartChar + xWK - 1
                            End If

                            vRetCharList(x - 1) = ChrW(NCW)
                        Case SBCryptModeEnum.EncryptBase2x53
                            KeyZ = AscW(CryptKeyC(y1x - 1))
                            If KeyZ > EndChar Then KeyZ = EndChar
                            ACW = AscW(vOrigCharA(x - 1))
                            If ACW > EndChar Then
                                NCW = ACW
                            Else
                                xWK = (ACW - StartChar) + 1        'Normierung der Zahl als Sumand auf die Endchar–Zahl
                                NCW = (KeyZ - 1) + xWK
                                If NCW > EndChar Then
                                    NCW = (StartChar - 1) + (NCW - EndChar)
                                End If
                            End If
                            ' For codes within range the shifted value is at most 2807, so it
                            ' always fits in two base-53 letters.
                            Dim vChar2x53() As Char = ConvertCharTo2x53(NCW)
                            vRetCharList((x - 1) * 2) = vChar2x53(0)
                            vRetCharList((x - 1) * 2 + 1) = vChar2x53(1)
                        Case SBCryptModeEnum.DecryptBase3x53
                            KeyZ = AscW(CryptKeyC(y1x - 1))
                            If KeyZ > EndChar Then KeyZ = EndChar
                            ' Three letters give one code, with the first digit weighted 2809, the
                            ' second 53 and the third 1.
                            ACW = AscW(Convert3x53ToChar(vOrigCharA((x - 1) * 3), vOrigCharA((x - 1) * 3 + 1), vOrigCharA((x - 1) * 3 + 2)))
                            If ACW > EndChar Then
                                NCW = ACW
                            Else
                                xWK = ACW - KeyZ + 1       ''Normierung der Zahl als Minuend auf die StartChar–Zahl
                                If xWK <= 0 Then
                                    xWK = (EndChar - KeyZ + 1) + (ACW - StartChar + 1)
                                End If
                                'Wert zwischen 0 und StartChar, EndChar  + verschoeben um StartChar
                                NCW = StartChar + xWK - 1
                            End If

                            vRetCharList(x - 1) = ChrW(NCW)
                        Case SBCryptModeEnum.EncryptBase3x53
                            KeyZ = AscW(CryptKeyC(y1x - 1))
                            If KeyZ > EndChar Then KeyZ = EndChar
                            ACW = AscW(vOrigCharA(x - 1))
                            If ACW > EndChar Then
                                NCW = ACW
                            Else
                                xWK = (ACW - StartChar) + 1        'Normierung der Zahl als Sumand auf die Endchar–Zahl
                                NCW = (KeyZ - 1) + xWK
                                If NCW > EndChar Then
                                    NCW = (StartChar - 1) + (NCW - EndChar)
                                End If
                            End If
                            ' For example, code 98 becomes "@As": 98 / 2809 = 0 gives '@', 98 / 53
                            ' = 1 gives 'A', and 98 Mod 53 = 45 maps to 's'.
                            Dim vChar3x53() As Char = ConvertCharTo3x53(NCW)
                            vRetCharList((x - 1) * 3) = vChar3x53(0)
                            vRetCharList((x - 1) * 3 + 1) = vChar3x53(1)
                            vRetCharList((x - 1) * 3 + 2) = vChar3x53(2)

                    End Select

                    ' Advances to the next key character for the next input character.
                    y1x += 1
                Next
                Return vRetCharList

            Catch ex As Exception
                ' Any failure, such as an index past the input or a code ChrW cannot convert,
                ' yields an empty array instead of an exception.
                Return "".ToCharArray
            End Try


        End Function

        ''' <summary>
        ''' Concatenates two arrays into a new Char array, first then second. The elements must be
        ''' compatible with Char for CopyTo.
        ''' </summary>
        Public Shared Function JoinCharArray(ByVal vFirstArray As System.Array, ByVal vSecArray As System.Array) As Char()
            Dim vResultArray(vFirstArray.Length + (vSecArray.Length - 1)) As Char
            vFirstArray.CopyTo(vResultArray, 0)
            vSecArray.CopyTo(vResultArray, vFirstArray.Length)
            Return vResultArray

        End Function

#Region "Convert2x27"

        Private Shared Function Convert2x27ToChar(ByVal vChar1 As Char, ByVal vChar2 As Char) As Char
            ' Inverse of ConvertCharTo2x27; for example 'G' (71) and 'K' (75) give (7 * 27) + 11 =
            ' 200.
            Return ChrW(((AscW(vChar1) - FIRST_CHAR27) * NUM_RANGE27) + (AscW(vChar2) - FIRST_CHAR27))
        End Function

        Private Shared Function Convert2x27ToChar(ByVal vArray() As Char) As Char
            Return Convert2x27ToChar(vArray(0), vArray(1))
        End Function

        ''' <summary>
        ''' Splits a code into two base-27 digits, each offset by 64. For 200, 200 / 27 = 7 gives
        ''' 'G' and 200 Mod 27 = 11 gives 'K'; Fix truncates the floating-point quotient.
        ''' </summary>
        Private Shared Function ConvertCharTo2x27(ByVal vChar As Integer) As Char()
            If vChar > MAX_CHAR27 Then
                ' Every code above 728 is written as the same fixed pair "aa".
                Return New Char() {"a"c, "a"c}
            Else
                Return New Char() {ChrW(CInt(Fix((vChar / NUM_RANGE27) + FIRST_CHAR27))), ChrW(Fix(vChar Mod NUM_RANGE27 + FIRST_CHAR27))}
            End If
        End Function

#End Region

#Region "Convert2x53"

        ''' <summary>
        ''' Combines a high and a low base-53 letter; for example 'R' and 't' give 18 * 53 + 46 =
        ''' 1000.
        ''' </summary>
        Private Shared Function Convert2x53ToChar(ByVal vChar1 As Char, ByVal vChar2 As Char) As Char
            'Siehe 49 Siehe auch Funktion:ConvertCharTo53
            Return ChrW(Convert53ToChar(vChar1, NUM_RANGE53) + Convert53ToChar(vChar2, 1))
        End Function

        ''' <summary>
        ''' Maps a letter back to its base-53 digit and multiplies it by its positional weight. '@'
        ''' through 'Z' give 0 to 26, and lower-case letters are moved down by the 6-code gap
        ''' between 'Z' and 'a', so 'a' gives 27 and 'z' gives 52.
        ''' </summary>
        Private Shared Function Convert53ToChar(ByVal vChar As Char, ByVal vMulti As Integer) As Integer
            If AscW(vChar) <= FIRST_CHAR53MAX Then
                Return (AscW(vChar) - FIRST_CHAR53MIN) * vMulti
            Else
                Return ((AscW(vChar) - FIRST_CHAR53MIN) - (SECOND_CHAR53MIN - FIRST_CHAR53MAX - 1)) * vMulti
            End If
        End Function

        Private Shared Function Convert2x53ToChar(ByVal vArray() As Char) As Char
            Return Convert2x53ToChar(vArray(0), vArray(1))
        End Function

        ''' <summary>
        ''' For example 1000 becomes 'R' (1000 / 53 = 18) and 't' (1000 Mod 53 = 46). Codes above
        ''' 2808 become "aa".
        ''' </summary>
        Private Shared Function ConvertCharTo2x53(ByVal vChar As Integer) As Char()
            If vChar > MAX_CHAR2x53 Then
                Return New Char() {"a"c, "a"c}
            Else
                Return New Char() {ChrW(ConvertCharTo53(vChar, NUM_RANGE53, 0)), ChrW(ConvertCharTo53(vChar, 1, NUM_RANGE53))}
            End If
        End Function

        ''' <summary>
        ''' Returns the letter code of one base-53 digit. With vMod 0 the digit is vAsc / vDiv;
        ''' otherwise it is (vAsc Mod vMod) / vDiv, truncated. Digits above 26 skip the six codes
        ''' between 'Z' and 'a'.
        ''' </summary>
        Private Shared Function ConvertCharTo53(ByVal vAsc As Integer, ByVal vDiv As Integer, ByVal vMod As Integer) As Integer
            If vMod = 0 Then
                ConvertCharTo53 = CInt(Fix(vAsc / vDiv) + FIRST_CHAR53MIN)
            Else
                ConvertCharTo53 = CInt(Fix((vAsc Mod vMod) / vDiv)) + FIRST_CHAR53MIN
            End If

            If ConvertCharTo53 > FIRST_CHAR53MAX Then
                ' For example, digit 46 first gives code 110, which this moves to 116, 't'.
                ConvertCharTo53 += SECOND_CHAR53MIN - FIRST_CHAR53MAX - 1
            End If
        End Function

#End Region

#Region "Convert3x53"

        ''' <summary>
        ''' Weights of 2809, 53 and 1 make the three letters a three-digit base-53 number.
        ''' </summary>
        Private Shared Function Convert3x53ToChar(ByVal vChar1 As Char, ByVal vChar2 As Char, ByVal vChar3 As Char) As Char
            'Siehe 49 Siehe auch Funktion:ConvertCharTo53
            Return ChrW(Convert53ToChar(vChar1, MAX_CHAR2x53 + 1) + Convert53ToChar(vChar2, NUM_RANGE53) + Convert53ToChar(vChar3, 1))
        End Function

        Private Shared Function Convert3x53ToChar(ByVal vArray() As Char) As Char
            Return Convert3x53ToChar(vArray(0), vArray(1), vArray(2))
        End Function

        ''' <summary>
        ''' Codes above 148876 become "aaa". Otherwise the leading digit is vChar / 2809, the middle
        ''' one (vChar Mod 2809) / 53 and the last vChar Mod 53.
        ''' </summary>
        Private Shared Function ConvertCharTo3x53(ByVal vChar As Integer) As Char()
            If vChar > MAX_CHAR3x53 Then
                Return New Char() {"a"c, "a"c, "a"c}
            Else
                Return New Char() {ChrW(ConvertCharTo53(vChar, MAX_CHAR2x53 + 1, 0)), ChrW(ConvertCharTo53(vChar, NUM_RANGE53, MAX_CHAR2x53 + 1)), ChrW(ConvertCharTo53(vChar, 1, NUM_RANGE53))}
            End If
        End Function

#End Region
#End Region

#End Region

    End Class

End Namespace
