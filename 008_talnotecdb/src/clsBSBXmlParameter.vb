' Turns lists of IDs into XML fragments: each ID becomes one row element, and the DocumentElement
' wrapper is stripped so only sibling row elements remain. The string overload builds its own
' untyped table. Both Guid overloads fill the typed SBGuidList table and share
' ReturnXMLFromDataTable.
Imports System.Data
Imports System.IO
Imports System.Xml
Imports System.Text
Imports talnotec.Common
Imports talnotec.Common.Bus

Public Class clsBSBXmlParameter

    Public Shared Function MakeStringIDListXmlString(ByVal voDT As DataTable, vIDFieldName As String) As String

        Dim loDT As New DataTable("SBGuidList")
        Dim loSw As New StringWriter
        Dim loRow As DataRow

        ' The table name SBGuidList and the column ID become the element names in the output.
        loDT.Columns.Add("ID")

        For Each loRow In voDT.Rows
            loDT.Rows.Add(SBFormat.RecoToBus_S(loRow.Item(vIDFieldName)))
        Next

        loDT.WriteXml(loSw)

        ' With two rows, this leaves two sibling SBGuidList elements, each holding an ID child,
        ' with no single root element.
        MakeStringIDListXmlString = loSw.ToString.Replace("<DocumentElement>", "").Replace("</DocumentElement>", "")

        loSw = Nothing
        loDT = Nothing

    End Function

    Public Shared Function MakeGuidIDListXmlString(ByVal voDT As IEnumerable(Of Guid)) As String

        Dim lsControl As String = ""

        Using loDT As New dsSBXmlParameter.SBGuidListDataTable

            For Each lvID In voDT
                loDT.AddSBGuidListRow(lvID)
            Next

            lsControl = ReturnXMLFromDataTable(loDT)

        End Using

        Return lsControl

    End Function

    Public Shared Function MakeGuidIDListXmlString(ByVal voDT As DataTable, vIDFieldName As String) As String

        Dim loDT As New dsSBXmlParameter.SBGuidListDataTable

        For Each loDsRow As DataRow In voDT.Rows
            loDT.AddSBGuidListRow(SBFormat.RecoToBus_Guid(loDsRow.Item(vIDFieldName)))
        Next

        ' An empty input table yields an empty string here, not an empty XML element.
        MakeGuidIDListXmlString = ReturnXMLFromDataTable(loDT)

        loDT = Nothing

    End Function

    Public Shared Function ReturnXMLFromDataTable(ByVal voDataTable As DataTable) As String

        Dim loOut As New StringBuilder

        ' An empty table skips writing entirely, so callers get "" rather than an empty wrapper
        ' element.
        If voDataTable.Rows.Count > 0 Then

            Dim loSettings As New XmlWriterSettings
            loSettings.OmitXmlDeclaration = True

            Dim loWriter As XmlWriter = XmlWriter.Create(loOut, loSettings)
            voDataTable.WriteXml(loWriter)

            ' Close flushes the writer into the StringBuilder. Without it, the text could still be
            ' incomplete when the Replace calls below run.
            loWriter.Close()
            loWriter = Nothing

            ' StringBuilder.Replace edits the builder in place and returns the same instance, so
            ' reassigning it is harmless.
            loOut = loOut.Replace("<DocumentElement>", "")
            loOut = loOut.Replace("</DocumentElement>", "")

            ReturnXMLFromDataTable = loOut.ToString
        Else
            ReturnXMLFromDataTable = ""
        End If

        loOut = Nothing

    End Function

End Class
