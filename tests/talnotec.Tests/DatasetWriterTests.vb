Imports System.Data
Imports System.IO
Imports talnotec.Common.Bus
Imports talnotec.logwriter
Imports Xunit

Public Class DatasetWriterTests
    ''' <summary>
    ''' Builds a one-table DataSet with one Integer column and one row holding 17, small enough for
    ''' the expected XML to be written out literally below.
    ''' </summary>
    Private Shared Function Orders() As DataSet
        Dim ds As New DataSet("Orders")
        ds.Tables.Add("Order").Columns.Add("No", GetType(Integer))
        ds.Tables(0).Rows.Add(17)
        Return ds
    End Function

    <Fact>
    Public Sub DataSetIsWrittenWithItsSchema()
        Dim target As String = Path.Combine(WorkDir, "orders.xml")
        ' The writer is built with True here, and the log below then expects a second line for the
        ' .xsd written beside the target.
        Dim writer As SBWriter = New SBDatasetToXml(Orders(), target, True)
        Using log As New SBLogWriterToMemory
            Assert.False(writer.WriteFile(log).HasError())
            ' ReadLog must match the two lines exactly, each ending in Environment.NewLine, with
            ' the data file first and the schema file second.
            Assert.Equal("Kirjoitetaan tiedosto " & target & "." & Environment.NewLine & "Kirjoitetaan skema-tiedosto " & Path.ChangeExtension(target, "xsd") & "." & Environment.NewLine, log.ReadLog())
        End Using
        ' The schema is read before the data so that No stays an Integer and compares equal to 17,
        ' instead of being inferred as text.
        Dim copy As New DataSet()
        copy.ReadXmlSchema(Path.ChangeExtension(target, "xsd"))
        copy.ReadXml(target)
        Assert.Equal(17, copy.Tables("Order").Rows(0)("No"))
        Using ms As New MemoryStream
            Assert.False(writer.WriteStream(ms).HasError())
            ' Spaces and line ends are stripped so indentation doesn't matter; the expected text
            ' has no XML declaration and no schema inline.
            Assert.Equal("<Orders><Order><No>17</No></Order></Orders>", Text.Encoding.UTF8.GetString(ms.ToArray()).Replace(vbLf, "").Replace(vbCr, "").Replace(" ", ""))
        End Using
        ' The command-line check takes "dataset,XML" in mixed case and rejects an xls target.
        Assert.True(SBDatasetToXml.IsMyCommandLineValue("dataset,XML"))
        Assert.False(SBDatasetToXml.IsMyCommandLineValue("DataSet,xls"))
    End Sub

    <Fact>
    Public Sub WriteErrorsAreLoggedAndReturned()
        ' The folder doesn't exist, so the write fails; the error is both returned in the result
        ' and written to the log.
        Dim target As String = Path.Combine(WorkDir, "no-folder", "orders.xml")
        Using log As New SBLogWriterToMemory
            Dim result As SBFunctionErrorResult = New SBDatasetToXml(Orders(), target, False).WriteFile(log)
            Assert.True(result.HasError())
            Assert.Contains("Virhe tiedoston " & target & " kirjoituksessa.", log.ReadLog())
        End Using
    End Sub
End Class
