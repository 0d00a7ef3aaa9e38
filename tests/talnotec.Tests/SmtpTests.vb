Imports System.IO
Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography.X509Certificates
Imports talnotec.logwriter
Imports talnotec.smtp
Imports Xunit

' Needs the SMTP server that run-tests.sh starts on 127.0.0.1:25 (TALNOTEC_MAILDIR).
Public Class SmtpTests
    ''' <summary>
    ''' Every client goes to the local server with the same sender and receiver. Each test puts a
    ''' new GUID into the subject so that ReadMail finds only its own message.
    ''' </summary>
    Private Shared Function NewClient(subject As String) As SmtpClient
        Return New SmtpClient With {.Host = "127.0.0.1", .From = "app@example.test", .To = "receiver@example.test", .Title = subject}
    End Function

    <Fact>
    Public Sub PlainMailWithAttachmentArrives()
        Dim subject As String = "Plain " & Guid.NewGuid().ToString()
        Dim attachment As String = Path.Combine(WorkDir, "report.txt")
        File.WriteAllText(attachment, "report body")
        Dim client As SmtpClient = NewClient(subject)
        ' Two addresses separated by a semicolon are expected in one To header, joined by a comma
        ' and a space.
        client.To = "a@example.test;b@example.test"
        client.Body = "Hello from talnotec"
        client.Attachments.Add(attachment)
        client.SendMessage()
        Dim mail As String = ReadMail(subject)
        Assert.Contains("To: a@example.test, b@example.test", mail)
        Assert.Contains("Hello from talnotec", mail)
        Assert.Contains("name=report.txt", mail)
        ' The attachment is checked as the base64 of its ASCII bytes, so the part must be base64
        ' encoded.
        Assert.Contains(Convert.ToBase64String(Text.Encoding.ASCII.GetBytes("report body")), mail)
    End Sub

    <Fact>
    Public Sub SignedAndEncryptedMailDecryptsAndVerifies()
        ' The returned certificate, with its private key, decrypts the envelope, and its
        ' thumbprint is compared with the signer's below.
        Dim pfx As X509Certificate2 = InstallTestCertificate()
        Dim subject As String = "Secure " & Guid.NewGuid().ToString()
        Dim client As SmtpClient = NewClient(subject)
        client.Body = "Confidential body"
        ' Both settings name the same certificate, so the message is signed with it and then
        ' encrypted to it.
        client.SignerCertificate = "talnotec-smime-test"
        client.EncryptCertificate = "talnotec-smime-test"
        client.SendMessage()
        Dim mail As String = ReadMail(subject)
        Assert.Contains("Content-Type: application/pkcs7-mime;", mail)

        Dim envelope As New EnvelopedCms()
        ' The encrypted payload begins after the first empty line (two LF characters, hence + 2)
        ' and is the base64 of the EnvelopedCms.
        envelope.Decode(Convert.FromBase64String(mail.Substring(mail.IndexOf(vbLf & vbLf) + 2)))
        envelope.Decrypt(New X509Certificate2Collection(pfx))
        Dim inner As String = Text.Encoding.ASCII.GetString(envelope.ContentInfo.Content)
        Assert.StartsWith("Content-Type: multipart/signed; boundary=""--PTBoundry=3""", inner)
        Assert.Contains("Content-Transfer-Encoding: 7bit" & vbCrLf, inner)
        ' The 7bit header, an empty line and then the plain body show that the body is sent
        ' without any further encoding.
        Assert.Contains("Content-Transfer-Encoding: 7bit" & vbCrLf & vbCrLf & "Confidential body", inner)

        ' The header declares the boundary "--PTBoundry=3", so each delimiter line adds another
        ' "--". After the split, part 1 is the signed content and part 2 is the signature part.
        Dim parts As String() = inner.Split({"----PTBoundry=3" & vbCrLf}, StringSplitOptions.None)
        ' The CRLF just before a delimiter belongs to the delimiter, so it is cut off; the
        ' signature covers the content without it.
        Dim content As String = parts(1).Substring(0, parts(1).Length - 2)
        ' The signature part's body starts after its own headers' empty line, which is CRLF CRLF,
        ' hence + 4.
        Dim signature As String = parts(2).Substring(parts(2).IndexOf(vbCrLf & vbCrLf) + 4)
        ' The True argument makes the SignedCms detached, so the content has to be supplied as
        ' bytes for the check. CheckSignature(True) verifies only the signature, not the
        ' certificate chain.
        Dim signed As New SignedCms(New ContentInfo(Text.Encoding.ASCII.GetBytes(content)), True)
        signed.Decode(Convert.FromBase64String(signature.Substring(0, signature.IndexOf("----PTBoundry=3--"))))
        signed.CheckSignature(True)
        Assert.Equal(pfx.Thumbprint, signed.SignerInfos(0).Certificate.Thumbprint)
    End Sub

    ' A signed and encrypted mail as its receiver's openssl opens it: the Maildir file, and the
    ' multipart/signed message that `openssl smime -decrypt` gives back (in signedFile).
    Private Shared Function ReceiveSecureMail(body As String, ByRef signedFile As String, ByRef pem As String) As String
        ' The certificate must be installed before sending, because the client looks up both
        ' certificates by name.
        InstallTestCertificate()
        Dim subject As String = "Secure " & Guid.NewGuid().ToString()
        Dim client As SmtpClient = NewClient(subject)
        client.Body = body
        client.SignerCertificate = "talnotec-smime-test"
        client.EncryptCertificate = "talnotec-smime-test"
        client.SendMessage()
        Dim mailFile As String = Path.Combine(WorkDir, subject & ".eml")
        File.WriteAllText(mailFile, ReadMail(subject))
        pem = Path.Combine(WorkDir, "smime.pem")
        ' This writes the test certificate and its unencrypted private key (-nodes) to one PEM
        ' file, which serves as -inkey here and as -CAfile in the tests.
        Tool("openssl", "pkcs12 -in """ & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "smime.pfx") & """ -passin pass:test -nodes -out """ & pem & """")
        signedFile = mailFile & ".signed"
        ' openssl writes the decrypted inner message, the multipart/signed entity, to signedFile.
        Tool("openssl", "smime -decrypt -in """ & mailFile & """ -inkey """ & pem & """ -out """ & signedFile & """")
        ' Mono's EnvelopedCms encrypts the content inside a DER OCTET STRING (04 82 hi lo), which
        ' openssl hands on as it is: that header is cut off (see the README).
        Dim inner As Byte() = File.ReadAllBytes(signedFile)
        ' For a DER length byte below 0x80, the header is the tag plus that one byte (2 bytes).
        ' Otherwise the low 7 bits count the length bytes that follow, so 0x82 means 2 + 2 = 4
        ' bytes are skipped.
        If inner(0) = 4 Then File.WriteAllBytes(signedFile, inner.Skip(If(inner(1) < &H80, 2, 2 + (inner(1) And &H7F))).ToArray())
        Return mailFile
    End Function

    <Fact>
    Public Sub SignatureVerifiesWithOpenssl()
        Dim signedFile As String = Nothing, pem As String = Nothing
        ReceiveSecureMail("Signed body", signedFile, pem)
        ' "-purpose any" lets the test certificate pass when checked against itself as the CA. The
        ' verified content goes to standard output, where the body is looked for.
        Assert.Contains("Signed body", Tool("openssl", "smime -verify -in """ & signedFile & """ -CAfile """ & pem & """ -purpose any"))
    End Sub

    <Fact>
    Public Sub EncryptedPartSaysEnvelopedData()
        Dim signedFile As String = Nothing, pem As String = Nothing
        Dim mailFile As String = ReceiveSecureMail("Enveloped body", signedFile, pem)
        ' The first pkcs7-mime Content-Type line in the file must carry the enveloped-data
        ' smime-type.
        Dim header As String = File.ReadAllLines(mailFile).First(Function(line) line.StartsWith("Content-Type: application/pkcs7-mime;"))
        Assert.Contains("smime-type=enveloped-data", header)
        ' openssl parses the mail file itself here, so the structure is checked as well as the
        ' header.
        Assert.Contains("contentType: pkcs7-envelopedData", Tool("openssl", "cms -cmsout -print -in """ & mailFile & """"))
    End Sub

    <Fact>
    Public Sub HtmlBodyReadsBackAsWritten()
        Dim signedFile As String = Nothing, pem As String = Nothing
        ' The body contains '=' characters, which a quoted-printable decoder would misread if the
        ' transfer encoding header did not match the body.
        ReceiveSecureMail("level=AB, temp=20C", signedFile, pem)
        Dim content As String = signedFile & ".content"
        ' With -out, the verified content (the inner MIME entity holding the HTML part) is written
        ' to a file for Python to read.
        Tool("openssl", "smime -verify -in """ & signedFile & """ -CAfile """ & pem & """ -purpose any -out """ & content & """")
        ' Python's email package reads the text/html part as a mail program would, by its Content-Transfer-Encoding.
        Dim html As String = Tool("python3", "-c ""import email, sys; m = email.message_from_binary_file(open(sys.argv[1], 'rb')); print(next(p for p in m.walk() if p.get_content_type() == 'text/html').get_payload(decode=True).decode('ascii', 'replace'), end='')"" """ & content & """")
        Assert.Equal("level=AB, temp=20C", html.TrimEnd())
    End Sub

    <Fact>
    Public Sub SmtpLogWriterMailsItsLogWithTheWorstLevel()
        Dim subject As String = "Nightly " & Guid.NewGuid().ToString()
        ' "{logtype}" in the header template is expected to become the worst level written. The
        ' mail is only looked for after the Using block ends and the writer is disposed.
        Using writer As New SBLogWriterToSmtp(New SBLogWriterToSmtpSettings With {.SMTPServer = "127.0.0.1", .SendFrom = "app@example.test", .SendTo = "admin@example.test", .Header = subject & " {logtype}"})
            writer.AppendLine("disk almost full", SBLogWriterBase.LogTextLevel.Warning)
            ' A line with no level does not lower the result, so the title still ends in "
            ' Warning".
            writer.AppendLine("all done")
        End Using
        Dim mail As String = ReadMail(subject & " Warning")
        ' The logged lines are expected in the mail joined by a single LF.
        Assert.Contains("disk almost full" & vbLf & "all done", mail)
    End Sub

    <Fact>
    Public Sub BadAddressOrUnknownCertificateFails()
        Dim client As SmtpClient = NewClient("never sent")
        ' The trailing semicolon leaves an empty address, which is expected to fail with
        ' ArgumentException.
        client.To = "a@example.test;"
        Assert.Throws(Of ArgumentException)(Sub() client.SendMessage())
        client.To = "a@example.test"
        client.EncryptCertificate = "no-such-certificate"
        client.SignerCertificate = "no-such-certificate"
        ' Certificate names that cannot be found make sending fail with some exception; only that
        ' it throws is checked.
        Assert.ThrowsAny(Of Exception)(Sub() client.SendMessage())
    End Sub
End Class
