Imports System.Data
Imports System.Web.Services.Protocols
Imports fenriTix

' Calls one operation of each of 006_fenriTix's eleven proxies, one Async call and one encoded call against the
' lock server stand-in (stubs/LockServer), and prints what came back. Arguments: the address of the server (the
' stand-in's http://127.0.0.1:<port>/) and the keys of the encoding as the stand-in was given them
' (readerKey,writerKey,iv). Every proxy asks raldanexUrlService, found on that server, for its address.
Module Program

    ''' <summary>
    ''' args(0) is the server's base address. args(1) is read only near the end, for the encoded
    ''' call.
    ''' </summary>
    Sub Main(args As String())
        Dim server As New Uri(args(0))
        Dim urls As New raldanexUrlServer.raldanexUrlService()
        ' Keeps the path of the address the proxy was generated with and replaces its scheme, host
        ' and port with those of the server given on the command line.
        urls.Url = New Uri(server, New Uri(urls.Url).AbsolutePath).ToString()
        ' Every proxy gets its address this way, so each one must be constructed, and its Url set
        ' through find, before its first call. "DEMO" and 1 are the same values later passed to
        ' CreateSession.
        Dim find = Function(proxy As SoapHttpClientProtocol) urls.GetUrlAddress("DEMO", proxy.Url, 1)

        Title("Sessions and service addresses (talveVio.obriLia, raldanexUrlServer.raldanexUrlService)")
        Dim app As New talveVio.obriLia()
        app.Url = find(app)
        Show("obriLia's address", app.Url)
        ' The session string returned here is handed to every later proxy, either through
        ' SessionID or as an argument, until KillSession ends it.
        Dim session = app.CreateSession("admin", "secret", "DEMO", 1)
        Show("CreateSession", session)
        Show("IsSessionValid", app.IsSessionValid(session))

        Title("Locks (LockService, obriLia, LockLogService, LockGroupService)")
        Dim lockA = Guid.NewGuid(), lockB = Guid.NewGuid()
        Dim locks As New LockService.LockService() With {.SessionID = session}
        locks.Url = find(locks)
        ' Saves an option for lock A; the read on the next line shows what the server stored for
        ' it.
        locks.SaveLockOptionType(New LockService.SaveLockOptionTypeParam() With {.flockId = lockA, .SaveLockAuditTrail = True})
        Dim options = locks.GetLockOptionTypeMask(lockA)
        Show("GetLockOptionTypeMask(A)", "SaveLockAuditTrail " & options.SaveLockAuditTrail & ", LockCollectsAuditTrail " & options.LockCollectsAuditTrail)
        Dim newLocks As New talveVio.dsFLock()
        For Each l In {(lockA, "Main door", "A-1"), (lockB, "Store room", "B-7")}
            Dim row = newLocks.FLock.NewFLockRow()
            ' The columns the table requires, left empty here.
            For Each c As DataColumn In newLocks.FLock.Columns
                ' Fills every column that does not allow DBNull so that the row can be added.
                ' String columns get an empty string, and other types get the instance
                ' Activator.CreateInstance makes, which for value types is their default, such as
                ' Guid.Empty or 0.
                If Not c.AllowDBNull Then row(c) = If(c.DataType Is GetType(String), "", Activator.CreateInstance(c.DataType))
            Next
            ' These writes come after the defaults, so the tuple's values replace them.
            row("FLock_ID") = l.Item1 : row("Description") = l.Item2 : row("LocationCode") = l.Item3
            newLocks.FLock.Rows.Add(row)
        Next
        Dim canAdd = app.CanAddNewLocks(session, newLocks.FLock)
        ' Prints Description and LocationCode of each returned row, joined by "; ". An empty
        ' result prints nothing after the label.
        Show("CanAddNewLocks(A, B)", String.Join("; ", canAdd.Rows.Cast(Of DataRow)().Select(Function(r) r("Description") & " " & r("LocationCode"))))
        Dim lockLogs As New LockLogService.LockLogService() With {.SessionID = session}
        lockLogs.Url = find(lockLogs)
        Dim logs = lockLogs.GetLockLogs(New LockLogService.GetLockLogsParam() With {.LockIds = {lockA}}).LockLogs
        ' Reads the first log entry, so the server must return at least one for lock A.
        Show("GetLockLogs(A)", logs.Length & " row(s), first counter " & logs(0).GoingCounter & " at " & logs(0).GoingDate)
        Dim lockGroups As New LockGroupService.LockGroupService() With {.SessionID = session}
        lockGroups.Url = find(lockGroups)
        ' Writes the online settings, then reads them back on the next line to show the round
        ' trip.
        lockGroups.UpdateOnlineSettings(New LockGroupService.UpdateOnlineSettingsParam() With {.UpdateTimeSecondsLG = 90, .InUse = True})
        Dim online = lockGroups.GetOnlineSettings(New LockGroupService.GetOnlineSettingsParam())
        Show("GetOnlineSettings", "UpdateTimeSecondsLG " & online.UpdateTimeSecondsLG & ", InUse " & online.InUse)

        Title("Keys (KeyService, dalsaTro.raldanexReportService)")
        Dim keyA = Guid.NewGuid(), zone = Guid.NewGuid()
        Dim keys As New KeyService.KeyService() With {.SessionID = session}
        keys.Url = find(keys)
        keys.SetZones(New KeyService.SetZonesParam() With {.KeyIds = {keyA}, .ZoneIds = {zone}})
        ' Single() throws unless exactly one zone id comes back. The line prints True when that id
        ' is the zone set just above.
        Show("GetZones(key A) = zone", keys.GetZones(New KeyService.GetZonesParam() With {.KeyIds = {keyA}}).ZoneIds.Single() = zone)
        Dim reports As New dalsaTro.raldanexReportService()
        reports.Url = find(reports)
        ' Passes fresh random ids for the other arguments and reads the "FNKeySelection" table.
        ' Rows(0) requires at least one row.
        Dim keySelection = reports.GetKeySelection(session, Guid.NewGuid(), "", Guid.NewGuid()).Tables("FNKeySelection")
        Show("GetKeySelection", keySelection.Rows.Count & " key(s), first is key A: " & keySelection.Rows(0)("FNKey_ID").Equals(keyA))

        Title("Persons and roles, calendars, network modules, zones")
        Dim roles As New PersonRoleService.PersonRoleService() With {.SessionID = session}
        roles.Url = find(roles)
        Dim role = Function(name As String) New PersonRoleService.SecurityRole() With {.SecurityRole_ID = Guid.NewGuid(), .Name = name}
        Show("CanAddSecurityRoles(Guards, Cleaners)", roles.CanAddSecurityRoles(New PersonRoleService.CanAddSecurityRoleParam() With {.SecurityRoles = {role("Guards"), role("Cleaners")}}))
        ' Differs from the previous call only in the letter case of the second name, so comparing
        ' the two results shows how the server treats names that differ only in case.
        Show("CanAddSecurityRoles(Guards, guards)", roles.CanAddSecurityRoles(New PersonRoleService.CanAddSecurityRoleParam() With {.SecurityRoles = {role("Guards"), role("guards")}}))
        Dim calendars As New CalendarService.CalendarService() With {.SessionID = session}
        calendars.Url = find(calendars)
        Dim calendarTitle = Guid.NewGuid()
        ' Inserts a single calendar entry under a new title id. Both the title query below and
        ' GetCalendarIds are checked against that id.
        calendars.SaveCalendarDatas(New CalendarService.SaveCalendarDatasParam() With {.InsertCalendarDatas = {
            New CalendarService.CalendarData() With {.CalendarData_ID = Guid.NewGuid(), .CalendarDataTitle_ID = calendarTitle, .Subject = "Office hours",
                                                     .StartDateTime = New Date(2026, 1, 5, 8, 0, 0), .EndDateTime = New Date(2026, 1, 5, 16, 0, 0)}}})
        Dim datas = calendars.GetCalendarDatasByCalendarDataTitle(New CalendarService.GetCalendarDatasByCalendarDataTitleParam() With {.CalendarDataTitleIds = {calendarTitle}}).CalendarDatas
        Show("GetCalendarDatasByCalendarDataTitle", String.Join("; ", datas.Select(Function(d) d.Subject & " " & d.StartDateTime & " - " & d.EndDateTime)))
        Dim modules As New NetWorkModuleService.NetWorkModuleService() With {.SessionID = session}
        modules.Url = find(modules)
        ' NetWorkModuleService takes its parameter type from the LockService namespace.
        Show("GetCalendarIds = the calendar's title", modules.GetCalendarIds(New LockService.GetCalendarIdsParam() With {.LockId = lockA}).CalendarIds.Single() = calendarTitle)
        Dim zones As New ZoneService.ZoneService() With {.SessionID = session}
        zones.Url = find(zones)
        ' Prints only whether a result came back, not its contents.
        Show("ZoneService.GetValues returned", zones.GetValues(New ZoneService.GetValuesParam() With {.ZoneIds = {zone}}) IsNot Nothing)

        Title("Async form and encoded bodies (KeyService)")
        Dim completed As New Threading.ManualResetEvent(False)
        Dim asyncZones As Guid() = Nothing
        ' The handler stores the ids and signals the event; the main thread waits on that event
        ' before reading asyncZones.
        AddHandler keys.GetZonesCompleted, Sub(sender, e)
                                               asyncZones = e.Result.ZoneIds
                                               completed.Set()
                                           End Sub
        keys.GetZonesAsync(New KeyService.GetZonesParam() With {.KeyIds = {keyA}})
        ' Waits at most ten seconds for the handler to run.
        completed.WaitOne(10000)
        Show("GetZonesAsync -> GetZonesCompleted", asyncZones.Single() = zone)
        ' Splits args(1) on commas and turns each part into UTF-8 bytes. The three keys are used
        ' in the order reader, writer, iv.
        Dim key = args(1).Split(","c).Select(Function(k) Text.Encoding.UTF8.GetBytes(k)).ToArray()
        ' Passes the current local time in the sortable "s" format. From here on, this KeyService
        ' proxy's calls go through the provider, and the same GetZones call is repeated to compare
        ' results.
        keys.ContentEncodingProvider = New HttpContentEncodingProviderSydeto(Date.Now.ToString("s"), key(0), key(1), key(2))
        Show("GetZones, encoded", keys.GetZones(New KeyService.GetZonesParam() With {.KeyIds = {keyA}}).ZoneIds.Single() = zone)

        Title("End of the session")
        ' After KillSession, IsSessionValid shows the session's new state.
        Show("KillSession", app.KillSession(session))
        Show("IsSessionValid", app.IsSessionValid(session))
        Try
            ' This proxy still carries the ended session. Only a SoapException is caught and
            ' printed; any other exception ends the program.
            locks.GetLockOptionTypeMask(lockA)
        Catch ex As SoapException
            Show("GetLockOptionTypeMask afterwards", "SoapException: " & ex.Message)
        End Try
    End Sub

    Private Sub Title(text As String)
        Console.WriteLine()
        Console.WriteLine("== " & text)
    End Sub

    Private Sub Show(label As String, value As Object)
        ' Pads the label to 40 characters so that the values line up in one column.
        Console.WriteLine("  {0,-40} {1}", label, value)
    End Sub

End Module
