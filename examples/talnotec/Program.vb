' Example of the common library (005_talnotec): runs each of its jobs the way a caller would and
' prints what comes back. Argument: a work folder (default: talnotec-example under the temp folder).
' It starts Debian's aiosmtpd on 127.0.0.1:25 itself (Maildir under the work folder) and writes the
' event log to Mono's local event log in the work folder.
Imports System.Data
Imports System.Drawing
Imports System.IO
Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography.X509Certificates
Imports talnotec.Common.Bus
Imports talnotec.DB.SQL
Imports talnotec.logwriter

''' <summary>
''' Main runs the numbered sections in a fixed order. WorkDir and MailDir are set at the start and
''' shared by every section.
''' </summary>
Module Program
    Private WorkDir As String
    Private MailDir As String

    Sub Main(args As String())
        WorkDir = If(args.Length > 0, Path.GetFullPath(args(0)), Path.Combine(Path.GetTempPath(), "talnotec-example"))
        ' The work folder is deleted and recreated on every run, so mails, logs and settings left
        ' by an earlier run cannot show up in ReadMail, file counts or settings reads.
        If Directory.Exists(WorkDir) Then Directory.Delete(WorkDir, True)
        Directory.CreateDirectory(WorkDir)
        MailDir = Path.Combine(WorkDir, "mail")
        ' This must be set before any EventLog is used, including by the log writers, so that Mono
        ' keeps its event log as local files under the work folder.
        Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" & Path.Combine(WorkDir, "eventlog"))
        ' The invariant culture makes numbers and dates print the same on any machine, for example
        ' with a dot as the decimal separator.
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        ' Starts the SMTP server as a child process on loopback port 25. Its Mailbox handler
        ' stores received mails as a Maildir under MailDir, which ReadMail polls.
        Dim smtpServer As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:25 -c aiosmtpd.handlers.Mailbox " & MailDir) With {.UseShellExecute = False})
        Try
            ' Mail-sending sections must not run until the server accepts connections.
            WaitForPort(25)
            Conversions() : SearchConditions() : Crypt() : Settings() : LogWriters() : EventLogJob()
            Mail() : Files() : CompressAndImages() : Dates() : DatasetWriter() : Errors() : Web()
            Utilities() : WindowsOnly()
        Finally
            ' Runs even when a section throws, so the SMTP server process never outlives the
            ' example.
            smtpServer.Kill()
        End Try
    End Sub

    Private Sub Title(text As String)
        Console.WriteLine()
        Console.WriteLine("== " & text)
    End Sub

    Private Sub Show(label As String, value As Object)
        ' Pads the label to 44 characters so that the values line up.
        Console.WriteLine("  {0,-44} {1}", label, value)
    End Sub

    Private Sub WaitForPort(port As Integer)
        ' Tries up to 50 times, 200 ms apart (about ten seconds), before giving up. A successful
        ' connection is closed at once by the Using block.
        For i As Integer = 1 To 50
            Try
                Using c As New Net.Sockets.TcpClient("127.0.0.1", port)
                    Return
                End Using
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(200)
            End Try
        Next
        Throw New Exception("no SMTP server on 127.0.0.1:" & port)
    End Sub

    ' 1) SBFormat
    Sub Conversions()
        Title("1 Value conversions (SBFormat, invariant culture)")
        Show("UiToBus_Dbl(""1234.5"")", SBFormat.UiToBus_Dbl("1234.5"))
        Show("UiToBus_Int(""abc"")", SBFormat.UiToBus_Int("abc"))
        Show("BusToUi_Dbl(1234.5, 2)", SBFormat.BusToUi_Dbl(1234.5, 2))
        Show("BusToUi_Dbl(12, 2, drop empty decimals)", SBFormat.BusToUi_Dbl(12, 2, True))
        ' Quotes the result so that an empty string is visible in the output.
        Show("BusToUi_Dbl(0, 2, True, False, False)", "'" & SBFormat.BusToUi_Dbl(0, 2, True, False, False) & "'")
        Show("RecoToBus_Int(DBNull)", SBFormat.RecoToBus_Int(DBNull.Value))
        ' The apostrophe in the name exercises quoting for SQL.
        Show("BusToSQL_S_DB(""O'Neil"")", SBFormat.BusToSQL_S_DB("O'Neil"))
        Show("BusToSQL_Date(2024-03-05 09:05, eniDatatable)", SBFormat.BusToSQL_Date(New Date(2024, 3, 5, 9, 5, 0), True, enuFormatDatabasetype.eniDatatable))
        Show("BusToSql_ObjectString(""my]table"")", SBFormat.BusToSql_ObjectString("my]table"))
        Show("BusToCSV_S(""say ""hi"";x"", "";"")", SBFormat.BusToCSV_S("say ""hi"";x", ";", False))
        ' 2.675 has no exact binary double representation, so this shows how SBRound handles a
        ' value stored just off the halfway point.
        Show("SBRound(2.675, 2) / SBRound_ToUi(1250, -2)", SBFormat.SBRound(2.675, 2) & " / " & SBFormat.SBRound_ToUi(1250, -2, False))
    End Sub

    ' 2) SBSQLWhere
    Sub SearchConditions()
        Title("2 Search conditions (SBSQLWhere)")
        Dim table As New DataTable("People")
        table.Columns.Add("Id", GetType(Integer))
        table.Columns.Add("Name", GetType(String))
        ' Each entry is "Id|Name", split on the pipe. There is no Id 6, and one name contains an
        ' apostrophe, so that the filters below meet both cases.
        For Each row In {"1|Anna", "2|Bert", "3|Berta", "4|Carl", "5|O'Neil", "7|Dora"}
            table.Rows.Add(CInt(row.Split("|"c)(0)), row.Split("|"c)(1))
        Next
        Show("SQL, Id ""2-4,7""", SBSQLWhere.CreateSearchCondition("Id", "2-4,7", SBSQLWhere.pnuTextType.enuInteger, False, SBSQLWhere.pnuSeachType.enuSQL))
        Show("SQL, Name ""Ber%,O'Neil""", SBSQLWhere.CreateSearchCondition("Name", "Ber%,O'Neil", SBSQLWhere.pnuTextType.enuString, False, SBSQLWhere.pnuSeachType.enuSQL))
        For Each search In {New Object() {"Id", "2-4,7", SBSQLWhere.pnuTextType.enuInteger, False}, New Object() {"Name", "ber,O'Neil", SBSQLWhere.pnuTextType.enuString, True}}
            Dim filter As String = SBSQLWhere.CreateSearchCondition(CStr(search(0)), CStr(search(1)), CType(search(2), SBSQLWhere.pnuTextType), CBool(search(3)), SBSQLWhere.pnuSeachType.enuRowFilter)
            ' DataTable.Select evaluates the generated row-filter text against the table, and the
            ' names of the matching rows are joined with commas. Filter text that Select cannot
            ' parse throws.
            Dim names As String = String.Join(",", table.Select(filter).Select(Function(r) CStr(r("Name"))))
            Show("RowFilter " & filter, "-> " & names)
        Next
        Show("IsSearchText(""1-x"", integer)", SBSQLWhere.IsSearchText("1-x", SBSQLWhere.pnuTextType.enuInteger))
    End Sub

    ' 3) SBCrypt3
    Sub Crypt()
        Title("3 Encrypt and decrypt (SBCrypt3)")
        Dim crypted As String = SBCrypt3.EnCrypt("Secret text ÄÖ 123", "key-1")
        Show("EnCrypt(""Secret text ÄÖ 123"", ""key-1"")", crypted)
        Show("DeCrypt(.., ""key-1"")", SBCrypt3.DeCrypt(crypted, "key-1"))
        ' Quoted so that an empty result from the wrong key is visible.
        Show("DeCrypt(.., ""key-2"") (wrong key)", "'" & SBCrypt3.DeCrypt(crypted, "key-2") & "'")
        ' Builds a string of every character from 0 to 255, control characters included. Prints
        ' True only if the encrypt and decrypt round trip returns every one of them unchanged.
        Dim all As New String(Enumerable.Range(0, 256).Select(Function(i) ChrW(i)).ToArray())
        Dim back As String = SBCrypt3.IB1300StringCrypt(SBCrypt3.IB1300StringCrypt(all, "ÿkey", SBCrypt3.SBCryptModeEnum.Encrypt), "ÿkey", SBCrypt3.SBCryptModeEnum.Decrypt)
        Show("Encrypt/Decrypt mode, chars 0..255 round trip", back = all)
    End Sub

    ' 4) SBSettingsXMLIO2 and SBSettingsXMLIO
    Sub Settings()
        Title("4 XML settings (SBSettingsXMLIO2, SBSettingsXMLIO)")
        Dim file As String = Path.Combine(WorkDir, "settings.xml")
        ' The first instance writes the values; the Using block disposes it before the file is
        ' opened again below.
        Using settings As New SBSettingsXMLIO2(file, "Settings", "demo")
            settings.SetValue("Db", "Timeout", 40000)
            settings.SetValue("Db", "Server", "db.example.test")
            ' This overload takes a key as its first argument. The password is read back below
            ' both with that key and with a different one.
            settings.SetValue("secret-key", "Db", "Password", "p@ss word")
            Show("SaveSettings", settings.SaveSettings())
        End Using
        ' Reads the raw file text to show whether the password appears in it as written.
        Show("file holds the password in plain text", IO.File.ReadAllText(file).Contains("p@ss word"))
        Using crypted As New SBSettingsXMLIO2(file, "Settings", "demo")
            ' The same instance is read through its ISBSettingProvider view for the typed GetValue
            ' overloads, and directly for the keyed ones.
            Dim settings As ISBSettingProvider = crypted
            Show("GetValue Timeout / Server", settings.GetValue("Db", "Timeout", 0) & " / " & settings.GetValue("Db", "Server", "?"))
            Show("GetValue Missing (default)", settings.GetValue("Db", "Missing", "default"))
            Show("GetValue Password with its key", crypted.GetValue("secret-key", "Db", "Password", "", False))
            ' A distinct default, "(default)", makes it visible when the wrong key yields no
            ' value.
            Show("GetValue Password with a wrong key", crypted.GetValue("other-key", "Db", "Password", "(default)", False))
        End Using
        Dim oldFile As String = Path.Combine(WorkDir, "old-settings.xml")
        Using old As New SBSettingsXMLIO(oldFile, "demo")
            ' Reads Port with a default before setting it; the second instance below then reads
            ' back the saved value.
            old.HaeAsetuksetArvo("Db", "Port", 0)
            old.AsetaAsetuksetArvo("Db", "Port", 40000)
            old.SaveSettings()
        End Using
        Using old As New SBSettingsXMLIO(oldFile, "demo")
            Show("SBSettingsXMLIO Port as System.Int32", old.HaeAsetuksetArvo("Db", "Port", 0, "System.Int32"))
        End Using
    End Sub

    ' 5) log writers
    Sub LogWriters()
        Title("5 Log writers")
        Using memory As New SBLogWriterToMemory
            memory.Append("Rows", "5")
            memory.MemoryItem_Sum("rows", 2) : memory.MemoryItem_Sum("rows", 3)
            memory.WriteLogRowWithItemValueIFItemKeyExists(Of Integer)(" Rows {0}", "rows")
            Show("memory", memory.ReadLog())
        End Using
        ' The text is twelve characters long against a MaxLength of 10.
        Using limited As New SBLogWriterToLimitedMemory With {.MaxLength = 10}
            limited.Append("0123456789AB")
            Show("limited memory (MaxLength 10)", limited.ReadLog())
        End Using
        Using console As New SBLogWriterToConsole
            ' Written as System.Console because, inside this Using block, the local variable
            ' console hides the Console class (VB names ignore case).
            System.Console.Write("  console: ")
            console.AppendLine("a line to the console")
        End Using
        Dim logFile As String = Path.Combine(WorkDir, "run.log")
        Using file As New SBLogWriterToFile(New SBLogWriterToFileSettings With {.FileName = logFile})
            file.AddTimeStamp = True
            file.AppendLine("first line")
            file.Append("value", "42", SBLogWriterBase.LogTextLevel.Info)
            ' Replaces CRLF with " | " so that a multi-line log prints on one output line.
            Show("file ReadLog", file.ReadLog().Replace(vbCrLf, " | "))
        End Using
        ' The file is read only after the Using block has disposed the writer.
        Show("file " & logFile, IO.File.ReadAllText(logFile).Replace(vbCrLf, " | "))
        Using dataset As New SBLogWriterToDataset
            dataset.Append("imported", "12")
            Show("DataSet", dataset.GetXMLDocument().OuterXml)
        End Using
        Using smtpLog As New SBLogWriterToSmtp(New SBLogWriterToSmtpSettings With {.SMTPServer = "127.0.0.1", .SendFrom = "app@example.test", .SendTo = "admin@example.test", .Header = "Nightly run {logtype}"})
            smtpLog.AppendLine("disk almost full", SBLogWriterBase.LogTextLevel.Warning)
        End Using
        ' ReadMail polls for a while, because delivery may lag behind the writer's disposal.
        Show("SMTP log mail received", ReadMail("Nightly run Warning").Contains("disk almost full"))
        ' The target mask combines four flags. The constructor below receives one settings object
        ' each for SMTP, the event log and the file.
        Dim wrapperSettings As New SBLogWriterWrapperSettings With {.LogWriterTargetMask = SBLogWriterWrapper.EventLogTargets.Console Or SBLogWriterWrapper.EventLogTargets.File Or SBLogWriterWrapper.EventLogTargets.SMTP Or SBLogWriterWrapper.EventLogTargets.EventLog}
        Dim wrapperFile As String = Path.Combine(WorkDir, "wrapper.log")
        Using wrapper As New SBLogWriterWrapper(wrapperSettings,
                                                New SBLogWriterToSmtpSettings With {.SMTPServer = "127.0.0.1", .SendFrom = "app@example.test", .SendTo = "admin@example.test", .Header = "Wrapper {logtype}"},
                                                New SBLogWriterToEventLogSettings With {.AppName = "TalnotecExample"},
                                                New SBLogWriterToFileSettings With {.FileName = wrapperFile})
            ' System.Console.Write prints a prefix so that the wrapper's console output lands on a
            ' labelled line.
            System.Console.Write("  wrapper to console: ")
            wrapper.AppendLine("job failed", SBLogWriterBase.LogTextLevel.Error)
        End Using
        Show("wrapper: file", IO.File.ReadAllText(wrapperFile).Trim())
        Show("wrapper: mail 'Wrapper Error' received", ReadMail("Wrapper Error").Contains("job failed"))
        Show("wrapper: event log entry", LastEventLogEntry())
    End Sub

    Private Function LastEventLogEntry() As String
        Using log As New EventLog("Application")
            ' Takes the last entry as the newest one, so at least one entry must already have been
            ' written to the Application log.
            Dim entry As EventLogEntry = log.Entries(log.Entries.Count - 1)
            Return entry.Source & " " & entry.EntryType.ToString() & ": " & entry.Message.Trim()
        End Using
    End Function

    ' 6) event log
    Sub EventLogJob()
        Title("6 Event log (SBEventLog, Mono local event log)")
        ' Writes one entry; the next line reads it back as the log's last entry.
        Show("WriteToEventLog", SBEventLog.WriteToEventLog("backup finished", "TalnotecExample", EventLogEntryType.Warning))
        Show("entry read back", LastEventLogEntry())
        Using writer As New SBLogWriterToEventLog(New SBLogWriterToEventLogSettings With {.AppName = "TalnotecExample"})
            writer.AppendLine("step 1 ok")
            writer.AppendLine("step 2 failed", SBLogWriterBase.LogTextLevel.Error)
        End Using
        ' Replaces line breaks so that a multi-line message prints on one line.
        Show("SBLogWriterToEventLog entry", LastEventLogEntry().Replace(Environment.NewLine, " | "))
    End Sub

    ' Waits for the message with this subject in the Maildir and returns it whole.
    Private Function ReadMail(subject As String) As String
        ' Polls the Maildir's "new" folder up to 50 times, 100 ms apart (about five seconds), and
        ' returns an empty string if no mail matches.
        For i As Integer = 1 To 50
            If Directory.Exists(Path.Combine(MailDir, "new")) Then
                For Each f In Directory.GetFiles(Path.Combine(MailDir, "new"))
                    ' Removes CR so that header lines match the "Subject: " search text, and so
                    ' that the caller's body split on LF LF works.
                    Dim text As String = IO.File.ReadAllText(f).Replace(vbCr, "")
                    If text.Contains("Subject: " & subject) Then Return text
                Next
            End If
            Threading.Thread.Sleep(100)
        Next
        Return ""
    End Function

    ' 7) smtp.SmtpClient
    Sub Mail()
        Title("7 SMTP mail (smtp.SmtpClient, aiosmtpd on 127.0.0.1:25)")
        Dim attachment As String = Path.Combine(WorkDir, "report.txt")
        IO.File.WriteAllText(attachment, "report body")
        ' To holds two recipients separated by a semicolon, and the attachment's file name is
        ' checked in the received text.
        Dim plain As New talnotec.smtp.SmtpClient With {.Host = "127.0.0.1", .From = "app@example.test", .To = "a@example.test;b@example.test", .Title = "Plain mail", .Body = "Hello from talnotec"}
        plain.Attachments.Add(attachment)
        plain.SendMessage()
        Dim received As String = ReadMail("Plain mail")
        ' And, not AndAlso, so both Contains checks are always evaluated.
        Show("plain mail received, body and attachment", received.Contains("Hello from talnotec") And received.Contains("report.txt"))

        ' S/MIME: the test certificate goes into the CurrentUser store that SmtpClient searches, and
        ' Mono's certmgr puts its private key into the user's key pairs.
        Dim pfxFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "smime.pfx")
        ' The certificate loaded here is also used below to decrypt the mail and is trusted as the
        ' signer.
        Dim pfx As New X509Certificate2(pfxFile, "test")
        Dim store As New X509Store(StoreLocation.CurrentUser)
        store.Open(OpenFlags.ReadWrite) : store.Add(pfx) : store.Close()
        ' Output is redirected and discarded. The call waits for certmgr to finish before the mail
        ' is sent.
        Process.Start(New ProcessStartInfo("certmgr", "-importKey -c -p test My " & pfxFile) With {.UseShellExecute = False, .RedirectStandardOutput = True}).WaitForExit()
        ' Both certificates are looked up by the name "talnotec-smime-test", which must match the
        ' certificate imported above.
        Dim secure As New talnotec.smtp.SmtpClient With {.Host = "127.0.0.1", .From = "app@example.test", .To = "receiver@example.test", .Title = "Signed and encrypted", .Body = "Confidential body",
            .SignerCertificate = "talnotec-smime-test", .EncryptCertificate = "talnotec-smime-test"}
        secure.SendMessage()
        received = ReadMail("Signed and encrypted")
        ' Prints the first line that starts with Content-Type, which is the mail's top-level
        ' header because headers come first.
        Show("S/MIME mail Content-Type", received.Split({vbLf}, StringSplitOptions.None).First(Function(l) l.StartsWith("Content-Type")).Trim())
        Dim envelope As New EnvelopedCms()
        ' After CR removal, the headers end at the first LF LF; the +2 skips those two characters,
        ' and the rest is decoded from Base64 as CMS enveloped data.
        envelope.Decode(Convert.FromBase64String(received.Substring(received.IndexOf(vbLf & vbLf) + 2)))
        ' Decrypts with the certificate object that holds the private key.
        envelope.Decrypt(New X509Certificate2Collection(pfx))
        Dim inner As String = System.Text.Encoding.ASCII.GetString(envelope.ContentInfo.Content)
        Show("S/MIME decrypted, holds body", inner.Contains("Confidential body"))
        ' +17 is the length of "----PTBoundry=3" (15) plus CRLF (2), so signedPart starts just
        ' after that boundary line.
        Dim signedPart As String = inner.Substring(inner.IndexOf("----PTBoundry=3" & vbCrLf) + 17)
        ' Cuts at the CRLF before the next boundary, so the CRLF that belongs to the delimiter is
        ' not part of the signed content.
        signedPart = signedPart.Substring(0, signedPart.IndexOf(vbCrLf & "----PTBoundry=3"))
        Dim signature As String = inner.Substring(inner.IndexOf("filename=""smime.p7s""") + 24)
        ' True marks the signature as detached, so the signed content is supplied here and not
        ' taken from the signature.
        Dim signed As New SignedCms(New ContentInfo(System.Text.Encoding.ASCII.GetBytes(signedPart)), True)
        signed.Decode(Convert.FromBase64String(signature.Substring(0, signature.IndexOf("----PTBoundry=3--")).Trim()))
        ' True checks only the signature, not the certificate's chain, so an untrusted test
        ' certificate still passes.
        signed.CheckSignature(True)
        Show("S/MIME signature verified, signer", signed.SignerInfos(0).Certificate.GetNameInfo(X509NameType.SimpleName, False))
    End Sub

    ' 8) SBFile, SBFileAccess, SBFileAccessCheck, SBZalrorio paths
    Sub Files()
        Title("8 Files and folders (SBFile, SBFileAccessCheck, SBZalrorio)")
        Dim file As String = Path.Combine(WorkDir, "notes.txt")
        Show("WriteStringToFile HasError", SBFile.WriteStringToFile("line 1", file).HasError())
        Show("ReadFileToString", SBFile.ReadFileToString(file).ReturnValue)
        Show("GetFileList(work folder) count", SBFile.GetFileList(WorkDir).ReturnValue.Length)
        ' "{0}{1}{2}" is the pattern passed for building the alternative file name.
        Show("ReturnNextPossibleFileName(notes.txt)", SBFile.ReturnNextPossibleFileName("notes.txt", WorkDir, "{0}{1}{2}"))
        Show("ChangeFileExtension(.., ""csv"")", SBFile.ChangeFileExtension(file, "csv"))
        Show("ConvertBytesToUIFriendlyText(1536, 1)", SBFile.ConvertBytesToUIFriendlyText(1536, 1))
        Dim err As New SBErr
        Show("CanReadFile / CanWriteFile", SBFileAccessCheck.CanReadFile(file, err) & " / " & SBFileAccessCheck.CanWriteFile(file, err))
        Show("CanDeleteDirectory(work folder)", SBFileAccessCheck.CanDeleteDirectory(WorkDir, err))
        ' Reuses err, so the printed number and text are those left by this failed check.
        Show("CanReadFile(missing)", SBFileAccessCheck.CanReadFile(file & ".none", err) & " " & err.ErrorNumber & " " & err.ErrorText)
        Dim f As New SBFile
        Show("ForceDelete(notes.txt) / exists after", f.ForceDelete(file) & " / " & IO.File.Exists(file))
        ' The file is already gone here, so this shows what ForceDelete returns for a missing
        ' file.
        Show("ForceDelete(missing)", f.ForceDelete(file))
        Show("GetPhysicalPathFromTaggedPath(${ApplicationData}/x)", SBFile.GetPhysicalPathFromTaggedPath("${ApplicationData}/x", SBConst.SBApplicationType.enuSBApplicationTypeWin))
        ' Under Mono this special folder can be empty; the resulting ArgumentException is caught
        ' and its type printed instead.
        Try
            Show("GetTaggedPath", SBFile.GetTaggedPath(Environment.GetFolderPath(Environment.SpecialFolder.Personal), SBConst.SBApplicationType.enuSBApplicationTypeWin))
        Catch ex As ArgumentException
            Show("GetTaggedPath (Mono: empty special folders)", ex.GetType().Name)
        End Try
        Show("ZalrorioPalautaTiedostoPolku(""C:\Temp"")", SBZalrorio.ZalrorioPalautaTiedostoPolku("C:\Temp"))
    End Sub

    ' 9) SBConvert, SBGraphics
    Sub CompressAndImages()
        Title("9 GZip and images (SBConvert, SBGraphics)")
        ' A thousand identical bytes compress very well, so the size difference is obvious.
        Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(New String("a"c, 1000))
        Dim packed As Byte() = SBConvert.CompressByteArray(data).ReturnValue
        Show("CompressByteArray 1000 bytes ->", packed.Length & " bytes")
        Show("UncompressByteArray equal", SBConvert.UncompressByteArray(packed).ReturnValue.SequenceEqual(data))
        Dim source As String = Path.Combine(WorkDir, "data.txt")
        IO.File.WriteAllBytes(source, data)
        SBConvert.CompressFile(source, source & ".gz")
        ' The method name is spelled as the library declares it.
        SBConvert.UncomporessFile(source & ".gz", source & ".out")
        Show("CompressFile/UncomporessFile equal", IO.File.ReadAllBytes(source & ".out").SequenceEqual(data))
        Show("ConvertStringToAscHex(""Hi"", 4)", SBConvert.ConvertStringToAscHex("Hi", 4))
        Show("ConvertAscHexToString", SBConvert.ConvertAscHexToString(SBConvert.ConvertStringToAscHex("Hi", 4), 4))
        ' The 80x60 bitmap goes to PNG bytes and back, and is also saved as the source for the
        ' thumbnail below.
        Using bmp As New Bitmap(80, 60)
            Dim png As Byte() = SBConvert.ConvertBitmapToBytearray(bmp, Imaging.ImageFormat.Png)
            Show("ConvertByteArrayToImage size", SBConvert.ConvertByteArrayToImage(png).Size)
            bmp.Save(Path.Combine(WorkDir, "image.png"), Imaging.ImageFormat.Png)
        End Using
        Dim graphics As New SBGraphics
        ' Asks for width 20 with 0 as the last argument; the printed size shows the height the
        ' method chose.
        graphics.CreateThumbnailImage(Path.Combine(WorkDir, "image.png"), Path.Combine(WorkDir, "thumb.png"), True, 20, 0)
        Using thumb As Image = Image.FromFile(Path.Combine(WorkDir, "thumb.png"))
            Show("CreateThumbnailImage(width 20) size", thumb.Size)
        End Using
    End Sub

    ' 10) SBDate
    Sub Dates()
        Title("10 Dates (SBDate)")
        Show("GetFirstDateOfWeek(Mon 2024-01-01, Wednesday)", SBDate.GetFirstDateOfWeek(New Date(2024, 1, 1), DayOfWeek.Wednesday).ToString("ddd yyyy-MM-dd"))
        Dim year As Integer
        ' The year is returned through the ByRef argument because a day near the end of one year
        ' can belong to a week of the next.
        Show("GetIso8601WeekOfYear(2013-12-30)", SBDate.GetIso8601WeekOfYear(New Date(2013, 12, 30), year).ReturnValue & " of " & year)
        Show("ConvertDateTimeToSBStringDateTime", SBDate.ConvertDateTimeToSBStringDateTime(New Date(2024, 2, 29, 13, 5, 9)))
        Show("ConvertSBStringDateToDate(""20240229"")", SBDate.ConvertSBStringDateToDate("20240229").Value.ToString("yyyy-MM-dd"))
        Show("ConvertSHHMMToTimeSpan(""01230"")", SBDate.ConvertSHHMMToTimeSpan("01230", TimeSpan.Zero))
        ' The range starts at 22:00 and ends at 06:00, so it wraps past midnight.
        Show("Is24TimeInArea(05:00, 22:00-06:00)", SBDate.Is24TimeInArea(New TimeSpan(5, 0, 0), New TimeSpan(22, 0, 0), New TimeSpan(6, 0, 0)))
        ' February of a leap year, to show that the extra day is counted.
        Show("LastDayInMonth(2024, 2)", SBDate.LastDayInMonth(2024, 2).ToString("yyyy-MM-dd"))
    End Sub

    ' 11) SBDatasetToXml through SBDatasetWriter/SBWriter
    Sub DatasetWriter()
        Title("11 DataSet to XML (SBDatasetToXml)")
        Dim ds As New DataSet("Orders")
        ' One table, "Order", with a single Integer column and one row.
        ds.Tables.Add("Order").Columns.Add("No", GetType(Integer))
        ds.Tables(0).Rows.Add(17)
        Dim target As String = Path.Combine(WorkDir, "orders.xml")
        ' The writer is held as its SBWriter base type, so WriteFile and WriteStream are reached
        ' through that type.
        Dim writer As SBWriter = New SBDatasetToXml(ds, target, True)
        Using log As New SBLogWriterToMemory
            Show("WriteFile HasError", writer.WriteFile(log).HasError())
            Show("log", log.ReadLog().Trim().Replace(Environment.NewLine, " | "))
        End Using
        ' Strips line breaks and double spaces so that the XML prints on one line.
        Show("orders.xml", IO.File.ReadAllText(target).Replace(vbLf, "").Replace(vbCr, "").Replace("  ", ""))
        ' Checks for a schema file beside the XML, with the same name and an .xsd extension.
        Show("orders.xsd written", IO.File.Exists(Path.ChangeExtension(target, "xsd")))
        Using ms As New MemoryStream
            writer.WriteStream(ms)
            Show("WriteStream bytes", ms.Length)
        End Using
        Show("IsMyCommandLineValue(""DataSet,xml"")", SBDatasetToXml.IsMyCommandLineValue("DataSet,xml"))
    End Sub

    ' 12) SBErr, SBFunctionResult, SBSQLErr
    Sub Errors()
        Title("12 Errors and results (SBErr, SBFunctionResult, SBSQLErr)")
        ' The file does not exist, so the result carries an error that HasError copies into err.
        Dim result As SBFunctionResult(Of String) = SBFile.ReadFileToString(Path.Combine(WorkDir, "missing.txt"))
        Dim err As New SBErr
        Show("ReadFileToString(missing).HasError(err)", result.HasError(err))
        Show("SBErr number / text", err.ErrorNumber & " / " & err.ErrorText)
        err.UserFriendlyMessageText = "The file is missing."
        Show("SBErr.ToString with friendly text", err.ToString())
        Try
            ' Nothing listens on port 1 of the local host, and the two-second timeout keeps the
            ' wait short, so Open throws a SqlException.
            Using con As New SqlClient.SqlConnection("Server=127.0.0.1,1;Connect Timeout=2;User ID=x;Password=y")
                con.Open()
            End Using
        Catch ex As SqlClient.SqlException
            Dim sqlErr As New SBSQLErr
            sqlErr.SetError(ex)
            Show("SBSQLErr from a refused connection", sqlErr.SQLErrors.Count & " error(s): " & sqlErr.SQLErrorMessage)
        End Try
    End Sub

    ''' <summary>
    ''' A client proxy with no methods: it only gives SBProxy a SoapHttpClientProtocol to configure.
    ''' </summary>
    <Web.Services.WebServiceBinding(Name:="Demo")>
    Private Class DemoService
        Inherits Web.Services.Protocols.SoapHttpClientProtocol
    End Class

    ' 13) SBWeb, SBProxy
    Sub Web()
        Title("13 Web (SBWeb, SBProxy)")
        Show("GetMIMEType pdf / wbxml / xyz", SBWeb.GetMIMEType("pdf") & " / " & SBWeb.GetMIMEType("wbxml") & " / " & SBWeb.GetMIMEType("xyz"))
        Dim service As New DemoService
        Dim result = SBProxy.SetProxySettingsToWSConnectionIF(service, SBProxy.eniProxyMode.eniUseServerPortAndCredentials, "127.0.0.1", 3128, "user", "pw")
        ' Both casts assume that SBProxy set a WebProxy with NetworkCredential credentials;
        ' anything else throws InvalidCastException.
        Dim proxy As Net.WebProxy = DirectCast(service.Proxy, Net.WebProxy)
        Show("SetProxySettingsToWSConnectionIF", proxy.Address.ToString() & " user " & DirectCast(proxy.Credentials, Net.NetworkCredential).UserName & " error " & result.HasError())
        Show("IsValidUri(""http://x/y"") / (""page.aspx"")", SBZalrorio.IsValidUri("http://x/y") & " / " & SBZalrorio.IsValidUri("page.aspx"))
        Show("GetVirtualPathNameFromApplicationPath", SBZalrorio.GetVirtualPathNameFromApplicationPath("/Main/App/Sub", "main"))
    End Sub

    ''' <summary>
    ''' Caller runs inside a method of a nested class, so the output shows the name MyName reports
    ''' from there.
    ''' </summary>
    Private Class Clock
        Public Shared Function Caller() As String
            Return SBReflection.MyName()
        End Function
    End Class

    ' 14) utilities
    Sub Utilities()
        Title("14 Utilities")
        Show("ZALRORIOPalautaKaynnistysParametri B", SBVB6.ZALRORIOPalautaKaynnistysParametri("/A x /B y", "B"))
        Show("CreateVB6CompatibleCommandLine", SBVB6.CreateVB6CompatibleCommandLine(New ObjectModel.ReadOnlyCollection(Of String)({"/USER", "admin"})))
        Show("GetCommandLineArgByKey(/user)", SBZalrorio.GetCommandLineArgByKey("/user", {"/USER", "admin"}))
        Show("GrowStringNumericValue AB099 / 12AB left", SBZalrorio.GrowStringNumericValue("AB099", 1, True).ReturnValue & " / " & SBZalrorio.GrowStringNumericValue("12AB", 1, False).ReturnValue)
        Show("SBReflection.MyName", Clock.Caller())
        Show("SBThisApp.ExeName", SBThisApp.ExeName)
        Dim items As New SBCollection
        items.Add("Width", 10) : items.Add("Height", 20)
        ' The key is written in lower case and read back in upper case, against an entry added as
        ' "Height".
        items.SetValue("height") = 25
        Show("SBCollection Height", items("HEIGHT").Value)
        Dim dict As New SBSerializableDictionary(Of String, Integer) From {{"a", 1}, {"b", 2}}
        ' Serializes the dictionary to a string and deserializes it again; the printed pairs show
        ' what survived.
        Dim serializer As New Xml.Serialization.XmlSerializer(GetType(SBSerializableDictionary(Of String, Integer)))
        Using sw As New StringWriter
            serializer.Serialize(sw, dict)
            Dim copy = DirectCast(serializer.Deserialize(New StringReader(sw.ToString())), SBSerializableDictionary(Of String, Integer))
            Show("SBSerializableDictionary round trip", String.Join(",", copy.Select(Function(kv) kv.Key & "=" & kv.Value)))
        End Using
        ' A fixed start time makes the three checks at start, +0.5 s and +1.5 s give the same
        ' answers on every run.
        Dim timer As New SBTimerHandlerBasic(1000, 100)
        Dim start As New Date(2024, 1, 1, 12, 0, 0)
        timer.Start(start, SBTimerHandlerBase.enuTimerHandlerMode.eniNormal, -1)
        Show("timer due at start / +0.5s / +1.5s", timer.IsTimeForTask(start) & " / " & timer.IsTimeForTask(start.AddMilliseconds(500)) & " / " & timer.IsTimeForTask(start.AddMilliseconds(1500)))
        Using units As New SBUnitConverter
            ' Each unit is registered with a factor relative to metres.
            units.UnitList.Add("m", 1) : units.UnitList.Add("km", 1000) : units.UnitList.Add("cm", 0.01)
            Show("SBUnitConverter 2.5 km in m / 30 cm in m", units.CalculateValue(2.5, "km", "m") & " / " & units.CalculateValue(30, "cm", "m"))
        End Using
        Show("SBString.CombineStringWithSeparator", SBString.CombineStringWithSeparator("C:\dir\", "file", "\"))
        Show("SBString.ReplaceLetters(""äö"")", SBString.ReplaceLetters("päivä öljy", {"ä"c, "ö"c}, {"a"c, "o"c}))
    End Sub

    ' 15) Windows-only parts: compiled and joined, not available under Mono.
    Sub WindowsOnly()
        Title("15 Windows only (WMI, Windows SID)")
        Try
            ' Any exception is caught, so the missing WMI under Mono ends only this check, not the
            ' run.
            Using detector As New SBDriveDetector
                Show("SBDriveDetector", "started")
            End Using
        Catch ex As Exception
            Show("SBDriveDetector (no WMI under Mono)", ex.GetType().Name)
        End Try
        Try
            ' Caught broadly for the same reason: the run still finishes where Windows SIDs are
            ' unavailable.
            Show("SBWindowsEnvironment.GetUserSID", SBWindowsEnvironment.GetUserSID())
        Catch ex As Exception
            Show("GetUserSID (no Windows SID under Mono)", ex.GetType().Name)
        End Try
    End Sub
End Module
