' Provides helpers for Infragistics UltraGrid. They join a column's values from selected or
' filtered rows into one string, find the grid row bound to a DataRow by searching child bands
' recursively, select rows by key, flatten rows, export to Excel, and save or load display
' layouts. GetInfraRowByDataRow and GetAllGridRows are the shared building blocks the other
' methods call. Only LoadLayout and SaveLayout use instance state: they report exceptions into
' SBErr and return False.
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports talnotec.Common.Bus

Namespace UI
Public Class SBUltraGrid
    ''' <summary>
    ''' Receives, through SetError, the exception that makes LoadLayout or SaveLayout return False.
    ''' </summary>
    Public SBErr As New talnotec.Common.Bus.SBErr

    ''' <summary>
    ''' Holds one column's caption, keyed by band and column, so it can be restored after a layout
    ''' load.
    ''' </summary>
    Private Class ciUltraGridHeaderText
        Friend BandKey As String
        Friend ColumnKey As String
        Friend HeaderCaption As String
    End Class

    ''' <summary>
    ''' For an array source, returns vColumn of the first row only, regardless of selection, or ""
    ''' when there are no rows. For DataTable, DataSet and DataRowView sources, joins vColumn of
    ''' each selected row with vSepa. Any other source throws.
    ''' </summary>
    Public Shared Function ReadSelectedStringFromGrid(voGrid As Infragistics.Win.UltraWinGrid.UltraGrid, vColumn As String, vSepa As String) As String
        Dim ometo As String = ""

        ' Every array type derives from System.Array, so this matches arrays of any element type.
        ' DataSource must not be Nothing.
        If voGrid.DataSource.GetType.BaseType.Name.ToUpper.Equals("ARRAY") Then
            If voGrid.Rows.Count > 0 Then
                Return voGrid.Rows(0).Cells(vColumn).Value.ToString
            End If
        ElseIf TypeOf voGrid.DataSource Is DataTable Or TypeOf voGrid.DataSource Is DataSet Or TypeOf voGrid.DataSource Is DataRowView Then
            For Each oGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow In voGrid.Selected.Rows
                ometo = SBZalrorio.ZALRORIOYhdistaMJ(ometo, CType(oGridRow.ListObject, DataRowView).Item(vColumn).ToString(), vSepa)
            Next
        Else
            Throw New Exception("Gridin datasourcea ei tueta.")
        End If

        Return ometo
    End Function
    ''' <summary>
    ''' Visits the rows of every band, excluding group-by rows, through GetAllGridRows. It joins
    ''' vColumn from rows that are not filtered out, not hidden and not the filter row, so vColumn
    ''' must exist on every visited row's DataRowView.
    ''' </summary>
    Public Shared Function ReadFilteredStringFromGrid(voGrid As Infragistics.Win.UltraWinGrid.UltraGrid, vColumn As String, vSepa As String) As String
        Dim ometo As String = ""

        If TypeOf voGrid.DataSource Is DataTable Or TypeOf voGrid.DataSource Is DataSet Or TypeOf voGrid.DataSource Is DataRowView Then
            For Each oGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow In GetAllGridRows(voGrid.Rows, False, Nothing)
                If Not oGridRow.IsFilteredOut And Not oGridRow.Hidden And Not oGridRow.IsFilterRow Then
                    ometo = SBZalrorio.ZALRORIOYhdistaMJ(ometo, CType(oGridRow.ListObject, DataRowView).Item(vColumn).ToString(), vSepa)
                End If
            Next
        Else
            Throw New Exception("Gridin datasourcea ei tueta.")
        End If

        Return ometo
    End Function

    ''' <summary>
    ''' Selects or activates grid rows that are found by key value in the datatable. Search field in DataTable must be marked with 'Primary Key' -diamond
    ''' </summary>
    ''' <param name="voGrid">Grid containing the row</param>
    ''' <param name="voGridRows">Rows collection to be searched</param>
    ''' <param name="voKeyValuesDT">Row keys</param>
    ''' <param name="vFindKey">Name of Key column in DataTable</param>
    ''' <param name="vSetFirstRowActivated">Activates first found row</param>
    ''' <param name="vCheckOnlyVisibleRows">Should hidden rows be excluded</param>
    ''' <param name="vClearCurrentSelected">Are previously selected rows excluded before selecting found rows</param>
    ''' <param name="vForceSelect">If row with the key is not found, function will exit unless this parameter is set to true.</param>
    ''' <returns>True if all rows under datatable were found and selected/activated</returns>
    Public Shared Function SelectGridRowsByKeyValueDT(voGrid As UltraGrid, voGridRows As RowsCollection, voKeyValuesDT As DataTable, vFindKey As String, vSetFirstRowActivated As Boolean, vCheckOnlyVisibleRows As Boolean, vClearCurrentSelected As Boolean, vForceSelect As Boolean) As Boolean
        Dim oActiveGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Nothing
        Dim oFoundRow As DataRow
        Dim oFirstAlreadyActivated As Boolean = False
        Dim oAllFound As Boolean

        If vClearCurrentSelected Then
            voGrid.Selected.Rows.Clear()
        End If

        oAllFound = True
        ' Looks up each key row in the grid's source and then finds its grid row. Without
        ' vForceSelect, the first miss ends the loop and returns False, and rows already selected
        ' stay selected. With vForceSelect, misses are skipped and True is returned.
        For Each oDR As DataRow In voKeyValuesDT.Rows
            Select Case True
                Case TypeOf voGrid.DataSource Is DataView
                    ' DataView.Find matches against the view's Sort columns and throws when no
                    ' Sort is set. The index it gives is a place in the view.
                    Dim oIndex As Integer = CType(voGrid.DataSource, DataView).Find(oDR(vFindKey))
                    If oIndex > -1 Then
                        oFoundRow = CType(voGrid.DataSource, DataView)(oIndex).Row
                    Else
                        oFoundRow = Nothing
                    End If

                Case TypeOf voGrid.DataSource Is DataTable
                    ' Rows.Find needs a primary key on the source table. It receives one value, so
                    ' the key must be a single column.
                    oFoundRow = CType(voGrid.DataSource, DataTable).Rows.Find(oDR(vFindKey))
                Case Else
                    ' Other sources, such as a DataSet, find nothing, so every key counts as
                    ' missing.
                    oFoundRow = Nothing
            End Select

            If Not IsNothing(oFoundRow) Then
                ' With vCheckOnlyVisibleRows, a hidden grid row counts as not found even though
                ' the DataRow exists.
                oActiveGridRow = GetInfraRowByDataRow(voGridRows, oFoundRow, vCheckOnlyVisibleRows)
                If Not IsNothing(oActiveGridRow) Then
                    oActiveGridRow.Selected = True
                    If vSetFirstRowActivated And Not oFirstAlreadyActivated Then
                        oActiveGridRow.Activated = True
                        oFirstAlreadyActivated = True
                    End If
                Else
                    If Not vForceSelect Then
                        oAllFound = False
                        Exit For
                    End If
                End If
            Else
                If Not vForceSelect Then
                    oAllFound = False
                    Exit For
                End If
            End If

            oActiveGridRow = Nothing
        Next

        Return oAllFound
    End Function

    ''' <summary>
    ''' Exports only if the user confirms the save dialog. Any error is shown to the user rather
    ''' than rethrown, and the dialog and exporter are disposed in every case.
    ''' </summary>
    Public Shared Sub ExportGridToExcel(voGrid As Infragistics.Win.UltraWinGrid.UltraGrid, vAppTitle As String, vAskOpen As Boolean)
        Dim oDLGs As SaveFileDialog = Nothing
        Dim oExcel As UltraGridExcelExporter = Nothing

        Try
            oDLGs = New SaveFileDialog

            oDLGs.Title = My.Resources.UIString.WString1
            oDLGs.DefaultExt = "xls"
            ' The resource format string is filled with the xls pattern twice and then the
            ' all-files pattern.
            oDLGs.Filter = String.Format(My.Resources.UIString.WString8, "*.xls", "*.xls", "*.*")

            If oDLGs.ShowDialog() = DialogResult.OK Then
                oExcel = New UltraGridExcelExporter
                oExcel.Export(voGrid, oDLGs.FileName)

                If vAskOpen Then
                    SBWinFormUIZalrorio.RunFileWithUserConfirm(oDLGs.FileName)
                End If
            End If
        Catch ex As Exception
            SBWinFormUIZalrorio.ZalrorioShowError(ex, vAppTitle, SBWinFormUIZalrorio.pnuMessageFormStyle.eniOffice2007Form)
        Finally
            If Not IsNothing(oDLGs) Then oDLGs.Dispose()
            oDLGs = Nothing
            If Not IsNothing(oExcel) Then oExcel.Dispose()
            oExcel = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Searches depth-first, each row before its child bands, and returns the first match or
    ''' Nothing. Matching uses Equals on the DataRow, which for DataRow compares references, so voDR
    ''' must be the instance the grid is bound to.
    ''' </summary>
    Public Shared Function GetInfraRowByDataRow(voGridRows As RowsCollection, voDR As DataRow, vCheckOnlyVisibleRows As Boolean) As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim oActiveGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Nothing
        Dim oFound As Boolean

        oFound = False
        If Not IsNothing(voDR) Then
            For Each oGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow In voGridRows
                ' When only visible rows are checked, a row with VisibleIndex -1 is skipped and
                ' its child bands are not searched.
                If oGridRow.VisibleIndex > -1 Or Not vCheckOnlyVisibleRows Then
                    Select Case True
                        Case TypeOf oGridRow.ListObject Is DataRowView
                            oFound = CType(oGridRow.ListObject, DataRowView).Row.Equals(voDR)
                        Case TypeOf oGridRow.ListObject Is DataRow
                            oFound = CType(oGridRow.ListObject, DataRow).Equals(voDR)
                        Case Else
                            oFound = False
                    End Select
                    If oFound Then
                        oActiveGridRow = oGridRow
                    ElseIf Not IsNothing(oGridRow.ChildBands) Then
                        For Each oChildBand As UltraGridChildBand In oGridRow.ChildBands
                            ' Searches each child band recursively and stops at the first band
                            ' that yields a row.
                            oActiveGridRow = GetInfraRowByDataRow(oChildBand.Rows, voDR, vCheckOnlyVisibleRows)
                            If Not IsNothing(oActiveGridRow) Then
                                oFound = True
                                Exit For
                            End If
                        Next
                    End If
                End If

                If oFound Then Exit For
            Next
        End If

        Return oActiveGridRow
    End Function

    Public Shared Function ActivateGridRowByDataRow(voGridRows As RowsCollection, voDR As DataRow, vSetSelected As Boolean, vCheckOnlyVisibleRows As Boolean) As Boolean
        Dim oActiveGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow

        ' The current selection is not cleared first. Selecting only adds this row.
        oActiveGridRow = GetInfraRowByDataRow(voGridRows, voDR, vCheckOnlyVisibleRows)

        If Not IsNothing(oActiveGridRow) Then
            oActiveGridRow.Activated = True
            If vSetSelected Then oActiveGridRow.Selected = True
            Return True
        Else
            Return False
        End If
    End Function

    'Returns filename for saving grid's settings
    Public Shared Function GenerateLayoutFileName(voUltraGrid As UltraGridBase, vInstanceID As String, vSettingsPath As String, vVersioNumber As Integer) As String
        Dim oPhysicalSettingsPath As String

        ' Example: parent "frmMain", grid "ugA", instance "2" and version 3 give
        ' "<path>ultragrid.settings.frmMain.ugA2.3.xml". The instance ID is appended with no
        ' separator, and a new version number yields a new file. The grid must have a Parent.
        oPhysicalSettingsPath = SBFile.GetPhysicalPathFromTaggedPath(vSettingsPath, Nothing)

        Return SBZalrorio.ZalrorioPalautaTiedostoPolku(oPhysicalSettingsPath) & "ultragrid.settings." & voUltraGrid.Parent.Name.ToString() & "." & voUltraGrid.Name.ToString() & vInstanceID & "." & vVersioNumber.ToString() & ".xml"
    End Function

    'Infragistics layout saving flags
    Public Shared ReadOnly Property GetInfragisticsLayoutAttribute() As Infragistics.Win.UltraWinGrid.PropertyCategories
        Get
            ' LoadLayout and SaveLayout both use this category set, so changing it changes both
            ' what is written and what is read back.
            Return CType(4140, Infragistics.Win.UltraWinGrid.PropertyCategories)
        End Get
    End Property

    ''' <summary>
    ''' A missing file returns True and leaves the layout untouched. When vOverwriteHeaderCaption is
    ''' set, captions are read before the load and written back after it, so captions set in code
    ''' override those in the XML.
    ''' </summary>
    Public Function LoadLayout(voUltraGrid As UltraGridBase, vFilename As String, vOverwriteHeaderCaption As Boolean) As Boolean
        Dim ocHeaderText As List(Of ciUltraGridHeaderText) = Nothing

        Try
            If IO.File.Exists(vFilename) Then
                If vOverwriteHeaderCaption Then
                    ocHeaderText = ReadGridHeaderText(voUltraGrid)
                End If
                voUltraGrid.DisplayLayout.LoadFromXml(vFilename, GetInfragisticsLayoutAttribute)
                If Not IsNothing(ocHeaderText) Then
                    WriteGridHeaderText(voUltraGrid, ocHeaderText)
                End If
            End If
            Return True
        Catch ex As Exception
            SBErr.SetError(ex)
            Return False
        End Try
    End Function

    Public Function SaveLayout(voUltraGrid As UltraGridBase, vFilename As String) As Boolean
        Try
            ' Writes the layout with the same categories LoadLayout reads.
            voUltraGrid.DisplayLayout.SaveAsXml(vFilename, GetInfragisticsLayoutAttribute)
            Return True
        Catch ex As Exception
            SBErr.SetError(ex)
            Return False
        End Try
    End Function

    Private Function ReadGridHeaderText(voUltra As UltraGridBase) As List(Of ciUltraGridHeaderText)
        ' Entries are listed band by band, in column order within each band.
        Dim ocHeaderText As New List(Of ciUltraGridHeaderText)
        Dim oHeaderText As ciUltraGridHeaderText

        For Each oBand As UltraGridBand In voUltra.DisplayLayout.Bands
            For Each oColu As UltraGridColumn In oBand.Columns
                oHeaderText = New ciUltraGridHeaderText
                oHeaderText.BandKey = oBand.Key
                oHeaderText.ColumnKey = oColu.Key
                oHeaderText.HeaderCaption = oColu.Header.Caption
                ocHeaderText.Add(oHeaderText)
            Next
        Next

        Return ocHeaderText
    End Function

    Private Sub WriteGridHeaderText(voUltra As UltraGridBase, vocHeaderText As List(Of ciUltraGridHeaderText))
        ' Only band and column pairs that still exist after the load get their caption back. An
        ' ArgumentException on one entry is swallowed so the remaining entries are still restored.
        For Each oHT As ciUltraGridHeaderText In vocHeaderText
            Try
                If voUltra.DisplayLayout.Bands.Exists(oHT.BandKey) Then
                    If voUltra.DisplayLayout.Bands(oHT.BandKey).Columns.Exists(oHT.ColumnKey) Then
                        voUltra.DisplayLayout.Bands(oHT.BandKey).Columns(oHT.ColumnKey).Header.Caption = oHT.HeaderCaption
                    End If
                End If
            Catch ex As ArgumentException
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Flattens the rows depth-first, each parent before its children. voBand = Nothing keeps rows
    ''' of all bands, and group-by rows are included only on request.
    ''' </summary>
    Public Shared Function GetAllGridRows(voGridRows As RowsCollection, vReturnGroupByRows As Boolean, voBand As UltraGridBand) As List(Of Infragistics.Win.UltraWinGrid.UltraGridRow)
        Dim ocFlatRows As New List(Of UltraGridRow)

        AddRowsToList(voGridRows, ocFlatRows, vReturnGroupByRows, voBand)

        Return ocFlatRows
    End Function

    Private Shared Sub AddRowsToList(voGridRows As Infragistics.Win.UltraWinGrid.RowsCollection, voList As List(Of Infragistics.Win.UltraWinGrid.UltraGridRow), vAddGroupByRows As Boolean, voBand As UltraGridBand)
        For Each oRow As Infragistics.Win.UltraWinGrid.UltraGridRow In voGridRows
            If Not oRow.IsGroupByRow OrElse vAddGroupByRows Then
                ' The band filter only decides which rows are added. Child bands are always
                ' descended into, so rows of voBand below other bands are still found.
                If IsNothing(voBand) OrElse oRow.Band.Key = voBand.Key Then
                    voList.Add(oRow)
                End If
            End If
            If Not IsNothing(oRow.ChildBands) Then
                For Each oChildBand As UltraGridChildBand In oRow.ChildBands
                    AddRowsToList(oChildBand.Rows, voList, vAddGroupByRows, voBand)
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears the selection, then selects the filtered-in non-group-by rows. With
    ''' vIncludeHiddenRows all of them are added; otherwise each row's Selected is set to the
    ''' opposite of its Hidden.
    ''' </summary>
    Public Shared Sub SelectFilteredDataRows(ByVal voGrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal vIncludeHiddenRows As Boolean)
        voGrid.Selected.Rows.Clear()

        If vIncludeHiddenRows Then
            voGrid.Selected.Rows.AddRange(voGrid.Rows.GetFilteredInNonGroupByRows)
        Else
            For oI As Integer = 0 To voGrid.Rows.GetFilteredInNonGroupByRows.Length - 1
                voGrid.Rows.GetFilteredInNonGroupByRows()(oI).Selected = Not voGrid.Rows.GetFilteredInNonGroupByRows()(oI).Hidden
            Next
        End If
    End Sub
End Class
End Namespace
