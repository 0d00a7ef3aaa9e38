Imports System.IO
Imports System.Security.Cryptography.X509Certificates

' What the tests share: a fresh work folder, Mono's local event log in it, the Maildir that
' run-tests.sh's aiosmtpd (127.0.0.1:25) writes to, and the S/MIME test certificate.
Friend Module Hosts
    Friend ReadOnly WorkDir As String = NewWorkDir()

    Private Function NewWorkDir() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "talnotec-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    Friend Sub UseLocalEventLog()
        Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" & Path.Combine(WorkDir, "eventlog"))
    End Sub

    ''' <summary>The received message with this subject (line ends as LF), waiting up to 10 s.</summary>
    Friend Function ReadMail(subject As String) As String
        Dim dir As String = Environment.GetEnvironmentVariable("TALNOTEC_MAILDIR")
        If String.IsNullOrEmpty(dir) Then Throw New InvalidOperationException("TALNOTEC_MAILDIR is not set: start the SMTP server as run-tests.sh does")
        For i As Integer = 1 To 100
            If Directory.Exists(Path.Combine(dir, "new")) Then
                For Each f In Directory.GetFiles(Path.Combine(dir, "new"))
                    Dim text As String = File.ReadAllText(f).Replace(vbCr, "")
                    If text.Contains(vbLf & "Subject: " & subject & vbLf) Then Return text
                Next
            End If
            Threading.Thread.Sleep(100)
        Next
        Throw New TimeoutException("no mail '" & subject & "' in " & dir)
    End Function

    ''' <summary>
    ''' Puts the test certificate into the CurrentUser store SmtpClient searches; Mono's certmgr
    ''' stores its private key.
    ''' </summary>
    Friend Function InstallTestCertificate() As X509Certificate2
        Dim pfxFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "smime.pfx")
        Dim pfx As New X509Certificate2(pfxFile, "test")
        Dim store As New X509Store(StoreLocation.CurrentUser)
        store.Open(OpenFlags.ReadWrite) : store.Add(pfx) : store.Close()
        Process.Start(New ProcessStartInfo("certmgr", "-importKey -c -p test My " & pfxFile) With {.UseShellExecute = False, .RedirectStandardOutput = True}).WaitForExit()
        Return pfx
    End Function

    ''' <summary>Runs a receiver's tool (openssl, python3); its standard output, or a throw with its errors.</summary>
    Friend Function Tool(program As String, args As String) As String
        Dim info As New ProcessStartInfo(program, args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Using p As Process = Process.Start(info)
            Dim errors = p.StandardError.ReadToEndAsync()
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New InvalidOperationException(program & " " & args & ": " & errors.Result)
            Return output
        End Using
    End Function
End Module
