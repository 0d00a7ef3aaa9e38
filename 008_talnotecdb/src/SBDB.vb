' Wraps ADO.NET data access for SQL Server (SqlClient) and OLE DB in shared helpers. Most of them
' report failures through an SBFunctionResult instead of throwing, while the ...Exc variants let
' exceptions propagate. Most operations come in overloads with and without a transaction, and the
' transaction-less ones forward Nothing, which SetTransIF ignores. Inserts that need a new key get
' it from GetMaxID (the column maximum plus one) and rerun on duplicate-key errors; callers carry
' the last used ID by reference, so consecutive rows count upward without querying again.
' ExecuteScriptNonQuery splits a script at GO lines and runs each batch on the given connection.
Imports talnotec.Common.Bus
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Data.SqlClient
''' <summary>
''' All members are shared, so the class is used without an instance; the regex-based name and
''' password checks live in the other part of this class.
''' </summary>
Public Class SBDB
    ''' <summary>
    ''' Suorittaa SQL kyselyn, joka ei palauta mitään tietoa.
    ''' <example>
    ''' DIM LConn AS New SqlClient.SqlConnection("")
    ''' DIM LSql AS String = Files.SBFile.readfiledefault_all("C:\Osat.sql")
    ''' SBDB.ExecuteScriptNonQuery(LConn, LSql, LConvertTableTags)
    ''' </example>
    ''' </summary>
    ''' <param name="conn">Tietokantayhteys.</param>
    ''' <param name="sqlScript">Ajettava SQL-skripti strginä.</param>
    ''' <param name="convertTags">Käytetään tunnistusmerkkien korvaamiseen.</param>
    ''' <remarks>Skriptille suoritetaan myös taulujen renamet.</remarks>
    Public Shared Sub ExecuteScriptNonQuery(ByVal conn As SqlClient.SqlConnection, ByVal sqlScript As String,
                                            ByVal convertTags As Generic.Dictionary(Of String, String))
        Dim LRow As String
        Dim LRows() As String
        ' Accumulates the lines of the current batch; it is emptied after every GO line, whether
        ' or not the batch ran.
        Dim LSqlCommand As String = String.Empty

        'Yhdistellään
        sqlScript += ControlChars.Lf & "GO"

        ' The closing GO appended above makes sure the last batch is executed even when the script
        ' does not end with a GO line.
        Try
            ' Splitting on both LF and CR with RemoveEmptyEntries treats CRLF, LF and CR endings
            ' alike and drops blank lines. Example: "CREATE TABLE T (A int)\r\nGO\r\n\r\nINSERT
            ' INTO T VALUES (1)" gives three entries and runs as two commands.
            LRows = sqlScript.Split(New String() {ControlChars.Lf, ControlChars.Cr},
                                    StringSplitOptions.RemoveEmptyEntries)
            For li As Integer = 0 To LRows.Length - 1
                'SQL dumpissa on go merkki GOn jälkeen tulee taas exceute. kelataan seuraavaan executeen,
                'joka loppuu taas GOhon.
                LRow = LRows(li)
                ' A line is a separator only when it is exactly GO after trimming, in any letter
                ' case; "GO 5" or "GO -- end" stays part of the SQL. Consecutive GO lines leave
                ' the batch empty, and the empty check below skips it.
                If LRow.ToUpperInvariant().Trim() = "GO" Then
                    'ajetaan nykyinen SQL
                    If Not (String.IsNullOrEmpty(LSqlCommand)) Then
                        ' Each batch runs as its own command on the caller's connection, which
                        ' must already be open; no transaction is set here, and batches that
                        ' already ran are not undone if a later one fails.
                        Using LCommand As SqlCommand = New SqlCommand(LSqlCommand, conn)
                            'Execute
                            LCommand.ExecuteNonQuery()
                        End Using
                    End If

                    'Reset
                    LSqlCommand = String.Empty
                Else
                    ' Rows convert
                    If Not (IsNothing(convertTags)) Then
                        ' Tags are replaced in the dictionary's enumeration order, each key over
                        ' the whole line, so a value that contains another key can be replaced
                        ' again by a later key.
                        For Each key As String In convertTags.Keys
                            LRow = LRow.Replace(key, convertTags(key))
                        Next
                    End If
                    ' Lines are rejoined with CRLF, so the batch keeps its line structure minus
                    ' the blank lines.
                    LSqlCommand += LRow & ControlChars.NewLine
                End If
            Next
        Catch ex As Exception
            ' Rethrows the same exception with its stack trace, so a failure in any batch ends the
            ' script and reaches the caller.
            Throw
        End Try
    End Sub

#Region "Tietokannan rakenteen muokkauksia"

#Region "ADO"
    ''' <summary>
    ''' Käytetään datasetin / listan tietojen päivittämiseen, lisäämiseen jne.
    ''' Jos lisätään uusia rivejä, niin avaimen generointi lisätään niille rivinä,
    ''' joilla tätä arvoa ei löydy.
    ''' </summary>
    Public Shared Function CommandExecuteUpdateOrInsert(ByVal voUpdateCommand As  _
        SqlCommand, ByVal voInsertCommand As SqlCommand, ByVal voRows As DataView,
                                                        ByVal vIDTableName As String, ByVal vIDColumnName As  _
        String, ByVal voColumnMappingList As DataColumnMappingCollection,
                                                        ByVal vSetNewIDToDatatable As Boolean) _
        As SBFunctionResult(Of Integer)
        ' ReturnValue sums the rows affected over all rows of the view; on the first failure the
        ' error is copied here and the remaining rows are skipped.
        Dim LResult As New SBFunctionResult(Of Integer)
        ' -1 means no ID is known yet, so the first generated insert ID comes from GetMaxID.
        Dim vIDArvo As Integer = -1
        ' Viimeinen id on id, jota myöhemmin ei voi enää käyttää.
        For Each row As DataRowView In voRows
            ' Both calls share vIDArvo, so IDs generated for inserted rows keep rising across
            ' the whole view. The update names no ID column, so its ID parameter takes the row's
            ' own ID.
            Using Lret As SBFunctionResult(Of Integer) = SBDB.CommandExecuteInsertID(voUpdateCommand, row.Row,
                                                                                    vIDTableName, Nothing,
                                                                                    voColumnMappingList,
                                                                                    vSetNewIDToDatatable, vIDArvo)
                If Not (Lret.HasError) Then
                    ' An update that touched no row means the row is not yet in the database, so
                    ' the insert command runs for it and generates its ID. Example: three rows
                    ' where only the second already exists give update counts 0, 1, 0, so rows one
                    ' and three are inserted.
                    If (Lret.ReturnValue = 0) Then
                        Using LRet2 As SBFunctionResult(Of Integer) =
                              SBDB.CommandExecuteInsertID(voInsertCommand, row.Row, vIDTableName, vIDColumnName,
                                                          voColumnMappingList, vSetNewIDToDatatable, vIDArvo)
                            If Not (LRet2.HasError) Then
                                LResult.ReturnValue += LRet2.ReturnValue
                            Else
                                ' Only the insert's error is kept; the update's successful result
                                ' for this row is not added.
                                LResult.SBErr.SetError(LRet2.SBErr)
                                Exit For
                            End If
                        End Using
                    Else
                        LResult.ReturnValue += Lret.ReturnValue
                    End If
                Else
                    LResult.SBErr.SetError(Lret.SBErr)
                    Exit For
                End If
            End Using
        Next
        Return LResult
    End Function

    ''' <summary>
    ''' Haetaan taulusta seuraava vapaa ID.
    ''' </summary>
    ''' <param name="vIDTableName">Taulu, josta ID haetaan.</param>
    ''' <param name="vIDColumnName">Sarake, johon ID yhdistetään.</param>
    Public Shared Function CommandExecuteInsertID(ByVal voCommand As SqlCommand, ByVal voRows As DataView,
                                                  ByVal vIDTableName As String, ByVal vIDColumnName As String,
                                                  ByVal voColumnMappingList As DataColumnMappingCollection,
                                                  ByVal vSetNewIDToDatatable As Boolean) As _
        SBFunctionResult(Of Integer)
        ' Runs the same command once per row of the view and sums the rows affected. vIDArvo is
        ' shared so IDs rise across the rows, and the first failing row stops the loop with its
        ' error copied.
        Dim LResult As New SBFunctionResult(Of Integer)
        Dim vIDArvo As Integer = -1
        ' Viimeinen id on id, jota myöhemmin ei voi enää käyttää.
        For Each row As DataRowView In voRows
            Using Lret As SBFunctionResult(Of Integer) = CommandExecuteInsertID(voCommand, row.Row, vIDTableName,
                                                                                vIDColumnName, voColumnMappingList,
                                                                                vSetNewIDToDatatable, vIDArvo)
                If Not (Lret.HasError) Then
                    LResult.ReturnValue += Lret.ReturnValue
                Else
                    LResult.SBErr.SetError(Lret.SBErr)
                    Exit For
                End If
            End Using
        Next
        Return LResult
    End Function

    ''' <summary>
    ''' Haetaan taulusta seuraava vapaa ID.
    ''' </summary>
    ''' <param name="vIDTableName">Taulu, josta ID haetaan.</param>
    ''' <param name="vIDColumnName">Sarake, johon ID yhdistetään.</param>
    Public Shared Function CommandExecuteInsertID(ByVal voCommand As SqlCommand, ByVal voRow As DataRow,
                                                  ByVal vIDTableName As String, ByVal vIDColumnName As String,
                                                  ByVal voColumnMappingList As DataColumnMappingCollection,
                                                  ByVal vSetNewIDToDatatable As Boolean,
                                                  ByRef vrIDArvo As Integer) As SBFunctionResult(Of Integer)
        ' Errors are reported through SBErr rather than thrown: the outer Try catches failures
        ' while binding parameters, the inner one those of each execution.
        Dim LResult As New SBFunctionResult(Of Integer)
        Dim LIDParameter As SqlParameter = Nothing
        ' Local candidate ID; vrIDArvo is updated only after a successful execution, so a failed
        ' attempt never advances the caller's counter.
        Dim vIDArvo As Integer = -1
        ' Viimeinen id on id, jota myöhemmin ei voi enää käyttää.
        Dim LIsRerun As Boolean = False
        ' Counts duplicate-key reruns; it also limits trust in vrIDArvo to the first attempt,
        ' after which every attempt asks GetMaxID.
        Dim LRerunCount As Integer = 0

        Try
            ' Every parameter is filled from the row through its SourceColumn, except the one
            ' whose SourceColumn matches vIDColumnName ignoring case, which is held back to
            ' receive a generated ID. With vIDColumnName Nothing, no parameter is held back and no
            ' ID is generated.
            For Each param As SqlParameter In voCommand.Parameters
                ' Haetaan käytetty id auto parametri ja aseteaan vaihtuva arvo.
                If (IsNothing(vIDColumnName) OrElse
                    param.SourceColumn.ToUpper <> vIDColumnName.ToUpper) Then
                    If (IsNothing(voColumnMappingList)) Then
                        param.Value = voRow(param.SourceColumn)
                    Else
                        ' With a mapping list, the database column name in SourceColumn is
                        ' translated to the DataTable column name before the row is read.
                        param.Value = voRow(GetDataSetColumnNameBySourceNameFromColumnMapping(voColumnMappingList, _
                                                                                              param.SourceColumn))
                    End If
                Else
                    LIDParameter = param
                End If
            Next

            ' Ajetaan komento, jos se on rikkonut, ajetaan tästä eteenpäin uusiksi.
            Do

                ' A generated ID is needed only when an ID parameter was found.
                If (Not (IsNothing(LIDParameter))) Then
                    ' The caller's last ID is reused only on the first attempt and only when it is
                    ' not the -1 sentinel. Example: vrIDArvo 41 gives 42 without a query; after a
                    ' duplicate-key failure the next attempt asks GetMaxID instead.
                    If (LRerunCount = 0 AndAlso vrIDArvo > -1) Then
                        vIDArvo = vrIDArvo + 1
                    Else
                        ' GetMaxID runs on the command's own connection and transaction, so it
                        ' sees rows already inserted within that transaction.
                        Using LRet2 As SBFunctionResult(Of Integer) = SBDB.GetMaxID(vIDTableName, vIDColumnName,
                                                                                    voCommand.Connection, voCommand.Transaction)
                            If (Not (LRet2.HasError)) Then
                                vIDArvo = LRet2.ReturnValue
                            Else
                                ' Clearing LIsRerun here makes the check below skip execution, so
                                ' a failed ID lookup ends the loop with its error.
                                LIsRerun = False
                                LResult.SBErr.SetError(LRet2.SBErr)
                            End If
                        End Using
                    End If
                End If

                ' On a rerun LResult still holds the previous duplicate-key error, so LIsRerun
                ' lets the retry run despite HasError. The only other way to arrive here with an
                ' error is a failed GetMaxID, which has already cleared LIsRerun.
                If (Not (LResult.HasError) Or LIsRerun) Then
                    Try
                        If (Not (IsNothing(LIDParameter))) Then
                            LIDParameter.Value = vIDArvo
                        End If
                        ' ReturnValue is the number of rows affected; Clear drops the error left
                        ' by an earlier duplicate-key attempt, so a successful rerun returns no
                        ' error.
                        LResult.ReturnValue = voCommand.ExecuteNonQuery()
                        LResult.SBErr.Clear()
                        If (Not (IsNothing(LIDParameter))) Then
                            ' Writing the ID back lets the DataTable row carry the key the
                            ' database now holds; with a mapping list the column name is
                            ' translated first.
                            If (vSetNewIDToDatatable) Then
                                If (IsNothing(voColumnMappingList)) Then
                                    voRow(vIDColumnName) = vIDArvo
                                Else
                                    voRow(SBDB.GetDataSetColumnNameBySourceNameFromColumnMapping _
                                        (voColumnMappingList, vIDColumnName)) = vIDArvo
                                End If
                            End If
                            ' Handing the used ID back lets the caller's next row start at this ID
                            ' plus one.
                            vrIDArvo = vIDArvo
                        End If
                        LIsRerun = False
                    Catch sqlex As SqlException
                        LResult.SBErr.SetError(sqlex)

                        ' The rerun flag ends true only if some error in the collection carries
                        ' one of the listed numbers, because the loop exits at the first match.
                        For Each lsqlerr As SqlError In sqlex.Errors
                            ' Kyseïssä duplikaatti avain, select max ei toiminut kun tietokanta toiminut
                            ' transaktioissa.
                            If (lsqlerr.Number = -2147217873 Or lsqlerr.Number = -2146232060 Or
                                lsqlerr.Number = 2627) Then
                                LIsRerun = True
                                ' After 101 duplicate-key failures the loop stops with the last
                                ' SqlException in SBErr. Without an ID parameter, each rerun sends
                                ' the same values again.
                                LRerunCount += 1
                                Exit For
                            Else
                                LIsRerun = False
                            End If
                        Next

                    Catch ex As Exception
                        ' Any exception other than SqlException ends the loop with its error
                        ' recorded.
                        LResult.SBErr.SetError(ex)
                        LIsRerun = False
                    End Try
                Else
                    LIsRerun = False
                End If

            Loop Until (Not LIsRerun Or LRerunCount > 100)

        Catch ex As Exception
            ' Catches failures outside the execution, such as a row lacking a parameter's source
            ' column while the parameters are bound.
            LResult.SBErr.SetError(ex)
        End Try

        LIDParameter = Nothing

        Return LResult
    End Function

    ''' <summary>
    ''' Palauttaa, mikä datatable sarake vastaa muuttuja sarraketta tietokannasta.
    ''' </summary>
    ''' <param name="voColumnMappingList">Collectio, jossa määritellään sarakkeet.</param>
    ''' <param name="vSourceName">Tietokannan arvo.</param>
    ''' <returns>Datatable arvo.</returns>
    Public Shared Function GetDataSetColumnNameBySourceNameFromColumnMapping(ByVal voColumnMappingList As  _
        DataColumnMappingCollection, ByVal vSourceName As String) As String
        ' Nothing is returned when no mapping has the given source name.
        Dim LRet As String = Nothing
        For Each LColumnMapping As DataColumnMapping In voColumnMappingList
            ' Matching ignores case through ToUpper, and the first matching mapping wins when
            ' names repeat.
            If (LColumnMapping.SourceColumn.ToUpper = vSourceName.ToUpper) Then
                LRet = LColumnMapping.DataSetColumn
                Exit For
            End If
        Next
        Return LRet
    End Function

#End Region

    ''' <summary>
    ''' Rakennetaan tietokantayhteydelle sopiva string.
    ''' </summary>
    ''' <param name="vConnectionStringTagText">Connection string, jossa on tagit user, password.</param>
    ''' <param name="vUserID">Käyttäjän login.</param>
    ''' <param name="vPassword">Käyttäjän salasana.</param>
    ''' <returns></returns>
    ''' <remarks>Vaihtaa tagit oikeilla arvoilla.</remarks>
    Public Shared Function GenerateConnectionString(ByVal vConnectionStringTagText As String, ByVal vUserID As  _
        String, ByVal vPassword As String) As String
        ' The False argument selects the standard (non-ODBC) parsing rules; keys are looked up
        ' without regard to case, so "Password" and "USER" also match.
        Dim LDBCS As New DbConnectionStringBuilder(False)
        LDBCS.ConnectionString = vConnectionStringTagText
        If (LDBCS.ContainsKey("password")) Then
            ' Setting the value through the builder lets it quote a password that contains
            ' separators such as ';' when the string is rebuilt.
            LDBCS("password") = LDBCS("password").ToString.Replace("|PASSWORD|", vPassword)
        End If
        If (LDBCS.ContainsKey("user")) Then
            LDBCS("user") = LDBCS("user").ToString.Replace("|USER|", vUserID)
        End If
        ' The final text replacement reaches tags under any other key, for example "User
        ' ID=|USER|", in the string as rebuilt by the builder. Example: "Data
        ' Source=S;user=|USER|;password=|PASSWORD|" with U and P yields user U and password P.
        Return LDBCS.ConnectionString.Replace("|USER|", vUserID).Replace("|PASSWORD|", vPassword)
    End Function

#End Region

#Region "Old-styleDBTools"

    ''' <summary>
    ''' Suorittaa SQL-lauseen, joka ei palauta tietoa.
    ''' </summary>
    Public Shared Function SQLExecute(ByVal vSQL As String, ByVal voConnection As OleDbConnection,
                                      ByVal voTrans As OleDbTransaction) As SBFunctionResult(Of Long)
        ' Counts consecutive failures with an unlisted error code; the loop ends when it is zero,
        ' so every path that should stop resets it.
        Dim LRetryCount As Integer
        Dim LCmd As OleDbCommand
        Dim LResult As New SBFunctionResult(Of Long)
        ' The SQL is converted by DBDAOSQLToADO for SQL Server before the command is built,
        ' although this overload runs over OLE DB.
        vSQL = SQL.SBDBSQL.DBDAOSQLToADO(vSQL, SBConst.SBADODatabaseType.SQLServer)
        LCmd = New OleDbCommand(vSQL, voConnection)
        SetTransIF(LCmd, voTrans)
        Do
            Try
                LResult.ReturnValue = LCmd.ExecuteNonQuery()
                LRetryCount = 0
            Catch ex As OleDbException
                Select Case ex.ErrorCode
                    ' These codes stop at once, with the error recorded under the OLE DB
                    ' ErrorCode; SQLExecuteInsertID compares the same numbers to decide on a
                    ' rerun.
                    Case -2147217873, -2146232060
                        LResult.SBErr.SetError(ex.ErrorCode, ex.Message)
                        LRetryCount = 0
                    ' An ErrorCode of 0 ends the loop without recording an error, so the result
                    ' shows no error.
                    Case 0
                        LRetryCount = 0
                    Case Else
                        ' Any other code repeats the statement; after the 101st such failure the
                        ' error is recorded and the loop ends. Example: two failures and then a
                        ' success run the statement three times and return its row count.
                        LRetryCount += 1
                        If LRetryCount > 100 Then
                            LResult.SBErr.SetError(ex.ErrorCode, ex.Message)
                            LRetryCount = 0
                        End If
                End Select
            End Try
        Loop While LRetryCount <> 0
        LCmd = Nothing
        Return LResult
    End Function

    Public Shared Function SQLExecute(ByVal vSQL As String, ByVal voConnection As OleDbConnection) _
        As SBFunctionResult(Of Long)
        ' Forwards Nothing as the transaction, which SetTransIF leaves unset.
        Return SQLExecute(vSQL, voConnection, Nothing)
    End Function

    Public Shared Function SQLExecute(ByVal vSQL As String, ByVal voConnection As SqlConnection,
                                      ByVal voTrans As SqlTransaction) As SBFunctionResult(Of Long)
        Dim LRetryCount As Integer
        Dim LCmd As SqlCommand
        Dim LResult As New SBFunctionResult(Of Long)
        ' Converted as in the OLE DB overload before the SqlCommand is built.
        vSQL = SQL.SBDBSQL.DBDAOSQLToADO(vSQL, SBConst.SBADODatabaseType.SQLServer)
        LCmd = New SqlCommand(vSQL, voConnection)
        SetTransIF(LCmd, voTrans)
        Do
            Try
                LResult.ReturnValue = LCmd.ExecuteNonQuery()
                LRetryCount = 0
            Catch ex As SqlException
                ' Same retry rules as the OLE DB overload: every SqlException (ErrorCode
                ' -2146232060) ends the loop at once, recorded under its SQL Server error number,
                ' so SQLExecuteInsertID can rerun a duplicate key (2627).
                Select Case ex.ErrorCode
                    Case -2147217873, -2146232060
                        LResult.SBErr.SetError(ex.Number, ex.Message)
                        LRetryCount = 0
                    Case 0
                        LRetryCount = 0
                    Case Else
                        LRetryCount += 1
                        If LRetryCount > 100 Then
                            LResult.SBErr.SetError(ex.Number, ex.Message)
                            LRetryCount = 0
                        End If
                End Select
            End Try
        Loop While LRetryCount <> 0
        LCmd = Nothing
        Return LResult
    End Function

    ''' <summary>
    ''' Asetetaan transaktio adapterin ja annettujen komentojen käyttöön.
    ''' </summary>
    Public Shared Sub SetAdapterTransAction(ByVal voAdapter As SqlDataAdapter, ByVal voCommandCollection() As SqlCommand,
                                            ByVal voTransaction As SqlTransaction)
        ' With no transaction nothing changes, so the commands keep whatever transaction they
        ' already had.
        If Not IsNothing(voTransaction) Then
            ' Nothing entries in the array are skipped; the array itself must exist when a
            ' transaction is given.
            For Each LCmd As SqlCommand In voCommandCollection
                If Not IsNothing(LCmd) Then
                    LCmd.Transaction = voTransaction
                End If
            Next
            ' The adapter's SelectCommand is left unchanged; only its insert, update and delete
            ' commands are enlisted.
            If Not IsNothing(voAdapter.InsertCommand) Then
                voAdapter.InsertCommand.Transaction = voTransaction
            End If
            If Not IsNothing(voAdapter.UpdateCommand) Then
                voAdapter.UpdateCommand.Transaction = voTransaction
            End If
            If Not IsNothing(voAdapter.DeleteCommand) Then
                voAdapter.DeleteCommand.Transaction = voTransaction
            End If
        End If
    End Sub

    Public Shared Function SQLExecute(ByVal vSQL As String, ByVal voConnection As SqlConnection) _
        As SBFunctionResult(Of Long)
        Return SQLExecute(vSQL, voConnection, Nothing)
    End Function

    Public Shared Function OpenConnection(ByRef voConnection As OleDbConnection,
                                          ByVal vConnectionString As String) As SBFunctionResult(Of Boolean)
        Dim LResult As New SBFunctionResult(Of Boolean)
        ' Because voConnection is ByRef, a connection created here is handed back to the caller
        ' even when opening fails.
        If IsNothing(voConnection) Then
            voConnection = New OleDbConnection()
        End If
        Try
            ' Setting ConnectionString on an already open connection throws
            ' InvalidOperationException, which the general Catch records.
            voConnection.ConnectionString = vConnectionString
            voConnection.Open()
            ' ReturnValue becomes True only after Open succeeds.
            LResult.ReturnValue = True
        Catch ex As OleDbException
            ' OLE DB failures keep the ErrorCode, the message and the base exception's text
            ' separately.
            LResult.SBErr.SetError(ex.ErrorCode, ex.Message, ex.GetBaseException().ToString())
        Catch ex As Exception
            LResult.SBErr.SetError(ex)
        End Try
        Return LResult
    End Function

    Public Shared Function OpenConnection(ByRef voConnection As SqlConnection,
                                          ByVal vConnectionString As String) As SBFunctionResult(Of Boolean)
        Dim LResult As New SBFunctionResult(Of Boolean)
        If IsNothing(voConnection) Then
            voConnection = New SqlConnection()
        End If
        Try
            voConnection.ConnectionString = vConnectionString
            voConnection.Open()
            LResult.ReturnValue = True
        Catch ex As SqlException
            LResult.SBErr.SetError(ex)
        Catch ex As Exception
            LResult.SBErr.SetError(ex)
        End Try
        Return LResult
    End Function

    Public Shared Sub CloseConnection(ByRef voConnection As OleDbConnection)
        ' Close runs only on a connection that is not Closed; the object is not disposed, so
        ' OpenConnection can open it again.
        If Not IsNothing(voConnection) AndAlso voConnection.State <> ConnectionState.Closed Then
            voConnection.Close()
        End If
    End Sub

    Public Shared Sub CloseConnection(ByRef voConnection As SqlConnection)
        If Not IsNothing(voConnection) AndAlso voConnection.State <> ConnectionState.Closed Then
            voConnection.Close()
        End If
    End Sub

    Public Shared Function ReadOneValueFromDBWithQuery(ByVal vSQL As String, ByVal voConnection As OleDbConnection,
                                                       ByVal voTrans As OleDbTransaction) As SBFunctionResult(Of Object)
        Dim LResult As New SBFunctionResult(Of Object)
        Using LCmd As New OleDbCommand(vSQL, voConnection)
            Try
                SetTransIF(LCmd, voTrans)
                ' ExecuteScalar yields the first column of the first row, Nothing when there are
                ' no rows, and DBNull.Value when that cell is NULL.
                LResult.ReturnValue = LCmd.ExecuteScalar()
            Catch ex As OleDbException
                LResult.SBErr.SetError(ex)
            Catch ex As Exception
                LResult.SBErr.SetError(ex)
            End Try
        End Using
        Return LResult
    End Function

    Public Shared Function ReadOneValueFromDBWithQuery(ByVal vSQL As String, ByVal voConnection As OleDbConnection) _
        As SBFunctionResult(Of Object)
        Return ReadOneValueFromDBWithQuery(vSQL, voConnection, Nothing)
    End Function

    Public Shared Function ReadOneValueFromDBWithQuery(ByVal vSQL As String, ByVal voConnection As SqlConnection,
                                                       ByVal voTrans As SqlTransaction) As SBFunctionResult(Of Object)
        Dim LResult As New SBFunctionResult(Of Object)
        Using LCmd As New SqlCommand(vSQL, voConnection)
            Try
                SetTransIF(LCmd, voTrans)
                LResult.ReturnValue = LCmd.ExecuteScalar()
            Catch ex As SqlException
                LResult.SBErr.SetError(ex)
            Catch ex As Exception
                LResult.SBErr.SetError(ex)
            End Try
        End Using
        Return LResult
    End Function

    Public Shared Function ReadOneValueFromDBWithQuery(ByVal vSQL As String, ByVal voConnection As SqlConnection) _
        As SBFunctionResult(Of Object)
        Return ReadOneValueFromDBWithQuery(vSQL, voConnection, Nothing)
    End Function

    Public Shared Function ReadOneValueFromDB(ByVal vTable As String, ByVal vField As String, ByVal vWhere As String,
                                              ByVal voConnection As SqlConnection) As SBFunctionResult(Of Object)
        ' vWhere is required: the parts are joined as given, so an empty condition leaves a bare
        ' WHERE that SQL Server rejects, and the error comes back through SBErr.
        Return ReadOneValueFromDBWithQuery("SELECT " & vField & " FROM " & vTable & " WHERE " & vWhere, voConnection)
    End Function

    <Obsolete("Käytä SqlConnectionStringBuilderia tämän sijaan. Ei saa käyttää!!!!")>
    Public Shared Function ReturnConnectionString(ByVal vApplicationName As String, ByVal vLogin As String,
                                                  ByVal vPassword As String, ByVal vDataBase As String,
                                                  ByVal vServer As String, ByVal vWindowsSuojausKaytossa As Boolean,
                                                  ByVal vConnectionStringLisaMaare As String,
                                                  ByVal vIncludeOleDBProvider As Boolean) As String
        Dim LSB As New System.Text.StringBuilder()
        ' Parts are appended in this order, each followed by ';'; Application Name is left out
        ' when blank.
        If Len(Trim(vApplicationName)) <> 0 Then
            LSB.Append("Application Name=" & vApplicationName & ";")
        End If
        If vIncludeOleDBProvider Then
            LSB.Append("Provider=SQLOLEDB.1;")
        End If
        ' With Windows security, User ID and password are left out and Integrated Security=SSPI is
        ' added at the end. Example: name A, SQL login L with password P, database D, server S and
        ' no extra text give "Application Name=A;User ID=L;password=P;Initial Catalog=D;Data
        ' Source=S;".
        If Not vWindowsSuojausKaytossa Then
            LSB.Append("User ID=" & vLogin & ";")
            LSB.Append("password=" & vPassword & ";")
        End If
        LSB.Append("Initial Catalog=" & vDataBase & ";")
        LSB.Append("Data Source=" & vServer & ";")
        ' Extra attributes are appended verbatim, with a ';' added even if they already end with
        ' one.
        If Len(Trim(vConnectionStringLisaMaare)) <> 0 Then
            LSB.Append(vConnectionStringLisaMaare & ";")
        End If
        If vWindowsSuojausKaytossa Then
            LSB.Append("Integrated Security=SSPI;")
        End If
        Dim LRet As String = LSB.ToString()
        LSB = Nothing
        Return LRet
    End Function

    Public Shared Function FillDataReader(ByVal vSQL As String, ByVal voConnection As OleDbConnection,
                                          ByVal voTrans As OleDbTransaction) As SBFunctionResult(Of OleDbDataReader)
        Dim LResult As New SBFunctionResult(Of OleDbDataReader)
        Using LCmd As New OleDbCommand(vSQL, voConnection)
            Try
                SetTransIF(LCmd, voTrans)
                ' The caller receives an open reader and must close it; until then the connection
                ' is occupied by it. On failure ReturnValue is not assigned.
                LResult.ReturnValue = LCmd.ExecuteReader()
            Catch ex As OleDbException
                LResult.SBErr.SetError(ex.ErrorCode, ex.Message, ex.GetBaseException().ToString())
            Catch ex As Exception
                LResult.SBErr.SetError(ex)
            End Try
        End Using
        Return LResult
    End Function

    Public Shared Function FillDataReader(ByVal vSQL As String, ByVal voConnection As OleDbConnection) _
        As SBFunctionResult(Of OleDbDataReader)
        Return FillDataReader(vSQL, voConnection, Nothing)
    End Function

    Public Shared Function FillDataReader(ByVal vSQL As String, ByVal voConnection As SqlConnection,
                                          ByVal voTrans As SqlTransaction) As SBFunctionResult(Of SqlDataReader)
        Dim LResult As New SBFunctionResult(Of SqlDataReader)
        Using LCmd As New SqlCommand(vSQL, voConnection)
            Try
                SetTransIF(LCmd, voTrans)
                LResult.ReturnValue = LCmd.ExecuteReader()
            Catch ex As SqlException
                ' SqlClient failures are recorded under ex.Number, the SQL Server error number,
                ' unlike the OLE DB overload, which uses ErrorCode.
                LResult.SBErr.SetError(ex.Number, ex.Message, ex.GetBaseException().ToString())
            Catch ex As Exception
                LResult.SBErr.SetError(ex)
            End Try
        End Using
        Return LResult
    End Function

    Public Shared Function FillDataReader(ByVal vSQL As String, ByVal voConnection As SqlConnection) _
        As SBFunctionResult(Of SqlDataReader)
        Return FillDataReader(vSQL, voConnection, Nothing)
    End Function

    Public Shared Function FillDataTable(ByRef voDataTable As DataTable, ByVal vSQL As String,
                                         ByVal voConnection As OleDbConnection,
                                         ByVal voTrans As OleDbTransaction) As SBFunctionResult(Of Integer)
        Dim LResult As New SBFunctionResult(Of Integer)
        Using LAdapter As New OleDbDataAdapter(vSQL, voConnection)
            Try
                SetTransIF(LAdapter.SelectCommand, voTrans)
                ' Fill appends to any rows already in the table and returns the number added; a
                ' closed connection is opened for the fill and closed again afterwards.
                LResult.ReturnValue = LAdapter.Fill(voDataTable)
            Catch ex As OleDbException
                LResult.SBErr.SetError(ex)
            Catch ex As Exception
                LResult.SBErr.SetError(ex)
            End Try
        End Using
        Return LResult
    End Function

    Public Shared Function FillDataTable(ByRef voDataTable As DataTable, ByVal vSQL As String,
                                         ByVal voConnection As OleDbConnection) As SBFunctionResult(Of Integer)
        Return FillDataTable(voDataTable, vSQL, voConnection, Nothing)
    End Function

    Public Shared Function GetDataTable(ByVal vSQL As String, ByVal voConnection As OleDbConnection,
                                        ByVal voTrans As OleDbTransaction) As SBFunctionResult(Of DataTable)
        ' A fresh table is filled, so the result holds only this query's rows; on error
        ' ReturnValue is not set and the partly filled table is dropped.
        Dim LTable As New DataTable()
        Dim LResult As New SBFunctionResult(Of DataTable)
        Dim LRet As SBFunctionResult(Of Integer) = FillDataTable(LTable, vSQL, voConnection, voTrans)
        If Not LRet.HasError Then
            LResult.ReturnValue = LTable
        Else
            LResult.SBErr.SetError(LRet.SBErr)
        End If
        Return LResult
    End Function

    Public Shared Function GetDataTable(ByVal vSQL As String, ByVal voConnection As OleDbConnection) _
        As SBFunctionResult(Of DataTable)
        Return GetDataTable(vSQL, voConnection, Nothing)
    End Function

    Public Shared Function FillDataTable(ByRef voDataTable As DataTable, ByVal vSQL As String,
                                         ByVal voConnection As SqlConnection,
                                         ByVal voTrans As SqlTransaction) As SBFunctionResult(Of Integer)
        Dim LResult As New SBFunctionResult(Of Integer)
        Using LAdapter As New SqlDataAdapter(vSQL, voConnection)
            Try
                SetTransIF(LAdapter.SelectCommand, voTrans)
                LResult.ReturnValue = LAdapter.Fill(voDataTable)
            Catch ex As SqlException
                LResult.SBErr.SetError(ex)
            Catch ex As Exception
                LResult.SBErr.SetError(ex)
            End Try
        End Using
        Return LResult
    End Function

    Public Shared Function FillDataTable(ByRef voDataTable As DataTable, ByVal vSQL As String,
                                         ByVal voConnection As SqlConnection) As SBFunctionResult(Of Integer)
        Return FillDataTable(voDataTable, vSQL, voConnection, Nothing)
    End Function

    Public Shared Function GetDataTable(ByVal vSQL As String, ByVal voConnection As SqlConnection,
                                        ByVal voTrans As SqlTransaction) As SBFunctionResult(Of DataTable)
        Dim LTable As New DataTable()
        Dim LResult As New SBFunctionResult(Of DataTable)
        Dim LRet As SBFunctionResult(Of Integer) = FillDataTable(LTable, vSQL, voConnection, voTrans)
        If Not LRet.HasError Then
            LResult.ReturnValue = LTable
        Else
            LResult.SBErr.SetError(LRet.SBErr)
        End If
        Return LResult
    End Function

    Public Shared Function GetDataTable(ByVal vSQL As String, ByVal voConnection As SqlConnection) _
        As SBFunctionResult(Of DataTable)
        Return GetDataTable(vSQL, voConnection, Nothing)
    End Function

    ''' <summary>
    ''' Suorittaa lisäyksen, jossa tagi &lt;INSERTID&gt; korvataan seuraavalla vapaalla ID:llä.
    ''' </summary>
    Public Shared Function SQLExecuteInsertID(ByVal vQuery As String, ByVal vIDTaulu As String,
                                              ByVal vIDKentta As String, ByRef vIDArvo As Integer,
                                              ByVal voConnection As OleDbConnection,
                                              ByVal voTrans As OleDbTransaction) As SBFunctionResult(Of Long)
        Dim LIsRerun As Boolean
        Dim LResult As New SBFunctionResult(Of Long)
        Dim LIDArvo As Integer
        ' LSQL starts as the query itself, so with a blank table name the query runs unchanged,
        ' with any <INSERTID> tag still in it.
        Dim LSQL As String = vQuery
        Dim LRerunCount As Integer = 0
        Do
            Dim LRet As SBFunctionResult(Of Long)
            ' A table name turns on ID generation; Trim makes a name of only spaces count as none.
            If Len(Trim(vIDTaulu)) <> 0 Then
                ' The caller's last ID is trusted only on the first attempt and only when it is
                ' positive; unlike CommandExecuteInsertID, 0 also means unknown here. Example:
                ' vIDArvo 41 gives 42, while vIDArvo 0 asks GetMaxID.
                If LRerunCount = 0 And vIDArvo > 0 Then
                    LIDArvo = vIDArvo + 1
                Else
                    Dim LMaxID As SBFunctionResult(Of Integer) = GetMaxID(vIDTaulu, vIDKentta, voConnection, voTrans)
                    If Not LMaxID.HasError Then
                        LIDArvo = LMaxID.ReturnValue
                    Else
                        LResult.SBErr.SetError(LMaxID.SBErr)
                        ' A failed ID lookup leaves the loop at once with that error, and the
                        ' statement is not run.
                        Exit Do
                    End If
                    LMaxID = Nothing
                End If
                ' The tag is replaced in the original vQuery on every pass, so a rerun gets a
                ' fresh ID instead of editing the previous text.
                LSQL = SQL.SBDBSQL.SQLVaihdaLainaustenUlkopuolisetMerkit(vQuery, "<INSERTID>",
                                                                          SBFormat.BusToUi_Int(LIDArvo))
            End If
            ' SQLExecute already repeats on unlisted error codes by itself; this loop only reruns
            ' with a new ID.
            LRet = SQLExecute(LSQL, voConnection, voTrans)
            If LRet.HasError Then
                LRerunCount += 1
                ' Only errors recorded under these numbers cause a rerun; the OLE DB SQLExecute
                ' records ErrorCode values, so 2627 is not checked here.
                If LRet.SBErr.ErrorNumber = -2147217873 Or LRet.SBErr.ErrorNumber = -2146232060 Then
                    LIsRerun = True
                Else
                    LIsRerun = False
                End If
                ' The error is copied only when the loop is about to end, so intermediate
                ' duplicate failures are not reported; after 101 duplicate failures the last one
                ' is returned.
                If LRerunCount > 100 Or Not LIsRerun Then
                    LResult.ReturnValue = LRet.ReturnValue
                    LResult.SBErr.SetError(LRet.SBErr)
                End If
            Else
                ' On success the used ID goes back to the caller; with no table LIDArvo is still
                ' 0, so 0 is written back.
                vIDArvo = LIDArvo
                LIsRerun = False
            End If
        Loop Until (Not LIsRerun Or LRerunCount > 100)
        Return LResult
    End Function

    Public Shared Function SQLExecuteInsertID(ByVal vQuery As String, ByVal vIDTaulu As String,
                                              ByVal vIDKentta As String, ByRef vIDArvo As Integer,
                                              ByVal voConnection As OleDbConnection) As SBFunctionResult(Of Long)
        Return SQLExecuteInsertID(vQuery, vIDTaulu, vIDKentta, vIDArvo, voConnection, Nothing)
    End Function

    Public Shared Function SQLExecuteInsertID(ByVal vQuery As String, ByVal vIDTaulu As String,
                                              ByVal vIDKentta As String, ByRef vIDArvo As Integer,
                                              ByVal voConnection As SqlConnection,
                                              ByVal voTrans As SqlTransaction) As SBFunctionResult(Of Long)
        Dim LIsRerun As Boolean
        Dim LResult As New SBFunctionResult(Of Long)
        Dim LIDArvo As Integer
        Dim LSQL As String = vQuery
        Dim LRerunCount As Integer = 0
        Do
            Dim LRet As SBFunctionResult(Of Long)
            If Len(Trim(vIDTaulu)) <> 0 Then
                If LRerunCount = 0 And vIDArvo > 0 Then
                    LIDArvo = vIDArvo + 1
                Else
                    Dim LMaxID As SBFunctionResult(Of Integer) = GetMaxID(vIDTaulu, vIDKentta, voConnection, voTrans)
                    If Not LMaxID.HasError Then
                        LIDArvo = LMaxID.ReturnValue
                    Else
                        LResult.SBErr.SetError(LMaxID.SBErr)
                        Exit Do
                    End If
                    LMaxID = Nothing
                End If
                LSQL = SQL.SBDBSQL.SQLVaihdaLainaustenUlkopuolisetMerkit(vQuery, "<INSERTID>",
                                                                          SBFormat.BusToUi_Int(LIDArvo))
            End If
            LRet = SQLExecute(LSQL, voConnection, voTrans)
            If LRet.HasError Then
                LRerunCount += 1
                ' The SqlClient SQLExecute records ex.Number, so 2627 is checked alongside the
                ' codes shared with the OLE DB path.
                If LRet.SBErr.ErrorNumber = -2147217873 Or LRet.SBErr.ErrorNumber = -2146232060 Or
                   LRet.SBErr.ErrorNumber = 2627 Then
                    LIsRerun = True
                Else
                    LIsRerun = False
                End If
                If LRerunCount > 100 Or Not LIsRerun Then
                    LResult.ReturnValue = LRet.ReturnValue
                    LResult.SBErr.SetError(LRet.SBErr)
                End If
            Else
                vIDArvo = LIDArvo
                LIsRerun = False
            End If
        Loop Until (Not LIsRerun Or LRerunCount > 100)
        Return LResult
    End Function

    Public Shared Function SQLExecuteInsertID(ByVal vQuery As String, ByVal vIDTaulu As String,
                                              ByVal vIDKentta As String, ByRef vIDArvo As Integer,
                                              ByVal voConnection As SqlConnection) As SBFunctionResult(Of Long)
        Return SQLExecuteInsertID(vQuery, vIDTaulu, vIDKentta, vIDArvo, voConnection, Nothing)
    End Function

    ''' <summary>
    ''' Palauttaa sarakkeen suurimman arvon lisättynä yhdellä.
    ''' </summary>
    Public Shared Function GetMaxID(ByVal vTable As String, ByVal vField As String,
                                    ByVal voConnection As OleDbConnection,
                                    ByVal voTrans As OleDbTransaction) As SBFunctionResult(Of Integer)
        Dim LResult As New SBFunctionResult(Of Integer)
        Dim LMaxID As Integer
        Dim LRet As SBFunctionResult(Of Object) =
                ReadOneValueFromDBWithQuery("SELECT Max(" & vField & ") FROM " & vTable, voConnection, voTrans)
        If Not LRet.HasError Then
            ' Returns the column maximum plus one, with table and field joined into the SQL as
            ' given. Example: a maximum of 41 yields 42.
            LMaxID = SBFormat.RecoToBus_Int(LRet.ReturnValue)
            LResult.ReturnValue = LMaxID + 1
        Else
            LResult.SBErr.SetError(LRet.SBErr)
        End If
        Return LResult
    End Function

    Public Shared Function GetMaxID(ByVal vTable As String, ByVal vField As String,
                                    ByVal voConnection As OleDbConnection) As SBFunctionResult(Of Integer)
        Return GetMaxID(vTable, vField, voConnection, Nothing)
    End Function

    Public Shared Function GetMaxID(ByVal vTable As String, ByVal vField As String,
                                    ByVal voConnection As SqlConnection,
                                    ByVal voTrans As SqlTransaction) As SBFunctionResult(Of Integer)
        Dim LResult As New SBFunctionResult(Of Integer)
        Dim LMaxID As Integer
        Dim LRet As SBFunctionResult(Of Object) =
                ReadOneValueFromDBWithQuery("SELECT Max(" & vField & ") FROM " & vTable, voConnection, voTrans)
        If Not LRet.HasError Then
            ' Same maximum-plus-one rule as the OLE DB overload, run on the SQL Server connection
            ' and transaction.
            LMaxID = SBFormat.RecoToBus_Int(LRet.ReturnValue)
            LResult.ReturnValue = LMaxID + 1
        Else
            LResult.SBErr.SetError(LRet.SBErr)
        End If
        Return LResult
    End Function

    Public Shared Function GetMaxID(ByVal vTable As String, ByVal vField As String,
                                    ByVal voConnection As SqlConnection) As SBFunctionResult(Of Integer)
        Return GetMaxID(vTable, vField, voConnection, Nothing)
    End Function

    Private Shared Sub SetTransIF(ByRef voCmd As OleDbCommand, ByVal voTrans As OleDbTransaction)
        ' A Nothing transaction leaves the command's Transaction property as it was.
        If Not IsNothing(voTrans) Then
            voCmd.Transaction = voTrans
        End If
    End Sub

    Private Shared Sub SetTransIF(ByRef voCmd As SqlCommand, ByVal voTrans As SqlTransaction)
        If Not IsNothing(voTrans) Then
            voCmd.Transaction = voTrans
        End If
    End Sub

    Public Shared Function ReadOneValueFromDBWithQueryExc(ByVal vSQL As String, ByVal voConnection As SqlConnection,
                                                          ByVal voTrans As SqlTransaction) As Object
        Dim LRet As Object
        ' Unlike ReadOneValueFromDBWithQuery, exceptions propagate to the caller; Using still
        ' disposes the command.
        Using LCmd As New SqlCommand(vSQL, voConnection)
            SetTransIF(LCmd, voTrans)
            LRet = LCmd.ExecuteScalar()
        End Using
        Return LRet
    End Function

    Public Shared Function ReadOneValueFromDBWithQueryExc(ByVal vSQL As String, ByVal voConnection As SqlConnection) _
        As Object
        Return ReadOneValueFromDBWithQueryExc(vSQL, voConnection, Nothing)
    End Function

    Public Shared Function SQLExecuteExc(ByVal vSQL As String, ByVal voConnection As SqlConnection) As Integer
        Return SQLExecuteExc(vSQL, voConnection, Nothing)
    End Function

    Public Shared Function SQLExecuteExc(ByVal vSQL As String, ByVal voConnection As SqlConnection,
                                         ByVal voTrans As SqlTransaction) As Integer
        ' The SQL is converted by DBDAOSQLToADO as in SQLExecute, but there is no retry loop:
        ' exceptions propagate, and the rows affected are returned.
        vSQL = SQL.SBDBSQL.DBDAOSQLToADO(vSQL, SBConst.SBADODatabaseType.SQLServer)
        Dim LRet As Integer
        Using LCmd As New SqlCommand(vSQL, voConnection)
            SetTransIF(LCmd, voTrans)
            LRet = LCmd.ExecuteNonQuery()
        End Using
        Return LRet
    End Function

    Public Shared Function GetMaxIDExc(ByVal vTable As String, ByVal vField As String,
                                       ByVal voConnection As SqlConnection,
                                       ByVal voTrans As SqlTransaction) As Integer
        ' Same maximum-plus-one rule as GetMaxID, with exceptions propagating instead of being
        ' captured in a result.
        Return SBFormat.RecoToBus_Int(ReadOneValueFromDBWithQueryExc("SELECT Max(" & vField & ") FROM " & vTable,
                                                                     voConnection, voTrans)) + 1
    End Function

#End Region

End Class
