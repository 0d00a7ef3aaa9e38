' Sends an e-mail through System.Net.Mail, either as a plain message with file attachments or,
' when EncryptCertificate is set, as an S/MIME message that is first signed and then encrypted.
' SendMessage reads the settings held in the properties. In the S/MIME path it calls
' buildMessageContent, signed and encrypt in that order, and each wraps the previous MIME text in
' a new layer. GetCertificateFromStore looks up certificates by subject name in the current user's
' store, and GetSignature and DoEncrypt produce the CMS bytes. Each boundary string must match
' between the layer that declares it in a header and the layer that writes its delimiter lines.
Imports System.Net.Mail
Imports System.IO
Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.ComponentModel
Imports System.Security.Cryptography

Namespace smtp
    Public Class SmtpClient
        ''' <summary>
        ''' 25 is the standard SMTP port and is used unless Port is set.
        ''' </summary>
        Private _port As Integer = 25
        Private _host, _from, _to, _title, _body As String
        ''' <summary>
        ''' Holds paths of files to attach. Each file is read from disk at send time, and in the
        ''' S/MIME path it is loaded whole into memory.
        ''' </summary>
        Private _attachments As New List(Of String)()
        ''' <summary>
        ''' Set to False after a synchronous send and to True by SendCompleted.
        ''' </summary>
        Private mailsent As Boolean = False
        ''' <summary>
        ''' A non-empty value switches SendMessage to the signed and encrypted path and gives the
        ''' subject name of the recipient's certificate.
        ''' </summary>
        Private _encryptCertificate As String = String.Empty
        ''' <summary>
        ''' Subject name of the certificate that signs S/MIME messages, used only in that path.
        ''' </summary>
        Private _signerCertificate As String = String.Empty

        Public Property Host() As String
            Get
                Return _host
            End Get
            Set(value As String)
                _host = value
            End Set
        End Property

        Public Property Port() As Integer
            Get
                Return _port
            End Get
            Set(value As Integer)
                _port = value
            End Set
        End Property

        Public Property From() As String
            Get
                Return _from
            End Get
            Set(value As String)
                _from = value
            End Set
        End Property

        Public Property [To]() As String
            Get
                Return _to
            End Get
            Set(value As String)
                _to = value
            End Set
        End Property


        Public Property Title() As String
            Get
                Return _title
            End Get
            Set(value As String)
                _title = value
            End Set
        End Property

        Public Property Body() As String
            Get
                Return _body
            End Get
            Set(value As String)
                _body = value
            End Set
        End Property

        Public Property Attachments() As List(Of String)
            Get
                Return _attachments
            End Get
            Set(value As List(Of String))
                _attachments = value
            End Set
        End Property

        Public Property EncryptCertificate() As String
            Get
                Return _encryptCertificate
            End Get
            Set(value As String)
                _encryptCertificate = value
            End Set
        End Property


        Public Property SignerCertificate() As String
            Get
                Return _signerCertificate
            End Get
            Set(value As String)
                _signerCertificate = value
            End Set
        End Property


        ''' <summary>
        ''' Handles the client's SendCompleted event, where e.UserState is the token passed to an
        ''' asynchronous send. Every outcome, including a cancel or a failure, sets mailsent.
        ''' </summary>
        Private Sub SendCompleted(sender As Object, e As AsyncCompletedEventArgs)
            ' Get the unique identifier for this asynchronous operation.
            Dim token As String = CType(e.UserState, String)

            If e.Cancelled Then
                Console.WriteLine("[{0}] Send cancelled", token)
            ElseIf e.Error IsNot Nothing Then
                Console.WriteLine("[{0}] Send fail", token)
            Else
                Console.WriteLine("Message sent")
            End If
            mailsent = True
        End Sub

        Public Sub SendMessage()
            Dim mail As New MailMessage()
            mail.Subject = Title

            mail.From = New MailAddress(From)
            ' Recipients are separated by ";" with no trimming, and an empty entry, such as one
            ' from a trailing ";", makes MailAddress throw.
            For Each ToAddress As String In [To].Split(";"c)
                mail.[To].Add(New MailAddress(ToAddress))
            Next
            ' In the S/MIME path the body and attachments travel inside the encrypted view, so
            ' mail.Body and mail.Attachments stay empty.
            If EncryptCertificate <> String.Empty Then
                mail.AlternateViews.Add(encrypt(signed(buildMessageContent())))
            Else
                mail.Body = Body
                If Attachments.Count() Then

                    For Each strFile As String In Attachments
                        ' Every attachment is sent as application/octet-stream, whatever its file
                        ' type.
                        Dim attachment As New Attachment(strFile, "application/octet-stream")
                        mail.Attachments.Add(attachment)
                    Next
                End If
            End If
            ' Default Windows credentials are not sent, and no other credentials are assigned to
            ' the client.
            Dim smtp As New System.Net.Mail.SmtpClient(Host, Port) With {
                .UseDefaultCredentials = False
            }
            AddHandler smtp.SendCompleted, AddressOf SendCompleted

            ' Send blocks until the server accepts the message and throws SmtpException on
            ' failure.
            smtp.Send(mail)
            mailsent = False
            Console.WriteLine(vbLf & "Sending Message to " & [To])
            mail.Dispose()
            smtp.Dispose()
        End Sub

        ''' <summary>
        ''' Builds the innermost MIME parts: the HTML body as 7-bit ASCII, then one base64 part per
        ''' attachment, separated by delimiter lines made of "--" plus the boundary. This boundary
        ''' text must equal messageboundary in signed, which declares it in the Content-Type header,
        ''' and the final "--boundary--" line closes the multipart. A missing attachment file makes
        ''' File.ReadAllBytes throw.
        ''' </summary>
        Public Function buildMessageContent() As String
            Dim boundary As String = "--PTBoundry=2"
            Dim messageBody As New StringBuilder()
            messageBody.Append(vbCr & vbLf & vbCr & vbLf)
            messageBody.Append("--" & boundary & vbCr & vbLf)
            messageBody.Append("Content-Type: text/html; charset=us-ascii" & vbCr & vbLf)
            messageBody.Append("Content-Transfer-Encoding: ")
            messageBody.Append("7bit")
            messageBody.Append(vbCr & vbLf & vbCr & vbLf)
            messageBody.Append(Body)
            messageBody.Append(vbCr & vbLf)
            For Each attachment As String In Attachments

                Dim fileInfo As New FileInfo(attachment)
                messageBody.Append("--" & boundary & vbCr & vbLf)
                messageBody.Append("Content-Type: ")
                messageBody.Append("application/octet-stream;")

                messageBody.Append("name=" & fileInfo.Name & vbCr & vbLf)
                messageBody.Append("Content-Transfer-Encoding: base64" & vbCr & vbLf & vbCr & vbLf)

                ' InsertLineBreaks wraps the base64 text every 76 characters, which keeps MIME
                ' lines short.
                Dim attachmentString As String = Convert.ToBase64String(File.ReadAllBytes(attachment), Base64FormattingOptions.InsertLineBreaks)
                messageBody.Append(attachmentString)
                messageBody.Append(vbCr & vbLf & vbCr & vbLf)
            Next
            messageBody.Append("--" & boundary)
            messageBody.Append("--" & vbCr & vbLf)

            Return messageBody.ToString()
        End Function

        ''' <summary>
        ''' Wraps the content in a multipart/mixed header and signs that exact text as a detached
        ''' signature. It returns a multipart/signed body whose first part is the signed text and
        ''' whose second part is the base64 smime.p7s signature. Any change to toBeSigned after
        ''' signing would make the receiver's verification fail.
        ''' </summary>
        Public Function signed(Content As String) As String
            Dim messageboundary As String = "--PTBoundry=2"

            Dim signedboundary As String = "--PTBoundry=3"
            Dim encapsulatedBuilder As New StringBuilder()
            encapsulatedBuilder.Append("Content-Type: ")
            encapsulatedBuilder.Append("multipart/mixed;")

            encapsulatedBuilder.Append(" boundary=""")
            encapsulatedBuilder.Append(messageboundary)
            encapsulatedBuilder.Append("""" & vbCr & vbLf)
            encapsulatedBuilder.Append("Content-Transfer-Encoding: ")
            encapsulatedBuilder.Append("7bit")
            encapsulatedBuilder.Append(vbCr & vbLf)
            encapsulatedBuilder.Append(Content)

            Dim toBeSigned As String = encapsulatedBuilder.ToString()

            ' Either lookup returns Nothing when no time-valid certificate matches. GetSignature
            ' then leaves the encryption certificate out of the signature.
            Dim signCertificate As X509Certificate2 = GetCertificateFromStore(SignerCertificate)
            Dim encryptionCert As X509Certificate2 = GetCertificateFromStore(EncryptCertificate)
            Dim signBytes As Byte() = GetSignature(toBeSigned, signCertificate, encryptionCert)
            Dim signedStringBuilder As New StringBuilder()
            signedStringBuilder.Append("--" & signedboundary & vbCr & vbLf)
            ' The signed text is written unchanged so that the receiver hashes the same bytes that
            ' were signed.
            signedStringBuilder.Append(toBeSigned & vbCr & vbLf)

            signedStringBuilder.Append("--" & signedboundary & vbCr & vbLf)

            signedStringBuilder.Append("Content-Type: application/x-pkcs7-signature; name=""smime.p7s""" & vbCr & vbLf)
            signedStringBuilder.Append("Content-Transfer-Encoding: base64" & vbCr & vbLf)
            signedStringBuilder.Append("Content-Disposition: attachment; filename=""smime.p7s""" & vbCr & vbLf & vbCr & vbLf)

            signedStringBuilder.Append(Convert.ToBase64String(signBytes, Base64FormattingOptions.InsertLineBreaks))
            signedStringBuilder.Append(vbCr & vbLf & vbCr & vbLf)
            signedStringBuilder.Append("--" & signedboundary)
            signedStringBuilder.Append("--" & vbCr & vbLf)

            Return signedStringBuilder.ToString()
        End Function

        ''' <summary>
        ''' Adds the multipart/signed header, whose boundary must match signedboundary in signed,
        ''' and then encrypts the whole text for the recipient certificate. It returns the result as
        ''' a base64 application/pkcs7-mime view, which SendMessage attaches as the message content.
        ''' </summary>
        Public Function encrypt(content As String) As AlternateView
            Dim signedEncryptedBoundary As String = "--PTBoundry=3"

            Dim encapsulatedBuilder As New StringBuilder()
            encapsulatedBuilder.Append("Content-Type: ")
            encapsulatedBuilder.Append("multipart/signed; ")
            encapsulatedBuilder.Append("boundary=""")
            encapsulatedBuilder.Append(signedEncryptedBoundary)
            encapsulatedBuilder.Append("""; protocol=""application/x-pkcs7-signature""; micalg=SHA1; ")
            encapsulatedBuilder.Append(vbCr & vbLf)
            encapsulatedBuilder.Append("Content-Transfer-Encoding: ")
            encapsulatedBuilder.Append("7bit")
            encapsulatedBuilder.Append(vbCr & vbLf & vbCr & vbLf)
            encapsulatedBuilder.Append(content)

            Dim toBeEncrypted As String = encapsulatedBuilder.ToString()

            Dim encryptionCert As X509Certificate2 = GetCertificateFromStore(EncryptCertificate)

            Dim encryptedBytes As Byte() = DoEncrypt(toBeEncrypted, encryptionCert)
            ' The stream is not disposed here because it stays with the returned view.
            Dim encryptedStream As New MemoryStream(encryptedBytes)
            Dim alternteview As New AlternateView(encryptedStream, New System.Net.Mime.ContentType("application/pkcs7-mime; smime-type=enveloped-data;name=smime.p7m")) With {
                .TransferEncoding = System.Net.Mime.TransferEncoding.Base64
            }

            Return alternteview
        End Function

        ''' <summary>
        ''' Encodes the text as ASCII, so characters outside ASCII become "?", and then envelopes it
        ''' with the certificate's public key. The recipient is identified by issuer and serial
        ''' number, so only the holder of the matching private key can decrypt it.
        ''' </summary>
        Public Function DoEncrypt(message As String, encryptionCertificates As X509Certificate2) As Byte()
            Dim bytesToBeEncrypted As Byte() = Encoding.ASCII.GetBytes(message)
            Dim envelopedCms As New EnvelopedCms(New ContentInfo(bytesToBeEncrypted))
            Dim recipient As New CmsRecipient(SubjectIdentifierType.IssuerAndSerialNumber, encryptionCertificates)
            envelopedCms.Encrypt(recipient)
            Return envelopedCms.Encode()
        End Function

        ''' <summary>
        ''' Opens the current user's personal store read-only and keeps the certificates that are
        ''' valid at this moment, without chain validation, and whose subject name contains
        ''' subjectName. It returns the first of them, or Nothing if there are none. The store is
        ''' closed in Finally even when Find throws.
        ''' </summary>
        Public Function GetCertificateFromStore(subjectName As String) As X509Certificate2
            Dim certificateStore As New X509Store(StoreLocation.CurrentUser)
            Try
                certificateStore.Open(OpenFlags.[ReadOnly])
                Dim foundCertificates As X509Certificate2Collection = certificateStore.Certificates.Find(X509FindType.FindByTimeValid, DateTime.Now, False).Find(X509FindType.FindBySubjectName, subjectName, False)

                If foundCertificates.Count = 0 Then
                    Return Nothing
                End If
                Return foundCertificates(0)
            Finally
                certificateStore.Close()
            End Try
        End Function

        ''' <summary>
        ''' Signs the ASCII bytes as detached CMS, so the signature carries no copy of the content.
        ''' WholeChain puts the signer's certificate chain into the signature, and the encryption
        ''' certificate is added when present so the receiver gets it too. The signing time is a
        ''' signed attribute and is covered by the signature.
        ''' </summary>
        Public Function GetSignature(message As String, signingCertificate As X509Certificate2, encryptionCertificate As X509Certificate2) As Byte()
            Dim messagebytes As Byte() = Encoding.ASCII.GetBytes(message)

            Dim contentInfo As New ContentInfo(messagebytes)
            Dim signedCms As New SignedCms(contentInfo, True)
            Dim cmsSigner As New CmsSigner(SubjectIdentifierType.IssuerAndSerialNumber, signingCertificate)
            cmsSigner.IncludeOption = X509IncludeOption.WholeChain

            If encryptionCertificate IsNot Nothing Then
                cmsSigner.Certificates.Add(encryptionCertificate)
            End If

            Dim signingTime As New Pkcs9SigningTime()
            cmsSigner.SignedAttributes.Add(signingTime)
            signedCms.ComputeSignature(cmsSigner)

            Return signedCms.Encode()
        End Function
    End Class
End Namespace
