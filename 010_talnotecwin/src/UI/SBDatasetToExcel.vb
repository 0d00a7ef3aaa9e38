Imports System.IO
Imports Infragistics.Documents.Excel
Imports talnotec.Common.Bus
Imports talnotec.logwriter

Namespace UI
''' --------------------------------------------------------------------------------
''' <summary>
''' Converts Dataset to Excel-file.
''' </summary>
''' --------------------------------------------------------------------------------
Public Class SBDatasetToExcel
	Inherits Common.Bus.SBDatasetWriter

	Public Const FILE_EXTENSION = "xls"

	Public Sub New()
		MyBase.New()
	End Sub

	''' -----------------------------------------------------------------------------
	''' <summary>	
	''' Initializes a new instance of the <see cref="SBDatasetToExcel" /> class.
	''' </summary>
	''' <param name="fileName">Name of the file.</param>
	''' -----------------------------------------------------------------------------
	Public Sub New(ByVal fileName As String)
		' The dataset stays Nothing until it is set. Converting before that throws when
		' voDataset.Tables is read.
		MyClass.New(Nothing, fileName)
	End Sub

	''' -----------------------------------------------------------------------------
	''' <summary>	
	''' Initializes a new instance of the <see cref="SBDatasetToExcel" /> class.
	''' </summary>
	''' <param name="dataset">The dataset.</param>
	''' -----------------------------------------------------------------------------
	Public Sub New(ByVal dataset As System.Data.DataSet)
		MyClass.New(dataset, "")
	End Sub

	''' -----------------------------------------------------------------------------
	''' <summary>	
	''' Initializes a new instance of the <see cref="SBDatasetToExcel" /> class.
	''' </summary>
	''' <param name="dataset">The dataset.</param>
	''' <param name="fileName">Name of the file.</param>
	''' -----------------------------------------------------------------------------
	Public Sub New(ByVal dataset As System.Data.DataSet, ByVal fileName As String)
		MyBase.New(dataset, fileName)
	End Sub

#Region " Methods "

	''' -----------------------------------------------------------------------------
	''' <summary>	
	''' Saves the given voDataset as the vExcelFileName
	''' </summary>
	''' <param name="voDataset">The vo dataset.</param>
	''' <param name="vExcelFileName">Name of the v excel file.</param>
	''' -----------------------------------------------------------------------------
	Public Shared Sub DatasetToExcel(ByVal voDataset As DataSet, ByVal vExcelFileName As String)
		Dim vWk As Workbook = DatasetToExcelWorkbook(voDataset)
		' Exceptions are not caught here and reach the caller. Save replaces any existing file.
		vWk.Save(vExcelFileName)
	End Sub

	''' -----------------------------------------------------------------------------
	''' <summary>	
	''' Converts voDataset to Infragistics Workbook-object.
	''' </summary>
	''' <param name="voDataset">The vo dataset.</param>
	''' -----------------------------------------------------------------------------
	Public Shared Function DatasetToExcelWorkbook(ByVal voDataset As DataSet) As Workbook
		Dim vWk As Workbook = New Workbook()
		For Each vTbl As DataTable In voDataset.Tables
			' Each table becomes one worksheet named after TableName, in DataSet table order.
			Dim vSheet As Worksheet = vWk.Worksheets.Add(vTbl.TableName)
			' sarakkeet
			For vColIdx As Integer = 0 To vTbl.Columns.Count - 1
				' Row 0 holds the column names, so data rows start at row 1.
				vSheet.Rows(0).Cells(vColIdx).Value = vTbl.Columns(vColIdx).ColumnName
			Next

			Dim vRowIdx As Integer = 1
			For Each vRow As DataRow In vTbl.Rows
				Dim vSheetRow As WorksheetRow = vSheet.Rows(vRowIdx)
				vRowIdx = vRowIdx + 1
				' Sheet column n always matches Columns(n).
				For vColIdx As Integer = 0 To vTbl.Columns.Count - 1
					Dim vColumn As DataColumn = vTbl.Columns(vColIdx)

					If vColumn.DataType Is GetType(Double) Then
						If IsNumeric(vRow.Item(vColumn.ColumnName)) Then
							vSheetRow.Cells(vColIdx).Value = CDbl(vRow.Item(vColumn.ColumnName))
						Else
							vSheetRow.Cells(vColIdx).Value = vRow.Item(vColumn.ColumnName)
						End If
					Else
						vSheetRow.Cells(vColIdx).Value = vRow.ItemArray(vColIdx)
					End If
				Next
			Next
		Next
		Return vWk
	End Function

	''' -----------------------------------------------------------------------------
	''' <exclude />
	''' <summary>	
	''' Writes DataSet to file.
	''' </summary>
	''' <param name="logWriter">The log writer.</param>
	''' <remarks>	
	'''  Can be overriden to do custom writing, but always uses GetString-function as output to stream.	
	''' </remarks>
	''' -----------------------------------------------------------------------------
	Public Overrides Function WriteFile(ByVal logWriter As SBLogWriterBase) As SBFunctionErrorResult
		Dim vFunctionErrorResult As New SBFunctionErrorResult
		Try
			' This only logs. The file is overwritten either way.
			If File.Exists(Me.FileName) Then
				logWriter.AppendLine(String.Format("Tiedosto {0} on jo olemassa. Ylikirjoitetaan tiedosto.", Me.FileName))
			Else
				logWriter.AppendLine(String.Format("Kirjoitetaan tiedosto {0}.", Me.FileName))
			End If

			Dim vWk As Workbook = DatasetToExcelWorkbook(Me.DataSet)
			vWk.Save(Me.FileName)
		Catch ex As Exception
			' Failures are logged with the full exception text and returned in the result instead
			' of thrown. Callers must check the result.
			logWriter.AppendLine(String.Format("Virhe tiedoston {0} kirjoituksessa.{1}{2}", Me.FileName, Environment.NewLine, ex.ToString))
			vFunctionErrorResult.SBErr.SetError(ex)
		End Try
		Return vFunctionErrorResult
	End Function


	''' <summary>
	''' Unlike WriteFile, nothing is logged here. The stream is neither closed nor disposed, so the
	''' caller keeps ownership.
	''' </summary>
	Public Overrides Function WriteStream(ByVal stream As System.IO.Stream) As SBFunctionErrorResult
		Dim vFunctionErrorResult As New SBFunctionErrorResult
		Try
			Dim vWk As Workbook = DatasetToExcelWorkbook(Me.DataSet)
			vWk.Save(stream)
		Catch ex As Exception
			vFunctionErrorResult.SBErr.SetError(ex)
		End Try
		Return vFunctionErrorResult
	End Function

	''' <summary>
	''' Shadows rather than Overrides: a call made through SBDatasetWriter runs the base check, not
	''' this one.
	''' </summary>
	Public Shared Shadows Function IsMyCommandLineValue(ByVal commandLineValue As String) As Boolean
		Dim vIsMyCommandLineValue As Boolean = False
		If SBDatasetWriter.IsMyCommandLineValue(commandLineValue) Then
			' The second comma-separated field must equal EXCEL, compared case-insensitively, so
			' "excel" matches too. A value with no comma is not accepted.
			Dim strParts As String() = commandLineValue.Split(","c)
			vIsMyCommandLineValue = (strParts.Length > 1 AndAlso strParts(1).ToUpper = "EXCEL")
		End If
		Return vIsMyCommandLineValue
	End Function

#End Region

	Public Overrides ReadOnly Property TargetFileType As SBWriterTargetFileType
		Get
			Return SBWriterTargetFileType.Excel
		End Get
	End Property
End Class
End Namespace
