Option Strict On
Option Explicit On

Imports System.Xml.Serialization
Imports System.IO


Namespace Common.Bus


''' <summary>
''' Class is used to access ini -files like missing settingsxmlio class.
''' Reason: older datasets has datatypes not supported by new datasets.
''' Old IO is fixed dataset design, designer cannot be changed, because
''' editing form would not work because of datatype conflict.
''' 
''' Options to solve this:
''' 1) Create new ini saving module and copy info from old file AND
'''    write settings only in new format. Tedious and risky...
''' 2) Create generic class which could solve this easier (IO2)
''' 
''' This class will use column descriptions to solve the type of data
''' This could be extended to work for older files also, but reason
''' why column names are not same is undefined, easier to create
''' own file IO class
''' </summary>
Public Class SBSettingsXMLIO2
    Implements IDisposable, ISBSettingProvider

    Public SBErr As New SBErr
    Private proSettingsReco As DataSet
    Private prTableName As String
    Private prConfKey As String
    Private prFileName As String


    ''' <summary>
    ''' Picks the column by mytype: String by the type itself (its default value is Nothing), the
    ''' others by testing their default value. Integer and Int16 share NumberValue with Double, and
    ''' DateTime goes to ObjectValue. GetValue and SetValue both use this, so reads find what writes
    ''' stored.
    ''' </summary>
    Private Function GetDatasetTypeFieldNameByType(Of mytype)() As String
        Dim loRetVal As String

        Dim loMyValue As mytype

        If GetType(mytype) Is GetType(String) Then
            loRetVal = "StringValue"
        ElseIf TypeOf loMyValue Is Double Then
            loRetVal = "NumberValue"
        ElseIf TypeOf loMyValue Is Boolean Then
            loRetVal = "BooleanValue"
        ElseIf TypeOf loMyValue Is Integer Then
            loRetVal = "NumberValue"
        ElseIf TypeOf loMyValue Is Int16 Then
            loRetVal = "NumberValue"
        ElseIf TypeOf loMyValue Is DateTime Then
            loRetVal = "ObjectValue" 'DateTimeValue
        Else
            loRetVal = "ObjectValue"
        End If

        loMyValue = Nothing

        Return loRetVal
    End Function

    Private Function SettingsRecoFill() As Boolean
        Dim lbRetVal As Boolean
        Dim lbFileContainsTable As Boolean

        Dim loFile As New SBFile()
        If SBFile.FileExists(prFileName) Then
            ' The table is created before ReadXml. With IgnoreSchema, the file's data is read into
            ' these columns and data matching no column is discarded.
            SettingsRecoCreate()
            proSettingsReco.ReadXml(prFileName, XmlReadMode.IgnoreSchema) 'it is simple ini file without schema
            Try
                If (Not IsNothing(proSettingsReco.Tables(prTableName))) Then
                    ' Makes sure all value columns exist before values are read or written.
                    SettingsRecoUpdate()
                    lbFileContainsTable = True
                Else
                    lbFileContainsTable = False
                End If
            Catch ex As Exception
                lbFileContainsTable = False
            End Try
        Else
            lbFileContainsTable = False
        End If

        If lbFileContainsTable Then
            lbRetVal = True
        ElseIf SettingsRecoCreate() Then
            lbRetVal = True
        Else
            lbRetVal = False
        End If
        Return lbRetVal
    End Function

    ''' <summary>
    ''' Builds a new DataSet with one table: three key columns plus one column per value type. Any
    ''' earlier proSettingsReco is replaced.
    ''' </summary>
    Private Function SettingsRecoCreate() As Boolean
        Dim loTable As New DataTable(prTableName)
        proSettingsReco = New DataSet
        Dim lbRetVal As Boolean = True
        proSettingsReco.Tables.Add(loTable)
        ' Column names are the element names in the file, so renaming one stops existing files'
        ' values from loading.
        loTable.Columns.Add("ZalrorioSection", System.Type.GetType("System.String"))
        loTable.Columns.Add("ZalrorioKey", System.Type.GetType("System.String"))
        loTable.Columns.Add("ZalrorioConfKey", System.Type.GetType("System.String"))

        loTable.Columns.Add("StringValue", System.Type.GetType("System.String"))
        loTable.Columns.Add("NumberValue", System.Type.GetType("System.Double"))
        loTable.Columns.Add("ObjectValue", System.Type.GetType("System.Object"))
        loTable.Columns.Add("DateTimeValue", System.Type.GetType("System.DateTime"))
        loTable.Columns.Add("BooleanValue", System.Type.GetType("System.Boolean"))

        Return lbRetVal
    End Function

    Private Sub SettingsRecoUpdate()
        If Not proSettingsReco.Tables(prTableName).Columns.Contains("ObjectValue") Then
            proSettingsReco.Tables(prTableName).Columns.Add("ObjectValue", System.Type.GetType("System.Object"))
        End If
        If Not proSettingsReco.Tables(prTableName).Columns.Contains("DateTimeValue") Then
            proSettingsReco.Tables(prTableName).Columns.Add("DateTimeValue", System.Type.GetType("System.DateTime"))
        End If
        If Not proSettingsReco.Tables(prTableName).Columns.Contains("BooleanValue") Then
            proSettingsReco.Tables(prTableName).Columns.Add("BooleanValue", System.Type.GetType("System.Boolean"))
        End If
    End Sub

    ''' <summary>
    ''' A row is identified by section, conf key and key. Each value passes through
    ''' SBFormat.BusToSQL_S_DataTable before going into the filter expression.
    ''' </summary>
    Private Function GetFilteredRow(ByVal vSection As String, ByVal vConKey As String, ByVal vKey As String) As DataRow()
        Dim lcFilterStr As String = "ZalrorioSection = " & SBFormat.BusToSQL_S_DataTable(vSection)
        lcFilterStr = lcFilterStr & " AND ZalrorioConfKey = " & SBFormat.BusToSQL_S_DataTable(vConKey)
        lcFilterStr = lcFilterStr & " AND ZalrorioKey = " & SBFormat.BusToSQL_S_DataTable(vKey)
        Return proSettingsReco.Tables(prTableName).Select(lcFilterStr)
    End Function

    ''' <summary>
    ''' Returns vDefault when the file cannot be opened or no row matches. Only the first matching
    ''' row is used.
    ''' </summary>
    Public Function GetValue(Of mytype)(ByVal vSection As String, ByVal vKey As String, ByVal vDefault As mytype) As mytype Implements ISBSettingProvider.GetValue
        Dim loRetVal As mytype
        If OpenSettingsRecoIF() Then
            Dim loRows() As DataRow = GetFilteredRow(vSection, prConfKey, vKey)
            If loRows.Length > 0 Then 'found from info line in table, return it.
                'NOTE: element must be found if line is added, it cannot exist without element
                Dim lcTypeFieldName As String = ""
                lcTypeFieldName = GetDatasetTypeFieldNameByType(Of mytype)()
                ' If the row was written under another type's column, this cell is DBNull and the
                ' conversion throws.
                loRetVal = CType(loRows(0)(lcTypeFieldName), mytype)

            Else 'did not find, return default value
                loRetVal = vDefault
            End If
        Else
            loRetVal = vDefault
        End If
        Return loRetVal
    End Function

    ''' <summary>
    ''' Loads on first access. Later calls reuse the in-memory data and do not re-read the file.
    ''' </summary>
    Private Function OpenSettingsRecoIF() As Boolean
        'Make sure, that settingsDS is created, return false only if settings file cannot be opened
        Dim lbRetVal As Boolean
        If IsNothing(proSettingsReco) Then
            If SettingsRecoFill() Then
                lbRetVal = True
            Else
                lbRetVal = False
            End If
        Else
            lbRetVal = True
        End If
        Return lbRetVal
    End Function

    ''' <summary>
    ''' Changes stay in memory until SaveSettings. An existing row gets only the column for mytype
    ''' written, and its other columns keep their values.
    ''' </summary>
    Public Function SetValue(Of mytype)(ByVal vSection As String, ByVal vKey As String, ByVal vValue As mytype) As Boolean Implements ISBSettingProvider.SetValue

        Dim loRetVal As Boolean
        Dim lowRow As DataRow = Nothing
        If OpenSettingsRecoIF() Then
            Dim lowTable As DataTable
            Dim lowRows() As DataRow = GetFilteredRow(vSection, prConfKey, vKey)

            lowTable = proSettingsReco.Tables(prTableName)
            If lowRows.Length > 0 Then  'Found info from table -> modify
                lowRows(0)(GetDatasetTypeFieldNameByType(Of mytype)()) = vValue
            Else  'New para -> new line
                lowRow = lowTable.NewRow
                lowRow("ZalrorioSection") = vSection
                lowRow("ZalrorioConfKey") = prConfKey
                lowRow("ZalrorioKey") = vKey
                lowRow(GetDatasetTypeFieldNameByType(Of mytype)()) = vValue
                lowTable.Rows.Add(lowRow)
            End If
            loRetVal = True
        Else    'Access error
            loRetVal = False
        End If
        Return loRetVal

    End Function

    ''' <summary>
    ''' Writes the whole DataSet over prFileName. If nothing was ever loaded, nothing is written and
    ''' True is returned.
    ''' </summary>
    Public Function SaveSettings() As Boolean Implements ISBSettingProvider.SaveSettings
        Dim lbRetVal As Boolean

        If ((IsNothing(proSettingsReco)) = False) Then
            Try
                proSettingsReco.WriteXml(prFileName)
                lbRetVal = True
            Catch ex As Exception
                ' Write failures are reported through SBErr and a False return instead of an
                ' exception.
                Me.SBErr.SetError(ex)
                lbRetVal = False
            End Try
        Else
            lbRetVal = True
        End If

        Return lbRetVal
    End Function

    ''' <summary>
    ''' Save (cryptic) values to settings file
    ''' </summary>
    ''' <typeparam name="mytype">Type of value to save in settings file</typeparam>
    ''' <param name="vCryptKey">If not blank (empty string) value will be encrypted with this key before saving.</param>
    ''' <param name="vSection">Section name in ini</param>
    ''' <param name="vKey">Key name in ini</param>
    ''' <param name="vValue">Value to save</param>
    Public Function SetValue(Of mytype)(ByVal vCryptKey As String,
                                        ByVal vSection As String,
                                        ByVal vKey As String,
                                        ByVal vValue As mytype) As Boolean
        Dim lbRetVal As Boolean

        ' vCryptKey must not be Nothing, because Length is read directly. A non-empty key stores
        ' the value XML-serialized, encrypted, and saved as a String.
        If (vCryptKey.Length > 0) Then
            Dim loXmlSerializer As New System.Xml.Serialization.XmlSerializer(GetType(mytype))
            Dim loMemStream As New MemoryStream
            loXmlSerializer.Serialize(loMemStream, vValue)

            ' These arguments (3, EncryptBase3x53, Hash) must match the decryption in GetValue, or
            ' stored values cannot be read back.
            Dim lcSettingsValue As String = SBCrypt3.IB1300StringCryptWithCheckSum(System.Text.Encoding.UTF8.GetString(loMemStream.ToArray), vCryptKey, 3, SBCrypt3.SBCryptModeEnum.EncryptBase3x53, SBCrypt3.SBCheckSumType.Hash)
            loMemStream.Close()
            loMemStream = Nothing
            lbRetVal = Me.SetValue(Of String)(vSection, vKey, lcSettingsValue)
        Else
            lbRetVal = Me.SetValue(Of mytype)(vSection, vKey, vValue)
        End If

        Return lbRetVal
    End Function

    Public Function GetValue(Of mytype)(ByVal vCryptKey As String,
                                        ByVal vSection As String,
                                        ByVal vKey As String,
                                        ByVal vDefaultValue As mytype,
                                        ByVal vCompatibleWithSBCrypt As Boolean) As mytype
        Dim loRetVal As mytype
        ' vCryptKey must not be Nothing. Empty means the value was stored unencrypted in its typed
        ' column.
        If (vCryptKey.Length > 0) Then
            'Retrieve crypted settings and decrypt
            Dim lcSettingsValue As String = Me.GetValue(Of String)(vSection, vKey, Nothing)
            If (IsNothing(lcSettingsValue) = False) Then
                Dim lcDecrypted As String
                'Special handling to check if settings is saved with old SBCrypt class
                'Because with this class we would have different encryption for section/key/values
                '1) user standard encryption
                lcDecrypted = SBCrypt3.IB1300StringCryptWithCheckSum(lcSettingsValue, vCryptKey, 3, SBCrypt3.SBCryptModeEnum.DecryptBase3x53, SBCrypt3.SBCheckSumType.Hash)
                '2) if failed (empty string), try SBCrypt version encrypted value
                If (SBZalrorio.ZALRORIOOnkoArvoTyhjaTaiNull(lcDecrypted)) Then
                    lcDecrypted = SBCrypt.IB1300StringCryptWithCheckSum(lcSettingsValue, vCryptKey, 3, SBCrypt.SBCryptModeEnum.Decrypt)
                End If
                ' Only Nothing falls back to the default here. An empty string reaches
                ' Deserialize, which throws InvalidOperationException, and that is caught below.
                If (IsNothing(lcDecrypted) = False) Then
                    Dim loXmlSerializer As New System.Xml.Serialization.XmlSerializer(GetType(mytype))
                    Using loMemStream As New MemoryStream()
                        loMemStream.Write(System.Text.Encoding.UTF8.GetBytes(lcDecrypted), 0, System.Text.Encoding.UTF8.GetByteCount(lcDecrypted))
                        ' Rewinds so the serializer reads from the start of the bytes just
                        ' written.
                        loMemStream.Position = 0 'Seek(0, SeekOrigin.Begin)

                        Try
                            loRetVal = DirectCast(loXmlSerializer.Deserialize(loMemStream), mytype)
                        Catch ex As System.InvalidOperationException
                            loRetVal = vDefaultValue
                        End Try
                        loMemStream.Close()
                    End Using
                    loXmlSerializer = Nothing
                Else
                    loRetVal = vDefaultValue
                End If

            Else
                'Cannot retrieve setting, use default value
                loRetVal = vDefaultValue
            End If
        Else
            loRetVal = Me.GetValue(Of mytype)(vSection, vKey, vDefaultValue)
        End If
        Return loRetVal
    End Function

    ''' <summary>
    ''' Nothing is read here. The file is loaded on the first GetValue or SetValue.
    ''' </summary>
    Public Sub New(ByVal vFileName As String, ByVal vTableName As String,
                   ByVal vConfKey As String)
        prTableName = vTableName
        prFileName = vFileName
        prConfKey = vConfKey
    End Sub

    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If (IsNothing(SBErr) = False) Then
                SBErr = Nothing
            End If
            If (IsNothing(proSettingsReco) = False) Then
                ' Dispose does not save, so values set since the last SaveSettings are lost.
                proSettingsReco.Dispose()
                proSettingsReco = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub


#Region " IDisposable Support "
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


End Class


End Namespace
