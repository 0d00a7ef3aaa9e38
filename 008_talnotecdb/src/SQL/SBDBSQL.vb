Imports talnotec.Common.Bus
Imports talnotec.Common.Bus.SBConst
Imports talnotec.Common.Bus.SBZalrorio

Namespace SQL
Public Class SBDBSQL

    <Obsolete("Metodi siirretty sbformattiin, käytä sieltä (sbformat.bustosql_loginstring)")>
    Public Shared Function SQLFormatLogin(vLogin As String, vAllowDomainLogin As Boolean) As String
        SQLFormatLogin = SBFormat.BusToSql_LoginObjectString(vLogin, vAllowDomainLogin)
    End Function

    <Obsolete("Metodi siirretty sbformattiin, käytä sieltä (sbformat.bustosql_objectstring)")>
    Public Shared Function SQLFormatObject(vObjName As String) As String
        SQLFormatObject = SBFormat.BusToSql_ObjectString(vObjName)
    End Function

    ''' <summary>
    ''' Case-insensitive replace of every occurrence outside single-quoted text. Matching uses an
    ''' upper-cased copy while splicing uses the current text, so the rest keeps its case.
    ''' </summary>
    Public Shared Function SQLVaihdaLainaustenUlkopuolisetMerkit(ByVal valiTeksti As String, ByVal valiEtsittava As String, ByVal valiKorvattava As String) As String

        Dim valiLaheteTeksti As String
        Dim valiPalautusTeksti As String
        Dim vKorvattavaAlusta As String
        Dim valiLoppuTeksti As String
        Dim valiKohta As Integer
        Dim valiAlkuTeksti As String
        Dim valiAlkuEtsittava As String
        Dim valiKorvataan As Boolean

        valiKorvataan = True
        valiLaheteTeksti = valiTeksti
        valiPalautusTeksti = valiTeksti

        If valiKorvataan Then
            valiAlkuEtsittava = UCase$(valiEtsittava)
            valiAlkuTeksti = UCase$(valiLaheteTeksti)
            vKorvattavaAlusta = valiPalautusTeksti
        Else
            valiAlkuEtsittava = valiEtsittava
            valiAlkuTeksti = valiLaheteTeksti
            vKorvattavaAlusta = valiPalautusTeksti
        End If

        valiKohta = 1
        Do While InStr(valiKohta, valiAlkuTeksti, valiAlkuEtsittava) <> 0 'Kunnes ei löydy yhtään enää...

            valiKohta = InStr(valiKohta, valiAlkuTeksti, valiAlkuEtsittava)

            If SQLOnkoLainausMerkkiPaalla(valiAlkuTeksti, valiKohta) = False Then

                valiAlkuTeksti = Left$(vKorvattavaAlusta, valiKohta - 1) & valiKorvattava

                valiLoppuTeksti = Right$(vKorvattavaAlusta, Len(valiPalautusTeksti) - valiKohta - Len(valiEtsittava) + 1)

                valiPalautusTeksti = valiAlkuTeksti & valiLoppuTeksti

                ' Continue after the inserted text so a replacement containing the search text
                ' cannot loop.
                valiKohta = valiKohta + Len(valiKorvattava)

                vKorvattavaAlusta = valiPalautusTeksti

                If valiKorvataan Then
                    valiAlkuTeksti = UCase$(valiPalautusTeksti) 'Asetetaan uusin vertailu-teksti
                Else
                    valiAlkuTeksti = valiPalautusTeksti
                End If

            Else

                valiKohta = valiKohta + 1

            End If

        Loop

        'Palautetaan vaihdettu teksti.
        SQLVaihdaLainaustenUlkopuolisetMerkit = valiPalautusTeksti

    End Function

    Private Shared Function SQLVaihdaSanaLainaustenUlkopuolella(ByVal vTeksti As String, ByVal vSana As String, ByVal vKorvattava As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(vTeksti, "\b" & vSana & "\b",
            Function(m) If(SQLOnkoLainausMerkkiPaalla(vTeksti, m.Index + 1), m.Value, vKorvattava),
            System.Text.RegularExpressions.RegexOptions.IgnoreCase)
    End Function

    ''' <summary>
    ''' True when an odd number of single quotes stands before position vMerkki, meaning that
    ''' position is inside a literal. In "a='x'" position 4 is inside, the opening quote itself
    ''' counts as outside and the closing one as inside. A doubled quote toggles twice, so 'it''s'
    ''' stays one literal.
    ''' </summary>
    Public Shared Function SQLOnkoLainausMerkkiPaalla(ByVal vTeksti As String, ByVal vMerkki As Integer) As Boolean


        Dim vOnkoLainausMerkkiPaalla As Boolean
        Dim vKohta As Integer
        Dim vOnkoAuki As Boolean

        vOnkoAuki = True
        vKohta = 1

        vKohta = InStr(vKohta, vTeksti, "'") 'Etsitään ensimmäinen lainausmerkki

        Do While vKohta > 0 And vKohta < vMerkki

            If vOnkoAuki Then

                vOnkoAuki = False

            Else

                vOnkoAuki = True

            End If

            vKohta = InStr(vKohta + 1, vTeksti, "'")

        Loop

        If vOnkoAuki Then

            vOnkoLainausMerkkiPaalla = False

        Else

            vOnkoLainausMerkkiPaalla = True

        End If

        SQLOnkoLainausMerkkiPaalla = vOnkoLainausMerkkiPaalla

    End Function

    ''' <summary>
    ''' For INSERT ... SELECT, inserts a parenthesised list of the SELECT's AS aliases before "
    ''' SELECT".
    ''' </summary>
    Public Shared Function DBMuunnaINSERTLauseADOMuotoon(ByVal vSQL As String) As String
        'vanha sql lause, joka sisältää metodin, jolla saa DAO:ssa toimivan insert-komennon

        Dim vSelectLause As String
        Dim vUusiPaatteet As String
        Dim vUusiSQL As String

        Dim vAliasit() As String
        Dim vAliasienMaara As Short
        Dim vAlias As Short

        Dim vKohta As Integer
        Dim vWhereKohta As Integer
        Dim vFromKohta As Integer

        vUusiPaatteet = "" 'Uudet pääteet pitää kerätä selectlauseen kenttien mukaan

        vKohta = InStr(UCase$(vSQL), "SELECT")

        'Katsotaan, että sulje ei ole ensin ja myöhemmin sitten vasta select...
        If InStr(Left$(vSQL, vKohta), "(") > 0 Then
            vKohta = 0
        End If

        If vKohta > 0 Then

            ' 7 skips "SELECT" and the character after it.
            vSelectLause = Trim$(Mid$(vSQL, vKohta + 7))
            ' The select list ends at the first unquoted " FROM" outside parentheses, so the last
            ' alias does not run on into the table name.
            vFromKohta = InStr(UCase$(vSelectLause), " FROM")
            Do While vFromKohta <> 0 AndAlso (SQLOnkoLainausMerkkiPaalla(vSelectLause, vFromKohta) OrElse
                                              Not SQLOnkoSamanSulkuRajauksenSisalla(vSelectLause, 1, vFromKohta))
                vFromKohta = InStr(vFromKohta + 5, UCase$(vSelectLause), " FROM")
            Loop
            If vFromKohta <> 0 Then
                vSelectLause = Trim$(Mid$(vSelectLause, 1, vFromKohta))
            End If
            vWhereKohta = InStr(UCase$(vSelectLause), " WHERE")

            Do While vWhereKohta <> 0 And SQLOnkoLainausMerkkiPaalla(vSelectLause, vWhereKohta)
                vWhereKohta = InStr(vWhereKohta + 6, UCase$(vSelectLause), " WHERE")
            Loop

            If vWhereKohta <> 0 Then
                ' Cutting at the first unquoted " WHERE" keeps an AS in the condition from being
                ' read as an alias.
                vSelectLause = Trim$(Mid$(vSelectLause, 1, vWhereKohta)) 'Poistetaan where :in jälkeinen osuus, koska se ei oikeasti ole select-lausetta.
            End If

            vAlias = SQLPoimiSelectLauseenAliasKentat(vSelectLause, vAliasit)

            ' -1 means no aliases; the list then stays empty.
            If vAlias > -1 Then

                vUusiPaatteet = ""

                For i As Short = 0 To vAlias
                    vUusiPaatteet = ZALRORIOYhdistaMJ(vUusiPaatteet, vAliasit(i), ",")
                Next i

                vUusiPaatteet = "(" & vUusiPaatteet & ")"

            End If

            vKohta = InStr(UCase$(vSQL), " SELECT")

            ' vKohta is the space before SELECT and appears in both halves, so the list ends up
            ' between two spaces.
            vUusiSQL = Left$(vSQL, vKohta) & vUusiPaatteet & Mid$(vSQL, vKohta)

        Else

            vUusiSQL = vSQL

        End If

        DBMuunnaINSERTLauseADOMuotoon = vUusiSQL

    End Function

    ''' <summary>
    ''' Collects the text after each unquoted " AS " at top parenthesis level, up to the next comma
    ''' or the end, in original case. Returns the highest filled index: -1 means none, and valiTaulu
    ''' is then untouched.
    ''' </summary>
    Public Shared Function SQLPoimiSelectLauseenAliasKentat(ByVal vSelectLause As String, ByRef valiTaulu() As String) As Short

        Dim vKohta As Integer
        Dim vAliasienLoput As Integer

        Dim vSQL As String

        vSQL = UCase$(vSelectLause)

        SQLPoimiSelectLauseenAliasKentat = 0

        vKohta = 1

        vKohta = InStr(vKohta, vSQL, " AS ") 'Lainausmerkeissä tai sulkujen sisäpuolella ei saa olla...

        Do While vKohta > 0

            vKohta = vKohta + 4

            If SQLOnkoLainausMerkkiPaalla(vSQL, vKohta) = False Then

                If SQLOnkoSamanSulkuRajauksenSisalla(vSQL, 1, vKohta) = True Then

                    'Seuraava , tai lauseen loppu on loppu.

                    vAliasienLoput = InStr(vKohta, vSQL, ",")

                    ReDim Preserve valiTaulu(SQLPoimiSelectLauseenAliasKentat)

                    If vAliasienLoput > 0 Then
                        valiTaulu(SQLPoimiSelectLauseenAliasKentat) = Mid$(vSelectLause, vKohta, vAliasienLoput - vKohta)
                    Else
                        valiTaulu(SQLPoimiSelectLauseenAliasKentat) = Right$(vSelectLause, Len(vSelectLause) - vKohta + 1)
                    End If

                    SQLPoimiSelectLauseenAliasKentat = SQLPoimiSelectLauseenAliasKentat + 1

                End If

            End If

            vKohta = InStr(vKohta, vSQL, " AS ")

        Loop

        ' The counter held the number found; this turns it into the last index.
        SQLPoimiSelectLauseenAliasKentat = SQLPoimiSelectLauseenAliasKentat - 1

    End Function

    ''' <summary>
    ''' True when the unquoted parentheses from vKohta1 to vKohta2 - 1 net to zero. Only the net
    ''' count is checked, so ")(" also counts as balanced.
    ''' </summary>
    Public Shared Function SQLOnkoSamanSulkuRajauksenSisalla(ByVal vTeksti As String, ByVal vKohta1 As Integer, ByVal vKohta2 As Integer) As Boolean

        Dim vMikaSulkutyyppi As String
        Dim vSulkuKommenttiolio As Integer

        vSulkuKommenttiolio = 0

        For i As Integer = vKohta1 To vKohta2 - 1

            vMikaSulkutyyppi = Mid$(vTeksti, i, 1)

            If SQLOnkoLainausMerkkiPaalla(vTeksti, i) = False Then

                Select Case vMikaSulkutyyppi

                    Case "("

                        vSulkuKommenttiolio = vSulkuKommenttiolio + 1

                    Case ")"

                        vSulkuKommenttiolio = vSulkuKommenttiolio - 1

                End Select

            End If

        Next i

        If vSulkuKommenttiolio <> 0 Then
            SQLOnkoSamanSulkuRajauksenSisalla = False
        Else
            SQLOnkoSamanSulkuRajauksenSisalla = True
        End If

    End Function

    Public Shared Function DBDAOSQLToADO(ByVal vSQL As String, vTietokannanTyyppi As SBADODatabaseType) As String

        Dim vKomento As String

        vKomento = DBTarkastaLoppuPuolipiste(vSQL)
        ' Sections are resolved before the function rewrites, so text in a dropped section is
        ' never converted and kept text is converted like the rest.
        vKomento = SQLTKTyypinMukaisetKomennotAseta(vKomento, vTietokannanTyyppi)

        Select Case vTietokannanTyyppi

            Case SBADODatabaseType.Access

                vKomento = AccessKonvertoinnit(vKomento)

            Case SBADODatabaseType.SQLServer

                vKomento = SQLServerKonvertoinnit(vKomento)
                vKomento = SQLVaihdaLainaustenUlkopuolisetMerkit(vKomento, " DISTINCTROW ", " ")
                ' Runs after the function rewrites; matching is case-insensitive, whole words only,
                ' and skips quoted text, so 'True' inside a literal or FalseCount stays.
                vKomento = SQLVaihdaSanaLainaustenUlkopuolella(vKomento, "True", "-1")
                vKomento = SQLVaihdaSanaLainaustenUlkopuolella(vKomento, "False", "0")

        End Select

        ' Only the first six characters decide the statement kind, so leading spaces leave the
        ' statement unchanged.
        Select Case UCase$(Left$(vKomento, 6))

            Case "SELECT"

                DBDAOSQLToADO = vKomento

            Case "INSERT"

                DBDAOSQLToADO = DBMuunnaINSERTLauseADOMuotoon(vKomento)

            Case "UPDATE"

                DBDAOSQLToADO = DBMuunnaUPDATELauseADOMuotoon(vKomento, vTietokannanTyyppi)

            Case "DELETE"

                DBDAOSQLToADO = DBMuunnaDELETELauseADOMuotoon(vKomento, vTietokannanTyyppi)

            Case Else

                DBDAOSQLToADO = vKomento

        End Select

    End Function

    ''' <summary>
    ''' " FROM " must be present, otherwise the length goes negative and Mid$ throws. "DELETE * FROM
    ''' T" becomes "DELETE FROM T" for every type; "DELETE T.* FROM T" becomes "DELETE T FROM T"
    ''' only for SQL Server.
    ''' </summary>
    Private Shared Function DBMuunnaDELETELauseADOMuotoon(ByVal vSQL As String, vTietokannanTyyppi As SBADODatabaseType) As String

        Dim vKohta As Integer
        Dim vAlkuOsuus As String

        vKohta = InStr(1, UCase$(vSQL), " FROM ")

        vAlkuOsuus = Mid$(vSQL, 7, vKohta - 7)

        If InStr(vAlkuOsuus, ".") <> 0 Then 'Eli delete :en jälkeen on jotain . kohta

            'Aina taulu perässä...
            Select Case vTietokannanTyyppi

                Case SBADODatabaseType.SQLServer

                    vAlkuOsuus = ZALRORIOVaihdaMerkit(vAlkuOsuus, ".*", "")

                    DBMuunnaDELETELauseADOMuotoon = "DELETE" & vAlkuOsuus & Mid$(vSQL, vKohta)

                Case Else

                    DBMuunnaDELETELauseADOMuotoon = vSQL

            End Select

        Else

            If LTrim$(RTrim$(vAlkuOsuus)) = "*" Then

                DBMuunnaDELETELauseADOMuotoon = "DELETE" & Mid$(vSQL, vKohta)

            Else

                DBMuunnaDELETELauseADOMuotoon = vSQL

            End If

        End If

    End Function

    ''' <summary>
    ''' Only SQL Server statements with " INNER JOIN " before SET are rewritten. "UPDATE A INNER
    ''' JOIN B ON k SET A.x=B.y WHERE c" is rebuilt from UPDATE, A, the SET part, FROM with the
    ''' joined tables, then the WHERE part. A " WHERE " after SET is required, otherwise the length
    ''' goes negative and Mid$ throws.
    ''' </summary>
    Private Shared Function DBMuunnaUPDATELauseADOMuotoon(ByVal vSQL As String, vTietokannanTyyppi As SBADODatabaseType) As String

        Dim vINNER As Integer
        Dim vSET As Integer
        Dim vWHERE As Integer
        Dim vKohta As Integer

        Dim vTerminoituTaulu As String
        Dim vSETOsuus As String
        Dim vWHEREOsuus As String

        Dim vTaulutSisaulla As String

        ' Matched case-sensitively, unlike SET and WHERE, so a lower-case join is left as it is.
        vINNER = InStr(1, vSQL, " INNER JOIN ")

        If vINNER > 0 Then

            Select Case vTietokannanTyyppi

                Case SBADODatabaseType.SQLServer

                    'UPDATE taulu SET osuus WHERE osuus

                    'UPDATE taulu.* SET

                    '+UDATE SET osuus FROM taulu.* WHERE osuus

                    'INNER JOIN määrittelee UPDATE-lauseen taulun.
                    vSET = InStr(1, UCase$(vSQL), " SET ")

                    If vSET > vINNER Then

                        vSET = InStr(vINNER, UCase$(vSQL), " SET ")

                        ' 8 skips "UPDATE "; everything up to SET is the joined-table list.
                        vTaulutSisaulla = Trim$(Mid$(vSQL, 8, vSET - 8))

                        vWHERE = InStr(vSET, UCase$(vSQL), " WHERE ")

                        vSETOsuus = Trim$(Mid$(vSQL, vSET, vWHERE - vSET))
                        vWHEREOsuus = Trim$(Mid$(vSQL, vWHERE))

                        vKohta = vSET + 4

                        vKohta = InStr(vKohta, vSQL, "=")

                        ' The table to update is taken from the first SET target before its dot,
                        ' so that target must be qualified.
                        vTerminoituTaulu = Trim$(Mid$(vSQL, vSET + 4, vKohta - vSET - 4))

                        vKohta = InStr(1, vTerminoituTaulu, ".")

                        If vKohta > 0 Then
                            vTerminoituTaulu = Trim$(Mid$(vTerminoituTaulu, 1, vKohta - 1))
                        End If

                        DBMuunnaUPDATELauseADOMuotoon = "UPDATE"
                        DBMuunnaUPDATELauseADOMuotoon = ZALRORIOYhdistaMJ(DBMuunnaUPDATELauseADOMuotoon, vTerminoituTaulu, " ")
                        DBMuunnaUPDATELauseADOMuotoon = ZALRORIOYhdistaMJ(DBMuunnaUPDATELauseADOMuotoon, vSETOsuus, " ")
                        DBMuunnaUPDATELauseADOMuotoon = ZALRORIOYhdistaMJ(DBMuunnaUPDATELauseADOMuotoon, vTaulutSisaulla, " FROM ")
                        DBMuunnaUPDATELauseADOMuotoon = ZALRORIOYhdistaMJ(DBMuunnaUPDATELauseADOMuotoon, vWHEREOsuus, " ")


                    Else

                        DBMuunnaUPDATELauseADOMuotoon = vSQL

                    End If

                Case Else

                    DBMuunnaUPDATELauseADOMuotoon = vSQL

            End Select

        Else

            DBMuunnaUPDATELauseADOMuotoon = vSQL

        End If

    End Function

    ''' <summary>
    ''' Removes one trailing ";" only; a semicolon followed by spaces stays.
    ''' </summary>
    Private Shared Function DBTarkastaLoppuPuolipiste(ByVal vLause As String) As String

        If Right$(vLause, 1) = ";" Then
            DBTarkastaLoppuPuolipiste = Left$(vLause, Len(vLause) - 1)
        Else
            DBTarkastaLoppuPuolipiste = vLause
        End If

    End Function

    ''' <summary>
    ''' Resolves SB_SRVC(NAME,text) sections that are outside quotes. When NAME matches the database
    ''' type name, case-insensitively, the section is replaced by the text after its first comma.
    ''' Any other section is removed whole. For SQL Server, "a=1 SB_SRVC(SQLSERVER,AND b=2)" becomes
    ''' "a=1 AND b=2"; for Access it becomes "a=1 ". The section needs a comma and a matching
    ''' closing parenthesis, or Left$ gets a negative length and throws.
    ''' </summary>
    Public Shared Function SQLTKTyypinMukaisetKomennotAseta(ByVal vSQL As String, vTietoKantaTyyppi As Integer) As String

        Dim vAluksiOsuus As String
        Dim vLoppuosuus As String
        Dim vKohta As Integer
        Dim vPilkku As Integer

        Dim vPoistettavaSuluke As Integer
        Dim vParametri As String
        Dim vKohteenUUSITekstina As String
        Dim vTKTyyppi As String

        Dim vEtsittava As String = "SB_SRVC("

        Dim vUUSIKOMENTO As String

        vUUSIKOMENTO = vSQL

        vTKTyyppi = SQLPalautaTKTyypinNumeroTekstina(vTietoKantaTyyppi)

        Dim vVETOINEN As String
        Dim vEtsittavaIsolla As String = UCase$(vEtsittava)

        vVETOINEN = UCase$(vUUSIKOMENTO)

        Dim vKULUTUSPURKITUS As String = vUUSIKOMENTO

        vKohta = 1

        Do While InStr(vKohta, vVETOINEN, vEtsittavaIsolla) <> 0

            vKohta = InStr(vKohta, vVETOINEN, vEtsittavaIsolla)

            If SQLOnkoLainausMerkkiPaalla(vVETOINEN, vKohta) = False Then

                vAluksiOsuus = Left$(vKULUTUSPURKITUS, vKohta - 1)

                vPoistettavaSuluke = SQLPalautaLopetusSulku(vVETOINEN, vKohta + Len(vEtsittava))

                vParametri = Mid$(vKULUTUSPURKITUS, vKohta, vPoistettavaSuluke - 1)

                vLoppuosuus = Right$(vKULUTUSPURKITUS, Len(vKULUTUSPURKITUS) - vPoistettavaSuluke)

                vPilkku = InStr(vParametri, ",")

                ' vTKTyyppi is empty for types other than Access and SQL Server, so every named
                ' section is dropped for them.
                If UCase$(Left$(vParametri, vPilkku - 1)) = UCase$(vEtsittava & vTKTyyppi) Then

                    ' Starts right after the comma, since vPilkku is relative to vKohta, and stops
                    ' before the closing parenthesis at vPoistettavaSuluke.
                    vKohteenUUSITekstina = Mid$(vUUSIKOMENTO, vKohta + vPilkku, vPoistettavaSuluke - vPilkku - vKohta)
                Else
                    vKohteenUUSITekstina = "" 'Kaikki muut nimet poistuu...
                End If

                vUUSIKOMENTO = vAluksiOsuus & vKohteenUUSITekstina & vLoppuosuus

                ' A dropped section leaves the text after it, maybe the next section, at vKohta.
                If vKohteenUUSITekstina <> "" Then
                    vKohta = vKohta + 1
                End If

                vVETOINEN = UCase$(vUUSIKOMENTO)
                vKULUTUSPURKITUS = vUUSIKOMENTO

            Else

                vKohta = vKohta + 1

            End If

        Loop

        Return vUUSIKOMENTO

    End Function

    ''' <summary>
    ''' FORMATN(e) becomes IIF(E Is Null,0,e). The copy in the null test comes from the upper-cased
    ''' text, so literals in it are upper-cased.
    ''' </summary>
    Public Shared Function SQLAccessFormatNKonvertointi(vLause As String) As String

        Dim vKohta As Integer
        Dim vLAUSEMUOTOILTU As String

        Dim vAluksiOsuus As String
        Dim vParametri As String
        Dim vLoppuosuus As String

        vLAUSEMUOTOILTU = vLause 'Tehdään kopio

        Dim tekstin_loppu_vetoinen As String
        Dim tekstin_loppu_kasitelty As String

        Dim FORMATN As String = "FORMATN("

        tekstin_loppu_kasitelty = UCase$(vLAUSEMUOTOILTU)
        tekstin_loppu_vetoinen = vLAUSEMUOTOILTU

        vKohta = 1

        Dim vSulkeutus As Integer

        Do While InStr(vKohta, tekstin_loppu_kasitelty, FORMATN) <> 0

            vKohta = InStr(vKohta, tekstin_loppu_kasitelty, FORMATN)

            If SQLOnkoLainausMerkkiPaalla(tekstin_loppu_kasitelty, vKohta) = False Then

                'Etsitää lopetus sulkua...


                vSulkeutus = InStr(vKohta + Len(FORMATN), tekstin_loppu_kasitelty, ")")

                ' Moves to later ")" until the span from FORMATN to it balances, so nested calls
                ' in the argument are included.
                Do While SQLOnkoSamanSulkuRajauksenSisalla(tekstin_loppu_kasitelty, vKohta, vSulkeutus + 1) = False
                    vSulkeutus = InStr(vSulkeutus + 1, tekstin_loppu_kasitelty, ")")
                Loop

                vParametri = Mid$(tekstin_loppu_kasitelty, vKohta + Len(FORMATN), vSulkeutus - (vKohta + Len(FORMATN)))

                vAluksiOsuus = Left$(vLAUSEMUOTOILTU, vKohta - 1) & "IIF(" & vParametri & " Is Null,0,"


                ' Keeps "e)" and everything after it; the original closing parenthesis now closes
                ' the IIF.
                vLoppuosuus = Right$(vLAUSEMUOTOILTU, Len(vLAUSEMUOTOILTU) - vKohta - Len(FORMATN) + 1)

                vLAUSEMUOTOILTU = vAluksiOsuus & vLoppuosuus

                vKohta = vKohta + Len("IIF")

                tekstin_loppu_kasitelty = UCase$(vLAUSEMUOTOILTU)
                tekstin_loppu_vetoinen = vLAUSEMUOTOILTU

            Else

                vKohta = vKohta + 1

            End If

        Loop

        Return vLAUSEMUOTOILTU

    End Function

    Private Shared Function AccessKonvertoinnit(ByVal vLause As String) As String

        AccessKonvertoinnit = vLause

        ' The paired ")" is the call's own closing parenthesis, so FORMATD(x) becomes
        ' FORMAT(x,'ddddd').
        AccessKonvertoinnit = SQLVaihdaKomentoSarja(vLause, "FORMATD(", "FORMAT(", ")", ",'ddddd')", "", "", "", "")
        ' The separator pairs are identities; only the name changes.
        AccessKonvertoinnit = SQLVaihdaKomentoSarja(AccessKonvertoinnit, "COALESCE(", "NZ(", ",", ",", ")", ")", "", "")
        AccessKonvertoinnit = SQLVaihdaKomentoSarja(AccessKonvertoinnit, "FORMATS(", "CSTR(", "", "", "", "", "", "")
        AccessKonvertoinnit = SQLVaihdaKomentoSarja(AccessKonvertoinnit, "FORMATPVM(", "FIX(", "", "", "", "", "", "")

        AccessKonvertoinnit = SQLAccessFormatNKonvertointi(AccessKonvertoinnit)

    End Function

    Private Shared Function SQLServerKonvertoinnit(ByVal vLause As String) As String

        SQLServerKonvertoinnit = SQLVaihdaKomentoSarja(vLause, "IIF(", " CASE WHEN ", ",", " THEN ", ",", " ELSE ", ")", " END ")

        SQLServerKonvertoinnit = SQLVaihdaLainaustenUlkopuolisetMerkit(SQLServerKonvertoinnit, "CLNG(", "CONVERT(Int,")

        SQLServerKonvertoinnit = SQLVaihdaLainaustenUlkopuolisetMerkit(SQLServerKonvertoinnit, "CDBL(", "CONVERT(float,")

        ' SQL Server's ISNUMERIC returns an integer, so "= 1" turns it into a condition.
        SQLServerKonvertoinnit = SQLVaihdaKomentoSarja(SQLServerKonvertoinnit, "ISNUMERIC(", "ISNUMERIC(", ")", ") = 1", "", "", "", "")

        ' FLOOR of the float value drops the time part of a datetime.
        SQLServerKonvertoinnit = SQLVaihdaKomentoSarja(SQLServerKonvertoinnit, "FORMATD(", "CONVERT(dateTime,FLOOR(CONVERT(Float,", ")", ")))", "", "", "", "")

        SQLServerKonvertoinnit = SQLVaihdaKomentoSarja(SQLServerKonvertoinnit, "FORMATS(", "COALESCE(", ")", ",'')", "", "", "", "")

        SQLServerKonvertoinnit = SQLVaihdaKomentoSarja(SQLServerKonvertoinnit, "FORMATN(", "COALESCE(", ")", ",0)", "", "", "", "")

        'Pyöristää kokonaislukuun, järkevää kun dekaaleja ei ole.
        SQLServerKonvertoinnit = SQLVaihdaKomentoSarja(SQLServerKonvertoinnit, "FORMATPVM(", "ROUND(CONVERT(FLOAT,", ")", "),0,1)", "", "", "", "")

    End Function

    ''' <summary>
    ''' Replaces each unquoted occurrence of valiEtsittava1, case-insensitively, with
    ''' valiKorvattava1. Then, counting from the end of that inserted text, it replaces the first
    ''' unquoted match of each later search text at the same parenthesis level. The opening
    ''' parenthesis is usually part of valiEtsittava1, so the call's own closing ")" is at that
    ''' level and commas of nested calls are not. "IIF(a&gt;0,'x','y')" thus becomes " CASE WHEN
    ''' a&gt;0 THEN 'x' ELSE 'y' END ".
    ''' </summary>
    Public Shared Function SQLVaihdaKomentoSarja(ByVal valiTeksti As String, ByVal valiEtsittava1 As String, ByVal valiKorvattava1 As String, Optional ByVal valiEtsittava2 As String = "", Optional ByVal valiKorvattava2 As String = "", Optional ByVal valiEtsittava3 As String = "", Optional ByVal valiKorvattava3 As String = "", Optional ByVal valiEtsittava4 As String = "", Optional ByVal valiKorvattava4 As String = "") As String

        'vaihtaa tekstissä olevat kirjaimet "valietsittävä" => "valikorvattava".

        Dim valiLaheteTeksti As String
        Dim valiPalautusTeksti As String
        Dim vKorvattavaAlusta As String
        Dim valiLoppuTeksti As String
        Dim valiKohta As Integer
        Dim valiAlkuTeksti As String
        Dim valiAlkuEtsittava As String
        Dim valiKorvataan As Boolean

        valiKorvataan = True

        valiLaheteTeksti = valiTeksti
        valiPalautusTeksti = valiTeksti

        If valiKorvataan Then
            valiAlkuEtsittava = UCase$(valiEtsittava1)
            valiAlkuTeksti = UCase$(valiLaheteTeksti)
            vKorvattavaAlusta = valiLaheteTeksti
        Else
            valiAlkuEtsittava = valiEtsittava1
            valiAlkuTeksti = valiLaheteTeksti
            vKorvattavaAlusta = valiLaheteTeksti
        End If

        valiKohta = 1

        Do While InStr(valiKohta, valiAlkuTeksti, valiAlkuEtsittava) <> 0

            valiKohta = InStr(valiKohta, valiAlkuTeksti, valiAlkuEtsittava)

            'Korvataan vain lainausmerkkien ulkopuolella.
            If SQLOnkoLainausMerkkiPaalla(valiAlkuTeksti, valiKohta) = False Then

                valiAlkuTeksti = Left$(vKorvattavaAlusta, valiKohta - 1) & valiKorvattava1

                ' vKorvattavaAlusta and valiPalautusTeksti have the same length here, so this
                ' keeps everything after the matched text.
                valiLoppuTeksti = Right$(vKorvattavaAlusta, Len(valiPalautusTeksti) - valiKohta - Len(valiEtsittava1) + 1)

                valiPalautusTeksti = valiAlkuTeksti & valiLoppuTeksti

                ' Searching resumes after the inserted text, so a replacement that contains the
                ' search text is not matched again.
                valiKohta = valiKohta + Len(valiKorvattava1)

                'Seuraaviin merkkeihin
                If Len(Trim$(valiEtsittava2)) Then
                    valiPalautusTeksti = SQLVaihdaMerkkiSulkujenUlkopuolinen(valiPalautusTeksti, valiEtsittava2, valiKorvattava2, valiKohta)
                End If

                If Len(Trim$(valiEtsittava3)) Then
                    valiPalautusTeksti = SQLVaihdaMerkkiSulkujenUlkopuolinen(valiPalautusTeksti, valiEtsittava3, valiKorvattava3, valiKohta)
                End If

                If Len(valiEtsittava4) Then
                    valiPalautusTeksti = SQLVaihdaMerkkiSulkujenUlkopuolinen(valiPalautusTeksti, valiEtsittava4, valiKorvattava4, valiKohta)
                End If

                'Asetetaan uusin vertailu-teksti
                If valiKorvataan Then
                    valiAlkuTeksti = UCase$(valiPalautusTeksti)
                Else
                    valiAlkuTeksti = valiPalautusTeksti
                End If

                vKorvattavaAlusta = valiPalautusTeksti

            Else

                valiKohta = valiKohta + 1

            End If

        Loop

        'Palautetaan vaihdettu teksti.
        SQLVaihdaKomentoSarja = valiPalautusTeksti

    End Function

    ''' <summary>
    ''' Replaces only the first unquoted match at or after vAloitetaan where the parentheses between
    ''' vAloitetaan and the match balance. When there is none, the text is returned unchanged.
    ''' </summary>
    Public Shared Function SQLVaihdaMerkkiSulkujenUlkopuolinen(ByVal valiTeksti As String, ByVal valiEtsittava As String, ByVal valiKorvattava As String, ByVal vAloitetaan As Integer) As String

        Dim valiLaheteTeksti As String
        Dim valiPalautusTeksti As String
        Dim vKorvattavaAlusta As String
        Dim valiLoppuTeksti As String
        Dim valiKohta As Integer
        Dim valiAlkuTeksti As String
        Dim valiAlkuEtsittava As String
        Dim valiKorvataan As Boolean

        valiKorvataan = True

        valiLaheteTeksti = valiTeksti
        valiPalautusTeksti = valiTeksti

        If valiKorvataan Then
            valiAlkuEtsittava = UCase$(valiEtsittava)
            valiAlkuTeksti = UCase$(valiLaheteTeksti)
            vKorvattavaAlusta = valiLaheteTeksti
        Else
            valiAlkuEtsittava = valiEtsittava
            valiAlkuTeksti = valiLaheteTeksti
            vKorvattavaAlusta = valiLaheteTeksti
        End If

        valiKohta = vAloitetaan

        Do While InStr(valiKohta, valiAlkuTeksti, valiAlkuEtsittava) <> 0

            valiKohta = InStr(valiKohta, valiAlkuTeksti, valiAlkuEtsittava)

            'Korvataan vain lainausmerkkien ulkopuolella.
            If SQLOnkoLainausMerkkiPaalla(valiAlkuTeksti, valiKohta) = False Then

                If SQLOnkoSamanSulkuRajauksenSisalla(valiAlkuTeksti, vAloitetaan, valiKohta) Then

                    valiAlkuTeksti = Left$(vKorvattavaAlusta, valiKohta - 1) & valiKorvattava

                    valiLoppuTeksti = Right$(vKorvattavaAlusta, Len(valiPalautusTeksti) - valiKohta - Len(valiEtsittava) + 1)

                    valiPalautusTeksti = valiAlkuTeksti & valiLoppuTeksti

                    valiKohta = valiKohta + Len(valiKorvattava)

                    vKorvattavaAlusta = valiPalautusTeksti

                    If valiKorvataan Then
                        valiAlkuTeksti = UCase$(valiPalautusTeksti) 'Asetetaan uusin vertailu-teksti
                    Else
                        valiAlkuTeksti = valiPalautusTeksti
                    End If

                    ' Only one replacement per call. SQLVaihdaKomentoSarja relies on this to map
                    ' successive commas to different keywords.
                    GoTo SQLMuutaKorostettu_ulos

                Else

                    valiKohta = valiKohta + 1

                End If

            Else

                valiKohta = valiKohta + 1

            End If

        Loop

SQLMuutaKorostettu_ulos:

        'Palautetaan vaihdettu teksti.
        SQLVaihdaMerkkiSulkujenUlkopuolinen = valiPalautusTeksti

    End Function

    ''' <summary>
    ''' These are the names SB_SRVC sections are compared against; other types give "".
    ''' </summary>
    Public Shared Function SQLPalautaTKTyypinNumeroTekstina(ByVal vTietoKantaTyyppi As Integer) As String

        SQLPalautaTKTyypinNumeroTekstina = ""

        Select Case vTietoKantaTyyppi

            Case SBADODatabaseType.Access

                SQLPalautaTKTyypinNumeroTekstina = "ACCESS"

            Case SBADODatabaseType.SQLServer

                SQLPalautaTKTyypinNumeroTekstina = "SQLSERVER"

        End Select

    End Function
    ''' <summary>
    ''' Returns the position of the first unquoted ")" after vAloitusSulkuSijainti that closes more
    ''' than was opened, or -1 when there is none. The character at vAloitusSulkuSijainti itself is
    ''' not examined.
    ''' </summary>
    Public Shared Function SQLPalautaLopetusSulku(ByVal vTeksti As String, ByVal vAloitusSulkuSijainti As Integer) As Integer

        Dim vLopetusSulkuSijainti As Integer

        Dim vMika As String
        Dim vKommentteja As Integer
        Dim vLength As Integer

        vKommentteja = 0 '0 aloitetaan lukeminen
        vLength = Len(vTeksti)

        vLopetusSulkuSijainti = -1

        For i As Integer = vAloitusSulkuSijainti + 1 To vLength

            vMika = Mid$(vTeksti, i, 1)

            If SQLOnkoLainausMerkkiPaalla(vTeksti, i) = False Then

                Select Case vMika

                    Case "("

                        vKommentteja = vKommentteja + 1

                    Case ")"

                        vKommentteja = vKommentteja - 1

                        If vKommentteja = -1 Then

                            vLopetusSulkuSijainti = i
                            Exit For

                        End If

                End Select

            Else

                Continue For

            End If

        Next i

        Return vLopetusSulkuSijainti
    End Function

End Class
End Namespace
