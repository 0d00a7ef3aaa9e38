' Turns a user's search text for one field into a SQL WHERE fragment or a DataTable row-filter
' expression, and checks such text beforehand. CreateSearchCondition splits the text on commas and
' sorts each part into one of three groups: plain values, LIKE patterns and hyphen ranges. It
' builds ranges with SQLTeeViivaKriteeri and formats single values through SBFormat and
' SQLNumeroArvo. The groups are then joined with OR and bracketed. IsSearchText follows the same
' split, using SQLOnkoViivaKriteeri and the number and date checks, and reports false instead of
' throwing on a bad number the way the builder does.
Imports VB = Microsoft.VisualBasic
Imports talnotec.Common.Bus

Namespace DB.SQL
    Public Class SBSQLWhere
        ''' <summary>
        ''' Separates the lower and upper bound of a range part, as in "5-10".
        ''' </summary>
        Private Const VMYDB_VALIEROTIN As Char = "-"c
        ''' <summary>
        ''' Separates alternative values, and each comma-separated part becomes its own OR-ed
        ''' condition.
        ''' </summary>
        Private Const VMYDB_PILKKUEROTIN As Char = ","c


        ''' <summary>
        ''' Selects how each value is formatted and checked. enuString is the only type that can
        ''' become a LIKE pattern, and enuGUID parts are never split as ranges by
        ''' CreateSearchCondition.
        ''' </summary>
        Public Enum pnuTextType As Int16
            enuString = 0
            enuDate = 1
            enuDateWithoutTime = 2
            enuInteger = 4
            enuDouble = 5
            enuGUID = 6
        End Enum

        ''' <summary>
        ''' Chooses the output dialect. enuSQL quotes strings with BusToSQL_S_DB and gathers plain
        ''' values into one IN list, while enuRowFilter uses BusToSQL_S_DataTable and OR-ed
        ''' equalities.
        ''' </summary>
        Public Enum pnuSeachType As Int16
            enuSQL = 0
            enuRowFilter = 1
            eniNothing = -1 ' no search condition
        End Enum

        ''' <summary>
        ''' Builds the condition for field valiKentta from criterion text. vLisaaTahdet wraps each
        ''' non-range string part in "%" so that it matches anywhere. The result joins the plain,
        ''' LIKE and range groups in that order with OR, inside outer parentheses. For example,
        ''' string criteria "A,B%,1-3" send "A" to the plain group, "B%" to LIKE and "1-3" to the
        ''' range group. A numeric part that does not parse raises ArgumentException from
        ''' SQLNumeroArvo.
        ''' </summary>
        Public Shared Function CreateSearchCondition(ByVal valiKentta As String,
           ByVal valiKriteeri As String,
           ByVal vType As pnuTextType,
           ByVal vLisaaTahdet As Boolean,
           ByVal vSeachType As pnuSeachType) As String
            Dim lcPalaute As String
            Dim lctesti1 As String = ""
            Dim lctesti2 As String = ""
            Dim lctesti3 As String = ""
            Dim laosat() As String = Nothing

            Dim li1 As Integer
            Dim lcwhere As String = ""

            Dim llLike As Boolean
            Dim lctesti_in As String = ""
            Dim lctesti_like As String = ""
            Dim lctesti_suora As String = ""
            Dim llOnko_tahtiKriteeri As Boolean   'tahtikriteeri sisältää yhdysmerkin
            ' Dates are written for SQL Server, or as DataTable literals in a row filter.
            Dim lnPvmTyyppi As enuFormatDatabasetype = If(vSeachType = pnuSeachType.enuRowFilter, enuFormatDatabasetype.eniDatatable, enuFormatDatabasetype.eniSQLServer)

            ' Only enuDate in SQL wraps the field in FORMATPVM(...), and every comparison then
            ' applies to that expression. enuDateWithoutTime, and a row filter, which knows no such
            ' function, compare the column as it is.
            If vType = pnuTextType.enuDate AndAlso vSeachType <> pnuSeachType.enuRowFilter Then
                valiKentta = "FORMATPVM(" & valiKentta & ")"

            End If

            ' Every condition is built against this marked copy of the field. The marked text is
            ' handed together with the real field to ZALRORIOVaihdaMerkit once all groups are
            ' joined.
            lctesti3 = "||||" & valiKentta & "||||"
            ' A criterion without commas gives a single part. Blank parts, such as those from ",,"
            ' or a trailing comma, are skipped below.
            laosat = valiKriteeri.Split(VMYDB_PILKKUEROTIN)
            For li1 = 0 To laosat.Length - 1
                If Len(Trim(laosat(li1))) Then
                    ' Wrapping applies only to string parts that are not ranges.
                    If vLisaaTahdet AndAlso vType = pnuTextType.enuString AndAlso InStr(laosat(li1), VMYDB_VALIEROTIN) = 0 Then
                        ' With vLisaaTahdet, "abc" becomes "%abc%", which the check further down
                        ' then turns into a LIKE condition.
                        laosat(li1) = ZALRORIOLisaaYmparysMerkit(laosat(li1), "%")
                    End If
                    ' GUIDs contain hyphens, so for enuGUID a hyphen never marks a range. For
                    ' other types "5-10" gives a "field >= 5 and field <= 10" condition and "-5"
                    ' gives "field <= 5".
                    If InStr(laosat(li1), VMYDB_VALIEROTIN) And vType <> pnuTextType.enuGUID Then
                        lctesti1 = SQLTeeViivaKriteeri(lctesti3, laosat(li1), vType, vSeachType)
                        llOnko_tahtiKriteeri = True
                    Else
                        llOnko_tahtiKriteeri = False
                        If InStr(1, laosat(li1), VMYDB_PILKKUEROTIN) Then
                            lctesti1 = SQLTeePilkkuKriteeri(lctesti3, laosat(li1), vType, vSeachType)
                        Else
                            Select Case vType
                                Case pnuTextType.enuGUID
                                    lctesti2 = SBFormat.RecoToSQL_Guid(laosat(li1))
                                    Exit Select
                                ' Numbers pass through unchanged after an invariant-culture parse
                                ' check, so "1.5" is accepted while "abc" throws
                                ' ArgumentException.
                                Case pnuTextType.enuInteger
                                    lctesti2 = SQLNumeroArvo(laosat(li1))
                                    Exit Select
                                Case pnuTextType.enuDouble
                                    lctesti2 = SQLNumeroArvo(laosat(li1))
                                    Exit Select
                                Case pnuTextType.enuString
                                    Select Case vSeachType
                                        Case pnuSeachType.enuRowFilter
                                            lctesti2 = SBFormat.BusToSQL_S_DataTable(laosat(li1))
                                        Case pnuSeachType.enuSQL
                                            lctesti2 = SBFormat.BusToSQL_S_DB(laosat(li1))
                                    End Select

                                    ' An underscore or percent sign makes the part a LIKE pattern,
                                    ' and other strings are compared with "=". llLike is assigned
                                    ' only in this branch, so for every other type it stays False
                                    ' and the part joins the plain group.
                                    If InStr(1, laosat(li1), "_") Then
                                        llLike = True
                                    ElseIf InStr(1, laosat(li1), "%") Then
                                        llLike = True
                                    Else
                                        llLike = False
                                    End If
                                    Exit Select

                                Case pnuTextType.enuDate
                                    lctesti2 = SBFormat.RecoToSQL_Date(laosat(li1), False, lnPvmTyyppi)
                                    Exit Select

                                Case pnuTextType.enuDateWithoutTime
                                    lctesti2 = SBFormat.RecoToSQL_Date(laosat(li1), False, lnPvmTyyppi)
                                    Exit Select
                            End Select

                            If llLike Then
                                lctesti1 = lctesti3 & " like " & lctesti2
                            Else
                                lctesti1 = lctesti3 & "=" & lctesti2
                            End If
                        End If
                    End If


                    If li1 Then
                        lcwhere = lcwhere & " or (" & lctesti1 & ")"
                    Else
                        lcwhere = "(" & lctesti1 & ")"
                    End If

                    ' Ranges, LIKE patterns and plain values go to separate groups. In SQL mode a
                    ' plain value contributes only its formatted literal, which becomes one item
                    ' of the IN list built after the loop.
                    If llOnko_tahtiKriteeri Then
                        lctesti_suora = SBZalrorio.ZALRORIOYhdistaMJ(lctesti_suora, "(" & lctesti1 & ")", " OR ")
                    Else
                        If llLike Then
                            lctesti_like = SBZalrorio.ZALRORIOYhdistaMJ(lctesti_like, "(" & lctesti1 & ")", " OR ")
                        Else
                            Select Case vSeachType
                                Case pnuSeachType.enuRowFilter
                                    lctesti_in = SBZalrorio.ZALRORIOYhdistaMJ(lctesti_in, "(" & lctesti1 & ")", " OR ")
                                Case Else
                                    lctesti_in = SBZalrorio.ZALRORIOYhdistaMJ(lctesti_in, lctesti2, VMYDB_PILKKUEROTIN)
                            End Select

                        End If
                    End If

                End If

            Next


            ' Row filters keep their OR-ed equalities. SQL wraps the collected literals as "(field
            ' IN (...))", giving one IN test instead of one comparison per value.
            If Len(Trim(lctesti_in)) Then
                Select Case vSeachType
                    Case pnuSeachType.enuRowFilter
                    Case Else
                        lctesti_in = "(" & lctesti3 & " IN (" & lctesti_in & "))"
                End Select

            End If
            ' The result is assembled from the three groups alone, in the fixed order plain, LIKE,
            ' range.
            lcwhere = ""
            lcwhere = SBZalrorio.ZALRORIOYhdistaMJ(lcwhere, lctesti_in, " OR ")
            lcwhere = SBZalrorio.ZALRORIOYhdistaMJ(lcwhere, lctesti_like, " OR ")
            lcwhere = SBZalrorio.ZALRORIOYhdistaMJ(lcwhere, lctesti_suora, " OR ")

            lcwhere = SBZalrorio.ZALRORIOVaihdaMerkit(lcwhere, lctesti3, valiKentta)

            ' Outer parentheses are added only when something was built, so an all-blank criterion
            ' gets no brackets.
            If Len(Trim(lcwhere)) Then
                lcwhere = "(" & lcwhere & ")"
            End If
            lcPalaute = lcwhere
            Return lcPalaute
        End Function

        ''' <summary>
        ''' Returns vTxt with vMerkki on both sides, so "abc" and "%" give "%abc%".
        ''' </summary>
        Private Shared Function ZALRORIOLisaaYmparysMerkit(vTxt As String, vMerkki As String) As String
            Dim lcPalaute As String
            lcPalaute = vMerkki & vTxt & vMerkki
            ZALRORIOLisaaYmparysMerkit = lcPalaute
        End Function

        ''' <summary>
        ''' Returns the text exactly as given when it parses, so spellings such as " 5" or "1e3"
        ''' reach the query unchanged. Any other text throws ArgumentException.
        ''' </summary>
        Private Shared Function SQLNumeroArvo(ByVal vArvo As String) As String
            If Not SQLOnkoNumeroArvo(vArvo) Then
                Throw New ArgumentException("Invalid numeric search value: " & vArvo)
            End If
            Return vArvo
        End Function

        ''' <summary>
        ''' Accepts invariant-culture decimal text with a sign, a point, an exponent and surrounding
        ''' spaces. Thousands separators and values outside Decimal's range make it return False.
        ''' </summary>
        Private Shared Function SQLOnkoNumeroArvo(ByVal vArvo As String) As Boolean
            Dim ldArvo As Decimal
            Return Decimal.TryParse(vArvo, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, ldArvo)
        End Function

        ''' <summary>
        ''' Builds one range condition from a part holding a hyphen. Both bounds give "field &gt;=
        ''' low and field &lt;= high", a lower bound alone gives "field &gt;= low", and otherwise
        ''' the result is "field &lt;= high". "3-" and "-7" are the two one-sided cases.
        ''' </summary>
        Private Shared Function SQLTeeViivaKriteeri(ByVal valiKentta As String,
           ByVal valiKriteeri As String,
           ByVal vType As pnuTextType,
           ByVal vSeachType As pnuSeachType) As String
            Dim lcPalaute As String
            Dim lctesti1 As String
            Dim lctesti2 As String
            ' Dates are written for SQL Server, or as DataTable literals in a row filter.
            Dim lnPvmTyyppi As enuFormatDatabasetype = If(vSeachType = pnuSeachType.enuRowFilter, enuFormatDatabasetype.eniDatatable, enuFormatDatabasetype.eniSQLServer)

            ' Splits at the first hyphen only, so "5-10" gives "5" and "10", while "1-2-3" gives
            ' "1" and "2-3".
            lctesti1 = VB.Left(valiKriteeri, InStr(valiKriteeri, VMYDB_VALIEROTIN) - 1)
            lctesti2 = VB.Right(valiKriteeri, Len(valiKriteeri) - InStr(valiKriteeri, VMYDB_VALIEROTIN))

            If Len(Trim(lctesti1)) <> 0 And Len(Trim(lctesti2)) <> 0 Then
                ' Reordering runs on the raw text before formatting, so "10-2" is built as 2 to
                ' 10. Text that is not a number, such as a date, keeps its order.
                SQLKaannaSuuruusJarjestys(lctesti1, lctesti2)
                Select Case vType
                    Case pnuTextType.enuInteger
                        lctesti1 = SQLNumeroArvo(lctesti1)
                        lctesti2 = SQLNumeroArvo(lctesti2)
                        Exit Select
                    Case pnuTextType.enuDouble
                        lctesti1 = SQLNumeroArvo(lctesti1)
                        lctesti2 = SQLNumeroArvo(lctesti2)
                        Exit Select
                    Case pnuTextType.enuString

                        ' Each bound is formatted on its own with the chosen dialect's string
                        ' formatter.
                        Select Case vSeachType
                            Case pnuSeachType.enuRowFilter
                                lctesti1 = SBFormat.BusToSQL_S_DataTable(lctesti1)
                                lctesti2 = SBFormat.BusToSQL_S_DataTable(lctesti2)
                            Case pnuSeachType.enuSQL
                                lctesti1 = SBFormat.BusToSQL_S_DB(lctesti1)
                                lctesti2 = SBFormat.BusToSQL_S_DB(lctesti2)

                        End Select

                        Exit Select
                    Case pnuTextType.enuDate
                        lctesti1 = SBFormat.RecoToSQL_Date(lctesti1, False, lnPvmTyyppi)
                        lctesti2 = SBFormat.RecoToSQL_Date(lctesti2, False, lnPvmTyyppi)
                        Exit Select
                    Case pnuTextType.enuDateWithoutTime
                        lctesti1 = SBFormat.RecoToSQL_Date(lctesti1, False, lnPvmTyyppi)
                        lctesti2 = SBFormat.RecoToSQL_Date(lctesti2, False, lnPvmTyyppi)
                        Exit Select
                End Select
                lcPalaute = valiKentta & " >= " & lctesti1 & " and " & valiKentta & " <= " & lctesti2
            ElseIf Len(Trim(lctesti1)) Then
                Select Case vType
                    Case pnuTextType.enuInteger
                        lctesti1 = SQLNumeroArvo(lctesti1)
                        Exit Select
                    Case pnuTextType.enuDouble
                        lctesti1 = SQLNumeroArvo(lctesti1)
                        Exit Select
                    Case pnuTextType.enuString
                        Select Case vSeachType
                            Case pnuSeachType.enuRowFilter
                                lctesti1 = SBFormat.BusToSQL_S_DataTable(lctesti1)
                            Case pnuSeachType.enuSQL
                                lctesti1 = SBFormat.BusToSQL_S_DB(lctesti1)
                        End Select

                        Exit Select
                    Case pnuTextType.enuDate
                        lctesti1 = SBFormat.RecoToSQL_Date(lctesti1, False, lnPvmTyyppi)
                        Exit Select
                    Case pnuTextType.enuDateWithoutTime
                        lctesti1 = SBFormat.RecoToSQL_Date(lctesti1, False, lnPvmTyyppi)
                        Exit Select
                End Select
                lcPalaute = valiKentta & " >= " & lctesti1
            Else
                ' This branch is also reached when both sides are blank, as with a lone "-". The
                ' empty upper bound then goes through the type's formatter, and numeric types
                ' throw.
                Select Case vType
                    Case pnuTextType.enuInteger
                        lctesti2 = SQLNumeroArvo(lctesti2)
                        Exit Select

                    Case pnuTextType.enuDouble
                        lctesti2 = SQLNumeroArvo(lctesti2)
                        Exit Select

                    Case pnuTextType.enuString
                        Select Case vSeachType
                            Case pnuSeachType.enuRowFilter
                                lctesti2 = SBFormat.BusToSQL_S_DataTable(lctesti2)
                            Case pnuSeachType.enuSQL
                                lctesti2 = SBFormat.BusToSQL_S_DB(lctesti2)
                        End Select

                        Exit Select
                    Case pnuTextType.enuDate
                        lctesti2 = SBFormat.RecoToSQL_Date(lctesti2, False, lnPvmTyyppi)
                        Exit Select
                    Case pnuTextType.enuDateWithoutTime
                        lctesti2 = SBFormat.RecoToSQL_Date(lctesti2, False, lnPvmTyyppi)
                        Exit Select
                End Select
                lcPalaute = valiKentta & " <= " & lctesti2
            End If
            SQLTeeViivaKriteeri = lcPalaute
        End Function

        ''' <summary>
        ''' Builds "(field = a or field = b)" from comma-separated values, formatting each one like
        ''' a single value. A trailing comma is ensured so the loop also catches the last item:
        ''' "1,2" becomes "1,2," and yields "(F = 1 or F = 2)" once the last " or " is cut. Blank
        ''' text gives an empty string. An empty item between two commas is formatted too, so
        ''' numeric types throw on it.
        ''' </summary>
        Private Shared Function SQLTeePilkkuKriteeri(ByVal valiKentta As String,
           ByVal valiKriteeri As String,
           ByVal vType As pnuTextType,
           ByVal vSeachType As pnuSeachType) As String
            Dim lcPalaute As String
            Dim li2 As Integer
            Dim lctesti1 As String
            Dim lcteksti As String = valiKriteeri
            ' Dates are written for SQL Server, or as DataTable literals in a row filter.
            Dim lnPvmTyyppi As enuFormatDatabasetype = If(vSeachType = pnuSeachType.enuRowFilter, enuFormatDatabasetype.eniDatatable, enuFormatDatabasetype.eniSQLServer)

            If Len(Trim(lcteksti)) Then
                If VB.Right(lcteksti, 1) <> VMYDB_PILKKUEROTIN Then
                    lcteksti = lcteksti & VMYDB_PILKKUEROTIN
                End If

                lctesti1 = ""
                li2 = 1
                lcPalaute = "("
                ' li2 marks the start of the current item and li1 the comma ending it. The loop
                ' stops when no comma remains at or after li2.
                Do While InStr(li2, lcteksti, VMYDB_PILKKUEROTIN)

                    Dim li1 As Integer = InStr(li2, lcteksti, VMYDB_PILKKUEROTIN)

                    lctesti1 = Mid(lcteksti, li2, li1 - li2)

                    Select Case vType
                        Case pnuTextType.enuInteger
                            lctesti1 = SQLNumeroArvo(lctesti1)
                            Exit Select
                        Case pnuTextType.enuDouble
                            lctesti1 = SQLNumeroArvo(lctesti1)
                            Exit Select
                        Case pnuTextType.enuString
                            Select Case vSeachType
                                Case pnuSeachType.enuRowFilter
                                    lctesti1 = SBFormat.BusToSQL_S_DataTable(lctesti1)
                                Case pnuSeachType.enuSQL
                                    lctesti1 = SBFormat.BusToSQL_S_DB(lctesti1)
                            End Select

                            Exit Select
                        Case pnuTextType.enuDate
                            lctesti1 = SBFormat.RecoToSQL_Date(lctesti1, False, lnPvmTyyppi)
                            Exit Select
                        Case pnuTextType.enuDateWithoutTime
                            lctesti1 = SBFormat.RecoToSQL_Date(lctesti1, False, lnPvmTyyppi)
                            Exit Select
                    End Select
                    lcPalaute = lcPalaute & valiKentta & " = " & lctesti1 & " or "
                    li2 = li1 + 1
                Loop

                ' Drops the trailing " or ", which is four characters long, and closes the
                ' bracket.
                lcPalaute = VB.Left(lcPalaute, Len(lcPalaute) - 4) & ")"
            Else
                lcPalaute = ""
            End If
            SQLTeePilkkuKriteeri = lcPalaute
        End Function

        ''' <summary>
        ''' Swaps the two texts only when both parse as numbers, with the same invariant parse as
        ''' SQLNumeroArvo, and the second is smaller; any conversion error leaves them as they
        ''' are. "10" and "2" are swapped because they are compared as numbers, not as text, and
        ''' so are "2.7" and "2.6".
        ''' </summary>
        Private Shared Sub SQLKaannaSuuruusJarjestys(ByRef valiTeksti1 As String, ByRef valiTeksti2 As String)
            Dim lctesti As String
            On Error GoTo PvdErr
            If Decimal.Parse(valiTeksti2, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture) < Decimal.Parse(valiTeksti1, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture) Then
                lctesti = valiTeksti1
                valiTeksti1 = valiTeksti2
                valiTeksti2 = lctesti
            End If
PvdErr:
        End Sub

        ''' <summary>
        ''' Returns True when every non-blank part is valid for vType, and also for a blank
        ''' criterion. Once a part fails, no later part is checked. Strings are always valid and
        ''' GUID parts are not checked, so a GUID with hyphens goes to SQLOnkoViivaKriteeri, which
        ''' also accepts it. This lets callers reject text that would make CreateSearchCondition
        ''' throw on a bad number.
        ''' </summary>
        Public Shared Function IsSearchText(ByVal valiKriteeri As String, vType As pnuTextType) As Boolean
            Dim lcPalaute As Boolean
            Dim laosat() As String
            Dim li1 As Integer
            Dim llPalaute As Boolean

            laosat = valiKriteeri.Split(VMYDB_PILKKUEROTIN)
            li1 = laosat.Length
            llPalaute = True
            For li1 = 0 To laosat.Length - 1
                If Len(Trim(laosat(li1))) Then
                    ' Follows the same order as CreateSearchCondition, except that a hyphen counts
                    ' as a range for every type here.
                    If InStr(laosat(li1), VMYDB_VALIEROTIN) Then

                        If llPalaute Then
                            llPalaute = SQLOnkoViivaKriteeri(laosat(li1), vType)
                        End If
                    ElseIf InStr(1, laosat(li1), VMYDB_PILKKUEROTIN) Then
                        If llPalaute Then
                            llPalaute = SQLOnkoPilkkuKriteeri(laosat(li1), vType)
                        End If
                    Else
                        Select Case vType
                            ' Numbers are checked with the same invariant parse as SQLNumeroArvo.
                            Case pnuTextType.enuInteger, pnuTextType.enuDouble
                                If llPalaute Then
                                    llPalaute = SQLOnkoNumeroArvo(laosat(li1))
                                End If
                            Case pnuTextType.enuDate, pnuTextType.enuDateWithoutTime
                                If llPalaute Then
                                    llPalaute = Common.Bus.SBFormat.IsDate_String(laosat(li1))
                                End If

                        End Select

                    End If
                End If
            Next
            lcPalaute = llPalaute
            Return lcPalaute
        End Function

        ''' <summary>
        ''' A lone "-" ends in the last branch with an empty text, which SQLOnkoNumeroArvo rejects
        ''' for numeric types.
        ''' </summary>
        Private Shared Function SQLOnkoViivaKriteeri(ByVal valiKriteeri As String, vType As pnuTextType) As Boolean
            Dim lcPalaute As Boolean
            Dim llPalaute As Boolean = True
            Dim lctesti1 As String
            Dim lctesti2 As String


            lctesti1 = VB.Left(valiKriteeri, InStr(valiKriteeri, VMYDB_VALIEROTIN) - 1)
            lctesti2 = VB.Right(valiKriteeri, Len(valiKriteeri) - InStr(valiKriteeri, VMYDB_VALIEROTIN))

            ' Both bounds must pass. Strings and GUIDs are accepted without a check in every
            ' branch.
            If Len(Trim(lctesti1)) <> 0 And Len(Trim(lctesti2)) <> 0 Then
                SQLKaannaSuuruusJarjestys(lctesti1, lctesti2)
                Select Case vType
                    Case pnuTextType.enuInteger, pnuTextType.enuDouble
                        llPalaute = (SQLOnkoNumeroArvo(lctesti1) And SQLOnkoNumeroArvo(lctesti2))

                    Case pnuTextType.enuDate, pnuTextType.enuDateWithoutTime
                        llPalaute = (Common.Bus.SBFormat.IsDate_String(lctesti1) And Common.Bus.SBFormat.IsDate_String(lctesti2))

                End Select

            ElseIf Len(Trim(lctesti1)) Then
                Select Case vType
                    Case pnuTextType.enuInteger, pnuTextType.enuDouble
                        llPalaute = SQLOnkoNumeroArvo(lctesti1)

                    Case pnuTextType.enuDate, pnuTextType.enuDateWithoutTime
                        llPalaute = Common.Bus.SBFormat.IsDate_String(lctesti1)
                End Select

            Else
                Select Case vType
                    Case pnuTextType.enuInteger, pnuTextType.enuDouble
                        llPalaute = SQLOnkoNumeroArvo(lctesti2)

                    Case pnuTextType.enuDate, pnuTextType.enuDateWithoutTime
                        llPalaute = Common.Bus.SBFormat.IsDate_String(lctesti2)
                End Select

            End If

            lcPalaute = llPalaute
            Return lcPalaute
        End Function

        ''' <summary>
        ''' Checks each comma-separated item for numeric and date types and stops checking after the
        ''' first failure. Unlike IsSearchText, it rejects blank text.
        ''' </summary>
        Private Shared Function SQLOnkoPilkkuKriteeri(ByVal valiKriteeri As String, vType As pnuTextType) As Boolean
            Dim lcPalaute As Boolean
            Dim llPalaute As Boolean = True
            Dim li2 As Integer
            Dim lctesti1, lcteksti As String
            Dim li1 As Integer

            lcteksti = valiKriteeri
            If Len(Trim(lcteksti)) Then
                If VB.Right(lcteksti, 1) <> VMYDB_PILKKUEROTIN Then
                    lcteksti = lcteksti & VMYDB_PILKKUEROTIN
                End If

                lctesti1 = ""
                li2 = 1
                Do While InStr(li2, lcteksti, VMYDB_PILKKUEROTIN)
                    li1 = InStr(li2, lcteksti, VMYDB_PILKKUEROTIN)
                    lctesti1 = Mid(lcteksti, li2, li1 - li2)
                    Select Case vType
                        Case pnuTextType.enuInteger, pnuTextType.enuDouble
                            If llPalaute Then
                                llPalaute = SQLOnkoNumeroArvo(lctesti1)
                            End If

                        Case pnuTextType.enuDate, pnuTextType.enuDateWithoutTime
                            If llPalaute Then
                                llPalaute = Common.Bus.SBFormat.IsDate_String(lctesti1)
                            End If
                    End Select

                    li2 = li1 + 1
                Loop

            Else
                llPalaute = False
            End If


            lcPalaute = llPalaute
            Return lcPalaute
        End Function

    End Class
End Namespace
