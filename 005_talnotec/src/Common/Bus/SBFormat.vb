' Converts values between four forms: raw record values (Reco: DataRow items, DBNull, boxed
' objects), typed business values (Bus, often Nullable), user-interface text (Ui) and SQL literal
' text (SQL), with a few CSV, rounding and time-string helpers. Most cross-form functions are
' compositions. UiToSQL and RecoToSQL first parse into a business value with a UiToBus or
' RecoToBus function, then render it with a BusToSQL function. RecoToUi chains RecoToBus into
' BusToUi. The RecoToBus number parsers do the tolerant parsing: they return 0 instead of failing,
' and rebuild messy text around the current culture's decimal separator from
' ZALRORIOPalautaWindowsErotin. Every member is Shared and no state is kept apart from the
' TAG_TIMESTAMP constant, so calls need no order, but much of the output follows the current
' thread culture.
Imports System.Globalization
Imports System.Threading

Imports System.Text

Namespace Common.Bus

''' <summary>
''' Holds only Shared conversion functions and one constant, so it is used without creating an
''' instance.
''' </summary>
Public Class SBFormat

    ''' <summary>
    ''' Placeholder that ReplaceTags swaps for a stamp of the current local time; every occurrence
    ''' in one string gets the same stamp.
    ''' </summary>
    Public Const TAG_TIMESTAMP As String = "{timestamp}"

#Region " 'Bus to Sql object names' "

    Public Shared Function BusToSql_LoginObjectString(ByVal vLogin As String, ByVal vAllowDomainLogin As Boolean) As String
        Dim voRetVal As String = vLogin
        If Not vAllowDomainLogin Then
            voRetVal = voRetVal.Replace("\", "")
        End If
        ' Doubling "]" has to happen before the outer brackets are added, or the closing bracket
        ' would be doubled too; "a]b" becomes "[a]]b]".
        voRetVal = voRetVal.Replace("]", "]]")
        voRetVal = "[" & voRetVal & "]"
        Return voRetVal
    End Function

    ''' <summary>
    ''' Same bracket quoting as BusToSql_LoginObjectString but without the backslash rule, for
    ''' object names; "Order Details" becomes "[Order Details]" and "x]y" becomes "[x]]y]".
    ''' </summary>
    Public Shared Function BusToSql_ObjectString(ByVal vObjName As String) As String
        Dim voRetVal As String = vObjName
        voRetVal = voRetVal.Replace("]", "]]")
        voRetVal = "[" & voRetVal & "]"
        Return voRetVal
    End Function

#End Region

#Region " 'Data To Bus implicit' "

    ' -----------------------------------------------------------------------
    Public Shared Function DataRowItemToBus_Integer(ByVal voRow As DataRow, ByVal vColumn As String) As Integer
        ' Null fields arrive as DBNull.Value, which RecoToBus_Int also turns into 0, the same
        ' result as this Nothing check; text that holds no number gives 0 as well.
        If voRow(vColumn) Is Nothing Then Return 0
        Return SBFormat.RecoToBus_Int(voRow(vColumn))
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function DataRowItemToBus_ByteArray(ByVal voRow As DataRow, ByVal vColumn As String) As Byte()
        ' Only an item that already is a Byte() comes back; DBNull or any other type gives Nothing
        ' through RecoToBus_ByteArray.
        If voRow(vColumn) Is Nothing Then Return Nothing
        Return SBFormat.RecoToBus_ByteArray(voRow(vColumn))
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function DataRowItemToBus_String(ByVal voRow As DataRow, ByVal vColumn As String) As String
        ' Passing True as vReturnNothing keeps a boxed Nothing as Nothing; values that
        ' SBZalrorio.ZALRORIOOnkoArvoTyhjaTaiNull reports as empty become an empty string, and
        ' everything else goes through CStr.
        If voRow(vColumn) Is Nothing Then Return Nothing
        Return SBFormat.RecoToBus_S(voRow(vColumn), True)
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function DataRowItemToBus_NullableDate(ByVal voRow As DataRow, ByVal vColumn As String) As Nullable(Of Date)
        ' Gives Nothing both for values SBZalrorio.ZALRORIOOnkoArvoTyhjaTaiNull reports as empty
        ' and for the default Date value (New Date). The New Date test looks at the raw item, so
        ' non-date text still comes back as the default Date produced by RecoToBus_Date.
        If SBZalrorio.ZALRORIOOnkoArvoTyhjaTaiNull(voRow(vColumn)) Then Return Nothing
        If voRow(vColumn).Equals(New Date) Then Return Nothing
        Return SBFormat.RecoToBus_Date(voRow(vColumn))
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function DataRowItemToBus_NullableGuid(ByVal voRow As DataRow, ByVal vColumn As String) As Nullable(Of Guid)
        ' Empty items give Nothing; anything else goes through RecoToBus_Guid, so unparsable
        ' content yields a Nullable holding Guid.Empty rather than Nothing.
        If SBZalrorio.ZALRORIOOnkoArvoTyhjaTaiNull(voRow(vColumn)) Then Return Nothing
        Return SBFormat.RecoToBus_Guid(voRow(vColumn))
    End Function
    ' -----------------------------------------------------------------------
#End Region

#Region " 'UI To Bus' "
    ''' <summary>
    ''' The non-nullable UiToBus functions below delegate to the matching RecoToBus parser, so blank
    ''' or unparsable text gives 0, False, Guid.Empty or the default Date instead of an error; the
    ''' UiToBus_Nullable variants are the ones that keep an empty field apart from zero.
    ''' </summary>
    Public Shared Function UiToBus_Long(ByVal vValue As String) As Long
        ' Tarkistus ja muunnos ehtyneet omaan funktioon
        Return SBFormat.RecoToBus_Long(vValue)
    End Function

    Public Shared Function UiToBus_Int(ByVal vValue As String) As Integer
        ' Tarkistus ja muunnos ehtyneet omaan funktioon
        Return SBFormat.RecoToBus_Int(vValue)
    End Function

    Public Shared Function UiToBus_Guid(ByVal vValue As String) As Guid
        ' Tarkistus ja muunnos ehtyneet omaan funktioon
        Return SBFormat.RecoToBus_Guid(vValue)
    End Function

    Public Shared Function UiToBus_Short(ByVal vValue As String) As Short
        ' Tarkistus ja muunnos ehtyneet omaan funktioon
        Return SBFormat.RecoToBus_Short(vValue)
    End Function

    Public Shared Function UiToBus_Dbl(ByVal vValue As String) As Double
        ' Tarkistus ja muunnos ehtyneet omaan funktioon
        Return SBFormat.RecoToBus_Dbl(vValue)
    End Function
    Public Shared Function UiToBus_Single(ByVal vValue As String) As Single
        ' Tarkistus ja muunnos ehtyneet omaan funktioon
        Return SBFormat.RecoToBus_Single(vValue)
    End Function

    Public Shared Function UiToBus_Date(ByVal vValue As String) As Date
        ' Tarkistus ja muunnos ehtyneet omaan funktioon
        Return SBFormat.RecoToBus_Date(vValue)
    End Function

    ''' <summary>
    ''' Any non-zero number, such as "1" or "-1", and the word "True" in any case read as True; see
    ''' RecoToBus_TF.
    ''' </summary>
    Public Shared Function UiToBus_TF(ByVal vValue As String) As Boolean
        ' Tarkistus ja muunnos ehtyneet omaan funktioon
        Return SBFormat.RecoToBus_TF(vValue)
    End Function

    ' -----------------------------------------------------------------------
    'teen tästä eri funktio, koska kun annetaan vain yksi arvo niin muuten voi män metsään.
    Public Shared Function UiToBus_S(ByVal vValue As String) As String
        ' Tarkistus ja muunnos ehtyneet omaan funktioon
        Return UiToBus_S(vValue, False)
    End Function
    ''' <summary>
    ''' With vReturnEmptyStringAsNothing, Nothing, empty and whitespace-only input become Nothing.
    ''' Otherwise RecoToBus_S returns the text untrimmed, and turns values
    ''' SBZalrorio.ZALRORIOOnkoArvoTyhjaTaiNull reports as empty into an empty string.
    ''' </summary>
    Public Shared Function UiToBus_S( _
    ByVal vValue As String, _
    ByVal vReturnEmptyStringAsNothing As Boolean _
    ) As String
        If vReturnEmptyStringAsNothing Then
            If Len(Trim(vValue)) = 0 Then
                Return Nothing
            End If
        End If
        Return SBFormat.RecoToBus_S(vValue)
    End Function
    ' -----------------------------------------------------------------------

    Public Shared Function UiToBus_NullableLong(ByVal vValue As String) As Nullable(Of Long)
        ' Len(Trim()) is 0 for Nothing, empty and whitespace-only text, so all three give Nothing;
        ' non-blank text that holds no number still yields a value, e.g. "abc" gives 0, not
        ' Nothing.
        If Len(Trim(vValue)) = 0 Then Return Nothing
        Return SBFormat.RecoToBus_Long(vValue)
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function UiToBus_NullableInt(ByVal vValue As String) As Nullable(Of Integer)
        If Len(Trim(vValue)) = 0 Then Return Nothing
        Return SBFormat.RecoToBus_Int(vValue)
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function UiToBus_NullableGuid(ByVal vValue As String) As Nullable(Of Guid)
        If Len(Trim(vValue)) = 0 Then Return Nothing
        ' Non-blank text that is not a Guid yields Guid.Empty inside the Nullable, because
        ' RecoToBus_Guid swallows the parse error.
        Return SBFormat.RecoToBus_Guid(vValue)
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function UiToBus_NullableDbl(ByVal vValue As String) As Nullable(Of Double)
        If Len(Trim(vValue)) = 0 Then Return Nothing
        Return SBFormat.RecoToBus_Dbl(vValue)
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function UiToBus_NullableShort(ByVal vValue As String) As Nullable(Of Short)
        If Len(Trim(vValue)) = 0 Then Return Nothing
        Return SBFormat.RecoToBus_Short(vValue)
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function UiToBus_NullableDate(ByVal vValue As String) As Nullable(Of Date)
        If Len(Trim(vValue)) = 0 Then Return Nothing
        ' Non-blank text that matches no date pattern yields the default Date from RecoToBus_Date,
        ' not Nothing.
        Return SBFormat.RecoToBus_Date(vValue)
    End Function
    ' -----------------------------------------------------------------------
#End Region

#Region " 'UI To SQL' "

    Public Shared Function UiToSQL_Guid(ByVal vValue As String) As String
        ' Uses the nullable parser, so blank input is written as the keyword Null while other text
        ' is quoted by BusToSQL_Guid; unparsable text becomes the quoted Guid.Empty.
        Return BusToSQL_Guid(SBFormat.UiToBus_NullableGuid(vValue))
    End Function

    ' -----------------------------------------------------------------------
    Public Shared Function UiToSQL_Long(ByVal vValue As String) As String
        ' Unlike UiToSQL_Guid, this and the Int and Dbl versions below use the non-nullable
        ' parser, so a blank field is written as "0", never as Null.
        Return BusToSQL_Long(SBFormat.UiToBus_Long(vValue))
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function UiToSQL_Int(ByVal vValue As String) As String
        Return BusToSQL_Int(SBFormat.UiToBus_Int(vValue))
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function UiToSQL_Dbl(ByVal vValue As String) As String
        ' The literal always uses "." as decimal point: "1,5" typed under a culture with a decimal
        ' comma is read as 1.5 and written as "1.5".
        Return BusToSQL_Dbl(SBFormat.UiToBus_Dbl(vValue))
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function UiToSQL_S_DataTable(ByVal vValue As String) As String
        ' Produces a plain quoted literal without the N prefix.
        Return SBFormat.UiToSQL_S_DB(vValue, False)
    End Function
    ' -----------------------------------------------------------------------
    <Obsolete("Käytä UiToSQL_S_DB (kun menee suoraan tietokannalle) tai UiToSQL_S_DataTable (Kun koskee datasetille jo haettua dataa. Esim. RowFilter) tämän sijaan.")> _
    Public Shared Function UiToSQL_S(ByVal vValue As String) As String
        ' Same output as UiToSQL_S_DataTable: a quoted literal with no N prefix.
        Return SBFormat.UiToSQL_S_DB(vValue, False)
    End Function

    Public Shared Function UiToSQL_S_DB(ByVal vValue As String) As String
        Return SBFormat.UiToSQL_S_DB(vValue, True)
    End Function

    ''' <summary>
    ''' Blank or Nothing input first becomes an empty string in UiToBus_S, which BusToSQL_S_DB then
    ''' judges with SBZalrorio.ZalrorioOnkoArvoNull. Text is quoted with apostrophes doubled and,
    ''' when vTreatAsUnicodeString is True, prefixed with N, e.g. "O'Hara" gives N'O''Hara'.
    ''' </summary>
    Public Shared Function UiToSQL_S_DB(ByVal vValue As String, ByVal vTreatAsUnicodeString As Boolean) As String
        Return SBFormat.BusToSQL_S_DB(SBFormat.UiToBus_S(vValue), Nothing, vTreatAsUnicodeString)
    End Function

    ' -----------------------------------------------------------------------
    Public Shared Function UiToSQL_TF(ByVal vValue As String) As String
        ' Uses the default boolean style: text "True", "1" or "-1" gives "-1", and anything else,
        ' blank included, gives "0" rather than Null.
        Return SBFormat.BusToSQL_TF(SBFormat.UiToBus_TF(vValue))
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function UiToSQL_Date( _
    ByVal vValue As String, _
    ByVal vReturnTime As Boolean, _
    ByVal vDatabasetype As enuFormatDatabasetype _
    ) As String
        ' Non-date text reaches BusToSQL_Date as the default Date from RecoToBus_Date, not as an
        ' empty value.
        Return SBFormat.BusToSQL_Date(SBFormat.UiToBus_Date(vValue), vReturnTime, vDatabasetype)
    End Function
    ' -----------------------------------------------------------------------
#End Region

#Region " 'Bus to Ui' "

    Public Shared Function BusToUi_Long(ByVal vValue As Nullable(Of Long)) As String
        ' The short overloads pass String.Empty as the empty-value text, so a missing Long is
        ' shown as an empty field.
        Return BusToUi_Long(vValue, String.Empty, False)
    End Function
    Public Shared Function BusToUi_Long(ByVal vValue As Nullable(Of Long), ByVal vNaytaNollaTyhjana As Boolean) As String
        Return BusToUi_Long(vValue, String.Empty, vNaytaNollaTyhjana)
    End Function
    ''' <summary>
    ''' A missing value returns vTyhjanArvo as it stands, even Nothing. A present value is
    ''' Long.ToString, without grouping. vNaytaNollaTyhjana then blanks an exact zero, e.g.
    ''' BusToUi_Long(0, True) gives "" while BusToUi_Long(0) gives "0".
    ''' </summary>
    Public Shared Function BusToUi_Long(ByVal vValue As Nullable(Of Long), ByVal vTyhjanArvo As String, ByVal vNaytaNollaTyhjana As Boolean) As String
        Dim voRetVal As String
        If vValue.HasValue Then
            voRetVal = vValue.Value.ToString
            If IsNothing(vTyhjanArvo) Then
                If Len(Trim(SBFormat.BusToUi_S(vValue.ToString))) = 0 Then voRetVal = ""
            Else
                If vTyhjanArvo <> "0" Then
                    If Len(Trim(SBFormat.BusToUi_S(vValue.ToString))) = 0 Then voRetVal = vTyhjanArvo.ToString
                End If
            End If
            If vNaytaNollaTyhjana Then
                If SBFormat.RecoToBus_Long(vValue) = 0 Then voRetVal = ""
            End If
        Else
            voRetVal = vTyhjanArvo
        End If
        Return voRetVal
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function BusToUi_Int(ByVal vValue As Nullable(Of Integer)) As String
        ' The Int overloads pass "0" as the empty-value text, so a missing Integer shows as "0",
        ' whereas BusToUi_Long shows a missing Long as an empty field.
        Return BusToUi_Int(vValue, String.Empty, "0", False, Nothing)
    End Function
    Public Shared Function BusToUi_Int(ByVal vValue As Nullable(Of Integer), ByVal vFormat As String) As String
        Return BusToUi_Int(vValue, vFormat, "0", False, Nothing)
    End Function
    Public Shared Function BusToUi_Int(ByVal vValue As Nullable(Of Integer), ByVal vNaytaNollaTyhjana As Boolean) As String
        Return BusToUi_Int(vValue, String.Empty, "0", vNaytaNollaTyhjana, Nothing)
    End Function
    ''' <summary>
    ''' The value is first written with vCultureInfo when one is given, else with the current
    ''' culture. A non-empty vFormat then replaces that text with VB Format output, e.g. "000" turns
    ''' 7 into "007". vNaytaNollaTyhjana is applied last, so a zero is blank even when a format is
    ''' set. A missing value returns vTyhjanArvo.
    ''' </summary>
    Public Shared Function BusToUi_Int(ByVal vValue As Nullable(Of Integer), ByVal vFormat As String, ByVal vTyhjanArvo As String, ByVal vNaytaNollaTyhjana As Boolean, ByVal vCultureInfo As CultureInfo) As String
        Dim voRetVal As String
        If vValue.HasValue Then
            If Not IsNothing(vCultureInfo) Then
                voRetVal = vValue.Value.ToString(vCultureInfo)
            Else
                voRetVal = vValue.Value.ToString
            End If
            ' VB string comparison treats Nothing as equal to String.Empty, so a Nothing vFormat
            ' also means no format.
            If vFormat <> String.Empty Then voRetVal = Format(vValue, vFormat)
            If IsNothing(vTyhjanArvo) Then
                If Len(Trim(SBFormat.BusToUi_S(vValue.ToString))) = 0 Then voRetVal = ""
            Else
                If vTyhjanArvo <> "0" Then
                    If Len(Trim(SBFormat.BusToUi_S(vValue.ToString))) = 0 Then voRetVal = vTyhjanArvo.ToString
                End If
            End If
            If vNaytaNollaTyhjana Then
                If SBFormat.RecoToBus_Int(vValue) = 0 Then voRetVal = ""
            End If
        Else
            voRetVal = vTyhjanArvo
        End If
        Return voRetVal
    End Function
    Public Shared Function BusToUi_Int(ByVal vValue As Nullable(Of Integer), ByVal vFormat As String, ByVal vTyhjanArvo As String, ByVal vNaytaNollaTyhjana As Boolean) As String
        Return SBFormat.BusToUi_Int(vValue, vFormat, vTyhjanArvo, vNaytaNollaTyhjana, Nothing)
    End Function

    ' -----------------------------------------------------------------------
    Public Shared Function BusToUi_Short(ByVal vValue As Nullable(Of Short)) As String
        ' A missing Short yields "" in the main overload whatever vTyhjanArvo holds, so the 0
        ' passed here never shows.
        Return BusToUi_Short(vValue, 0, False)
    End Function
    Public Shared Function BusToUi_Short(ByVal vValue As Nullable(Of Short), ByVal vNaytaNollaTyhjana As Boolean) As String
        Return BusToUi_Short(vValue, 0, vNaytaNollaTyhjana)
    End Function
    ''' <summary>
    ''' A missing value gives "". A present value is its ToString, blanked when vNaytaNollaTyhjana
    ''' is set and the value is 0.
    ''' </summary>
    Public Shared Function BusToUi_Short(ByVal vValue As Nullable(Of Short), ByVal vTyhjanArvo As Object, ByVal vNaytaNollaTyhjana As Boolean) As String
        'vTyhjanArvo String -> Object
        Dim voRetVal As String
        If vValue.HasValue Then
            voRetVal = vValue.Value.ToString
            If IsNothing(vTyhjanArvo) Then
                If Len(Trim(SBFormat.BusToUi_S(vValue.ToString))) = 0 Then voRetVal = Nothing
            Else
                If CStr(vTyhjanArvo) <> "0" Then
                    If Len(Trim(SBFormat.BusToUi_S(vValue.ToString))) = 0 Then voRetVal = vTyhjanArvo.ToString
                End If
            End If
            If vNaytaNollaTyhjana Then
                If SBFormat.RecoToBus_Short(vValue) = 0 Then voRetVal = ""
            End If
        Else
            voRetVal = ""
        End If
        Return voRetVal
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function BusToUi_Dbl(ByVal vValue As Nullable(Of Double), ByVal vDesimaaleja As Integer) As String
        ' Defaults: zero shown as a number, decimals kept for whole values, digits grouped with
        ' spaces.
        Return BusToUi_Dbl(vValue, vDesimaaleja, False, False, False)
    End Function
    Public Shared Function BusToUi_Dbl(ByVal vValue As Nullable(Of Double), ByVal vDesimaaleja As Integer, ByVal vTyhjatDesimaalitPois As Boolean) As String
        Return BusToUi_Dbl(vValue, vDesimaaleja, False, vTyhjatDesimaalitPois, False)
    End Function
    Public Shared Function BusToUi_Dbl( _
    ByVal vValue As Nullable(Of Double), _
    ByVal vDesimaaleja As Integer, _
    ByVal vNaytaNollaTyhjana As Boolean, _
    ByVal vTyhjatDesimaalitPois As Boolean, _
    ByVal vFormatIlmanValeja As Boolean) As String

        ' Builds a VB Format pattern from an integer part grouped with literal spaces (or
        ' ungrouped when vFormatIlmanValeja is set) and a fraction part driven by vDesimaaleja.
        ' For 3 decimals the pattern is "# ### ### ##0.##0". Zero or a negative count adds no
        ' fraction part, and 999 adds up to ten optional decimals. A missing value always gives
        ' "", as there is no empty-value parameter.
        Dim voRetVal As String
        Dim j As Integer
        Dim vsFormatString As New StringBuilder

        If vValue.HasValue Then
            If vFormatIlmanValeja Then
                ' The ungrouped pattern writes 1234567 as "1234567".
                vsFormatString.Append("#########0")
            Else
                ' The spaces are literal characters, so 1234567 comes out as "1 234 567". For
                ' shorter numbers the unused leading placeholders can leave spaces in front, which
                ' the LTrim further down removes.
                vsFormatString.Append("# ### ### ##0")
            End If

            If vDesimaaleja <> 999 Then
                If vDesimaaleja > 0 Then
                    vsFormatString.Append(".")
                    ' Every fraction position but the last is an optional "#" and the last is "0";
                    ' 2 decimals append ".#0", 1 decimal appends ".0".
                    For j = 1 To vDesimaaleja
                        If j < vDesimaaleja Then
                            'Not last
                            vsFormatString.Append("#")
                        Else
                            'Last
                            vsFormatString.Append("0")
                        End If
                    Next j
                End If
            Else
                'lisää tarkkuutta aiempien .00 sijaan, tätä funktiota käytetään eniten tietokannan syötettävien muuttujien näyttämisessä.
                vsFormatString.Append(".##########")   '10 desimaalia
            End If

            ' Format rounds to the pattern's precision and writes the current culture's decimal
            ' separator where the pattern has "."; LTrim drops spaces left in front by unused
            ' group placeholders.
            voRetVal = LTrim(Format(vValue, vsFormatString.ToString))

            If vNaytaNollaTyhjana Then
                ' The test uses the stored value, not the formatted text, so only an exact 0 is
                ' blanked; 0.004 with 2 decimals still shows its rounded text.
                If SBFormat.RecoToBus_Dbl(vValue) = 0 Then voRetVal = ""
            End If
            If vTyhjatDesimaalitPois Then
                ' Only whole numbers are rewritten: 3.0 with 2 decimals becomes "3" through the
                ' integer-only pattern, while 3.5 keeps its decimals. The voRetVal <> "" test
                ' keeps a zero already blanked by vNaytaNollaTyhjana from turning back into "0".
                If voRetVal <> "" AndAlso (SBFormat.RecoToBus_Dbl(vValue) - Fix(SBFormat.RecoToBus_Dbl(vValue)) = 0) Then
                    If vFormatIlmanValeja Then
                        voRetVal = LTrim(Format(vValue, "#########0"))
                    Else
                        voRetVal = LTrim(Format(vValue, "# ### ### ##0"))
                    End If

                End If
            End If

        Else
            voRetVal = ""
        End If

        Return voRetVal

    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function BusToUi_Single(ByVal vValue As Nullable(Of Single), ByVal vDesimaaleja As Integer) As String
        Return BusToUi_Single(vValue, vDesimaaleja, False, False, False)
    End Function
    Public Shared Function BusToUi_Single(ByVal vValue As Nullable(Of Single), ByVal vDesimaaleja As Integer, ByVal vTyhjatDesimaalitPois As Boolean) As String
        Return BusToUi_Single(vValue, vDesimaaleja, False, vTyhjatDesimaalitPois, False)
    End Function
    Public Shared Function BusToUi_Single( _
    ByVal vValue As Nullable(Of Single), _
    ByVal vDesimaaleja As Integer, _
    ByVal vNaytaNollaTyhjana As Boolean, _
    ByVal vTyhjatDesimaalitPois As Boolean, _
    ByVal vFormatIlmanValeja As Boolean) As String
        ' Same pattern building and the same blanking and trimming rules as BusToUi_Dbl, applied
        ' to a Single.
        Dim voRetVal As String
        Dim j As Integer
        Dim vsFormatString As New StringBuilder

        If vValue.HasValue Then
            If vFormatIlmanValeja Then
                vsFormatString.Append("#########0")
            Else
                vsFormatString.Append("# ### ### ##0")
            End If

            If vDesimaaleja <> 999 Then
                If vDesimaaleja > 0 Then
                    vsFormatString.Append(".")
                    For j = 1 To vDesimaaleja
                        If j < vDesimaaleja Then
                            'Not last
                            vsFormatString.Append("#")
                        Else
                            'Last
                            vsFormatString.Append("0")
                        End If
                    Next j
                End If
            Else
                'lisää tarkkuutta aiempien .00 sijaan, tätä funktiota käytetään eniten tietokannan syötettävien muuttujien näyttämisessä.
                vsFormatString.Append(".##########")   '10 desimaalia
            End If

            voRetVal = LTrim(Format(vValue, vsFormatString.ToString))

            If vNaytaNollaTyhjana Then
                If SBFormat.RecoToBus_Single(vValue) = 0 Then voRetVal = ""
            End If
            If vTyhjatDesimaalitPois Then
                If voRetVal <> "" AndAlso (SBFormat.RecoToBus_Single(vValue) - Fix(SBFormat.RecoToBus_Single(vValue)) = 0) Then
                    If vFormatIlmanValeja Then
                        voRetVal = LTrim(Format(vValue, "#########0"))
                    Else
                        voRetVal = LTrim(Format(vValue, "# ### ### ##0"))
                    End If
                End If
            End If
        Else
            voRetVal = ""
        End If

        Return voRetVal

    End Function

    ' -----------------------------------------------------------------------
    Public Shared Function BusToUi_S(ByVal vValue As String) As String
        ' Nothing becomes an empty string, so callers can Trim, measure or compare the result
        ' without a null check.
        Dim voRetVal As String = String.Empty
        If Not IsNothing(vValue) Then
            voRetVal = vValue.ToString
        End If
        Return voRetVal
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function BusToUi_Guid(ByVal vValue As Nullable(Of Guid)) As String
        Dim RetValue As String = String.Empty
        If vValue.HasValue Then
            ' A present Guid is written in the standard hyphenated 36-character form.
            RetValue = vValue.ToString
        Else
            RetValue = ""
        End If
        Return RetValue
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function BusToUi_TF(ByVal vValue As Nullable(Of Boolean)) As String
        If vValue.HasValue Then
            ' Boolean.ToString gives "True" or "False" regardless of culture.
            Return vValue.Value.ToString
        Else
            Return ""
        End If
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function BusToUi_Date(ByVal vValue As Nullable(Of Date)) As String
        ' True resolves to the Boolean overload, so the date is shown with its time in the current
        ' culture.
        Return BusToUi_Date(vValue, True)
    End Function
    Public Shared Function BusToUi_Date(ByVal vValue As Nullable(Of Date), ByVal vReturnTimeFormat As enuUIDateFormat) As String
        Dim retValue As String = ""
        If vValue.HasValue Then
            ' An enuUIDateFormat value not listed below leaves the result "", the same as a
            ' missing date; every listed branch uses the current culture's patterns.
            Select Case vReturnTimeFormat
                Case enuUIDateFormat.eniToString
                    retValue = vValue.Value.ToString()
                Case enuUIDateFormat.eniToShortTimeString
                    retValue = vValue.Value.ToShortTimeString()
                Case enuUIDateFormat.eniShortDateString
                    retValue = vValue.Value.ToShortDateString
                Case enuUIDateFormat.eniShortDateAndShortTimeString
                    retValue = vValue.Value.ToShortDateString & " " & vValue.Value.ToShortTimeString
            End Select
        Else
            retValue = ""
        End If
        Return retValue
    End Function

    ''' <summary>
    ''' vReturnTime False drops the time part completely, using the culture's short date pattern.
    ''' </summary>
    Public Shared Function BusToUi_Date(ByVal vValue As Nullable(Of Date), ByVal vReturnTime As Boolean) As String
        If vValue.HasValue Then
            If vReturnTime Then
                Return vValue.Value.ToString()
            Else
                Return vValue.Value.ToShortDateString
            End If
        Else
            Return ""
        End If
    End Function
    ' -----------------------------------------------------------------------
#End Region

#Region " 'Bus to Sql' "

    Public Shared Function BusToSQL_Short(ByVal vValue As Nullable(Of Short)) As String
        Return BusToSQL_Short(vValue, Nothing)
    End Function
    ''' <summary>
    ''' Emptiness is decided here by SBZalrorio.ZalrorioOnkoArvoNull rather than by HasValue as in the other
    ''' numeric overloads.
    ''' </summary>
    Public Shared Function BusToSQL_Short(ByVal vValue As Nullable(Of Short), ByVal vUseThisValueIfNull As Nullable(Of Short)) As String
        Dim voRetVal As String
        If Not SBZalrorio.ZalrorioOnkoArvoNull(vValue) Then
            ' "General number" gives plain digits, and the comma and space replacements keep the
            ' literal independent of culture.
            voRetVal = Format(vValue, "General number").Replace(",", ".")
            voRetVal = voRetVal.Replace(" ", "")
        ElseIf vUseThisValueIfNull.HasValue Then
            ' The fallback is rendered through the same overload with Nothing as its own fallback,
            ' so the recursion stops after one step; the other BusToSQL functions below do the
            ' same.
            voRetVal = SBFormat.BusToSQL_Short(vUseThisValueIfNull.Value, Nothing)
        Else
            voRetVal = "Null"
        End If
        Return voRetVal
    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function BusToSQL_Dbl(ByVal vValue As Nullable(Of Double)) As String
        Return BusToSQL_Dbl(vValue, Nothing)
    End Function
    Public Shared Function BusToSQL_Dbl(ByVal vValue As Nullable(Of Double), ByVal vUseThisValueIfNull As Nullable(Of Double)) As String

        Dim voRetVal As String
        If vValue.HasValue Then
            ' CStr writes the current culture's text and the comma is then replaced, so 1.5 under
            ' a decimal-comma culture still becomes "1.5", with any spaces removed. A missing
            ' value without a fallback gives the unquoted keyword Null, ready to place in a
            ' statement.
            voRetVal = Format(CStr(SBFormat.RecoToBus_Dbl(vValue)), "General number").Replace(",", ".")
            voRetVal = voRetVal.Replace(" ", "")
        ElseIf vUseThisValueIfNull.HasValue Then
            voRetVal = SBFormat.BusToSQL_Dbl(vUseThisValueIfNull.Value, Nothing)
        Else
            voRetVal = "Null"
        End If

        Return voRetVal

    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function BusToSQL_Single(ByVal vValue As Nullable(Of Single)) As String
        Return BusToSQL_Single(vValue, Nothing)
    End Function
    Public Shared Function BusToSQL_Single(ByVal vValue As Nullable(Of Single), ByVal vUseThisValueIfNull As Nullable(Of Single)) As String

        Dim voRetVal As String

        If vValue.HasValue Then
            ' Same culture-neutral rendering as BusToSQL_Dbl, for a Single.
            voRetVal = Format(CStr(SBFormat.RecoToBus_Single(vValue)), "General number").Replace(",", ".")
            voRetVal = voRetVal.Replace(" ", "")
        ElseIf vUseThisValueIfNull.HasValue Then
            voRetVal = SBFormat.BusToSQL_Single(vUseThisValueIfNull.Value, Nothing)
        Else
            voRetVal = "Null"
        End If

        Return voRetVal

    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function BusToSQL_Long(ByVal vValue As Nullable(Of Long)) As String
        Return BusToSQL_Long(vValue, Nothing)
    End Function
    Public Shared Function BusToSQL_Long(ByVal vValue As Nullable(Of Long), ByVal vUseThisValueIfNull As Nullable(Of Long)) As String
        Dim voRetVal As String
        If vValue.HasValue Then
            ' Long.ToString writes no decimals or group separators, so the digits go into the
            ' statement as they are.
            voRetVal = vValue.ToString.Replace(" ", "")
        ElseIf vUseThisValueIfNull.HasValue Then
            voRetVal = SBFormat.BusToSQL_Long(vUseThisValueIfNull.Value, Nothing)
        Else
            voRetVal = "Null"
        End If
        Return voRetVal

    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function BusToSQL_Int(ByVal vValue As Nullable(Of Integer)) As String
        Return BusToSQL_Int(vValue, Nothing)
    End Function
    Public Shared Function BusToSQL_Int(ByVal vValue As Nullable(Of Integer), ByVal vUseThisValueIfNull As Nullable(Of Integer)) As String
        Dim voRetVal As String
        If vValue.HasValue Then
            voRetVal = Format(vValue, "General number").Replace(",", ".")
            voRetVal = voRetVal.Replace(" ", "")
        ElseIf vUseThisValueIfNull.HasValue Then
            voRetVal = SBFormat.BusToSQL_Int(vUseThisValueIfNull.Value, Nothing)
        Else
            voRetVal = "Null"
        End If
        Return voRetVal

    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function BusToSQL_TF(ByVal vValue As Nullable(Of Boolean)) As String
        Return BusToSQL_TF(vValue, Nothing, enuDBBooleanType.eniReturnSBDBBoolean)
    End Function
    Public Shared Function BusToSQL_TF(ByVal vValue As Nullable(Of Boolean), ByVal vUseThisValueIfNull As Nullable(Of Boolean)) As String
        Return BusToSQL_TF(vValue, vUseThisValueIfNull, enuDBBooleanType.eniReturnSBDBBoolean)
    End Function
    ''' <summary>
    ''' eniReturnSBDBBoolean gives "-1"/"0", eniReturn1Or0 gives "1"/"0", and eniReturnTrueOrFalse
    ''' gives unquoted "True"/"False". An enum value not listed leaves "". A missing value uses
    ''' vUseThisValueIfNull written in the same style, or Null.
    ''' </summary>
    Public Shared Function BusToSQL_TF(ByVal vValue As Nullable(Of Boolean), ByVal vUseThisValueIfNull As Nullable(Of Boolean), ByVal vReturnValue As enuDBBooleanType) As String
        Dim voRetVal As String = ""
        If vValue.HasValue Then
            'Palauttaa tietokantaan sopivan arvon
            If vValue.Value Then
                'True
                Select Case vReturnValue
                    Case enuDBBooleanType.eniReturnSBDBBoolean
                        voRetVal = "-1"
                    Case enuDBBooleanType.eniReturnTrueOrFalse
                        voRetVal = "True"
                    Case enuDBBooleanType.eniReturn1Or0
                        voRetVal = "1"
                End Select
            Else
                'False
                Select Case vReturnValue
                    Case enuDBBooleanType.eniReturnSBDBBoolean, enuDBBooleanType.eniReturn1Or0
                        voRetVal = "0"
                    Case enuDBBooleanType.eniReturnTrueOrFalse
                        voRetVal = "False"
                End Select
            End If
        Else
            If vUseThisValueIfNull.HasValue Then
                voRetVal = SBFormat.BusToSQL_TF(vUseThisValueIfNull.Value, Nothing, vReturnValue)
            Else
                voRetVal = "Null"
            End If
        End If
        Return voRetVal

    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function BusToSQL_Guid(ByVal vValue As Nullable(Of Guid)) As String
        Return BusToSQL_Guid(vValue, Nothing)
    End Function
    Public Shared Function BusToSQL_Guid(ByVal vValue As Nullable(Of Guid), ByVal vUseThisValueIfNull As Nullable(Of Guid)) As String
        Dim voRetVal As String
        If vValue.HasValue Then
            ' Guids are written as single-quoted text through BusToSQL_S_DataTable, never with the
            ' N prefix; a Guid's text holds no apostrophes, so nothing gets escaped.
            voRetVal = SBFormat.BusToSQL_S_DataTable(vValue.Value.ToString)
        ElseIf vUseThisValueIfNull.HasValue Then
            voRetVal = SBFormat.BusToSQL_S_DataTable(vUseThisValueIfNull.Value.ToString)
        Else
            voRetVal = "Null"
        End If
        Return voRetVal

    End Function
    ' -----------------------------------------------------------------------
    Public Shared Function BusToSQL_S_DB(ByVal vValue As String) As String
        ' The short _DB overloads default to the N-prefixed Unicode literal.
        Return SBFormat.BusToSQL_S_DB(vValue, Nothing, True)
    End Function
    Public Shared Function BusToSQL_S_DB(ByVal vValue As String, ByVal vUseThisValueIfNull As String) As String
        Return SBFormat.BusToSQL_S_DB(vValue, vUseThisValueIfNull, True)
    End Function

    Public Shared Function BusToSQL_S_DB(ByVal vValue As String, ByVal vTreatAsUnicodeString As Boolean) As String
        Return SBFormat.BusToSQL_S_DB(vValue, Nothing, vTreatAsUnicodeString)
    End Function

    ''' <summary>
    ''' The DataTable variants leave out the N prefix, matching DataTable expressions such as
    ''' RowFilter or Select.
    ''' </summary>
    Public Shared Function BusToSQL_S_DataTable(ByVal vValue As String) As String
        Return SBFormat.BusToSQL_S_DB(vValue, Nothing, False)
    End Function

    Public Shared Function BusToSQL_S_DataTable(ByVal vValue As String, ByVal vUseThisValueIfNull As String) As String
        Return SBFormat.BusToSQL_S_DB(vValue, vUseThisValueIfNull, False)
    End Function

    ''' <summary>
    ''' Same output as BusToSQL_S_DataTable; the attribute steers callers to the explicit _DB or
    ''' _DataTable names.
    ''' </summary>
    <Obsolete("Käytä ..ToSQL_S_DB (kun menee suoraan tietokannalle) tai ..ToSQL_S_DataTable (Kun koskee datasetille jo haettua dataa. Esim. RowFilter, table.select) tämän sijaan.")> _
    Public Shared Function BusToSQL_S(ByVal vValue As String) As String
        Return SBFormat.BusToSQL_S_DB(vValue, Nothing, False)
    End Function

    <Obsolete("Käytä ..ToSQL_S_DB (kun menee suoraan tietokannalle) tai ..ToSQL_S_DataTable (Kun koskee datasetille jo haettua dataa. Esim. RowFilter, table.select) tämän sijaan.")> _
    Public Shared Function BusToSQL_S(ByVal vValue As String, ByVal vUseThisValueIfNull As String) As String
        Return SBFormat.BusToSQL_S_DB(vValue, vUseThisValueIfNull, False)
    End Function

    Public Shared Function BusToSQL_S_DB(ByVal vValue As String, ByVal vUseThisValueIfNull As String, ByVal vTreatAsUnicodeString As Boolean) As String
        'vTreatAsUnicodeString: uudemmat tietokantaformaatit ( VistaDB, MSSQLv2 ) tallentavat unicode merkistön
        Dim voRetVal As String

        ' Emptiness is judged by SBZalrorio.ZalrorioOnkoArvoNull. For an empty value the fallback
        ' text goes through this same function, so it is escaped and prefixed the same way; with
        ' no fallback the unquoted keyword Null is returned.
        If Not SBZalrorio.ZalrorioOnkoArvoNull(vValue) Then

            Dim j As Integer
            Dim k As Integer

            ' j tracks the current length of voRetVal, which grows by one for every apostrophe
            ' inserted.
            j = Len(vValue)
            voRetVal = vValue
            'optimointi => if Instr => ei käydä merkkejä läpi, jos heittomerkkejä ei ole
            If InStr(1, vValue, "'", CompareMethod.Binary) Then
                Dim vFound As Integer
                k = 1
                ' Doubles each apostrophe so it stays inside the SQL literal. After inserting one
                ' after position vFound, k jumps past both apostrophes so the new one is not
                ' matched again. Example: "a'b" finds 2, becomes "a''b", and the next search
                ' starts at 4 and finds none.
                Do While k <= j
                    vFound = InStr(k, voRetVal, "'", CompareMethod.Binary)
                    If vFound <= 0 Then
                        Exit Do
                    End If
                    voRetVal = Left(voRetVal, vFound) & "'" & Right(voRetVal, j - vFound)
                    k = vFound + 2
                    vFound = 0
                    j = j + 1
                Loop

            Else
                voRetVal = vValue
            End If

            ' The outer quotes are added after escaping, so they are never doubled.
            voRetVal = "'" & voRetVal & "'"

            If vTreatAsUnicodeString Then
                ' The prefix turns 'It''s' into N'It''s'.
                voRetVal = "N" & voRetVal
            End If

        Else
            If Not IsNothing(vUseThisValueIfNull) Then
                voRetVal = SBFormat.BusToSQL_S_DB(vUseThisValueIfNull, Nothing, vTreatAsUnicodeString)
            Else
                voRetVal = "Null"
            End If
        End If
        Return voRetVal

    End Function
    ' -----------------------------------------------------------------------

    Public Shared Function BusToSQL_Date(ByVal vValue As Nullable(Of Date), ByVal vReturnTime As Boolean, ByVal vDatabasetype As enuFormatDatabasetype) As String
        Return BusToSQL_Date(vValue, vReturnTime, vDatabasetype, Nothing)
    End Function
    Public Shared Function BusToSQL_Date(ByVal vValue As Nullable(Of Date), ByVal vReturnTime As Boolean, ByVal vDatabasetype As enuFormatDatabasetype, ByVal vUseThisValueIfNull As Nullable(Of Date)) As String
        Dim voRetVal As String = ""
        ' A value SBZalrorio.ZALRORIOOnkoArvoTyhjaTaiNull reports as empty uses the fallback,
        ' formatted the same way, or Null; a value IsDate rejects gives Null.
        If Not SBZalrorio.ZALRORIOOnkoArvoTyhjaTaiNull(vValue) Then
            If IsDate(vValue) Then
                Dim vsDD As String = ""
                Dim vsMM As String = ""
                Dim vsYYYY As String = ""
                Dim vsHH As String = ""
                Dim vsMIN As String = ""
                Dim vsSS As String = ""
                Dim wrk As String = ""
                Dim vDate As Date = vValue.Value

                ' Month and day are padded to two digits; the year is written as it is.
                vsMM = CStr(Month(vDate))
                vsDD = CStr(Day(vDate))
                vsYYYY = CStr(Year(vDate))
                If Len(vsMM) = 1 Then vsMM = "0" & vsMM
                If Len(vsDD) = 1 Then vsDD = "0" & vsDD
                vsYYYY = vsYYYY

                voRetVal = ""
                'pvm osuus
                Select Case vDatabasetype
                    ' Access, SQL Server and DataTable get month/day/year, while VistaDB and
                    ' SqlServerV2 get year-month-day; an unlisted database type leaves the date
                    ' part empty.
                    Case enuFormatDatabasetype.eniAccess, enuFormatDatabasetype.eniSQLServer, enuFormatDatabasetype.eniDatatable
                        voRetVal = vsMM & "/" & vsDD & "/" & vsYYYY
                    Case enuFormatDatabasetype.eniVistaDB, enuFormatDatabasetype.eniSqlServerV2
                        voRetVal = vsYYYY & "-" & vsMM & "-" & vsDD
                End Select

                ' The time is appended as hour:minute:second from the Hour, Minute and Second
                ' functions. Every type except Access then gets a dot and the milliseconds padded
                ' to three digits, e.g. 5 ms gives ".005".
                If vReturnTime Then 'aika mukaan
                    vsHH = CStr(Hour(vDate))
                    vsMIN = CStr(Minute(vDate))
                    vsSS = CStr(Second(vDate))
                    voRetVal = voRetVal & " " & vsHH & ":" & vsMIN & ":" & vsSS
                    If vDatabasetype <> enuFormatDatabasetype.eniAccess Then
                        voRetVal = voRetVal & "." & vDate.Millisecond.ToString.PadLeft(3, "0"c)
                    End If
                End If

                ' Final wrapping: Access and DataTable expressions take #...# date literals, SQL
                ' Server gets CONVERT(DATETIME, '...', 101) where style 101 reads month/day/year,
                ' and VistaDB and SqlServerV2 get a plain quoted string. An Access date without
                ' time therefore becomes #MM/DD/YYYY#.
                Select Case vDatabasetype
                    Case enuFormatDatabasetype.eniAccess, enuFormatDatabasetype.eniDatatable
                        wrk = "#"
                        voRetVal = wrk & voRetVal & wrk
                    Case enuFormatDatabasetype.eniSQLServer
                        voRetVal = "CONVERT(DATETIME, '" & voRetVal & "', 101)"
                    Case enuFormatDatabasetype.eniVistaDB, enuFormatDatabasetype.eniSqlServerV2
                        voRetVal = "'" & voRetVal & "'"
                End Select
            Else
                voRetVal = "Null"
            End If
        Else
            If vUseThisValueIfNull.HasValue Then
                voRetVal = SBFormat.BusToSQL_Date(vUseThisValueIfNull.Value, vReturnTime, vDatabasetype, Nothing)
            Else
                voRetVal = "Null"
            End If
        End If

        Return voRetVal

    End Function
    ' -----------------------------------------------------------------------

    Public Shared Function BusToSqlCommand(Of T)(ByVal value As T) As Object
        ' Returns the value unchanged as Object, with no formatting or null mapping; a Nullable
        ' without a value boxes to Nothing.
        Return value
    End Function

#End Region

#Region "ui to reco"

    ' -----------------------------------------------------------------------
    Public Shared Function RecoToUi_Guid(ByVal vValue As Object) As String
        ' Uses the nullable Guid reader, so DBNull or unparsable content shows as an empty field
        ' instead of Guid.Empty.
        Return SBFormat.BusToUi_Guid(SBFormat.RecoToBus_NullableGuid(vValue))
    End Function
    Public Shared Function RecoToUi_Long(ByVal vValue As Object) As String
        Return SBFormat.RecoToUi_Long(vValue, False)
    End Function
    Public Shared Function RecoToUi_Long(ByVal vValue As Object, ByVal vNaytaNollaTyhjana As Boolean) As String
        ' The non-nullable reader turns DBNull and Nothing into 0, so they show as "0" unless
        ' vNaytaNollaTyhjana is True; the Int and Short versions below behave the same way.
        Return SBFormat.BusToUi_Long(SBFormat.RecoToBus_Long(vValue), vNaytaNollaTyhjana)
    End Function
    Public Shared Function RecoToUi_Int(ByVal vValue As Object) As String
        Return SBFormat.RecoToUi_Int(vValue, False)
    End Function
    Public Shared Function RecoToUi_Int(ByVal vValue As Object, ByVal vNaytaNollaTyhjana As Boolean) As String
        Return SBFormat.BusToUi_Int(SBFormat.RecoToBus_Int(vValue), vNaytaNollaTyhjana)
    End Function
    Public Shared Function RecoToUi_Short(ByVal vValue As Object) As String
        Return SBFormat.RecoToUi_Short(vValue, False)
    End Function
    Public Shared Function RecoToUi_Short(ByVal vValue As Object, ByVal vNaytaNollaTyhjana As Boolean) As String
        Return SBFormat.BusToUi_Short(SBFormat.RecoToBus_Short(vValue), vNaytaNollaTyhjana)
    End Function
    Public Shared Function RecoToUi_Dbl(ByVal vValue As Object, ByVal vDesimaaleja As Integer) As String
        Return SBFormat.RecoToUi_Dbl(vValue, vDesimaaleja, False, False, False)
    End Function
    Public Shared Function RecoToUi_Dbl(ByVal vValue As Object, ByVal vDesimaaleja As Integer, ByVal vNaytaNollaTyhjana As Boolean, ByVal vTyhjatDesimaalitPois As Boolean, ByVal vFormatIlmanValeja As Boolean) As String
        ' DBNull becomes 0 before formatting, so it shows as a formatted zero unless
        ' vNaytaNollaTyhjana blanks it.
        Return SBFormat.BusToUi_Dbl(SBFormat.RecoToBus_Dbl(vValue), vDesimaaleja, vNaytaNollaTyhjana, vTyhjatDesimaalitPois, vFormatIlmanValeja)
    End Function
    Public Shared Function RecoToUi_Single(ByVal vValue As Object, ByVal vDesimaaleja As Integer) As String
        Return SBFormat.RecoToUi_Single(vValue, vDesimaaleja, False, False, False)
    End Function
    Public Shared Function RecoToUi_Single(ByVal vValue As Object, ByVal vDesimaaleja As Integer, ByVal vNaytaNollaTyhjana As Boolean, ByVal vTyhjatDesimaalitPois As Boolean, ByVal vFormatIlmanValeja As Boolean) As String
        Return SBFormat.BusToUi_Single(SBFormat.RecoToBus_Single(vValue), vDesimaaleja, vNaytaNollaTyhjana, vTyhjatDesimaalitPois, vFormatIlmanValeja)
    End Function
    Public Shared Function RecoToUi_S(ByVal vValue As Object) As String
        ' DBNull and Nothing both end as an empty string.
        Return SBFormat.BusToUi_S(SBFormat.RecoToBus_S(vValue))
    End Function
    Public Shared Function RecoToUi_TF(ByVal vValue As Object) As String
        ' Always "True" or "False": DBNull and unrecognised text read as False before formatting.
        Return SBFormat.BusToUi_TF(SBFormat.RecoToBus_TF(vValue))
    End Function
    Public Shared Function RecoToUi_Date(ByVal vValue As Object) As String
        ' True picks the Boolean overload, which shows date and time.
        Return RecoToUi_Date(vValue, True)
    End Function
    Public Shared Function RecoToUi_Date(ByVal vValue As Object, ByVal vReturnTimeFormat As enuUIDateFormat) As String
        ' DBNull or unparsable content becomes the default Date and is shown as that date, not as
        ' an empty field.
        Return SBFormat.BusToUi_Date(SBFormat.RecoToBus_Date(vValue), vReturnTimeFormat)
    End Function
    Public Shared Function RecoToUi_Date(ByVal vValue As Object, ByVal vReturnTime As Boolean) As String
        Return SBFormat.BusToUi_Date(SBFormat.RecoToBus_Date(vValue), vReturnTime)
    End Function

#End Region

#Region " 'Reco to Bus' "

    Public Shared Function RecoToBus_ByteArray(ByVal vValue As Object) As Byte()
        If IsNothing(vValue) Or IsDBNull(vValue) Then
            Return Nothing
        End If
        Try
            ' Only a value that already is a Byte() is returned; no conversion from strings or
            ' other types is attempted.
            If TypeOf vValue Is Byte() Then
                Return CType(vValue, Byte())
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Shared Function RecoToBus_Long(ByVal vValue As Object) As Long
        'Muuttaa syötteen järkeväksi numeroarvoksi ja nollaksi, jos se ei omaa kyseisiä ominaisuuksia.

        Dim voRetVal As Long
        Dim vstrTemp As String
        Dim sbValidNumbers As New Text.StringBuilder
        Dim blnTerminatorAlreadyIncluded As Boolean
        Dim iterChar As Integer
        Dim sepChar As Integer

        If IsNothing(vValue) Or IsDBNull(vValue) Then
            Return 0
        End If
        ' Len(Trim(...)) turns the Object into text first, so whitespace-only strings also give 0.
        If Len(Trim(vValue)) = 0 Then
            Return 0
        End If

        ' Anything VB's IsNumeric accepts under the current culture is converted directly; CLng
        ' rounds a fraction to the nearest even integer, so 2.5 gives 2 and 3.5 gives 4.
        If IsNumeric(vValue) Then
            Return CLng(vValue)
        End If

        ' Fallback for text with stray characters. The value is scanned from right to left,
        ' keeping digits and the first separator met (",", "." or the culture's own separator),
        ' which becomes the culture separator. Everything else is dropped, minus signs included.
        ' "12a3,4" rebuilds as 123.4 under either separator and CLng gives 123; if nothing numeric
        ' remains the result is 0.
        If Not Long.TryParse(RecoToBus_S(vValue), voRetVal) Then
            vstrTemp = SBFormat.BusToUi_S(vValue)
            sbValidNumbers.Append("")
            ' sepChar is the culture decimal separator, so the rebuilt text is readable by
            ' IsNumeric and CLng in the same culture.
            sepChar = Asc(SBFormat.ZALRORIOPalautaWindowsErotin)
            blnTerminatorAlreadyIncluded = False
            ' Scanning from the end makes the rightmost separator the decimal point and drops
            ' every separator to its left, such as a thousands mark: "1.234,5" rebuilds as 1234,
            ' separator, 5.
            For i = Len(vstrTemp) To 1 Step -1
                iterChar = Asc(Mid(vstrTemp, i, 1))
                If (iterChar >= 48 And iterChar <= 57) Then
                    'Numero
                    iterChar = iterChar
                ElseIf Not blnTerminatorAlreadyIncluded Then
                    If iterChar = Asc(",") Or iterChar = Asc(".") Then
                        'Eka desimaalierotin
                        iterChar = sepChar
                        blnTerminatorAlreadyIncluded = True
                    ElseIf iterChar = sepChar Then
                        'Eka desimaalierotin
                        iterChar = iterChar
                        blnTerminatorAlreadyIncluded = True
                    Else
                        'Ei erotin
                        iterChar = 0
                    End If
                Else
                    'ei numero eikä ensimmäinen erotin
                    iterChar = 0
                End If
                If Not iterChar = 0 Then
                    'Hyväksytty merkki
                    sbValidNumbers.Insert(0, Chr(iterChar))
                End If
            Next i
            ' The rebuilt text is checked again because it can still be empty or a lone separator,
            ' e.g. "abc" rebuilds as "" and gives 0.
            If IsNumeric(sbValidNumbers.ToString) Then
                voRetVal = CLng(sbValidNumbers.ToString)
            Else
                voRetVal = 0
            End If
        End If
        Return voRetVal

    End Function
    Public Shared Function RecoToBus_Int(ByVal vValue As Object) As Integer
        'Muuttaa syötteen järkeväksi numeroarvoksi, ja nollaksi jos se ei omaa kyseisiä ominaisuuksia.

        Dim voRetVal As Integer
        Dim vstrTemp As String
        Dim sbValidNumbers As New Text.StringBuilder
        Dim blnTerminatorAlreadyIncluded As Boolean
        Dim intIterChar As Integer
        Dim intSepChar As Integer

        If IsNothing(vValue) Or IsDBNull(vValue) Then
            Return 0
        End If
        If Len(Trim(vValue)) = 0 Then
            Return 0
        End If

        If IsNumeric(vValue) Then
            ' Same pipeline as RecoToBus_Long with Integer conversions; CInt throws
            ' OverflowException for values outside the Integer range.
            Return CInt(vValue)
        End If

        If Not Integer.TryParse(RecoToBus_S(vValue), voRetVal) Then
            vstrTemp = SBFormat.BusToUi_S(vValue)
            sbValidNumbers.Append("")
            intSepChar = Asc(SBFormat.ZALRORIOPalautaWindowsErotin)
            blnTerminatorAlreadyIncluded = False
            For i = Len(vstrTemp) To 1 Step -1
                intIterChar = Asc(Mid(vstrTemp, i, 1))
                If (intIterChar >= 48 And intIterChar <= 57) Then
                    'Numero
                    intIterChar = intIterChar
                ElseIf Not blnTerminatorAlreadyIncluded Then
                    If intIterChar = Asc(",") Or intIterChar = Asc(".") Then
                        'Eka desimaalierotin
                        intIterChar = intSepChar
                        blnTerminatorAlreadyIncluded = True
                    ElseIf intIterChar = intSepChar Then
                        'Eka desimaalierotin
                        intIterChar = intIterChar
                        blnTerminatorAlreadyIncluded = True
                    Else
                        'Ei erotin
                        intIterChar = 0
                    End If
                Else
                    'ei numero eikä ensimmäinen erotin
                    intIterChar = 0
                End If
                If Not intIterChar = 0 Then
                    'Hyväksytty merkki
                    sbValidNumbers.Insert(0, Chr(intIterChar))
                End If
            Next i
            If IsNumeric(sbValidNumbers.ToString) Then
                voRetVal = CInt(sbValidNumbers.ToString)
            Else
                voRetVal = 0
            End If
        End If
        Return voRetVal

    End Function
    Public Shared Function RecoToBus_Dbl(ByVal vValue As Object) As Double
        'Muuttaa syötteen järkeväksi numeroarvoksi, ja nollaksi jos se ei omaa kyseisiä ominaisuuksia.

        Dim voRetVal As Double
        Dim vstrTemp As String
        Dim intIterChar As Integer
        Dim sbValidNumbers As New Text.StringBuilder
        Dim blnTerminatorAlreadyIncluded As Boolean
        Dim intSepChar As Integer

        If IsNothing(vValue) Or IsDBNull(vValue) Then
            Return 0#
        End If
        If Len(Trim(vValue)) = 0 Then
            Return 0#
        End If
        If IsNumeric(vValue) Then
            ' CDbl keeps the fraction, e.g. "2,5" under a decimal-comma culture gives 2.5.
            Return CDbl(vValue)
        End If

        ' Two differences from the integer parsers: TryParse reads BusToUi_S of the value, and a
        ' minus sign is kept once a separator has been accepted, because the "-" test follows the
        ' separator branch. "ab-12.5x" keeps -12, separator, 5 and gives -12.5, while "x-12" keeps
        ' only 12.
        If Not Double.TryParse(BusToUi_S(vValue), voRetVal) Then
            vstrTemp = BusToUi_S(vValue)
            sbValidNumbers.Append("")
            intSepChar = Asc(SBFormat.ZALRORIOPalautaWindowsErotin)
            blnTerminatorAlreadyIncluded = False
            For i = Len(vstrTemp) To 1 Step -1
                intIterChar = Asc(Mid(vstrTemp, i, 1))
                If (intIterChar >= 48 And intIterChar <= 57) Then
                    'Numero
                    intIterChar = intIterChar
                ElseIf Not blnTerminatorAlreadyIncluded Then
                    If intIterChar = Asc(",") Or intIterChar = Asc(".") Then
                        'Eka desimaalierotin
                        intIterChar = intSepChar
                        blnTerminatorAlreadyIncluded = True
                    ElseIf intIterChar = intSepChar Then
                        'Eka desimaalierotin
                        intIterChar = intIterChar
                        blnTerminatorAlreadyIncluded = True
                    Else
                        'Ei erotin
                        intIterChar = 0
                    End If
                ElseIf intIterChar = Asc("-") Then
                    'Miinusmerkki säilytetään
                Else
                    'ei numero eikä ensimmäinen erotin
                    intIterChar = 0
                End If
                If Not intIterChar = 0 Then
                    'Hyväksytty merkki
                    sbValidNumbers.Insert(0, Chr(intIterChar))
                End If
            Next i
            If IsNumeric(sbValidNumbers.ToString) Then
                voRetVal = CDbl(sbValidNumbers.ToString)
            Else
                voRetVal = 0
            End If
        End If

        Return voRetVal

    End Function
    Public Shared Function RecoToBus_Single(ByVal vValue As Object) As Single
        'Muuttaa syötteen järkeväksi numeroarvoksi, ja nollaksi jos se ei omaa kyseisiä ominaisuuksia.

        Dim voRetVal As Single
        Dim vstrTemp As String
        Dim intIterChar As Integer
        Dim sbValidNumbers As New Text.StringBuilder
        Dim blnTerminatorAlreadyIncluded As Boolean
        Dim j1 As Integer
        Dim intSepChar As Integer

        If IsNothing(vValue) Or IsDBNull(vValue) Then
            Return 0!
        End If
        If Len(Trim(vValue)) = 0 Then
            Return 0!
        End If

        If IsNumeric(vValue) Then
            Return CSng(vValue)
        End If

        ' Same rules as RecoToBus_Dbl, including the minus-sign handling, converted with CSng.
        If Not Single.TryParse(BusToUi_S(vValue), voRetVal) Then
            vstrTemp = BusToUi_S(vValue)
            sbValidNumbers.Append("")
            intSepChar = Asc(SBFormat.ZALRORIOPalautaWindowsErotin)
            blnTerminatorAlreadyIncluded = False
            For j1 = Len(vstrTemp) To 1 Step -1
                intIterChar = Asc(Mid(vstrTemp, j1, 1))
                If (intIterChar >= 48 And intIterChar <= 57) Then
                    'Numero
                    intIterChar = intIterChar
                ElseIf Not blnTerminatorAlreadyIncluded Then
                    If intIterChar = Asc(",") Or intIterChar = Asc(".") Then
                        'Eka desimaalierotin
                        intIterChar = intSepChar
                        blnTerminatorAlreadyIncluded = True
                    ElseIf intIterChar = intSepChar Then
                        'Eka desimaalierotin
                        intIterChar = intIterChar
                        blnTerminatorAlreadyIncluded = True
                    Else
                        'Ei erotin
                        intIterChar = 0
                    End If
                ElseIf intIterChar = Asc("-") Then
                    'Miinusmerkki säilytetään
                Else
                    'ei numero eikä ensimmäinen erotin
                    intIterChar = 0
                End If
                If Not intIterChar = 0 Then
                    'Hyväksytty merkki
                    sbValidNumbers.Insert(0, Chr(intIterChar))
                End If
            Next j1
            If IsNumeric(sbValidNumbers.ToString) Then
                voRetVal = CSng(sbValidNumbers.ToString)
            Else
                voRetVal = 0
            End If
        End If

        Return voRetVal
    End Function
    Public Shared Function RecoToBus_Short(ByVal vValue As Object) As Short
        'Muuttaa syötteen järkeväksi numeroarvoksi, ja nollaksi jos se ei omaa kyseisiä ominaisuuksia.

        Dim voRetVal As Short
        Dim vstrTemp As String
        Dim sbValidNumbers As New Text.StringBuilder
        Dim blnTerminatorAlreadyIncluded As Boolean
        Dim intIterChar As Integer
        Dim intSepChar As Integer

        If IsNothing(vValue) Or IsDBNull(vValue) Then
            Return 0
        End If
        ' Trims vValue.ToString explicitly; otherwise the same pipeline as RecoToBus_Long with
        ' CShort, which throws OverflowException outside -32768 to 32767.
        If Len(Trim(vValue.ToString)) = 0 Then
            Return 0
        End If

        If IsNumeric(vValue) Then
            Return CShort(vValue)
        End If

        If Not Short.TryParse(RecoToBus_S(vValue), voRetVal) Then
            vstrTemp = SBFormat.BusToUi_S(vValue.ToString)
            sbValidNumbers.Append("")
            intSepChar = Asc(SBFormat.ZALRORIOPalautaWindowsErotin)
            blnTerminatorAlreadyIncluded = False
            For i = Len(vstrTemp) To 1 Step -1
                intIterChar = Asc(Mid(vstrTemp, i, 1))
                If (intIterChar >= 48 And intIterChar <= 57) Then
                    'Numero
                    intIterChar = intIterChar
                ElseIf Not blnTerminatorAlreadyIncluded Then
                    If intIterChar = Asc(",") Or intIterChar = Asc(".") Then
                        'Eka desimaalierotin
                        intIterChar = intSepChar
                        blnTerminatorAlreadyIncluded = True
                    ElseIf intIterChar = intSepChar Then
                        'Eka desimaalierotin
                        intIterChar = intIterChar
                        blnTerminatorAlreadyIncluded = True
                    Else
                        'Ei erotin
                        intIterChar = 0
                    End If
                Else
                    'ei numero eikä ensimmäinen erotin
                    intIterChar = 0
                End If
                If Not intIterChar = 0 Then
                    'Hyväksytty merkki
                    sbValidNumbers.Insert(0, Chr(intIterChar))
                End If
            Next i
            If IsNumeric(sbValidNumbers.ToString) Then
                voRetVal = CShort(sbValidNumbers.ToString)
            Else
                voRetVal = 0
            End If
        End If
        Return voRetVal

    End Function
    Public Shared Function IsDate_String(ByVal vValue As String) As Boolean
        Dim validDate As Boolean
        ' True only when RecoToBus_Date reports success, which also covers text matched only by
        ' one of the current culture's exact patterns.
        RecoToBus_Date(vValue, validDate)
        Return validDate
    End Function
    Public Shared Function CDate_String(ByVal vValue As String) As Date
        Dim validDate As Boolean
        Dim convertedValue As Date = RecoToBus_Date(vValue, validDate)
        If validDate Then
            Return convertedValue
        Else
            ' Throws InvalidCastException, as CDate does for bad text, instead of returning the
            ' default Date.
            Throw New InvalidCastException(String.Format("Additional information: Conversion from string ""{0}"" to type 'Date' is not valid.", vValue))
        End If
    End Function
    Public Shared Function DateTimeTryParse_String(ByVal vValue As String, ByRef convertedValue As DateTime) As Boolean
        Dim validDate As Boolean
        Dim tmpConvertedValue As Date = RecoToBus_Date(vValue, validDate)
        If validDate Then
            ' convertedValue is only written on success; on failure the caller's variable keeps
            ' its previous value.
            convertedValue = tmpConvertedValue
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Discards the success flag, so a failure returns the same default Date (DateTime.MinValue) as
    ''' a real stored minimum.
    ''' </summary>
    Public Shared Function RecoToBus_Date(ByVal vValue As Object) As Date
        Dim convertedOk As Boolean
        Return RecoToBus_Date(vValue, convertedOk)
    End Function
    Public Shared Function RecoToBus_Date(ByVal vValue As Object, ByRef convertedOk As Boolean) As Date
        ' Three attempts in order: a boxed DateTime is taken directly; a value VB's IsDate accepts
        ' is parsed by DateTime.TryParse in the current culture; any other non-empty string is
        ' tried against the current culture's date and time patterns. Nothing, DBNull, empty
        ' strings and non-matching text return DateTime.MinValue with convertedOk False.
        convertedOk = False
        Dim convertedValue As DateTime

        If TypeOf vValue Is DateTime Then
            convertedValue = DirectCast(vValue, DateTime)
            convertedOk = True

        ElseIf IsDate(vValue) Then
            ' ( Esim: #9 May 2017# )
            If DateTime.TryParse(vValue.ToString(), convertedValue) Then
                convertedOk = True

            Else
                ' IsDate and TryParse can disagree; then the result is MinValue and convertedOk
                ' stays False.
                convertedValue = DateTime.MinValue
            End If

        ElseIf TypeOf vValue Is String AndAlso Not String.IsNullOrEmpty(CStr(vValue)) Then
            ' Kokeillaan kaikkia nykyisen kulttuurin päivämäärä- ja aikamuotoja
            Dim vCulture As New CultureInfo(Thread.CurrentThread.CurrentCulture.Name, True)
            ' The culture is built with user overrides, so customised Windows date settings are
            ' tried too. Short date plus short time ("g") patterns come first, then short date
            ' ("d"), then all the rest; Union keeps that order and drops duplicates.
            Dim formats As String() = vCulture.DateTimeFormat.GetAllDateTimePatterns("g"c).Union(vCulture.DateTimeFormat.GetAllDateTimePatterns("d"c)).Union(vCulture.DateTimeFormat.GetAllDateTimePatterns()).Distinct().ToArray()
            For Each dateformat As String In formats
                ' AssumeLocal marks a result without zone information as local time; the first
                ' pattern that matches wins.
                If DateTime.TryParseExact(CStr(vValue), dateformat, vCulture, DateTimeStyles.AssumeLocal, convertedValue) Then
                    convertedOk = True
                    Exit For
                End If
            Next
        End If

        Return convertedValue

    End Function
    ''' <summary>
    ''' RecoToBus_Int reads -1, 1 and any other non-zero number as True. Text that gives 0, such as
    ''' "True", is then compared by name without regard to case, but untrimmed, so "TRUE " is False.
    ''' "false", "yes", "", DBNull and Nothing give False.
    ''' </summary>
    Public Shared Function RecoToBus_TF(ByVal vValue As Object) As Boolean
        'Toimii Accessin truefalse = -1/0, sqlserverin arvolla 1/0 ja True/False merkkijonoilla
        If RecoToBus_Int(vValue) = 0 Then
            If Not IsNothing(vValue) Then
                If UCase(vValue.ToString) = "TRUE" Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Else
            Return True
        End If

    End Function
    Public Shared Function RecoToBus_S(ByVal vValue As Object) As String
        Return RecoToBus_S(vValue, False)
    End Function
    ''' <summary>
    ''' vReturnNothing only affects Nothing itself; DBNull and other empty values still go through
    ''' the empty-value rule of the three-argument overload.
    ''' </summary>
    Public Shared Function RecoToBus_S(ByVal vValue As Object, ByVal vReturnNothing As Boolean) As String
        Return SBFormat.RecoToBus_S(vValue, vReturnNothing, False)
    End Function
    Public Shared Function RecoToBus_S(ByVal vValue As Object, ByVal vReturnNothing As Boolean, ByVal vReturnEmptyStringAsNothing As Boolean) As String
        Dim retVal As String

        ' Only a real Nothing with vReturnNothing set skips the empty-value rule and stays
        ' Nothing.
        If IsNothing(vValue) And vReturnNothing Then
            retVal = Nothing
        Else
            ' Values SBZalrorio.ZALRORIOOnkoArvoTyhjaTaiNull reports as empty become "";
            ' everything else goes through CStr, which writes numbers and dates in the current
            ' culture, e.g. 1.5 can become "1,5".
            If SBZalrorio.ZALRORIOOnkoArvoTyhjaTaiNull(vValue) Then
                retVal = ""
            Else
                retVal = CStr(vValue)
            End If

            ' Applied after conversion, so whitespace-only text becomes Nothing too; non-blank
            ' text is returned untrimmed.
            If vReturnEmptyStringAsNothing Then
                If Len(Trim(retVal)) = 0 Then
                    retVal = Nothing
                End If
            End If
        End If

        Return retVal
    End Function

    Public Shared Function RecoToBus_Guid(ByVal vValue As Object) As Guid
        If IsNothing(vValue) Or IsDBNull(vValue) Then
            Return System.Guid.Empty
        End If
        ' A Byte() is read as the 16 raw bytes of a Guid; anything else is parsed from its
        ' ToString. Wrong-length arrays and unparsable text throw inside the Try and give
        ' Guid.Empty, as do Nothing and DBNull.
        Try
            If TypeOf vValue Is Byte() Then
                Return New Guid(CType(vValue, Byte()))
            Else
                Return New Guid(vValue.ToString)
            End If
        Catch ex As Exception
            Return System.Guid.Empty
        End Try
    End Function
    Public Shared Function RecoToBus_NullableGuid(ByVal vValue As Object) As Nullable(Of Guid)
        ' Same reading as RecoToBus_Guid, but every failure gives Nothing, so a missing and an
        ' invalid value look the same to the caller.
        If IsNothing(vValue) Or IsDBNull(vValue) Then
            Return Nothing
        End If
        Try
            If TypeOf vValue Is Byte() Then
                Return New Guid(CType(vValue, Byte()))
            Else
                Return New Guid(vValue.ToString)
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Shared Function RecoToBus_NullableTF(ByVal vValue As Object) As Nullable(Of Boolean)
        ' Empty values give Nothing; all other values go through RecoToBus_TF, so unrecognised
        ' text gives False rather than Nothing.
        If SBZalrorio.ZALRORIOOnkoArvoTyhjaTaiNull(vValue) Then
            Return Nothing
        Else
            Return RecoToBus_TF(vValue)
        End If
    End Function
    Public Shared Function RecoToBus_NullableDate(ByVal vValue As Object) As Nullable(Of Date)
        ' This and the Nullable readers below share one pattern: empty gives Nothing, and any
        ' other value is read by the non-nullable reader, so unparsable content gives 0 or the
        ' default Date instead of Nothing.
        If SBZalrorio.ZALRORIOOnkoArvoTyhjaTaiNull(vValue) Then Return Nothing
        Return SBFormat.RecoToBus_Date(vValue)
    End Function
    Public Shared Function RecoToBus_NullableLong(ByVal vValue As Object) As Nullable(Of Long)
        If SBZalrorio.ZALRORIOOnkoArvoTyhjaTaiNull(vValue) Then Return Nothing
        Return SBFormat.RecoToBus_Long(vValue)
    End Function
    Public Shared Function RecoToBus_NullableInt(ByVal vValue As Object) As Nullable(Of Integer)
        If SBZalrorio.ZALRORIOOnkoArvoTyhjaTaiNull(vValue) Then Return Nothing
        Return SBFormat.RecoToBus_Int(vValue)
    End Function
    Public Shared Function RecoToBus_NullableDbl(ByVal vValue As Object) As Nullable(Of Double)
        If SBZalrorio.ZALRORIOOnkoArvoTyhjaTaiNull(vValue) Then Return Nothing
        Return SBFormat.RecoToBus_Dbl(vValue)
    End Function
    Public Shared Function RecoToBus_NullableSingle(ByVal vValue As Object) As Nullable(Of Single)
        If SBZalrorio.ZALRORIOOnkoArvoTyhjaTaiNull(vValue) Then Return Nothing
        Return SBFormat.RecoToBus_Single(vValue)
    End Function
    Public Shared Function RecoToBus_NullableShort(ByVal vValue As Object) As Nullable(Of Short)
        If SBZalrorio.ZALRORIOOnkoArvoTyhjaTaiNull(vValue) Then Return Nothing
        Return SBFormat.RecoToBus_Short(vValue)
    End Function
#End Region

#Region " 'Reco to Sql' "

    Public Shared Function RecoToSQL_Long(ByVal vValue As Object) As String
        ' The RecoToSQL functions read through the Nullable readers; non-empty content that holds
        ' no number is still written as 0.
        Return SBFormat.RecoToSQL_Long(vValue, Nothing)
    End Function
    Public Shared Function RecoToSQL_Long(ByVal vValue As Object, ByVal vUseThisValueIfNull As Nullable(Of Long)) As String
        ' Goes through the Nullable reader, so a value SBZalrorio.ZALRORIOOnkoArvoTyhjaTaiNull reports as
        ' empty is written as Null or the fallback, unlike UiToSQL_Long.
        Return SBFormat.BusToSQL_Long(SBFormat.RecoToBus_NullableLong(vValue), vUseThisValueIfNull)
    End Function
    Public Shared Function RecoToSQL_Int(ByVal vValue As Object) As String
        Return SBFormat.RecoToSQL_Int(vValue, Nothing)
    End Function

    Public Shared Function RecoToSQL_Int(ByVal vValue As Object, ByVal vUseThisValueIfNull As Nullable(Of Integer)) As String
        Return SBFormat.BusToSQL_Int(SBFormat.RecoToBus_NullableInt(vValue), vUseThisValueIfNull)
    End Function
    Public Shared Function RecoToSQL_Dbl(ByVal vValue As Object) As String
        Return SBFormat.RecoToSQL_Dbl(vValue, Nothing)
    End Function

    Public Shared Function RecoToSQL_Dbl(ByVal vValue As Object, ByVal vUseThisValueIfNull As Nullable(Of Double)) As String
        Return SBFormat.BusToSQL_Dbl(SBFormat.RecoToBus_NullableDbl(vValue), vUseThisValueIfNull)
    End Function
    Public Shared Function RecoToSQL_Single(ByVal vValue As Object) As String
        Return SBFormat.RecoToSQL_Single(vValue, Nothing)
    End Function
    Public Shared Function RecoToSQL_Single(ByVal vValue As Object, ByVal vUseThisValueIfNull As Nullable(Of Single)) As String
        Return SBFormat.BusToSQL_Single(SBFormat.RecoToBus_NullableSingle(vValue), vUseThisValueIfNull)
    End Function
    ''' <summary>
    ''' The two-argument form is the only RecoToSQL_Short; pass Nothing as vUseThisValueIfNull to
    ''' get plain Null.
    ''' </summary>
    Public Shared Function RecoToSQL_Short(ByVal vValue As Object, ByVal vUseThisValueIfNull As Nullable(Of Short)) As String
        Return SBFormat.BusToSQL_Short(SBFormat.RecoToBus_NullableShort(vValue), vUseThisValueIfNull)
    End Function

    Public Shared Function RecoToSQL_S_DB(ByVal vValue As Object, ByVal vTreatAsUnicodeString As Boolean) As String
        ' RecoToBus_S with vReturnNothing True hands a Nothing input on as Nothing rather than an
        ' empty string, so BusToSQL_S_DB sees the missing value itself.
        Return BusToSQL_S_DB(SBFormat.RecoToBus_S(vValue, True), vTreatAsUnicodeString)
    End Function

    Public Shared Function RecoToSQL_S_DB(ByVal vValue As Object) As String
        Return SBFormat.RecoToSQL_S_DB(vValue, True)
    End Function

    Public Shared Function RecoToSQL_S_DataTable(ByVal vValue As Object) As String
        Return SBFormat.RecoToSQL_S_DB(vValue, False)
    End Function

    <Obsolete("Käytä ..ToSQL_S_DB (kun menee suoraan tietokannalle) tai ..ToSQL_S_DataTable (Kun koskee datasetille jo haettua dataa. Esim. RowFilter) tämän sijaan.")> _
    Public Shared Function RecoToSQL_S(ByVal vValue As Object) As String
        Return SBFormat.RecoToSQL_S_DB(vValue, False)
    End Function

    Public Shared Function RecoToSQL_Guid(ByVal vValue As Object) As String
        Return SBFormat.BusToSQL_Guid(SBFormat.RecoToBus_NullableGuid(vValue))
    End Function

    Public Shared Function RecoToSQL_Date(ByVal vValue As Object, ByVal vReturnTime As Boolean, ByVal vDatabasetype As enuFormatDatabasetype) As String
        ' There is no fallback overload here: empty values give Null, and non-empty text that is
        ' no date arrives as the default Date rather than Nothing.
        Return SBFormat.BusToSQL_Date(SBFormat.RecoToBus_NullableDate(vValue), vReturnTime, vDatabasetype)
    End Function

    Public Shared Function RecoToSQL_TF(ByVal vValue As Object) As String
        Return SBFormat.RecoToSQL_TF(vValue, Nothing, enuDBBooleanType.eniReturnSBDBBoolean)
    End Function
    Public Shared Function RecoToSQL_TF(ByVal vValue As Object, ByVal vUseThisValueIfNull As Nullable(Of Boolean)) As String
        Return SBFormat.RecoToSQL_TF(vValue, vUseThisValueIfNull, enuDBBooleanType.eniReturnSBDBBoolean)
    End Function
    Public Shared Function RecoToSQL_TF(ByVal vValue As Object, ByVal vUseThisValueIfNull As Nullable(Of Boolean), ByVal vReturnValue As enuDBBooleanType) As String
        ' Empty values go to the fallback or Null; any other value is read by RecoToBus_TF and
        ' written in the vReturnValue style.
        Return SBFormat.BusToSQL_TF(SBFormat.RecoToBus_NullableTF(vValue), vUseThisValueIfNull, vReturnValue)
    End Function

#End Region

#Region "bus to CSV"
    Public Shared Function BusToCSV_S(ByVal vOrgValue As String, ByVal vSep As String, ByVal vCutToFirstEnter As Boolean) As String
        Dim voRetVal As String
        ' Prepares one CSV field: Nothing and "" become "", and other text is quoted only when
        ' needed, with embedded double quotes doubled.
        If Not String.IsNullOrEmpty(vOrgValue) Then
            Dim j As Integer
            Dim k As Integer
            Dim vFound As Integer

            Dim vPeel As String = vOrgValue
            Dim vQuote As String = """"
            Dim vDirty As Boolean = False
            ' With vCutToFirstEnter the value is cut at its first carriage return when it has one,
            ' otherwise at its first line feed, so a text of "first", CR, LF, "second" keeps
            ' "first"; without it, a line break forces quoting so the field can span lines.
            If vPeel.IndexOf(ControlChars.Lf) > -1 OrElse vPeel.IndexOf(ControlChars.Cr) > -1 Then
                If vCutToFirstEnter Then
                    'Find out which char is used
                    If vPeel.IndexOf(ControlChars.Cr) > -1 Then
                        vPeel = vPeel.Substring(0, vPeel.IndexOf(ControlChars.Cr))
                    Else
                        vPeel = vPeel.Substring(0, vPeel.IndexOf(ControlChars.Lf))
                    End If
                Else
                    vDirty = True
                End If
            End If
            ' A separator, a double quote, or a leading or trailing space also force quoting: with
            ' vSep ";" the value a;b is written inside quotes. An empty vSep matches at index 0,
            ' so then every non-empty value is quoted.
            If vPeel.IndexOf(vSep) > -1 Then vDirty = True
            If vPeel.IndexOf(vQuote) > -1 Then vDirty = True
            If vPeel.StartsWith(" ") OrElse vPeel.EndsWith(" ") Then vDirty = True

            If vDirty Then
                j = Len(vPeel)
                voRetVal = vPeel
                'optimointi => if Instr => ei käydä merkkejä läpi, jos lainausmerkkejä ei ole
                If InStr(1, vPeel, vQuote, CompareMethod.Binary) Then
                    k = 1
                    ' Doubles each double quote the way BusToSQL_S_DB doubles apostrophes: k skips
                    ' past both quotes after an insertion and j follows the growing length, so say
                    ' "hi" ends as "say ""hi""" after wrapping.
                    Do While k <= j
                        vFound = InStr(k, voRetVal, vQuote, CompareMethod.Binary)
                        If vFound <= 0 Then
                            Exit Do
                        End If
                        voRetVal = Left(voRetVal, vFound) & vQuote & Right(voRetVal, j - vFound)
                        k = vFound + 2
                        vFound = 0
                        j = j + 1
                    Loop
                Else
                    voRetVal = vPeel
                End If
                ' The outer quotes are added after doubling, so they stay single.
                voRetVal = vQuote & voRetVal & vQuote
            Else
                voRetVal = vPeel
            End If

        Else
            voRetVal = ""
        End If

        Return voRetVal

    End Function

#End Region

#Region " Muunnosfunktiot "

    ''' <summary>
    ''' Formats 1.2 with the current thread culture and takes the character between the digits, e.g.
    ''' "," when the text is "1,2". The RecoToBus number parsers rebuild text around it so that
    ''' IsNumeric, CLng and CDbl accept it.
    ''' </summary>
    Public Overloads Shared Function ZALRORIOPalautaWindowsErotin() As String
        'Palauttaa Windowsin nykyisen desimaalierottimen
        Return 1.2.ToString().Substring(1, 1)
    End Function

#End Region

#Region "pyöristys funktiot"

    Public Shared Function SBRound(ByVal vNumber As Double, ByVal vLength As Integer) As Double
        'pyöristää luvun, samat parametrit kuin BusToUi_Dbl

        'vLength voi olla negatiivinen.

        Dim vRetVal As Double
        ' Converting to Decimal first lets Math.Round work on decimal digits, so 2.675 rounds to
        ' 2.68 instead of being affected by its binary Double form; AwayFromZero sends halves
        ' outward, e.g. -2.5 to -3. The conversion throws OverflowException for NaN, infinities or
        ' values beyond the Decimal range.
        Dim vDecimal As New Decimal(vNumber)

        ' 999 is the same no-rounding marker that BusToUi_Dbl uses for up to ten decimals; any
        ' other vLength above 28 makes Decimal rounding throw.
        If vLength <> 999 Then
            ' A negative vLength rounds to tens, hundreds and so on: SBRound(1250, -2) divides by
            ' 100 to 12.5, rounds to 13 and multiplies back to 1300.
            If vLength > -1 Then
                'oikean puolen pyöristys
                vRetVal = Math.Round(vDecimal, vLength, MidpointRounding.AwayFromZero)
            Else
                'vasemman puolen pyöristys => jaetaan, pyöristetään desimaalit pois ja kerrotaan takaisin
                vRetVal = Math.Round(New Decimal(vNumber / Math.Pow(10, Math.Abs(vLength))), 0, MidpointRounding.AwayFromZero) * Math.Pow(10, Math.Abs(vLength))
            End If
        Else
            'No rounding
            vRetVal = vNumber
        End If

        Return vRetVal

    End Function

    Public Shared Function SBRound_ToUi(ByVal vNumber As Double, ByVal vLength As Integer, ByVal vShowZeroAsEmpty As Boolean) As String
        Dim vRetVal As String
        Dim vRound As Double

        ' The rounded value is shown by BusToUi_Dbl with vLength decimal positions, or none for a
        ' negative vLength, grouped with spaces; SBRound_ToUi(1250, -2, False) gives "1 300".
        vRound = SBRound(vNumber, vLength)

        If vLength <> 999 Then
            Dim vD2UiDesimal As Short
            If vLength >= 0 Then
                vD2UiDesimal = vLength
            Else
                'leftSide
                vD2UiDesimal = 0   'ei desimaaleja
            End If

            ' vShowZeroAsEmpty blanks a zero result.
            vRetVal = BusToUi_Dbl(vRound, vD2UiDesimal, vShowZeroAsEmpty, False, False)
        Else
            ' With 999 the plain Double.ToString in the current culture is used, without grouping;
            ' only an exact zero is blanked.
            vRetVal = vRound.ToString
            If vShowZeroAsEmpty Then
                If SBFormat.RecoToBus_Dbl(vRound) = 0 Then vRetVal = ""
            End If
        End If

        Return vRetVal
    End Function

#End Region

#Region "aikaformaattifunktio"

    Public Shared Function FormatTimeStringToFixedTimeString(ByVal vText As String) As String
        'tuottaa stringin muodossa 00:00:00
        Dim vArray As String()
        Dim vTemp As String = ""

        ' Builds hh:mm:ss from the first three colon-separated parts, each read by RecoToUi_Int;
        ' missing parts become "00" and extra parts are ignored, so "7:5" gives "07:05:00". A
        ' Nothing vText makes Split throw.
        vArray = vText.Split(":"c)
        Dim vRetVal As String = ""
        For i As Integer = 0 To 2
            If i < vArray.Length Then
                ' Each part is padded to two digits and Right keeps the last two, so "123"
                ' contributes "23"; blank or non-numeric parts read as 0 and give "00".
                vTemp = SBFormat.RecoToUi_Int(vArray(i)).PadLeft(2, "0"c)
            Else
                vTemp = "00"
            End If
            vRetVal = vRetVal & ":" & Right(vTemp, 2)
        Next

        ' Every part is prefixed with ":", so the built text starts with a colon that Right(.., 8)
        ' drops.
        Return Right(vRetVal, 8)

    End Function

#End Region

#Region "stringin capitalisointi"
    Public Shared Function SBProperCase(ByVal vString As String) As String
        ' Nothing and whitespace-only input return "", not the original spaces. Otherwise only the
        ' first character is upper-cased with the current culture and the rest is left alone: "abc
        ' DEF" becomes "Abc DEF", and a leading space stays as it is.
        If Len(Trim(vString)) = 0 Then
            Return ""
        Else
            Return (vString.Substring(0, 1).ToUpper() & vString.Substring(1))
        End If
    End Function
#End Region

#Region " Format Double to String with Force Dot "
    Public Shared Function FormatDoubleToStringWithForceDOT(ByVal number As Double) As String
        ' formats a given double number to string with '.' despite of local cultures

        ' Make sure to use a type that provoide you the representaions based on DOT
        Dim formattingtype As System.Globalization.CultureInfo = System.Globalization.CultureInfo.GetCultureInfo("en-US")
        ' Get the formatted value with the '.'
        Dim result As String = number.ToString(formattingtype)
        ' The en-US culture writes "." as decimal point and the default format adds no group
        ' separators, so 1234.5 gives "1234.5" in any thread culture; very large or small values
        ' can still come out in exponent form such as "1E+16".
        Return result

    End Function
#End Region

#Region " Replace Tags"
    ''' <summary>
    ''' Replaces tags into good output and returns new string with values
    ''' </summary>
    ''' <param name="str">Example string "mybackup{timestamp}.bak"</param>
    ''' <returns>"mybackup20170302133129.bak"</returns>
    ''' <remarks></remarks>
    Public Shared Function ReplaceTags(ByVal str As String) As String

        Dim retStr As String
        retStr = str

        Dim timeStamp As String
        Dim nowtime As DateTime = DateTime.Now()

        ' The stamp is year, month, day, hour (0 to 23), minute and second, each but the year
        ' padded to two digits, then milliseconds without padding, so it is 15 to 17 characters
        ' long and in local time.
        timeStamp = nowtime.Year & nowtime.Month.ToString().PadLeft(2, "0"c) & nowtime.Day.ToString().PadLeft(2, "0"c) & nowtime.Hour.ToString().PadLeft(2, "0"c) & nowtime.Minute.ToString().PadLeft(2, "0"c) & nowtime.Second.ToString().PadLeft(2, "0"c) & nowtime.Millisecond.ToString()

        ' Replace swaps every occurrence for the one stamp computed above; a string without the
        ' tag comes back unchanged, and a Nothing str makes Replace throw.
        retStr = retStr.Replace(TAG_TIMESTAMP, timeStamp)

        Return retStr
    End Function
#End Region

End Class

End Namespace
