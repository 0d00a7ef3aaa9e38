Namespace Common.Bus
Public NotInheritable Class SBZalrorio

    Private Sub New()
    End Sub

    ''' <summary>
    ''' IIF for dispossable objects.
    ''' </summary>
    ''' <param name="voObject">Object to be diposed</param>
    Public Shared Sub TerminateDisposableIF(ByVal voObject As IDisposable)
        ' A Nothing argument is skipped, so callers need not test before disposing.
        If Not IsNothing(voObject) Then
            voObject.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Kasvattaa annetun merkkijonon numeerista arvoa
    ''' </summary>
    ''' <param name="vString">Kasvattamattomana annettu arvo, saadaan muokattuna str-parametrin kautta</param>
    ''' <param name="vGrowNumber">Kasvatettava luku</param>
    ''' <param name="vStartingRight">True, jos kasvatetaan alkaen oikealta. False, jos vasemmalta puolelta.</param>
    ''' <returns>Palauttaa lopputuloksen muokattuna str-parametriin.</returns>
    Public Shared Function GrowStringNumericValue(ByVal vString As String, ByVal vGrowNumber As Integer, ByVal vStartingRight As Boolean) As SBFunctionResult(Of String)
        ' Example with vStartingRight True and vGrowNumber 1: "AB007" gives "AB008", "AB099" gives
        ' "AB100", and "A999" widens to "A1000".
        Dim numeroStr As String = ""
        Dim nollia As Integer = 0
        Dim zeroCol As String = ""
        Dim tulos As New SBFunctionResult(Of String)

        Try
            ' With vStartingRight True, this moves the trailing run of digits into numeroStr and
            ' leaves the prefix before it in vString.
            While vString.Length <> 0
                If IsNumeric(IIf(vStartingRight, Right(vString, 1), Left(vString, 1))) Then
                    numeroStr = IIf(vStartingRight, Right(vString, 1) & numeroStr, numeroStr & Left(vString, 1)).ToString
                    vString = IIf(vStartingRight, Left(vString, Len(vString) - 1), Right(vString, Len(vString) - 1)).ToString

                    ' nollia ends as the count of leading zeros in the digit run: "007" gives 2,
                    ' "070" gives 1.
                    If Left(numeroStr, 1).Equals("0") Then
                        nollia += 1
                    Else
                        nollia = 0
                    End If
                Else
                    Exit While
                End If
            End While

            If numeroStr.Length <> 0 Then
                ' The grown number goes where its digits were: after the text from the right, before it from the left.
                Dim alku As String = IIf(vStartingRight, vString, "").ToString
                If nollia > 0 Then
                    ' Puts back only as many leading zeros as still fit the original digit width,
                    ' so "007" plus 1 keeps two zeros ("008") and "099" plus 1 keeps none ("100").
                    For i As Integer = 1 To nollia
                        zeroCol &= "0"
                        If Len((SBFormat.UiToBus_Int(numeroStr) + vGrowNumber).ToString & zeroCol) > numeroStr.Length Then
                            Exit For
                        End If
                        alku &= "0"
                    Next
                End If

                tulos.ReturnValue = alku & (SBFormat.UiToBus_Int(numeroStr) + vGrowNumber).ToString & IIf(vStartingRight, "", vString).ToString
            Else
                ' With no trailing digits, "_1" is appended whatever vGrowNumber is: "Report"
                ' gives "Report_1", and an empty string gives "_1".
                tulos.ReturnValue = vString & "_1"
            End If
        Catch ex As Exception
            ' Errors, including a Nothing vString, are returned in SBErr rather than thrown;
            ' ReturnValue is then not assigned.
            tulos.SBErr.SetError(ex)
        End Try

        Return tulos
    End Function


    ''' <summary>
    ''' Tutkitaan, onko vValue jokin annetuista tapauksista. Palauttaa true, jos vVertailuparametreista löytyy vValue.
    ''' </summary>
    ''' <typeparam name="mytype">Annettava tyyppi</typeparam>
    ''' <param name="vValue">Vertailtava arvo</param>
    ''' <param name="vCompareList">Vertailulista</param>
    ''' <returns>True, jos annettu arvo täsmää listalla olevien kanssa.</returns>
    Public Shared Function InCompare(Of mytype)(ByVal vValue As mytype, ByVal ParamArray vCompareList() As mytype) As Boolean
        ' Uses vValue.Equals, so a Nothing reference-type vValue throws; an empty list returns
        ' False.
        For Each loVertailtava As mytype In vCompareList
            If vValue.Equals(loVertailtava) Then
                Return True
            End If
        Next

        Return False
    End Function

    Public Shared Sub TestA()
    End Sub

    Public Shared Function LangTest() As String
        Return My.Resources.UIString.FileNotExist
    End Function

    ''' <summary>
    ''' Palauttaa ison tavun bitit eksponoituna siten, että 0-7 on eksponoitu 0-7. 8-13 on eksponoitu 8-13..
    ''' Tarkoitus siis generoida 0-13 maskiesitykset boolean-tyyppisille muuttujille
    ''' Esim. ominaisuuksien tallentamiseen ja lukemiseen parametri-listoista..
    ''' </summary>
    ''' <param name="vIndex"></param>
    Public Shared Function GetMaskBitByIndex(ByVal vIndex As Integer) As Int64
        ' Example: index 3 gives 8 and index 13 gives 8192. Math.Pow returns Double, so index 63
        ' or more overflows CLng and negative indexes round to 0.
        Return CLng(Math.Pow(2, vIndex))
    End Function


    ''' <summary>
    ''' Tarkastaa, onko annettu teksti URI-muodossa oleva merkkijono.
    ''' </summary>
    ''' <param name="vUri">Vertailtava merkkijono</param>
    ''' <returns>Palauttaa true, jos merkkijono on URI-muodossa.</returns>
    ''' <remarks>
    ''' Requires imports of System itself..
    ''' </remarks>
    Public Overloads Shared Function IsValidUri(ByVal vUri As System.String) As Boolean
        Try
            ' Only absolute URIs parse. Relative text such as "page.aspx", or Nothing, ends in the
            ' Catch and returns False. Local paths like "C:\Temp" are accepted as file URIs.
            Dim loUriobj As New System.Uri(vUri)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Tarkasta, onko annettu merkkojono Guid-formaatissa.
    ''' </summary>
    ''' <param name="vText">Vertailtava Text</param>
    ''' <returns>Palauttaa true, jos formaatti on olen mitä pitää..</returns>
    Public Overloads Shared Function IsGuidString(ByVal vText As System.String) As Boolean
        Try
            ' Accepts every format the Guid(String) constructor parses, with or without hyphens,
            ' braces or parentheses; Nothing returns False.
            Dim loGuid As New System.Guid(vText)

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Get command line arg..
    ''' </summary>
    ''' <param name="vKeyID">Key to be found</param>
    ''' <returns>Value..</returns>
    Public Overloads Shared Function GetCommandLineArgByKey(ByVal vKeyID As String, ByVal vCommandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As String
        ' Returns Nothing when the key is absent, and "" when the key is last or followed by
        ' another "/" switch; otherwise it returns the next argument. Whole arguments are compared
        ' case-insensitively, so the key must include its prefix: "/USER" with args {"/user",
        ' "admin"} returns "admin".
        Dim loReturnValue As String = Nothing

        ' Only the first matching key is used.
        For liArg As Integer = 0 To vCommandLineArgs.Count - 1
            If UCase(vCommandLineArgs(liArg)).Equals(UCase(vKeyID)) Then
                If liArg + 1 <= vCommandLineArgs.Count - 1 Then
                    If Not Left(vCommandLineArgs(liArg + 1), 1) = "/" Then
                        loReturnValue = vCommandLineArgs(liArg + 1)
                        Exit For
                    Else
                        loReturnValue = ""
                        Exit For
                    End If
                Else
                    loReturnValue = ""
                    Exit For
                End If
            End If
        Next

        Return loReturnValue
    End Function

    ''' <summary>
    ''' Get command line arg..
    ''' </summary>
    ''' <param name="vKeyID">Key to be found</param>
    ''' <returns>Value..</returns>
    Public Overloads Shared Function GetCommandLineArgByKey(ByVal vKeyID As String, ByVal vCommandLineArgs() As String) As String
        ' Same rules as the ReadOnlyCollection overload.
        Dim loReturnValue As String = Nothing

        For liArg As Integer = 0 To vCommandLineArgs.Length - 1
            If UCase(vCommandLineArgs(liArg)).Equals(UCase(vKeyID)) Then
                If liArg + 1 <= vCommandLineArgs.Length - 1 Then
                    If Not Left(vCommandLineArgs(liArg + 1), 1) = "/" Then
                        loReturnValue = vCommandLineArgs(liArg + 1)
                        Exit For
                    Else
                        loReturnValue = ""
                        Exit For
                    End If
                Else
                    loReturnValue = ""
                    Exit For
                End If
            End If
        Next

        Return loReturnValue
    End Function

    ''' <summary>
    ''' Generoi vaihteluvälillä olevan satunnaisluvun.
    ''' </summary>
    ''' <param name="vMinValue">Pienin mahdollinen arvo.</param>
    ''' <param name="vMaxValue">Suurin mahdollinen arvo.</param>
    ''' <remarks>Int-funktio aina tuo pienemmän tai yhtäsuuren kuin lähtöluku. Jos 6.44 niin Int(Num) palauttaa 6, Int(-6.46) palauttaa -7!!!</remarks>
    Public Shared Function RandomInteger(ByVal vMinValue As Integer, ByVal vMaxValue As Integer) As Integer
        ' Reseeds from the system timer on every call.
        Randomize()
        ' Rnd is in [0, 1) and Int floors, so both bounds are inclusive: min 1 and max 6 give
        ' Int(6 * Rnd + 1), which is 1 to 6.
        Return CInt(Int((vMaxValue + 1 - vMinValue) * Rnd() + vMinValue))
    End Function

    ''' <summary>
    ''' SB Virtuaalityyppisten polkujen nimessä ei saa olla sidos-merkkejä 
    ''' joista tunnistaisi sitä, mikä taso ne ovat.
    ''' Siksi tehdään tarvittava muunnos..
    ''' </summary>
    ''' <param name="vRequestApplicationPath">Mistä polusta lähdetään muodostamaan virtuaalisijaintia, nimi poistetaan virtuaalinimestä</param>
    ''' <param name="vMainVirtualDirectory">Tätä nimeä ei liitetä virtuaalinimeen</param>
    ''' <returns>Palauttaa virtuaalinimen</returns>
    Public Shared Function GetVirtualPathNameFromApplicationPath(ByVal vRequestApplicationPath As String, ByVal vMainVirtualDirectory As String) As String
        ' Example: "/Main/App/Sub" with "main" gives "App_Sub". Segments equal to
        ' vMainVirtualDirectory are dropped case-insensitively wherever they occur.
        Dim loPathStringBuilder As New System.Text.StringBuilder
        Dim loSearchString As System.String
        Dim loStrTempPath As String
        Dim lcPolkuItem As String

        loStrTempPath = vRequestApplicationPath

        If loStrTempPath.StartsWith("/") Then
            loStrTempPath = loStrTempPath.Substring(1)
        End If

        ' Empty segments are kept, so a trailing slash leaves a trailing "_": "/App/" gives
        ' "App_".
        For Each lcPolkuItem In loStrTempPath.Split("/"c)
            If Not UCase(vMainVirtualDirectory) = UCase(lcPolkuItem) Then
                If loPathStringBuilder.Length > 0 Then
                    loPathStringBuilder.Append("_")
                End If
                loPathStringBuilder.Append(lcPolkuItem)
            End If
        Next

        Dim lcStr As String = loPathStringBuilder.ToString
        loPathStringBuilder = Nothing

        Return lcStr
    End Function

    ''' <summary>
    ''' Lisää merkkijonon erottimin avulla kokoelman perään.
    ''' Lisäyskohde lisätään kokoelman perään, aiemmin lisätyn kohdan ja lisättävän eroittimen kanssa.
    ''' </summary>
    ''' <param name="voSB">Kohdekokoelma</param>
    ''' <param name="vText">Lisättävä objekti</param>
    ''' <param name="vSeparator">Erotin aiemmin lisätyn ja lisättävän kohteen välillä</param>
    Public Shared Sub ZALRORIOAppendToSB(ByVal voSB As System.Text.StringBuilder, ByVal vText As String, ByVal vSeparator As String)
        ' Empty vText adds nothing, and the separator goes only between entries: "a" then "b" with
        ' "," gives "a,b". A Nothing vText throws.
        If vText.Length > 0 Then
            If voSB.Length > 0 Then
                voSB.Append(vSeparator)
            End If

            voSB.Append(vText)
        End If
    End Sub

    ''' <summary>
    ''' Palauttaa kirjaston luontiin kulttuuriperheen
    ''' </summary>
    Public Shared ReadOnly Property CommonlibCurrentCulture() As System.Globalization.CultureInfo
        Get
            ' Read on each call, so it reflects the current thread's culture at that moment.
            Return System.Globalization.CultureInfo.CurrentCulture
        End Get
    End Property

    Public Shared ReadOnly Property CommonlibCurrentUICulture() As System.Globalization.CultureInfo
        Get
            Return System.Globalization.CultureInfo.CurrentUICulture
        End Get
    End Property

    ''' <summary>
    ''' Luodaan dictionary vResourceFile-tiedostosta. Dictionary haku on yksisuuntainen,
    ''' eli tiedostossa olevat arvot täytyy hakea key-parametreina dictionary-collectionista.
    ''' </summary>
    ''' <param name="vResourceFile">.net datafile</param>
    ''' <returns>Dictionary filtestä.</returns>
    ''' <remarks>
    ''' Requires Imports System.Collections and System.Resources
    ''' </remarks>
    Public Overloads Shared Function ReadResourceFileToDictionary(ByVal vResourceFile As System.String) As System.Collections.Generic.Dictionary(Of String, String)
        Dim loReturnDictionary As New System.Collections.Generic.Dictionary(Of String, String)
        Dim loDicItem As System.Collections.DictionaryEntry
        Dim loRex As System.Resources.ResXResourceReader

        ' A missing file yields an empty dictionary rather than an error.
        If System.IO.File.Exists(vResourceFile) Then
            loRex = New System.Resources.ResXResourceReader(vResourceFile)
            loRex.GetEnumerator()
            Dim loDictionaryEnum As System.Collections.IDictionaryEnumerator = loRex.GetEnumerator
            While loDictionaryEnum.MoveNext
                loDicItem = CType(loDictionaryEnum.Current, System.Collections.DictionaryEntry)

                ' Non-string resources are stored as their ToString text. A repeated key would
                ' throw ArgumentException from Add, and a null value throws
                ' NullReferenceException.
                loReturnDictionary.Add(loDicItem.Key.ToString, loDicItem.Value.ToString)
            End While

            loRex.Close()
        End If

        loRex = Nothing

        Return loReturnDictionary
    End Function

    ''' <summary>
    ''' Varmistaa, että palautettava polku päättyy alakenosin-merkkiin.
    ''' </summary>
    ''' <param name="vPath">Tarkastettava polku</param>
    Public Shared Function ZalrorioPalautaTiedostoPolku(ByVal vPath As String) As String
        If Not IsNothing(vPath) Then
            Dim loPath As String = vPath
            ' Only a trailing backslash counts: "C:\Temp" becomes "C:\Temp\", and an empty string
            ' becomes "\".
            If Not loPath.EndsWith("\") Then
                loPath &= "\"
            End If

            Return loPath
        Else
            Return Nothing
        End If
    End Function

    Public Shared Function ZALRORIOOnkoArvoTyhjaTaiNull(ByVal vArvo As Object) As Boolean
        If Not IsNothing(vArvo) Then
            If Not IsDBNull(vArvo) Then
                ' A Guid is never empty here, even Guid.Empty. For strings, only "" is empty; "  "
                ' is not.
                If (TypeOf (vArvo) Is Guid) Then
                    Return False
                Else
                    If Len(vArvo) = 0 Then
                        Return True
                    Else
                        Return False
                    End If
                End If
            Else
                Return True
            End If
        Else
            Return True
        End If
    End Function

    Public Shared Function ZalrorioOnkoArvoNull(ByVal vArvo As Object) As Boolean
        ' Nothing and DBNull.Value count as null; an empty string does not.
        If Not IsNothing(vArvo) Then
            If Not IsDBNull(vArvo) Then
                Return False
            Else
                Return True
            End If
        Else
            Return True
        End If
    End Function

    Public Shared Function ZALRORIOYhdistaMJ(ByVal valiM1 As String, ByVal valiM2 As String, ByVal valiErotin As String) As String
        Dim tulos As String

        ' Len of the trimmed text converts to Boolean, so blank or whitespace-only parts are
        ' dropped, but kept parts are not trimmed. ("a", " ", ",") gives "a"; ("a", "b", ", ")
        ' gives "a, b".
        If Len(Trim(valiM1)) Then
            tulos = valiM1
        Else
            tulos = ""
        End If

        If Len(Trim(valiM2)) Then
            If Len(Trim(tulos)) Then
                tulos = tulos & valiErotin & valiM2
            Else
                tulos = valiM2
            End If
        End If

        ZALRORIOYhdistaMJ = tulos
    End Function

    Public Shared Function ZALRORIOVaihdaMerkit(ByVal valiTeksti As String, ByVal valiEtsittava As String, ByVal valiKorvattava As String) As String
        ' Defaults to case-insensitive matching.
        Return SBZalrorio.ZALRORIOVaihdaMerkit(valiTeksti, valiEtsittava, valiKorvattava, True)
    End Function

    ''' <summary>
    ''' Vaihdetaan tekstin valitut merkit.
    ''' </summary>
    ''' <param name="valiTeksti">Teksti jota käsitellään.</param>
    ''' <param name="valiEtsittava">Etsittävä ja vaihdettava osa merkkijonosta.</param>
    ''' <param name="valiKorvattava">Korvattava.</param>
    ''' <param name="vUpper">Jos false, suoritetaan case-sensitiivinen korvaus.</param>
    Public Shared Function ZALRORIOVaihdaMerkit(ByVal valiTeksti As String, ByVal valiEtsittava As String, ByVal valiKorvattava As String, ByVal vUpper As Boolean) As String
        Dim valiPoiminta, tulos, alkuperainen, viimeMerkit As String
        Dim alkup As Boolean

        alkup = vUpper

        tulos = valiTeksti

        Dim eTsTe As String
        ' With vUpper True, matches are found in an uppercased copy. The replacement is inserted
        ' as given, and unmatched text keeps its case.
        If alkup Then
            eTsTe = UCase(valiEtsittava)

            valiPoiminta = UCase(tulos)

            alkuperainen = tulos
        Else
            eTsTe = valiEtsittava

            valiPoiminta = tulos

            alkuperainen = tulos
        End If

        Dim lp = 1

        ' Example: ("aXbx", "x", "-") gives "a-b-".
        While InStr(lp, valiPoiminta, eTsTe, CompareMethod.Binary) <> 0
            lp = InStr(lp, valiPoiminta, eTsTe, CompareMethod.Binary)

            viimeMerkit = Left(alkuperainen, lp - 1) & valiKorvattava
            valiTeksti = Right(alkuperainen, Len(tulos) - lp - Len(valiEtsittava) + 1)

            tulos = viimeMerkit & valiTeksti

            ' Searching resumes after the inserted text, so a replacement containing the search
            ' text is not matched again: ("ab", "a", "aa") gives "aab".
            lp = lp + Len(valiKorvattava)

            alkuperainen = tulos
            If alkup Then
                valiPoiminta = UCase(tulos)
            Else
                valiPoiminta = tulos
            End If
        End While


        Return tulos

    End Function

End Class
End Namespace
