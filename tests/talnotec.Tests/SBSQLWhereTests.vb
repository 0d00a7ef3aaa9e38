Imports System.Data
Imports talnotec.DB.SQL
Imports Xunit

''' <summary>
''' Each test builds a search condition with CreateSearchCondition and checks it one of two ways: in
''' row-filter mode by running it through DataTable.Select, in SQL mode by comparing the text
''' exactly.
''' </summary>
Public Class SBSQLWhereTests
    ''' <summary>
    ''' Ids run 1 to 7 in list order, because each row takes Rows.Count + 1 before it is added. The
    ''' filter's matches are sorted by Id and joined with commas, so one assertion checks both which
    ''' rows matched and their order.
    ''' </summary>
    Private Shared Function Names(filter As String) As String
        Dim table As New DataTable()
        table.Columns.Add("Id", GetType(Integer))
        table.Columns.Add("Name", GetType(String))
        For Each name In {"Anna", "Bert", "Berta", "Carl", "O'Neil", "Dora", "Emil"}
            table.Rows.Add(table.Rows.Count + 1, name)
        Next
        Return String.Join(",", table.Select(filter, "Id").Select(Function(r) CStr(r("Name"))))
    End Function

    <Fact>
    Public Sub RowFilterConditionsSelectTheRows()
        ' "2-4,7" mixes a range with a single value, so Ids 2, 3, 4 and 7 give the four names
        ' expected below.
        Dim ids As String = SBSQLWhere.CreateSearchCondition("Id", "2-4,7", SBSQLWhere.pnuTextType.enuInteger, False, SBSQLWhere.pnuSeachType.enuRowFilter)
        Assert.Equal("Bert,Berta,Carl,Emil", Names(ids))
        ' With the wildcard flag True, "ber" matches both names that start with those letters, not
        ' just an exact name. The apostrophe name checks that quoting inside the filter text
        ' holds.
        Dim text As String = SBSQLWhere.CreateSearchCondition("Name", "ber,O'Neil", SBSQLWhere.pnuTextType.enuString, True, SBSQLWhere.pnuSeachType.enuRowFilter)
        Assert.Equal("Bert,Berta,O'Neil", Names(text))
        ' Without wildcards a single value has to match exactly, so only one row is selected.
        Assert.Equal("Dora", Names(SBSQLWhere.CreateSearchCondition("Name", "Dora", SBSQLWhere.pnuTextType.enuString, False, SBSQLWhere.pnuSeachType.enuRowFilter)))
    End Sub

    <Fact>
    Public Sub DateConditionsWorkAsRowFilters()
        Dim table As New DataTable()
        table.Columns.Add("Born", GetType(Date))
        table.Rows.Add(#1/2/2024#)
        table.Rows.Add(#3/4/2024#)
        ' The date text is read month first, so "1/2/2024" matches the first row. The range 1/1 to
        ' 2/1 also covers only that row.
        Assert.Single(table.Select(SBSQLWhere.CreateSearchCondition("Born", "1/2/2024", SBSQLWhere.pnuTextType.enuDate, False, SBSQLWhere.pnuSeachType.enuRowFilter)))
        Assert.Single(table.Select(SBSQLWhere.CreateSearchCondition("Born", "1/1/2024-2/1/2024", SBSQLWhere.pnuTextType.enuDate, False, SBSQLWhere.pnuSeachType.enuRowFilter)))
    End Sub

    <Fact>
    Public Sub SqlConditionsUseInLikeAndRanges()
        ' The expected text puts single values into one IN list ahead of the ranges. The reversed
        ' range "4-2" comes out as >= 2 and <= 4.
        Assert.Equal("((Id IN (7)) OR (Id >= 2 and Id <= 4))", SBSQLWhere.CreateSearchCondition("Id", "4-2,7", SBSQLWhere.pnuTextType.enuInteger, False, SBSQLWhere.pnuSeachType.enuSQL))
        ' The value containing % becomes a LIKE term, while the plain value stays in the IN list
        ' with an N prefix and its apostrophe doubled.
        Assert.Equal("((Name IN (N'O''Neil')) OR (Name like N'Ber%'))", SBSQLWhere.CreateSearchCondition("Name", "Ber%,O'Neil", SBSQLWhere.pnuTextType.enuString, False, SBSQLWhere.pnuSeachType.enuSQL))
        ' Text made only of a comma and blanks gives an empty condition rather than an empty IN
        ' list.
        Assert.Equal("", SBSQLWhere.CreateSearchCondition("Id", " , ", SBSQLWhere.pnuTextType.enuInteger, False, SBSQLWhere.pnuSeachType.enuSQL))
    End Sub

    <Fact>
    Public Sub WildcardsLeaveNumbersAndFractionalRangesSwap()
        ' The wildcard flag has no effect on an integer column: the result is the same four rows
        ' as without it.
        Assert.Equal("Bert,Berta,Carl,Emil", Names(SBSQLWhere.CreateSearchCondition("Id", "2-4,7", SBSQLWhere.pnuTextType.enuInteger, True, SBSQLWhere.pnuSeachType.enuRowFilter)))
        ' A reversed fractional range is swapped the same way as an integer one: 2.7-2.6 becomes
        ' >= 2.6 and <= 2.7.
        Assert.Equal("((Price >= 2.6 and Price <= 2.7))", SBSQLWhere.CreateSearchCondition("Price", "2.7-2.6", SBSQLWhere.pnuTextType.enuDouble, False, SBSQLWhere.pnuSeachType.enuSQL))
    End Sub

    <Fact>
    Public Sub NonNumericTextIsRejected()
        ' A range end that is not a number makes the text invalid for an integer column, while
        ' ranges and lists of digits pass.
        Assert.False(SBSQLWhere.IsSearchText("1-x", SBSQLWhere.pnuTextType.enuInteger))
        Assert.True(SBSQLWhere.IsSearchText("1-3,5", SBSQLWhere.pnuTextType.enuInteger))
        ' Text that fails the numeric check raises ArgumentException instead of being written into
        ' the SQL.
        Assert.Throws(Of ArgumentException)(Function() SBSQLWhere.CreateSearchCondition("Id", "1;drop", SBSQLWhere.pnuTextType.enuInteger, False, SBSQLWhere.pnuSeachType.enuSQL))
    End Sub
End Class
