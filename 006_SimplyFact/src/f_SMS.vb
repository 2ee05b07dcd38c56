Imports ZensaTo
Imports System.Text.RegularExpressions
Imports System.IO

Public Class f_SMS

    Private mMessages As languageFile
    Private mLang As languageFile
    ''' <summary>
    ''' This False default must match cb_useSms starting checked in the designer, because
    ''' CheckedChanged does not fire for that initial value.
    ''' </summary>
    Private useCustomSetting As Boolean = False

    Public Sub New()

        ' Captions are loaded only after InitializeComponent, because LoadCaptions needs the
        ' controls to exist.
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'modify controls language based on translation file
        mLang.LoadCaptions(Me)

        '-> Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub f_SMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub tb_sms_text_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_sms_text.TextChanged
        ' 160 must stay equal to tb_sms_text.MaxLength; 35 typed characters show 125 left.
        tb_sms_invreminder_max_left.Text = (160 - tb_sms_text.TextLength).ToString
    End Sub

    Private Sub cb_useSms_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_useSms.CheckedChanged
        'is use custom settings is set to true use the customly defined login in to clickatell
        useCustomSetting = Not cb_useSms.Checked
        GroupBox_sms.Enabled = Not cb_useSms.Checked
    End Sub

    Private Sub Send_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Send_Btn.Click
        sendByClickatell()
    End Sub

    Private Sub sendByClickatell()
        Dim SMS As New cSMS
        Dim messageSent As Boolean = False
        Dim loggedInOK As Boolean

        'login to clickatell
        If useCustomSetting Then
            loggedInOK = SMS.login(tb_sms_api_id.Text, tb_sms_username.Text, tb_sms_password.Text, tb_sms_sender_id.Text)
        Else
            loggedInOK = SMS.login()
        End If

        ' A failed login also ends without any message.
        If loggedInOK Then

            'check if phone exists and is numeric
            Dim recipientTX = tb_recipient.Text.Replace("(0)", "")
            ' "(0)" is removed before the non-digits are stripped, so its zero is dropped instead
            ' of being kept as a digit; "+32 (0)4 12" becomes "32412".
            Dim re As New Regex("[^0-9]")
            Dim recipient As String = re.Replace(recipientTX, String.Empty)

            ' A recipient with no digits sends nothing and shows no message.
            If recipient.Length > 0 Then

                'send message
                Dim send_result As SendResult = SMS.sendMessage(tb_sms_text.Text, recipient)

                ' A Nothing result counts as a failure.
                If send_result IsNot Nothing AndAlso Not send_result.hasErrors Then
                    'message send ok
                    messageSent = True
                Else
                    MessageBox.Show(mMessages.translateEntry("<Error sending message to>") & " : " & recipient & " => " & SMS.getSendStatus(send_result))
                End If

            End If

        End If

        If messageSent Then
            MessageBox.Show(mMessages.translateEntry("<Message has been sent>"))
            ' The fields are cleared only on success, so a failed message can be resent unchanged.
            tb_recipient.Clear()
            tb_sms_text.Clear()
        End If
    End Sub

#Region "Send By Http"

    Private Sub sendByHttp()
        Dim webClient As New System.Net.WebClient()
        Dim result As String

        webClient.Headers.Add("user-agent", "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.2; .NET CLR 1.0.3705;)")
        webClient.QueryString.Add("username", "sms_user")  'username on clickatell
        webClient.QueryString.Add("password", "YOUR_PASSWORD") 'password on clickatell
        webClient.QueryString.Add("from", "+15555550100") 'nr from with send sms global operators code
        webClient.QueryString.Add("to", tb_recipient.Text) 'nr where to send to
        webClient.QueryString.Add("text", tb_sms_text.Text) 'text

        'url
        Dim getUrl As String = "https://www.voipbuster.com/myaccount/sendsms.php"

        'send get and receive result
        Dim strm As Stream = webClient.OpenRead(getUrl)
        Dim strmReader As StreamReader = New StreamReader(strm)
        result = strmReader.ReadToEnd

        strm.Close()
        strmReader.Close()

    End Sub

#End Region

End Class
