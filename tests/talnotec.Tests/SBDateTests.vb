Imports talnotec.Common.Bus
Imports Xunit

Public Class SBDateTests
    <Fact>
    Public Sub DateHelpersGiveTheRightDays()
        ' The result is the latest given weekday on or before the date. 1 Jan 2024 is a Monday, so
        ' a Wednesday start gives 27 Dec 2023. Sunday 7 Jan falls back to 1 Jan, and Saturday 13
        ' Jan with a Sunday start gives 7 Jan.
        Assert.Equal(New Date(2023, 12, 27), SBDate.GetFirstDateOfWeek(New Date(2024, 1, 1), DayOfWeek.Wednesday))
        Assert.Equal(New Date(2024, 1, 1), SBDate.GetFirstDateOfWeek(New Date(2024, 1, 1), DayOfWeek.Monday))
        Assert.Equal(New Date(2024, 1, 1), SBDate.GetFirstDateOfWeek(New Date(2024, 1, 7), DayOfWeek.Monday))
        Assert.Equal(New Date(2024, 1, 7), SBDate.GetFirstDateOfWeek(New Date(2024, 1, 13), DayOfWeek.Sunday))
        Dim year As Integer
        ' An ISO week can belong to the neighbouring year, which comes back through the ByRef
        ' year. 30 Dec 2013 is week 1 of 2014, and Sunday 3 Jan 2021 is week 53 of 2020.
        Assert.Equal(1, SBDate.GetIso8601WeekOfYear(New Date(2013, 12, 30), year).ReturnValue)
        Assert.Equal(2014, year)
        Assert.Equal(53, SBDate.GetIso8601WeekOfYear(New Date(2021, 1, 3), year).ReturnValue)
        Assert.Equal(2020, year)
        Assert.Equal(New Date(2024, 2, 29), SBDate.LastDayInMonth(2024, 2))
        ' The area 22:00–06:00 wraps past midnight, so 05:00 is inside it and 12:00 is not.
        Assert.True(SBDate.Is24TimeInArea(New TimeSpan(5, 0, 0), New TimeSpan(22, 0, 0), New TimeSpan(6, 0, 0)))
        Assert.False(SBDate.Is24TimeInArea(New TimeSpan(12, 0, 0), New TimeSpan(22, 0, 0), New TimeSpan(6, 0, 0)))
    End Sub

    <Fact>
    Public Sub StringFormsRoundTripAndShortTextIsRejected()
        ' The SB date-time form is 14 digits, yyyyMMddHHmmss, and the date form is 8 digits; 7
        ' digits give Nothing.
        Assert.Equal("20240229130509", SBDate.ConvertDateTimeToSBStringDateTime(New Date(2024, 2, 29, 13, 5, 9)))
        Assert.Equal(New Date(2024, 2, 29, 13, 5, 9), SBDate.ConvertSBStringDateTimeToDateTime("20240229130509").Value)
        Assert.Equal(New Date(2024, 2, 29), SBDate.ConvertSBStringDateToDate("20240229").Value)
        Assert.Null(SBDate.ConvertSBStringDateToDate("2024022"))
        ' "01230" has five characters, one in front of the HHMM digits; it means 12:30 and
        ' converts back the same way. The four-character "1230" is not taken, so the default
        ' argument (1 hour) comes back.
        Assert.Equal(New TimeSpan(12, 30, 0), SBDate.ConvertSHHMMToTimeSpan("01230", TimeSpan.Zero))
        Assert.Equal(TimeSpan.FromHours(1), SBDate.ConvertSHHMMToTimeSpan("1230", TimeSpan.FromHours(1)))
        Assert.Equal("01230", SBDate.ConvertTimeSpanToSHHMM(New TimeSpan(12, 30, 0)))
    End Sub
End Class
