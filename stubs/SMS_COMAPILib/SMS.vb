' Stand-in for the SMS gateway COM component (SMS_COMAPILib.SMS and its class SMSClass), which
' is not to be had here. No message leaves this machine: the gateway is a plain text file,
' sms_outbox.txt in the folder named by the environment variable SMS_OUTBOX_DIR (else the
' program's folder), one line per message sent: id, date and time, sender, recipient and text,
' separated by tabs (line breaks of the text written as \n).
' Replies follow the gateway's forms: "OK: <session>", "ID: <message id>",
' "ERR: <number>, <text>", "Credit: <amount>" and "ID: <message id> Status: <number>".

''' <summary>
''' The members of the gateway that cSMS calls.
''' </summary>
Public Interface SMS
    Function Authenticate(ByVal apiId As String, ByVal user As String, ByVal password As String, ByVal keepSession As Boolean) As String
    Property smsFROM() As String
    Function SendMsg(ByVal concatenate As Boolean, ByVal message As String, ByVal recipient As String) As String
    Function QueryBalance() As String
    Function QueryMsgAPIID(ByVal apiMsgId As String) As String
End Interface

Public Class SMSClass
    Implements SMS

    ' Message status numbers of the gateway: 1 unknown id, 8 received by the gateway.
    Private Const STATUS_UNKNOWN As Integer = 1
    Private Const STATUS_RECEIVED_BY_GATEWAY As Integer = 8

    Private m_sessionId As String = ""
    Private m_from As String = ""

    ''' <summary>
    ''' The file that takes the messages sent.
    ''' </summary>
    Public Shared ReadOnly Property OutboxFile() As String
        Get
            Dim folder As String = Environment.GetEnvironmentVariable("SMS_OUTBOX_DIR")
            If String.IsNullOrEmpty(folder) Then folder = AppDomain.CurrentDomain.BaseDirectory
            Return IO.Path.Combine(folder, "sms_outbox.txt")
        End Get
    End Property

    ''' <summary>
    ''' Opens a session for any account that names an API id, a user and a password.
    ''' </summary>
    Public Function Authenticate(ByVal apiId As String, ByVal user As String, ByVal password As String, ByVal keepSession As Boolean) As String Implements SMS.Authenticate
        If String.IsNullOrEmpty(apiId) OrElse String.IsNullOrEmpty(user) OrElse String.IsNullOrEmpty(password) Then
            m_sessionId = ""
            Return "ERR: 001, Authentication failed"
        End If
        m_sessionId = Guid.NewGuid().ToString("N")
        Return "OK: " & m_sessionId
    End Function

    Public Property smsFROM() As String Implements SMS.smsFROM
        Get
            Return m_from
        End Get
        Set(ByVal value As String)
            m_from = value
        End Set
    End Property

    ''' <summary>
    ''' Puts the message into the outbox file and returns its id.
    ''' </summary>
    Public Function SendMsg(ByVal concatenate As Boolean, ByVal message As String, ByVal recipient As String) As String Implements SMS.SendMsg
        If m_sessionId.Length = 0 Then Return "ERR: 003, Session ID expired"
        If String.IsNullOrEmpty(recipient) Then Return "ERR: 105, Invalid Destination Address"
        If String.IsNullOrEmpty(message) Then Return "ERR: 115, Cannot route message"

        Dim msgId As String = Guid.NewGuid().ToString("N")
        Dim line As String = String.Join(vbTab, New String() {msgId, Now.ToString("yyyy-MM-dd HH:mm:ss"), m_from, recipient, oneLine(message)})
        IO.File.AppendAllText(OutboxFile, line & Environment.NewLine)
        Return "ID: " & msgId
    End Function

    ''' <summary>
    ''' The stand-in holds no prepaid account, so the credit is always nil.
    ''' </summary>
    Public Function QueryBalance() As String Implements SMS.QueryBalance
        If m_sessionId.Length = 0 Then Return "ERR: 003, Session ID expired"
        Return "Credit: 0"
    End Function

    ''' <summary>
    ''' A message found in the outbox file has been received by the gateway; any other id is
    ''' unknown.
    ''' </summary>
    Public Function QueryMsgAPIID(ByVal apiMsgId As String) As String Implements SMS.QueryMsgAPIID
        If m_sessionId.Length = 0 Then Return "ERR: 003, Session ID expired"
        Dim status As Integer = STATUS_UNKNOWN
        If IO.File.Exists(OutboxFile) Then
            For Each line As String In IO.File.ReadAllLines(OutboxFile)
                If line.StartsWith(apiMsgId & vbTab) Then
                    status = STATUS_RECEIVED_BY_GATEWAY
                    Exit For
                End If
            Next
        End If
        Return "ID: " & apiMsgId & " Status: " & status.ToString("000")
    End Function

    Private Shared Function oneLine(ByVal text As String) As String
        Return text.Replace("\", "\\").Replace(vbCr, "").Replace(vbLf, "\n").Replace(vbTab, " ")
    End Function

End Class
