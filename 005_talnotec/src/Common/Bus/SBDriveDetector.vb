' SBDriveDetector starts two WMI event watchers in its constructor: one for creation and one for
' deletion of Win32_USBControllerDevice instances under root\CIMV2. It turns their EventArrived
' callbacks into its own DriveInserted and DriveRemoved events, passing the watcher as sender and
' its event arguments as e. Dispose detaches the handlers and stops and releases both watchers, so
' monitoring continues until Dispose is called.
Option Strict On
Option Explicit On

Imports System.Management

Namespace Common.Bus
''' -----------------------------------------------------------------------------
''' <summary>
''' Luokka, jolla havaitaan liitetäänkö USB-muistitikku tietokoneeseen, 
''' vai irroitetaanko muistitikku tietokoneesta.
''' </summary>
''' <remarks>
''' https://support.microsoft.com/en-us/kb/555620
''' </remarks>
''' <example>
''' Private drvDetect As New SBDriveDetector
''' 
''' Private Sub drvDetect_DriveInserted(ByVal sender As Object, ByVal e As System.EventArgs) Handles drvDetect.DriveInserted
''' End Sub
''' 
''' Private Sub drvDetect_DriveRemoved(ByVal sender As Object, ByVal e As System.EventArgs) Handles drvDetect.DriveRemoved
''' End Sub
''' 
''' </example>
''' -----------------------------------------------------------------------------
Public Class SBDriveDetector
    Implements IDisposable
    Public Event DriveInserted(ByVal sender As Object, ByVal e As EventArgs)
    Public Event DriveRemoved(ByVal sender As Object, ByVal e As EventArgs)
    Dim proInsertW As ManagementEventWatcher = Nothing
    Dim proRemoveW As ManagementEventWatcher = Nothing
    ''' <summary>
    ''' Insertion is watched before removal. If either setup fails, the message goes to the console
    ''' and construction still completes, only without that event.
    ''' </summary>
    Public Sub New()
        AddInsertUSBHandler()
        AddRemoveUSBHandler()
    End Sub

    ''' <summary>
    ''' Each watcher is unhooked before Stop so nothing is forwarded during teardown. The field is
    ''' then cleared so a second call skips it.
    ''' </summary>
    Private Sub TerminateDriveDector()
        If Not IsNothing(proInsertW) Then
            RemoveHandler proInsertW.EventArrived, AddressOf USBInserted
            proInsertW.Stop()
            proInsertW.Dispose()
            proInsertW = Nothing
        End If

        If Not IsNothing(proRemoveW) Then
            RemoveHandler proRemoveW.EventArrived, AddressOf USBRemoved
            proRemoveW.Stop()
            proRemoveW.Dispose()
            proRemoveW = Nothing
        End If
    End Sub

    Private Sub AddRemoveUSBHandler()
        Dim remQuery As WqlEventQuery
        ' EnablePrivileges turns on the caller's privileges for WMI operations made through this
        ' scope.
        Dim drvScope As New System.Management.ManagementScope("root\CIMV2")
        drvScope.Options.EnablePrivileges = True
        Try
            remQuery = New WqlEventQuery()
            remQuery.EventClassName = "__InstanceDeletionEvent"
            ' WithinInterval makes WMI poll for deletions every three seconds, so DriveRemoved can
            ' lag the unplug by up to that long.
            remQuery.WithinInterval = New System.TimeSpan(0, 0, 3)
            ' The condition matches any USB controller-device association, not only storage
            ' devices, so other USB hardware raises the same events.
            remQuery.Condition = "TargetInstance ISA 'Win32_USBControllerdevice'"
            proRemoveW = New ManagementEventWatcher(drvScope, remQuery)
            AddHandler proRemoveW.EventArrived, AddressOf USBRemoved
            proRemoveW.Start()
        Catch e As Exception
            Console.WriteLine(e.Message)
            ' Start may have thrown after the watcher was created, so it is stopped here. The
            ' field stays set, and TerminateDriveDector releases it later.
            If Not (proRemoveW Is Nothing) Then
                proRemoveW.Stop()
            End If
        End Try
    End Sub

    Private Sub AddInsertUSBHandler()
        Dim addQuery As WqlEventQuery
        Dim drvScope As New System.Management.ManagementScope("root\CIMV2")
        drvScope.Options.EnablePrivileges = True
        Try
            addQuery = New WqlEventQuery()
            addQuery.EventClassName = "__InstanceCreationEvent"
            ' Same three-second polling as the removal watcher, so DriveInserted can also lag by
            ' up to that long.
            addQuery.WithinInterval = New System.TimeSpan(0, 0, 3)
            addQuery.Condition = "TargetInstance ISA 'Win32_USBControllerdevice'"
            proInsertW = New ManagementEventWatcher(drvScope, addQuery)
            AddHandler proInsertW.EventArrived, AddressOf USBInserted
            proInsertW.Start()
        Catch e As Exception
            Console.WriteLine(e.Message)

            If Not (proInsertW Is Nothing) Then
                proInsertW.Stop()
            End If
        End Try
    End Sub

    Private Sub USBInserted(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent DriveInserted(sender, e)
    End Sub

    Private Sub USBRemoved(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent DriveRemoved(sender, e)
    End Sub

#Region "Dispose()"

    'Detect redundant calls
    Private disposedValue As Boolean = False

    ''' <summary>
    ''' Only the disposing path releases the watchers. The flag makes repeated Dispose calls do
    ''' nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)

        If Not Me.disposedValue Then

            If disposing Then

                Me.TerminateDriveDector()
            End If
        End If

        Me.disposedValue = True

    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose

        ' Pass True for disposing to alert that managed and
        ' unmanaged resources should be disposed.
        Me.Dispose(True)

        GC.SuppressFinalize(Me)

    End Sub

#End Region

End Class
End Namespace
