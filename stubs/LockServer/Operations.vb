' The operations that the lock server stand-in (see Program.vb) answers, the session operations and one or two more
' of each proxy of 006_fenriTix, and what they keep in memory for as long as it runs. Every operation but the session
' and address ones needs a session that CreateSession opened and KillSession hasn't ended: the SessionId HTTP header,
' or the body's session parameter where the proxy sends it there.
Module Operations

    Private ReadOnly T As XNamespace = "http://tempuri.org/"
    Private ReadOnly Gate As New Object()
    ' Session ID -> the customer code it was opened for.
    Private ReadOnly Sessions As New Dictionary(Of String, String)
    ' The locks the server holds (those whose options were saved): lock ID -> SaveLockAuditTrail, LockCollectsAuditTrail.
    Private ReadOnly Locks As New Dictionary(Of Guid, Boolean())
    ' Lock ID -> its log: one row for each change the server made to the lock (it has no locks to read logs from).
    Private ReadOnly LockLogs As New Dictionary(Of Guid, List(Of XElement))
    ' Customer code -> the online settings of its lock group, as they were sent.
    Private ReadOnly OnlineSettings As New Dictionary(Of String, XElement)
    ' The keys the server holds (those given zones): key ID -> its zone IDs.
    Private ReadOnly KeyZones As New Dictionary(Of Guid, Guid())
    ' Calendar data ID -> the calendar data as it was sent.
    Private ReadOnly CalendarDatas As New Dictionary(Of Guid, XElement)

    ' Runs the operation and gives the answer's body: <OpResponse>, with <OpResult> when the operation returns one.
    Function Run(name As String, op As XElement, sessionHeader As String, url As Uri) As XElement
        SyncLock Gate
            Dim code As String = Nothing
            If Not {"CreateSession", "IsSessionValid", "KillSession", "GetUrlAddress"}.Contains(name) Then
                Dim session = If(sessionHeader, CStr(op.Elements().FirstOrDefault(Function(e) e.Name.LocalName.EndsWith("SessionID", StringComparison.OrdinalIgnoreCase))))
                If session Is Nothing OrElse Not Sessions.TryGetValue(session, code) Then Throw New SoapFault("Client", "session '" & session & "' is not valid")
            End If
            Dim p = op.Element(T + "paramList")
            Dim result As Object
            Select Case name
                ' Sessions (talveVio.obriLia, dalsaTro.raldanexReportService) and service addresses (raldanexUrlService)
                Case "CreateSession"
                    result = Guid.NewGuid().ToString()
                    Sessions.Add(CStr(result), If(Value(op, "vCode"), ""))
                Case "IsSessionValid"
                    result = Sessions.ContainsKey(Value(op, "vSessionID"))
                Case "KillSession"
                    result = Sessions.Remove(Value(op, "vSessionID"))
                Case "GetUrlAddress"
                    ' Every customer code is served here: the default address's path on this server.
                    result = New Uri(url, New Uri(Value(op, "vDefaultUrl")).PathAndQuery).ToString()

                ' Locks: obriLia, LockService, LockLogService, LockGroupService
                Case "CanAddNewLocks"
                    ' The locks sent that the server doesn't hold yet, as FLockBasic rows.
                    Dim sent = ReadTable(op.Element(T + "voDT"))
                    Dim basic = NewTable("dsFLock", "FLockBasic")
                    For Each column In {"FLock_ID", "Description", "LocationCode", "AccessCount", "Ext", "LLockState", "LockingObject", "RealEstate_ID", "KeyChamber", "State"}
                        If sent.Columns.Contains(column) Then basic.Columns.Add(column, sent.Columns(column).DataType)
                    Next
                    For Each row As DataRow In sent.Rows
                        If Not Locks.ContainsKey(CType(row("FLock_ID"), Guid)) Then basic.Rows.Add(basic.Columns.Cast(Of DataColumn)().Select(Function(c) row(c.ColumnName)).ToArray())
                    Next
                    result = WireForm(basic)
                Case "SaveLockOptionType"
                    Dim lockId = Guid.Parse(Value(p, "flockId"))
                    If Not Locks.ContainsKey(lockId) Then Locks.Add(lockId, {False, False}) : LockLogs.Add(lockId, New List(Of XElement))
                    ' A flag sent as nil stays as it was.
                    If Value(p, "SaveLockAuditTrail") <> "" Then Locks(lockId)(0) = Xml.XmlConvert.ToBoolean(Value(p, "SaveLockAuditTrail"))
                    If Value(p, "LockCollectsAuditTrail") <> "" Then Locks(lockId)(1) = Xml.XmlConvert.ToBoolean(Value(p, "LockCollectsAuditTrail"))
                    LockLogs(lockId).Add(New XElement(T + "LockLogFNKey", New XElement(T + "FLockLogFNKey_ID", Guid.NewGuid()),
                        New XElement(T + "FLockLog_ID", Guid.NewGuid()), New XElement(T + "GoingDate", Date.UtcNow),
                        New XElement(T + "GoingCounter", LockLogs(lockId).Count + 1), New XElement(T + "LockId", lockId)))
                    result = Nothing
                Case "GetLockOptionTypeMask"
                    Dim lockId = Guid.Parse(Value(op, "flockId"))
                    If Not Locks.ContainsKey(lockId) Then Throw New SoapFault("Client", "lock " & lockId.ToString() & " is not known")
                    result = {New XElement(T + "SaveLockAuditTrail", Locks(lockId)(0)), New XElement(T + "LockCollectsAuditTrail", Locks(lockId)(1))}
                Case "GetLockLogs"
                    result = New XElement(T + "LockLogs", Ids(p, "LockIds").Where(AddressOf LockLogs.ContainsKey).SelectMany(Function(id) LockLogs(id)))
                Case "DeleteByLock"
                    For Each lockId In p.Elements(T + "LockLogs").Elements().Select(Function(l) Guid.Parse(Value(l, "FLock_ID")))
                        If LockLogs.ContainsKey(lockId) Then LockLogs(lockId).Clear()
                    Next
                    result = Nothing
                Case "UpdateOnlineSettings"
                    OnlineSettings(code) = p
                    result = Nothing
                Case "GetOnlineSettings"
                    result = If(OnlineSettings.ContainsKey(code), OnlineSettings(code).Elements(), Enumerable.Empty(Of XElement)())

                ' Keys: KeyService, and the keys' table of the report service
                Case "SetZones"
                    For Each keyId In Ids(p, "KeyIds")
                        KeyZones(keyId) = Ids(p, "ZoneIds").ToArray()
                    Next
                    result = Nothing
                Case "GetZones"
                    result = New XElement(T + "ZoneIds", Ids(p, "KeyIds").Where(AddressOf KeyZones.ContainsKey).SelectMany(Function(id) KeyZones(id)).
                                          Distinct().Select(Function(id) New XElement(T + "guid", id)))
                Case "GetKeySelection"
                    ' The keys the server holds whose ID the filter names (all of them when it names none), in the lock
                    ' group and real estate asked for.
                    Dim filter = Value(op, "vFNKeyIDFilter")
                    Dim keys = NewTable("dsFNKey", "FNKeySelection")
                    keys.Columns.Add("FNKey_ID", GetType(Guid))
                    keys.Columns.Add("LockGroup_ID", GetType(Guid))
                    keys.Columns.Add("RealEstate_ID", GetType(Guid))
                    For Each keyId In KeyZones.Keys.Where(Function(id) filter = "" OrElse filter.IndexOf(id.ToString(), StringComparison.OrdinalIgnoreCase) >= 0)
                        keys.Rows.Add(keyId, Guid.Parse(Value(op, "vLockGroupID")), Guid.Parse(Value(op, "vRealEstateID")))
                    Next
                    result = WireForm(keys.DataSet)

                ' Persons and roles, calendars, network modules, zones
                Case "CanAddSecurityRoles"
                    ' Each role needs a name of its own.
                    Dim names = p.Element(T + "SecurityRoles").Elements().Select(Function(role) Value(role, "Name")).ToList()
                    result = names.All(Function(n) n <> "") AndAlso names.Distinct(StringComparer.OrdinalIgnoreCase).Count() = names.Count
                Case "SaveCalendarDatas"
                    For Each id In Ids(p, "DeleteIds")
                        CalendarDatas.Remove(id)
                    Next
                    For Each calendarData In p.Elements(T + "UpdateCalendarDatas").Concat(p.Elements(T + "InsertCalendarDatas")).Elements()
                        CalendarDatas(Guid.Parse(Value(calendarData, "CalendarData_ID"))) = calendarData
                    Next
                    result = Nothing
                Case "GetCalendarDatasByCalendarDataTitle"
                    Dim titleIds = Ids(p, "CalendarDataTitleIds").ToList()
                    result = New XElement(T + "CalendarDatas", CalendarDatas.Values.Where(Function(d) titleIds.Contains(Guid.Parse(Value(d, "CalendarDataTitle_ID")))).
                                          Select(Function(d) New XElement(T + "CalendarData", d.Elements())))
                Case "GetCalendarIds"
                    ' The calendar titles the server holds calendar data of (it keeps no tie between locks and calendars).
                    result = New XElement(T + "CalendarIds", CalendarDatas.Values.Select(Function(d) Value(d, "CalendarDataTitle_ID")).Distinct().
                                          Select(Function(id) New XElement(T + "guid", id)))
                Case "GetValues"
                    ' ZoneService: its result carries no members that the proxy reads.
                    result = {}
                Case Else
                    Throw New SoapFault("Client", "the lock server stand-in does not answer " & name)
            End Select
            Return New XElement(T + (name & "Response"), If(result Is Nothing, Nothing, New XElement(T + (name & "Result"), result)))
        End SyncLock
    End Function

    Private Function Value(parent As XElement, name As String) As String
        Return CStr(parent.Element(T + name))
    End Function

    ' The Guids of an array element (<name><guid>…</guid>…</name>).
    Private Function Ids(parent As XElement, name As String) As IEnumerable(Of Guid)
        Return parent.Elements(T + name).Elements().Select(Function(e) Guid.Parse(e.Value))
    End Function

    ' A table of a DataSet named as the client's typed DataSet, in its namespace.
    Private Function NewTable(dataSetName As String, tableName As String) As DataTable
        Dim ds As New DataSet(dataSetName) With {.Namespace = "http://tempuri.org/" & dataSetName & ".xsd"}
        Return ds.Tables.Add(tableName)
    End Function

    ' A table parameter (an inline schema and a diffgram) as a table.
    Private Function ReadTable(data As XElement) As DataTable
        Dim ds As New DataSet()
        ds.ReadXml(data.CreateReader())
        Return ds.Tables(0)
    End Function

    ' A DataSet or table as it goes over the wire: an inline schema and a diffgram of unchanged rows.
    Private Function WireForm(data As Object) As IEnumerable(Of XNode)
        Dim ds = If(TryCast(data, DataSet), DirectCast(data, DataTable).DataSet)
        ds.AcceptChanges()
        Dim doc As New XDocument()
        Using writer = doc.CreateWriter()
            Call New Xml.Serialization.XmlSerializer(data.GetType()).Serialize(writer, data)
        End Using
        Return doc.Root.Nodes().ToList()
    End Function

End Module
