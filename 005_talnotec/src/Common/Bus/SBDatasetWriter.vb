Namespace Common.Bus
''' <summary>
''' Abstrakti luokka, joka hoitaa sisältyvän datasetin kirjoittamisen
''' </summary>
Public MustInherit Class SBDatasetWriter
    Inherits SBWriter

    ''' <summary>
    ''' Stays Nothing when a constructor without a DataSet is used.
    ''' </summary>
    Private _DataSet As Data.DataSet

    Public Sub New()
    End Sub

    ''' <param name="fileName">Kirjoitettavan tiedoston nimi</param>
    Public Sub New(ByVal fileName As String)
        MyBase.New(fileName)
    End Sub

    ''' <param name="DataSet">Sisällytettävä DataSet</param>
    Public Sub New(ByVal DataSet As Data.DataSet)
        ' Chains with an empty file name, so only stream writing has a target until a file name is
        ' set.
        Me.New(DataSet, String.Empty)
    End Sub

    ''' <param name="DataSet">Sisällytettävä DataSet</param>
    ''' <param name="fileName">Kirjoitettavan tiedoston nimi</param>
    Public Sub New(ByVal DataSet As Data.DataSet, ByVal fileName As String)
        MyBase.New(fileName)
        Me.DataSet = DataSet
    End Sub

    ''' <summary>
    ''' Sisällytettävä DataSet
    ''' </summary>
    Public Property DataSet() As Data.DataSet
        Get
            Return _DataSet
        End Get
        Set(ByVal Value As Data.DataSet)
            _DataSet = Value
        End Set
    End Property

    ''' <summary>
    ''' Kirjoitettavan datan lähteen tyyppi
    ''' </summary>
    Public Overrides ReadOnly Property SourceType() As SBWriterDataSourceType
        Get
            Return SBWriterDataSourceType.DataSet
        End Get
    End Property

    ''' <summary>
    ''' Ottaa vastaan parametrin arvon ja tarkastaa, 
    ''' onko se oikean muotoinen halutuille arvoille.
    ''' </summary>
    ''' <param name="commandLineValue">Komentoriville antamisen arvo</param>
    ''' <returns>Palauttaa True, jos parametrin arvo on halutunmuotoinen. Muussa tapauksessa palauttaa False.</returns>
    Protected Shared Function IsMyCommandLineValue(ByVal commandLineValue As String) As Boolean
        ' Checks only the first comma-separated field, case-insensitively; derived classes test
        ' the later fields. A Nothing value throws NullReferenceException.
        Return (commandLineValue.Split(","c)(0).ToUpper = "DATASET")
    End Function

End Class
End Namespace
