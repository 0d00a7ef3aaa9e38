Imports talnotec.logwriter
Imports System.Data
Imports System.IO

Namespace Common.Bus
''' <summary>
''' Luokka sisältyvän DataSetin kirjoittamiseen XML-muotoon
''' </summary>
Public Class SBDatasetToXml
    Inherits SBDatasetWriter

    ''' <summary>
    ''' Kirjoitettavan tiedoston oletuslaajennus
    ''' </summary>
    Public Const FILE_EXTENSION As String = "xml"
    ''' <summary>
    ''' Kirjoitettavan skematiedoston oletuslaajennus
    ''' </summary>
    Public Const SCHEMA_FILE_EXTENSION As String = "xsd"

    ''' <summary>
    ''' Off unless set; when True, WriteFile also writes a schema file next to the data file.
    ''' </summary>
    Private _WriteSchema As Boolean

    Public Sub New()
    End Sub

    ''' <param name="fileName">Kirjoitettavan tiedoston nimi</param>
    Public Sub New(ByVal fileName As String)
        MyBase.New(fileName)
    End Sub

    ''' <param name="DataSet">Sisältyvä DataSet</param>
    Public Sub New(ByVal DataSet As DataSet)
        ' Leaves the file name empty and schema writing off.
        Me.New(DataSet, String.Empty, False)
    End Sub

    ''' <param name="DataSet">Sisältyvä DataSet</param>
    ''' <param name="fileName">Kirjoitettavan tiedoston nimi</param>
    ''' <param name="writeSchema">Kirjoitetaanko tiedoston lisäksi myös skematiedostot</param>
    Public Sub New(ByVal dataSet As DataSet, ByVal fileName As String, ByVal writeSchema As Boolean)
        MyBase.New(dataSet, fileName)
        Me.WriteSchema = writeSchema
    End Sub

    ''' <summary>
    ''' Kirjoitetaanko tiedoston lisäksi myös skematiedostot
    ''' </summary>
    Public Property WriteSchema() As Boolean
        Get
            Return _WriteSchema
        End Get
        Set(ByVal Value As Boolean)
            _WriteSchema = Value
        End Set
    End Property

    ''' <summary>
    ''' Kirjoita dataset XML-muotoiseen tiedostoon
    ''' </summary>
    ''' <param name="logWriter">Loki</param>
    ''' <returns>Sisältää mahdollisen virheen</returns>
    Public Overrides Function WriteFile(ByVal logWriter As talnotec.logwriter.SBLogWriterBase) As SBFunctionErrorResult
        Dim rResult As New SBFunctionErrorResult

        Try

            'Write contents
            If File.Exists(FileName()) Then
                logWriter.AppendLine(String.Format("Tiedosto {0} on jo olemassa. Ylikirjoitetaan tiedosto.", FileName()))
            Else
                logWriter.AppendLine(String.Format("Kirjoitetaan tiedosto {0}.", FileName()))
            End If

            Using SBFileStream As New FileStream(FileName(), FileMode.Create, FileAccess.Write)
                ' IgnoreSchema keeps the data file free of inline schema, so the schema is only
                ' ever written to its own file.
                DataSet.WriteXml(SBFileStream, XmlWriteMode.IgnoreSchema)
            End Using

            'Write schema info
            If WriteSchema Then
                ' The schema file name is the data file name with the xsd extension.
                Dim strSchemaFileName As String = SBFile.ChangeFileExtension(FileName(), SCHEMA_FILE_EXTENSION)
                logWriter.AppendLine(String.Format("Kirjoitetaan skema-tiedosto {0}.", strSchemaFileName))

                Using SBFileStream As New FileStream(strSchemaFileName, FileMode.Create, FileAccess.Write)
                    DataSet.WriteXmlSchema(SBFileStream)
                End Using
            End If

        Catch objException As Exception
            logWriter.AppendLine(String.Format("Virhe tiedoston {0} kirjoituksessa.{1}{2}", FileName(), Environment.NewLine, objException.ToString()))
            rResult.SBErr.SetError(objException)
        End Try

        Return rResult

    End Function

    ''' <summary>
    ''' Kirjoita dataset streamiin
    ''' </summary>
    ''' <param name="stream">Stream johon kirjoitetaan</param>
    Public Overrides Function WriteStream(ByVal stream As System.IO.Stream) As SBFunctionErrorResult
        Dim rResult As New SBFunctionErrorResult

        Try
            ' The stream is not disposed here; the caller keeps ownership of it.
            DataSet.WriteXml(stream, XmlWriteMode.IgnoreSchema)
        Catch objException As Exception
            rResult.SBErr.SetError(objException)
        End Try

        Return rResult

    End Function

    ''' <summary>
    ''' Kirjoitettavan tiedoston tyyppi
    ''' </summary>
    Public Overrides ReadOnly Property TargetFileType() As SBWriterTargetFileType
        Get
            Return SBWriterTargetFileType.Xml
        End Get
    End Property

    ''' <summary>
    ''' Ottaa vastaan parametrin arvon ja tarkastaa, 
    ''' onko se oikean muotoinen halutuille arvoille.
    ''' </summary>
    ''' <param name="commandLineValue">Komentoriville antamisen arvo</param>
    ''' <returns>Palauttaa True, jos parametrin arvo on halutunmuotoinen. Muussa tapauksessa palauttaa False.</returns>
    Public Shared Function IsMyCommandLineValue(ByVal commandLineValue As String) As Boolean
        Dim rValue As Boolean = False

        If SBDatasetWriter.IsMyCommandLineValue(commandLineValue) Then
            ' Expects a value such as "DataSet,xml", compared case-insensitively. A value with no
            ' comma passes the base check, but Split then gives one element and the value is
            ' not accepted.
            Dim strParts As String() = commandLineValue.Split(","c)
            rValue = (strParts.Length > 1 AndAlso strParts(1).ToUpper = "XML")
        End If

        Return rValue
    End Function

End Class
End Namespace
