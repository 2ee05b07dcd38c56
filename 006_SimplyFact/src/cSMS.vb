' Wraps an SMS COM component to log in, send text messages, query the account balance and look up
' the delivery status of sent messages. A successful login stores the session string and sets a
' flag that sendMessage, showBalance and getSendStatus check first, so a login overload must
' succeed before they do their work. Each send that passes the session check is recorded as a
' SendResult in a shared list, holding either the gateway's message id or a parsed error code and
' text. getSendStatus takes such a result, queries the gateway by its message id and maps the
' numeric status through an enum name to a readable text from a dictionary filled in the
' constructor.
Imports SMS_COMAPILib

Public Class cSMS

    Private oSMS As SMS_COMAPILib.SMS
    Private SessionID As String
    ''' <summary>
    ''' Set to True only by a login whose response starts with OK; a failed login resets it to
    ''' False.
    ''' </summary>
    Private validSession As Boolean = False

    Private smsStatusCollection As Specialized.StringDictionary

    ''' <summary>
    ''' Grows with every send that passes the session check, successful or not; nothing here removes
    ''' entries.
    ''' </summary>
    Private _sendResults As ArrayList

    Public Sub New()
        oSMS = New SMS_COMAPILib.SMSClass
        _sendResults = New ArrayList
        setStatusCollection()     'status dictionary
    End Sub

    Public Property sendResults() As ArrayList
        Get
            Return _sendResults
        End Get
        Set(ByVal value As ArrayList)
            _sendResults = value
        End Set
    End Property

    ''' <summary>
    ''' getMsgStatusComment matches these keys against eSMSMsgStatus member names; StringDictionary
    ''' compares keys without regard to case.
    ''' </summary>
    Private Sub setStatusCollection()
        smsStatusCollection = New Specialized.StringDictionary()

        smsStatusCollection.Add("SMS_MSG_UNKNOWN", "The message ID is incorrect or reporting is delayed")
        smsStatusCollection.Add("SMS_MSG_QUEUED", "The message could not be delivered and has been queued for attempted redelivery")
        smsStatusCollection.Add("SMS_MSG_DELIVERED", "Delivered to the upstream gateway or network (delivered to the recipient)")
        smsStatusCollection.Add("SMS_MSG_RECEIVED", "Confirmation of receipt on the handset of the recipient")
        smsStatusCollection.Add("SMS_MSG_ERR_WITH_MSG", "There was an error with the message, probably caused by the content of the message itself")
        smsStatusCollection.Add("SMS_MSG_CANCELLED", "User cancelled message delivery")
        smsStatusCollection.Add("SMS_MSG_ERR_DELIVERING_MSG", "An error occurred delivering the message to the handset")
        smsStatusCollection.Add("SMS_MSG_OK", "Message received by gateway")
        smsStatusCollection.Add("SMS_MSG_ROUTING_ERROR", "The routing gateway or network has had an error routing the message")
        smsStatusCollection.Add("SMS_MSG_MESSAGE_EXPIRED", "Message has expired at the network due to the handset being off, or out of reach")
        smsStatusCollection.Add("SMS_MSG_QUEUED_DELIVERY", "Message has been queued at the gateway for delivery at a later time (delayed delivery)")

    End Sub

    ''' <summary>
    ''' Logs in with the credentials stored in the application settings; any response not starting
    ''' with OK is shown to the user and counts as failure.
    ''' </summary>
    Function login() As Boolean
        'log on to the api, get session id
        SessionID = oSMS.Authenticate(My.Settings.mySMS_API_ID, My.Settings.mySMS_username, My.Settings.mySMS_password, True)

        If Not SessionID.StartsWith("OK") Then
            validSession = False
            MessageBox.Show(SessionID)
            Return False
        End If

        validSession = True

        ' The sender is set only when a sender id is configured; otherwise smsFROM is left as it
        ' was.
        If My.Settings.mySMS_Sender_ID.Length > 0 Then
            oSMS.smsFROM = My.Settings.mySMS_Sender_ID
        End If

        Return True
    End Function

    ''' <summary>
    ''' Follows the same flow as the parameterless login but uses the credentials passed in; an
    ''' empty or Nothing sender id leaves smsFROM unchanged.
    ''' </summary>
    Function login(ByVal ApiId As String, ByVal username As String, ByVal password As String, Optional ByVal senderId As String = "") As Boolean
        'log on to the api, get session id
        SessionID = oSMS.Authenticate(ApiId, username, password, True)

        If Not SessionID.StartsWith("OK") Then
            validSession = False
            MessageBox.Show(SessionID)
            Return False
        End If

        validSession = True

        If senderId IsNot Nothing Then
            If senderId.Length > 0 Then
                oSMS.smsFROM = senderId
            End If
        End If


        Return True
    End Function

    Function sendMessage(ByVal message As String, ByVal recipient As String) As SendResult

        ' Without a session the function exits without a value, so callers get Nothing and nothing
        ' is added to sendResults.
        If Not validSession Then
            MessageBox.Show("Please login first")
            Exit Function
        End If

        Dim respo As String = oSMS.SendMsg(True, message, recipient)

        Dim result As SendResult = New SendResult(SessionID, message, recipient)
        ' The result is added before the response is parsed, so the list also holds failed
        ' attempts. The changes made below still show in the list because it holds this same
        ' object.
        sendResults.Add(result)

        ' A reply starting with ID counts as success: the first four characters are dropped, and
        ' the rest is kept as the gateway message id that getSendStatus needs later.
        If respo.StartsWith("ID") Then
            'message was sent
            Dim msgId As String = respo.Substring(4)
            result.apiMsgId = msgId
            result.hasErrors = False

            Return result
        Else
            'error while sending message
            result.hasErrors = True

            ' The first five characters are dropped and the rest is split at the first comma into
            ' a numeric code and a text. For example, a remainder of "105, bad number" gives code
            ' 105 and text "bad number"; without a comma, both parts get the whole remainder.
            Dim tmpString = respo.Substring(5)
            Dim pos As Integer = tmpString.IndexOf(",")

            Dim errorId As String = If(pos < 0, tmpString, tmpString.Substring(0, pos)).Trim
            Dim errorComment As String = If(pos < 0, tmpString, tmpString.Substring(pos + 1)).Trim

            Dim tmp As Integer
            ' A code that is not a number leaves tmp at 0, so sendErrorId becomes 0.
            Integer.TryParse(errorId, tmp)
            result.sendErrorId = tmp
            result.sendError = errorComment

            Return result
        End If

    End Function

    Function showBalance() As String
        If Not validSession Then
            MessageBox.Show("Please login first")
            ' Returns the text "0" in place of a balance when not logged in.
            Return "0"
        End If

        Dim respo As String
        respo = oSMS.QueryBalance()

        Return respo

    End Function

    ''' <summary>
    ''' Returns the most recent attempt, or Nothing when no send has been recorded yet.
    ''' </summary>
    Function getLastSendResult() As SendResult
        If sendResults.Count > 0 Then
            Return sendResults.Item(sendResults.Count - 1)
        Else
            Return Nothing
        End If
    End Function

    Function getSendStatus(ByVal _SendResult As SendResult) As String
        ' Checks run in order: session, missing result, failed send, empty message id. Only a
        ' result that passes all four leads to a gateway query.
        If Not validSession Then
            MessageBox.Show("Please login first")
            Return "Unable to get status, please login first"
        End If

        If _SendResult Is Nothing Then
            Return "Invalid message id, message was never send"
        End If

        If _SendResult.hasErrors Then
            Return "Error while sending message: " & _SendResult.sendError
        End If

        If _SendResult.apiMsgId.Length <= 0 Then
            Return "Invalid message id, message was never send"
        End If

        Dim respo As String
        respo = oSMS.QueryMsgAPIID(_SendResult.apiMsgId)

        'resp: 
        'OK
        'MsgID = ...
        'Date = 20080923
        'Time = 100422
        'Recipient = ...
        'Status: SMS_MSG_DELIVERED

        Dim pos As Integer = respo.IndexOf("Status:")
        Dim stsString As String

        ' The marker must appear after the start of the reply; everything after its seven
        ' characters is taken as the status.
        If pos > 0 Then
            'get the status
            stsString = respo.Substring(pos + 7)
            stsString = stsString.Trim

        Else
            Return "Unknown status"
        End If

        Dim statId As Integer
        ' The status text is read as an integer; text that is not a number gives 0, which then
        ' goes through the same lookup.
        Integer.TryParse(stsString, statId)
        Return getMsgStatusComment(statId)

    End Function

    Private Function getMsgStatusDefinition(ByVal msgStatusId As Integer) As String
        ' Converts the code to its eSMSMsgStatus member name; a code with no member comes back as
        ' its digits.
        Return CType(msgStatusId, eSMSMsgStatus).ToString

    End Function

    Private Function getMsgStatusComment(ByVal msgStatusId As Integer) As String
        Dim definition As String = CType(msgStatusId, eSMSMsgStatus).ToString

        ' A code with no enum member or no dictionary entry ends as "Unknown status".
        If smsStatusCollection.ContainsKey(definition) Then
            Return smsStatusCollection.Item(definition)
        Else
            Return "Unknown status"
        End If

    End Function

End Class

''' <summary>
''' Record of one send attempt. Session, text and recipient are fixed at creation. The error flag,
''' error id, error text and gateway message id start as False, 0 or empty and are filled in by
''' cSMS.sendMessage.
''' </summary>
Public Class SendResult
    Private _sessionId As String
    Private _sendMessage As String
    Private _recipientNumber As String
    Private _hasErrors As Boolean
    Private _sendErrorId As Integer
    Private _sendError As String
    Private _apiMsgId As String

    Sub New(ByVal the_sessionId As String, ByVal the_message As String, ByVal the_recipient As String)
        _sessionId = the_sessionId
        _sendMessage = the_message
        _recipientNumber = the_recipient
        _sendError = ""
        _hasErrors = False
        _apiMsgId = ""
    End Sub

    Public ReadOnly Property sessionId As String
        Get
            Return _sessionId
        End Get
    End Property
    Public ReadOnly Property sendMessage As String
        Get
            Return _sendMessage
        End Get
    End Property
    Public ReadOnly Property recipientNumber As String
        Get
            Return _recipientNumber
        End Get
    End Property
    Public Property hasErrors() As Boolean
        Get
            Return _hasErrors
        End Get
        Set(ByVal value As Boolean)
            _hasErrors = value
        End Set
    End Property
    Public Property sendErrorId() As Integer
        Get
            Return _sendErrorId
        End Get
        Set(ByVal value As Integer)
            _sendErrorId = value
        End Set
    End Property
    Public Property sendError() As String
        Get
            Return _sendError
        End Get
        Set(ByVal value As String)
            _sendError = value
        End Set
    End Property
    Public Property apiMsgId() As String
        Get
            Return _apiMsgId
        End Get
        Set(ByVal value As String)
            _apiMsgId = value
        End Set
    End Property

End Class
