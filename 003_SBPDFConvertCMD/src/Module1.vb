' Reads named switches from the process command line, converts one page of a PDF to a PNG or JPG
' image through Talnotec.PDF.clsBPDFConvert, and can report the outcome in a result file. Main
' pulls each value out with the parser function and opens the result file before converting. It
' then writes one ASCII byte, "1" if the converter returned a non-empty string and "0" otherwise,
' and closes the file in Finally.
Imports System.IO

Module Module1

    Sub Main()
        Dim vCommand As String
        Dim vKuvakeAnto As String
        Dim vFortmaatti As String
        Dim vKansioAnto As String
        Dim vPDFTiedosto As String
        Dim vResoluutio As Single
        Dim vSivu As Integer
        Dim vResult As FileStream

        vCommand = ""
        vPDFTiedosto = ""
        vKuvakeAnto = ""
        vResoluutio = 0
        vKansioAnto = ""
        vSivu = 0

        'Kaappaa komentoriviltä käynnistysparametrit
        'PDFConvert.exe /PDF(tiedoston nimi) /JPG(kuvakkeen nimi) /RES(resoluutio) /RET(return tiedoston nimi)
        'FileStream

        vCommand = Command()

        'Tiedosto
        vPDFTiedosto = ZALRORIOPalautaKaynnistysParametri(vCommand, "PDF")

        vKuvakeAnto = ZALRORIOPalautaKaynnistysParametri(vCommand, "JPG")
        vKansioAnto = ZALRORIOPalautaKaynnistysParametri(vCommand, "RET")
        vFortmaatti = ZALRORIOPalautaKaynnistysParametri(vCommand, "FORMAT")

        'Tulos tiedosto
        vResult = Nothing

        Try

            'Result
            If Not IsNothing(vKansioAnto) Then
                If vKansioAnto.Trim.Length > 0 Then
                    ' FileShare.None holds the file exclusively during the conversion, and
                    ' OpenOrCreate without truncation overwrites only the first byte of an
                    ' existing file.
                    vResult = New FileStream(vKansioAnto, FileMode.OpenOrCreate, _
                                FileAccess.Write, FileShare.None)
                End If
            End If

            ' The parser returns Object, so these are implicit conversions: a missing switch gives
            ' Nothing, which becomes 0, while an empty value fails to convert and lands in Catch.
            vResoluutio = ZALRORIOPalautaKaynnistysParametri(vCommand, "RES")
            vSivu = ZALRORIOPalautaKaynnistysParametri(vCommand, "PAGE")

            'Vedostusluokan toteutus
            Dim objBPDFConvert As Talnotec.PDF.clsBPDFConvert
            objBPDFConvert = New Talnotec.PDF.clsBPDFConvert


            Dim vReturn As String
            vReturn = ""

            If Not IsNothing(vFortmaatti) Then
                ' Any FORMAT other than PNG, compared case-insensitively, falls through to JPG.
                Select Case vFortmaatti.ToUpper
                    Case "PNG"
                        vReturn = objBPDFConvert.ConvertPDFPageToPNG(vPDFTiedosto, vKuvakeAnto, vSivu, vResoluutio)
                    Case Else
                        vReturn = objBPDFConvert.ConvertPDFPageToJPG(vPDFTiedosto, vKuvakeAnto, vSivu, vResoluutio)
                End Select
            Else
                vReturn = objBPDFConvert.ConvertPDFPageToJPG(vPDFTiedosto, vKuvakeAnto, vSivu, vResoluutio)
            End If

            If Not IsNothing(vResult) Then
                If vReturn.ToString <> "" Then
                    ' Byte 49 is ASCII "1" and 48 is ASCII "0".
                    vResult.WriteByte(49)
                Else
                    vResult.WriteByte(48)
                End If
            End If

            objBPDFConvert = Nothing

        Catch Ex As Exception
            'Tekemättä jos tuloksia ei haluta palauttaa
            If Not IsNothing(vResult) Then
                ' If opening the result file itself threw, vResult is still Nothing and nothing is
                ' written.
                vResult.WriteByte(48)
            End If
        Finally

            If Not IsNothing(vResult) Then
                'Result
                vResult.Flush()

                'Result
                vResult.Close()
                vResult.Dispose()
            End If

        End Try


    End Sub


    'Käynnistysparametrin luku
    Private Function ZALRORIOPalautaKaynnistysParametri(ByVal vCommand As String, ByVal vKaynnistysParametri As String)
        ' Without an As clause the function returns Object: Nothing if the switch is absent,
        ' otherwise a string.
        Dim vAlku As Long

        'Palatuleva arvo
        ZALRORIOPalautaKaynnistysParametri = Nothing

        vAlku = InStr(UCase(vCommand), "/" & UCase(vKaynnistysParametri))

        If vAlku > 0 Then

            ' For "/PDF a.pdf /JPG b.jpg", the match is at 1 and 1+3+1 gives 5, so Right keeps
            ' everything from position 6: "a.pdf /JPG b.jpg".
            vAlku = vAlku + Len(vKaynnistysParametri) + 1

            If vAlku < Len(vCommand) Then

                ZALRORIOPalautaKaynnistysParametri = Right(vCommand, Len(vCommand) - vAlku)

                vAlku = InStr(ZALRORIOPalautaKaynnistysParametri, "/")

                If vAlku > 0 Then
                    If vAlku > 1 Then
                        ' Left keeps vAlku-2 characters, dropping the character before the slash,
                        ' so the slash at 7 yields "a.pdf".
                        ZALRORIOPalautaKaynnistysParametri = LTrim(RTrim(Left(ZALRORIOPalautaKaynnistysParametri, vAlku - 2)))
                    Else
                        ZALRORIOPalautaKaynnistysParametri = ""
                    End If
                Else
                    ' The last switch on the line takes the whole remaining text.
                    ZALRORIOPalautaKaynnistysParametri = LTrim(Trim(ZALRORIOPalautaKaynnistysParametri))
                End If

            Else

                ZALRORIOPalautaKaynnistysParametri = ""

            End If

        End If

    End Function

End Module
