' SBDate holds shared helpers that convert between Date or TimeSpan values and fixed-width digit
' strings (SHHMM, yyyymmdd and yyyymmddhhmmss). It also computes week starts, ISO 8601 week
' numbers, month bounds, time-window checks and localized names. Each parser compares the input
' length against its matching length function before reading fixed positions. Short input gives a
' default or Nothing instead of an exception. Digit fields become integers through
' SBFormat.UiToBus_Int, and no state is kept between calls.
Option Strict Off

Imports talnotec.Common

Namespace Common.Bus
Public Class SBDate

    ' Muokattu toimimaan tietoliikenneyhtiön joustamattomassa päivämääräformaatissa

    Public Shared Function SBSHHMMLength() As Int32
        Return 5
    End Function

    ''' <summary>
    ''' The string must be exactly SBSHHMMLength characters long. Characters 0-2 become hours,
    ''' characters 3-4 become minutes, and seconds are zero. Any other length returns vDefaultValue.
    ''' </summary>
    Public Shared Function ConvertSHHMMToTimeSpan(ByVal vSHHMM As String, ByVal vDefaultValue As TimeSpan) As TimeSpan

        ConvertSHHMMToTimeSpan = New TimeSpan

        If vSHHMM.Length = SBSHHMMLength() Then
            ConvertSHHMMToTimeSpan = New TimeSpan(SBFormat.UiToBus_Int(vSHHMM.Substring(0, 3)), SBFormat.UiToBus_Int(vSHHMM.Substring(3, 2)), 0)
        Else
            ConvertSHHMMToTimeSpan = vDefaultValue
        End If

    End Function

    ''' <summary>
    ''' Only the Hours and Minutes components are written, so whole days and seconds are dropped.
    ''' For example, 12 h 30 min gives "012" &amp; "30" = "01230", the shape ConvertSHHMMToTimeSpan
    ''' reads back.
    ''' </summary>
    Public Shared Function ConvertTimeSpanToSHHMM(ByVal vTimeSpan As TimeSpan) As String
        'Palauttaa SHHMM muotoisen tekstin ajan vTimeSpan millisekuneista

        Return vTimeSpan.Hours.ToString.PadLeft(3, "0"c) & vTimeSpan.Minutes.ToString.PadLeft(2, "0"c)

    End Function

#Region "Yyyymmdd"

    Public Shared Function ConvertDateToSBStringDate(ByVal vDateTime As Date) As String
        ' Palauttaa vDateTimen SBStringDate muodossa

        Return (vDateTime.Year.ToString.PadLeft(4, "0"c) _
                & vDateTime.Month.ToString.PadLeft(2, "0"c) _
                & vDateTime.Day.ToString.PadLeft(2, "0"c))

    End Function

    ''' <summary>
    ''' The length test uses the trimmed string, but Mid reads 1-based positions 1-4, 5-6 and 7-8 of
    ''' the string as year, month and day. Characters after the eighth are ignored, and shorter
    ''' input returns Nothing. An impossible month or day makes the Date constructor throw.
    ''' </summary>
    Public Shared Function ConvertSBStringDateToDate(ByVal vDateTimeString As String) As Date?
        Dim rDateTime As Date

        'Palauttaa yyyymmdd muodossa olevan DateTime ajan

        If Len(Trim(vDateTimeString)) >= SBStringDateLength() Then
            rDateTime = New Date(SBFormat.UiToBus_Int(Mid(vDateTimeString, 1, 4)), SBFormat.UiToBus_Int(Mid(vDateTimeString, 5, 2)), SBFormat.UiToBus_Int(Mid(vDateTimeString, 7, 2)))
        Else
            Return Nothing
        End If

        Return rDateTime

    End Function

    Public Shared Function SBStringDateLength() As Int32
        Return 8
    End Function

    ''' <summary>
    ''' DayOfWeek runs from Sunday = 0 to Saturday = 6, and iDayIncrementer is zero or negative, so
    ''' the result is vDate or an earlier day with the same time of day. With a Monday start, a
    ''' Wednesday gives 1 - 3 = -2. A Sunday gives 1 - (0 + 7) = -6, which goes back to the previous
    ''' Monday.
    ''' </summary>
    Public Shared Function GetFirstDateOfWeek(ByVal vDate As Date, ByVal vWeekStartDay As DayOfWeek) As Date

        Dim iDayIncrementer As Int32

        If vWeekStartDay <= vDate.DayOfWeek Then
            iDayIncrementer = (vWeekStartDay - vDate.DayOfWeek)
        Else
            iDayIncrementer = (vWeekStartDay - (vDate.DayOfWeek + 7))
        End If

        Return DateAdd("d", iDayIncrementer, vDate)

    End Function

#End Region

#Region "Yyyymmddhhmmss"

    Public Shared Function ConvertDateTimeToSBStringDateTime(ByVal vDateTime As Date) As String
        ' Palauttaa vDateTimen SBStringDateTime muodossa

        Return _
                    (vDateTime.Year.ToString.PadLeft(4, "0"c) _
                    & vDateTime.Month.ToString.PadLeft(2, "0"c) _
                    & vDateTime.Day.ToString.PadLeft(2, "0"c) _
                    & vDateTime.Hour.ToString.PadLeft(2, "0"c) _
                    & vDateTime.Minute.ToString.PadLeft(2, "0"c) _
                    & vDateTime.Second.ToString.PadLeft(2, "0"c))

    End Function

    ''' <summary>
    ''' Works like ConvertSBStringDateToDate over 14 characters, and also reads hour, minute and
    ''' second from positions 9-10, 11-12 and 13-14.
    ''' </summary>
    Public Shared Function ConvertSBStringDateTimeToDateTime(ByVal vDateTimeString As String) As Date?
        Dim rDateTime As Date

        'Palauttaa yyyymmddhhmmss muodossa olevan DateTime ajan

        If Len(Trim(vDateTimeString)) >= SBStringDateTimeLength() Then
            rDateTime = New Date(SBFormat.UiToBus_Int(Mid(vDateTimeString, 1, 4)), SBFormat.UiToBus_Int(Mid(vDateTimeString, 5, 2)), SBFormat.UiToBus_Int(Mid(vDateTimeString, 7, 2)), SBFormat.UiToBus_Int(Mid(vDateTimeString, 9, 2)), SBFormat.UiToBus_Int(Mid(vDateTimeString, 11, 2)), SBFormat.UiToBus_Int(Mid(vDateTimeString, 13, 2)))
        Else
            Return Nothing
        End If

        Return rDateTime

    End Function

    Public Shared Function SBStringDateTimeLength() As Int32
        Return 14
    End Function

#End Region

    ''' <summary>
    ''' Both bounds are inclusive. When vStartTime is after vEndTime, the window wraps past midnight
    ''' and is checked as start..23:59:59 or 00:00..end; And binds tighter than Or, which keeps the
    ''' second pair grouped. For example, with start 22:00 and end 06:00, 23:00 passes the first
    ''' pair, 05:00 the second, and 12:00 neither.
    ''' </summary>
    Public Shared Function Is24TimeInArea(ByVal vTime As TimeSpan, ByVal vStartTime As TimeSpan, ByVal vEndTime As TimeSpan) As Boolean
        ' Tarkistaa, onko vTime vStartTimen ja vEndTimen rajaamalla alueella
        ' Ottaa huomioon vuorokauden vaihtumisen

        If vStartTime <= vEndTime Then
            If (vTime >= vStartTime) _
                        And (vTime <= vEndTime) Then
                Return True
            Else
                Return False
            End If
        Else ' Aikaväli kulkee 24.00/0.00 yli
            If ((vTime >= vStartTime) _
                        And (vTime <= New TimeSpan(23, 59, 59))) _
                        Or (vTime >= New TimeSpan(0, 0, 0)) _
                        And (vTime <= vEndTime) Then
                Return True
            Else
                Return False
            End If
        End If

    End Function

    ''' <summary>
    ''' The result has a midnight time and DateTimeKind.Unspecified, because this constructor takes
    ''' no kind.
    ''' </summary>
    Public Shared Function GetDateWithoutTime(ByVal vDate As Date) As Date
        ' Palauttaa vDateTimen päivämäärän ilman aikaa

        Return New Date(vDate.Year, vDate.Month, vDate.Day)

    End Function

    ''' <summary>
    ''' Monday to Wednesday are first moved forward three days, to Thursday through Saturday of the
    ''' same ISO week. This lets GetWeekOfYear with FirstFourDayWeek and a Monday start match ISO
    ''' numbering. vYear receives the week-numbering year, which can differ from vDate.Year. Any
    ''' exception is stored in the result's SBErr.
    ''' </summary>
    Public Shared Function GetIso8601WeekOfYear(ByVal vDate As Date, ByRef vYear As Int32) As SBFunctionResult(Of Int32)
        ' Palauttaa vDaten vuoden ISO 8601 standardoiman viikkonumeron
        ' vYear palauttaa vuoden

        Dim objCalendar As System.Globalization.Calendar = System.Globalization.CultureInfo.InvariantCulture.Calendar
        Dim rResult As New SBFunctionResult(Of Int32)
        Dim tDayOfWeek As DayOfWeek = objCalendar.GetDayOfWeek(vDate)

        Try
            'Jos ollaan viikon ensimmäisessä kolmessa päivässä, lisätään kolme päivää
            If tDayOfWeek >= 1 And tDayOfWeek <= 3 Then
                vDate = vDate.AddDays(3)
            End If

            vYear = vDate.Year
            rResult.ReturnValue = objCalendar.GetWeekOfYear(vDate, System.Globalization.CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday)

            'Jos ollaan vuoden viimeisellä viikolla mutta kuukausi on tammikuu, viikon oikea vuosi on vuotta pienempi
            'Esimerkkitapaus 30.12.2013
            If rResult.ReturnValue >= 52 And vDate.Month < 12 Then
                vYear = vYear - 1
            End If

        Catch Ex As Exception
            rResult.SBErr.SetError(Ex)
        End Try

        Return rResult

    End Function

    Public Shared Function FirstDayInMonth(ByVal vYear As Int32, ByVal vMonth As Int32) As Date
        Return New Date(vYear, vMonth, 1)
    End Function

    Public Shared Function LastDayInMonth(ByVal vYear As Int32, ByVal vMonth As Int32) As Date
        Return New Date(vYear, vMonth, Date.DaysInMonth(vYear, vMonth))
    End Function

    ''' <summary>
    ''' 23:59:59.999 is the last millisecond of the month, so it works as an inclusive upper bound
    ''' paired with FirstDayInMonth.
    ''' </summary>
    Public Shared Function LastDayInMonthWithMaxTime(ByVal vYear As Int32, ByVal vMonth As Int32) As Date
        Return New Date(vYear, vMonth, Date.DaysInMonth(vYear, vMonth), 23, 59, 59, 999)
    End Function

    ''' <summary>
    ''' Month - 1 maps January to index 0 of the culture's MonthNames array.
    ''' </summary>
    Public Shared Function getMonthName(ByVal vDate As Date, ByVal vCultureInfo As System.Globalization.CultureInfo) As String
        'Hakee vDate päivämäärästä kyseisen kuukauden nimen

        Return vCultureInfo.DateTimeFormat.MonthNames(vDate.Month - 1)

    End Function

    ''' <summary>
    ''' The integer value of DayOfWeek indexes DayNames directly, since both start with Sunday at 0.
    ''' </summary>
    Public Shared Function getDayName(ByVal vDate As Date, ByVal vCultureInfo As System.Globalization.CultureInfo) As String
        'Hakee vDate päivämäärästä kyseisen viikonpäivän nimen

        Return vCultureInfo.DateTimeFormat.DayNames(vDate.DayOfWeek)

    End Function

End Class
End Namespace
