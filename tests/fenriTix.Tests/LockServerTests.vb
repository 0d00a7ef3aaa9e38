Imports System.Data
Imports System.Web.Services.Protocols
Imports Xunit

' The jobs of the proxies, each through 006's own proxy against the lock server stand-in (stubs/LockServer) that
' run-tests.sh starts on the port in LOCKSERVER_STANDIN_PORT.
Public Class LockServerTests

    Private Shared ReadOnly Server As New Uri("http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("LOCKSERVER_STANDIN_PORT"), "18080") & "/")

    ' The proxy with its own path on the stand-in, and the session where it sends one in a header.
    Friend Shared Function At(Of T As SoapHttpClientProtocol)(proxy As T, Optional session As String = Nothing) As T
        proxy.Url = New Uri(Server, New Uri(proxy.Url).AbsolutePath).ToString()
        ' DirectCast throws if a session is given to a proxy that does not implement
        ' ISessionContainer, so pass one only to proxies that send it in a header.
        If session IsNot Nothing Then DirectCast(proxy, bus.ws.ISessionContainer).SessionID = session
        Return proxy
    End Function

    Friend Shared Function OpenSession() As String
        ' Each call creates a new session with the same test credentials, so tests don't share a
        ' session.
        Return At(New talveVio.obriLia()).CreateSession("tester", "secret", "TEST", 1)
    End Function

    <Fact>
    Public Sub SessionIsValidUntilKilledAndAServiceAddressIsFound()
        Dim app = At(New talveVio.obriLia())
        Dim session = app.CreateSession("tester", "secret", "TEST", 1)
        Assert.True(app.IsSessionValid(session))
        Assert.True(app.KillSession(session))
        Assert.False(app.IsSessionValid(session))
        Assert.Equal(Server.ToString() & "ws/KeyService.asmx", At(New raldanexUrlServer.raldanexUrlService()).GetUrlAddress("TEST", "http://localhost/ws/KeyService.asmx", 1))
    End Sub

    <Fact>
    Public Sub LocksAreKeptLoggedAndComeBackAsTypedRows()
        Dim session = OpenSession()
        Dim held = Guid.NewGuid(), fresh = Guid.NewGuid()
        Dim locks = At(New LockService.LockService(), session)
        locks.SaveLockOptionType(New LockService.SaveLockOptionTypeParam() With {.flockId = held, .LockCollectsAuditTrail = True})
        Dim options = locks.GetLockOptionTypeMask(held)
        Assert.True(options.LockCollectsAuditTrail)
        ' Only the flag set in the parameter comes back true. SaveLockAuditTrail was left at its
        ' default and must stay false.
        Assert.False(options.SaveLockAuditTrail)

        Dim logs = At(New LockLogService.LockLogService(), session)
        Dim logsOfHeld = New LockLogService.GetLockLogsParam() With {.LockIds = {held}}
        ' Saving the option of held must have logged exactly one entry for it, and DeleteByLock
        ' below must remove that entry.
        Assert.Equal(held, Assert.Single(logs.GetLockLogs(logsOfHeld).LockLogs).LockId)
        logs.DeleteByLock(New LockLogService.DeleteByLockParam() With {.LockLogs = {New LockLogService.LockLog() With {.FLock_ID = held}}})
        Assert.Empty(logs.GetLockLogs(logsOfHeld).LockLogs)

        Dim groups = At(New LockGroupService.LockGroupService(), session)
        groups.UpdateOnlineSettings(New LockGroupService.UpdateOnlineSettingsParam() With {.UpdateTimeSecondsLG = 45, .InUse = True})
        Assert.Equal(45, groups.GetOnlineSettings(New LockGroupService.GetOnlineSettingsParam()).UpdateTimeSecondsLG)

        ' A dsFLock table goes out with two locks; the one the server doesn't hold comes back as a typed row.
        Dim newLocks As New talveVio.dsFLock()
        For Each id In {held, fresh}
            Dim row = newLocks.FLock.NewFLockRow()
            For Each c As DataColumn In newLocks.FLock.Columns
                ' Every column that disallows DBNull gets "" if it is a string, since
                ' CreateInstance has no parameterless constructor to call for String. Every other
                ' such column gets its type's default value, so Rows.Add passes the constraints.
                ' FLock_ID is then overwritten with the real id.
                If Not c.AllowDBNull Then row(c) = If(c.DataType Is GetType(String), "", Activator.CreateInstance(c.DataType))
            Next
            row("FLock_ID") = id
            newLocks.FLock.Rows.Add(row)
        Next
        Dim canAdd = At(New talveVio.obriLia()).CanAddNewLocks(session, newLocks.FLock)
        ' Held was saved above, so only fresh is unknown to the server. Exactly one row must come
        ' back, and it must be the typed FLockBasicRow, not a plain DataRow.
        Assert.Equal(fresh, Assert.IsType(Of FLockBasicRow)(Assert.Single(canAdd.Rows.Cast(Of DataRow)()))("FLock_ID"))
    End Sub

    <Fact>
    Public Sub KeysGivenZonesAreInTheReportServicesKeySelection()
        Dim session = OpenSession()
        Dim key = Guid.NewGuid(), zone = Guid.NewGuid()
        Dim keys = At(New KeyService.KeyService(), session)
        keys.SetZones(New KeyService.SetZonesParam() With {.KeyIds = {key}, .ZoneIds = {zone}})
        Assert.Equal({zone}, keys.GetZones(New KeyService.GetZonesParam() With {.KeyIds = {key}}).ZoneIds)
        Dim selection = At(New dalsaTro.raldanexReportService()).GetKeySelection(session, Guid.NewGuid(), key.ToString(), Guid.NewGuid())
        ' The key id goes in as text and must select exactly that one key.
        Assert.Equal(key, Assert.Single(selection.Tables("FNKeySelection").Rows.Cast(Of DataRow)())("FNKey_ID"))
    End Sub

    <Fact>
    Public Sub RolesCalendarsNetworkModulesAndZonesAnswer()
        Dim session = OpenSession()
        Dim roles = At(New PersonRoleService.PersonRoleService(), session)
        Dim role = Function(name As String) New PersonRoleService.SecurityRole() With {.SecurityRole_ID = Guid.NewGuid(), .Name = name}
        Assert.True(roles.CanAddSecurityRoles(New PersonRoleService.CanAddSecurityRoleParam() With {.SecurityRoles = {role("Guards"), role("Cleaners")}}))
        ' Names that differ only in case count as duplicates, so this set is refused.
        Assert.False(roles.CanAddSecurityRoles(New PersonRoleService.CanAddSecurityRoleParam() With {.SecurityRoles = {role("Guards"), role("GUARDS")}}))

        Dim calendars = At(New CalendarService.CalendarService(), session)
        Dim title = Guid.NewGuid()
        calendars.SaveCalendarDatas(New CalendarService.SaveCalendarDatasParam() With {.InsertCalendarDatas = {New CalendarService.CalendarData() With {
            .CalendarData_ID = Guid.NewGuid(), .CalendarDataTitle_ID = title, .Subject = "Opening hours", .StartDateTime = New Date(2026, 1, 5, 8, 0, 0)}}})
        Dim data = Assert.Single(calendars.GetCalendarDatasByCalendarDataTitle(New CalendarService.GetCalendarDatasByCalendarDataTitleParam() With {.CalendarDataTitleIds = {title}}).CalendarDatas)
        Assert.Equal("Opening hours", data.Subject)
        ' StartDateTime comes back nullable, and .Value throws if the server left it empty.
        Assert.Equal(New Date(2026, 1, 5, 8, 0, 0), data.StartDateTime.Value)

        ' The title saved above must be among the calendar ids that the network module service
        ' reports. That service takes LockService's parameter type.
        Assert.Contains(title, At(New NetWorkModuleService.NetWorkModuleService(), session).GetCalendarIds(New LockService.GetCalendarIdsParam()).CalendarIds)
        ' A zone id the server has never seen must still give an answer rather than a fault.
        Assert.NotNull(At(New ZoneService.ZoneService(), session).GetValues(New ZoneService.GetValuesParam() With {.ZoneIds = {Guid.NewGuid()}}))
    End Sub

    ' The report service opens its own session; once it is killed, a call with it is a SOAP fault.
    <Fact>
    Public Sub ReportServiceRefusesAKilledSession()
        Dim reports = At(New dalsaTro.raldanexReportService())
        Dim session = reports.CreateSession("tester", "secret", "TEST", 1)
        Assert.NotNull(reports.GetKeySelection(session, Guid.NewGuid(), "", Guid.NewGuid()).Tables("FNKeySelection"))
        Assert.True(reports.KillSession(session))
        ' The fault's message must contain the killed session's id.
        Assert.Contains(session, Assert.Throws(Of SoapException)(Function() reports.GetKeySelection(session, Guid.NewGuid(), "", Guid.NewGuid())).Message)
    End Sub

End Class
