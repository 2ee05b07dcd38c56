' Holds SMTP settings and checks them by sending a test message from the test address to itself.
' controlSettings is the entry point: it requires both a server and a test address, then calls
' testSmtp. testSmtp builds the message and sets credentials, SSL and timeout on an SmtpClient
' before sending. On failure a description is stored for getError, and the exception is passed to
' the shared error log.
Imports System.Net
Imports System.Net.Mail
Imports System.Text
Imports System.Threading
Public Class cMailer
    Private m_testSmtp As String
    Private m_testEmail As String
    Private m_sendersName As String
    Private m_replyEmail As String
    Private m_myOrganisation As String

    ''' <summary>
    ''' When false, the default network credentials of the current user are used instead of
    ''' m_cred_user and m_cred_password.
    ''' </summary>
    Private m_require_auth As Boolean
    Private m_cred_user As String
    Private m_cred_password As String
    ''' <summary>
    ''' Only consulted when m_require_auth is true; m_auth_type is then passed as the authentication
    ''' type to GetCredential.
    ''' </summary>
    Private m_require_spa As Boolean
    Private m_auth_type As String
    Private m_smtp_port As Integer
    Private m_useSsl As Boolean
    ''' <summary>
    ''' In milliseconds; testSmtp caps it at 10000.
    ''' </summary>
    Private m_smtp_Timeout As Integer

    ''' <summary>
    ''' Set only on failure and never cleared, so after a later success getError still returns the
    ''' older message.
    ''' </summary>
    Private m_smtp_error As String

    Sub New(ByVal testSmtp As String, ByVal testEmail As String, ByVal sendersName As String, ByVal replyEmail As String, _
            ByVal theOrganisation As String, ByVal require_auth As Boolean, ByVal cred_user As String, ByVal cred_password As String, _
            ByVal require_spa As Boolean, ByVal auth_type As String, ByVal smtp_port As Integer, ByVal useSsl As Boolean, _
            Optional ByVal smtpTimeout As Integer = 5000)
        m_testSmtp = testSmtp
        m_testEmail = testEmail
        m_sendersName = sendersName
        m_replyEmail = replyEmail
        m_myOrganisation = theOrganisation

        m_require_auth = require_auth
        m_cred_user = cred_user
        m_cred_password = cred_password
        m_require_spa = require_spa
        m_auth_type = auth_type
        m_smtp_port = smtp_port
        m_useSsl = useSsl
        m_smtp_Timeout = smtpTimeout
    End Sub

    Public Function controlSettings() As Boolean
        ' In VB a Nothing string compares equal to "", so missing values also return False here,
        ' without setting an error text.
        If m_testSmtp <> "" AndAlso m_testEmail <> "" Then
            If Not testSmtp() Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns the text of the last failure, or Nothing if no failure has occurred.
    ''' </summary>
    Public Function getError()
        Return m_smtp_error
    End Function

    Private Function testSmtp() As Boolean
        Try
            ' The test address is both sender and recipient, so a successful run leaves a message
            ' in that mailbox.
            Using message As MailMessage = New MailMessage(New MailAddress(m_testEmail.Trim, "SimplyFact"), New MailAddress(m_testEmail, "SimplyFact user"))

            message.BodyEncoding = Encoding.[Default]
            message.Subject = "Simply Fact test email"
            message.Body = "Test email"

            message.Headers.Add("Reply-To", m_replyEmail)
            message.ReplyTo = New MailAddress(m_replyEmail, m_sendersName)
            message.Headers.Add("X-Organization", m_myOrganisation)

            ' Both Using blocks dispose the client and the message on every return path, including
            ' the early Return False branches.
            Using smtp As SmtpClient = New SmtpClient(m_testSmtp, m_smtp_port)
            smtp.DeliveryMethod = SmtpDeliveryMethod.Network
            Dim credential As NetworkCredential = New NetworkCredential()
            If m_require_auth Then
                'The Credentials property takes an ICredentialsByHost object
                smtp.UseDefaultCredentials = False
                credential.UserName = m_cred_user
                credential.Password = m_cred_password
                If m_require_spa Then
                    smtp.Credentials = credential.GetCredential(m_testSmtp, m_smtp_port, m_auth_type)
                Else
                    smtp.Credentials = credential
                End If
            Else
                credential = CredentialCache.DefaultNetworkCredentials
                smtp.Credentials = credential
            End If
            If m_useSsl Then
                smtp.EnableSsl = True
            End If
            ' For example, 15000 becomes 10000 while the default 5000 is kept; the capped value is
            ' also stored back in the field.
            If m_smtp_Timeout > 10000 Then
                m_smtp_Timeout = 10000
            End If
            smtp.Timeout = m_smtp_Timeout
            Try
                Dim perm As SmtpPermission = New SmtpPermission(SmtpAccess.Connect)
                Console.WriteLine("Access? {0}", perm.Access)
                If perm.Access = System.Net.Mail.SmtpAccess.None Then
                    Thread.Sleep(5000)
                    If perm.Access = System.Net.Mail.SmtpAccess.None Then
                        Thread.Sleep(5000)
                        If perm.Access = System.Net.Mail.SmtpAccess.None Then
                            m_smtp_error = "Unable to open a connection to the smtp server"
                            Return False
                        End If
                    End If
                End If
            Catch ex As Exception
                m_smtp_error = "Smtp access failure : " & ex.Message.ToString
                Main.err.appendError(ex, "Smtp access failure")
                Return False
            End Try
            Try
                ' Send blocks until the server answers or the timeout elapses.
                smtp.Send(message)
            Catch ex As Exception
                m_smtp_error = "Error while sending smtp mail message : " & ex.Message.ToString
                Main.err.appendError(ex, "Error while sending smtp mail message")
                Return False
            End Try
            End Using
            End Using
        Catch ex As Exception
            ' Catches failures outside the inner blocks, such as a malformed address passed to the
            ' MailAddress constructors.
            m_smtp_error = "Failure while sending smtp mail message : " & ex.Message.ToString
            Main.err.appendError(ex, "Error while sending smtp message")
            Return False
        End Try

        Return True

    End Function

End Class
