Imports System.Globalization
Imports talnotec.Common.Bus
Imports Xunit

Public Class SBFormatTests
    ''' <summary>
    ''' Invariant culture makes "." the decimal point on every machine; its group separator is ",",
    ''' so the space in "1 234.50" comes from SBFormat itself.
    ''' </summary>
    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
    End Sub

    <Fact>
    Public Sub ConvertsBetweenUiBusinessAndSql()
        Assert.Equal(1234.5, SBFormat.UiToBus_Dbl("1234.5"))
        Assert.Equal("1 234.50", SBFormat.BusToUi_Dbl(1234.5, 2))
        ' Database strings get the N prefix and doubled quotes, while DataTable strings get no N.
        ' DataTable dates use #MM/dd/yyyy# with unpadded time parts ("9:5:0.000"), and object
        ' names get brackets with ] doubled.
        Assert.Equal("N'O''Neil'", SBFormat.BusToSQL_S_DB("O'Neil"))
        Assert.Equal("'O''Neil'", SBFormat.BusToSQL_S_DataTable("O'Neil"))
        Assert.Equal("#03/05/2024 9:5:0.000#", SBFormat.BusToSQL_Date(New Date(2024, 3, 5, 9, 5, 0), True, enuFormatDatabasetype.eniDatatable))
        Assert.Equal("[my]]table]", SBFormat.BusToSql_ObjectString("my]table"))
        ' The value contains quotes and the ";" separator, so it is wrapped in quotes and its
        ' inner quotes are doubled.
        Assert.Equal("""say """"hi"""";x""", SBFormat.BusToCSV_S("say ""hi"";x", ";", False))
        ' -2 digits rounds 1250 to hundreds and gives 1 300: the .5 goes away from zero, where
        ' banker's rounding would give 1 200.
        Assert.Equal("1 300", SBFormat.SBRound_ToUi(1250, -2, False))
    End Sub

    <Fact>
    Public Sub ThreeArgumentFormattersDropEmptyDecimalsButKeepZero()
        ' With True, decimals that are all zero are dropped (12, not 12.00), 12.50 keeps both
        ' digits and zero stays "0", but 0.001 rounded to 2 digits gives "".
        Assert.Equal("12", SBFormat.BusToUi_Dbl(12, 2, True))
        Assert.Equal("12.50", SBFormat.BusToUi_Dbl(12.5, 2, True))
        Assert.Equal("0", SBFormat.BusToUi_Dbl(0, 2, True))
        Assert.Equal("12", SBFormat.BusToUi_Single(12, 2, True))
        Assert.Equal("", SBFormat.SBRound_ToUi(0.001, 2, True))
    End Sub

    <Fact>
    Public Sub BadOrEmptyInputGivesTheTypeDefault()
        ' Text that isn't a number and DBNull give 0; Nothing becomes the SQL literal Null and an
        ' empty UI text.
        Assert.Equal(0, SBFormat.UiToBus_Int("abc"))
        Assert.Equal(0, SBFormat.RecoToBus_Int(DBNull.Value))
        Assert.Equal("Null", SBFormat.BusToSQL_S_DB(Nothing))
        Assert.Equal("", SBFormat.BusToUi_Dbl(Nothing, 2))
    End Sub
End Class
