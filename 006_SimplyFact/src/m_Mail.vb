' A Windows Forms dialog for writing and sending email, optionally about a FactObject document.
' The body is filled from a parsed template, recipients are typed or picked from the address book
' into To, Cc and Bcc, and files are added as attachments. On send, doSend checks the SMTP setting
' and turns each address box into AdressBookClass lists through analyseEmailString and ValidEmail.
' It then calls either SendBulk, which builds one message for everyone, or SendUnique, which
' builds one message and one SmtpClient per recipient. Both send asynchronously, passing an array
' of the message and the base document as user state, and register the message in
' Main.queuedMailMessages. SmtpClient_OnCompleted reads that array back by position, saves and
' logs on success, and removes and disposes the message.
Imports System.Net.Mail
Imports System.IO
Imports TemplateParser

Public Class m_Mail

    ''' <summary>
    ''' Both come from cGeneral. mLang is only used to load the form captions, while
    ''' mMessages.translateEntry supplies every status text, error text and dialog text below.
    ''' </summary>
    Dim mMessages, mLang As languageFile
    ''' <summary>
    ''' Complete address book, read once through a hidden m_EAdressBook. It only feeds the
    ''' autocomplete suggestions and is dropped on close or after a successful send.
    ''' </summary>
    Dim pVolleLijst As List(Of AdressBookClass)
    ''' <summary>
    ''' Holds a full template file path, the ValueMember of CbTemplate, not the display name shown
    ''' in the combo.
    ''' </summary>
    Dim mMySelectedTemplate As String
    ''' <summary>
    ''' Full path of the signature template file. It is reset to empty by setSignature when
    ''' signatures are switched off in the settings.
    ''' </summary>
    Dim mMySelectedSignature As String
    ''' <summary>
    ''' Parsed signature. Both send methods append it after the body and a line break, but only when
    ''' MyEmailUseSignature is set.
    ''' </summary>
    Dim mSignatureText As String
    ''' <summary>
    ''' Supplies the hash table for template parsing and travels with each send as user state.
    ''' doSend and closeHandler clear it; SmtpClient_OnCompleted restores it from that state before
    ''' logFactObject reads it.
    ''' </summary>
    Dim mMyBaseDocObject As FactObject
    ''' <summary>
    ''' HTML and plain templates share this list, which is bound to CbTemplate; signatures get their
    ''' own list, bound to CbSignature.
    ''' </summary>
    Dim mMyListOfMailTemplates As List(Of cFolderFile)
    Dim mMyListOfSignatureTemplates As List(Of cFolderFile)
    Dim myParser As Parser
    Dim ignoreTemplateChange As Boolean = False

    ''' <summary>
    ''' Opens the dialog with no base document, so templates and signatures parse against an empty
    ''' hash table.
    ''' </summary>
    Public Sub New()

        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mLang.LoadCaptions(Me)

        ' Order matters: the combos are bound before any value is selected, and pVolleLijst must
        ' be filled before zetAutoComplete walks it. A missing template folder throws out of this
        ' constructor, because nothing here catches it.
        loadMailTemplates()
        zetVolleLijst()
        zetAutoComplete()
        ' The saved signature path is parsed first; selecting it in the combo below lets its
        ' change handler parse it again from the combo's value.
        mMySelectedSignature = My.Settings.MyEmailTemplate_Signature
        setSignature()

        ' SelectedValue is matched against each cFolderFile's filePath, so the setting must hold a
        ' full path for the combo to show it.
        Try
            CbSignature.SelectedValue = mMySelectedSignature
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Used when mailing a document. whichTemplatePath is a full template file path, and it only
    ''' shows in CbTemplate if it equals one of the listed filePath values.
    ''' </summary>
    Public Sub New(ByVal whichBaseDoc As FactObject, ByVal whichTemplatePath As String)

        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mLang.LoadCaptions(Me)
        ' Unlike the default constructor, errors from reading the template folders land in the
        ' outer Catch here. They are logged and shown, and the dialog still opens.
        Try
            loadMailTemplates()
            zetVolleLijst()
            zetAutoComplete()

            mMySelectedTemplate = whichTemplatePath
            mMySelectedSignature = My.Settings.MyEmailTemplate_Signature
            ' The base document has to be stored before SetTemplate and setSignature run, so that
            ' both parse against its hash table rather than an empty one.
            mMyBaseDocObject = whichBaseDoc
            SetTemplate()
            setSignature()

            ' Separate inner Try blocks let a failed template selection be reported without
            ' skipping the signature selection.
            Try
                CbTemplate.SelectedValue = mMySelectedTemplate

            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try
            Try
                CbSignature.SelectedValue = mMySelectedSignature
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading mail templates>"))
            MessageBox.Show(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Preferences are applied on Load, after construction, so the saved settings override whatever
    ''' the designer set on the radio buttons.
    ''' </summary>
    Private Sub m_Mail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadPreferences()
    End Sub
    Private Sub AnnuleerBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnnuleerBtn.Click
        Close()
    End Sub
    Private Sub VoegBijlageToeBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VoegBijlageToeBtn.Click
        ' Each path in FileNames is added as a plain string, and the same file can be added twice.
        ' The send methods open every listed path as an Attachment only when the mail is built.
        ofd.CheckFileExists = True
        ofd.Title = mMessages.translateEntry("<Select the attachment(s)>")
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            For i As Integer = 0 To UBound(ofd.FileNames)
                lstAttachment.Items.Add(ofd.FileNames(i))
            Next
        End If
    End Sub
    Private Sub VerwijderBijlageBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerwijderBijlageBtn.Click
        ' Only the single selected entry is removed. With nothing selected, SelectedIndex is -1
        ' and the click does nothing.
        If lstAttachment.SelectedIndex > -1 Then lstAttachment.Items.RemoveAt(lstAttachment.SelectedIndex)
    End Sub
    Private Sub SendButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendButton.Click
        doSend()
    End Sub
    ''' <summary>
    ''' Opens the address book as a picker, with only its Select button visible. Each chosen contact
    ''' is appended to the To box as Name&lt;address&gt;, the same form that analyseEmailString
    ''' later splits on ";" and "&lt;".
    ''' </summary>
    Private Sub SelectAanBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAanBtn.Click
        Dim hulpLijst As List(Of AdressBookClass)
        Dim adressbook As New m_EAdressBook
        adressbook.Select_btn.Visible = True
        adressbook.Change_btn.Visible = False
        adressbook.Remove_btn.Visible = False
        adressbook.ShowDialog()
        hulpLijst = adressbook.AdresList

        ' Separator rule, for example: a box holding "a<x@y>" plus picks B and C becomes
        ' "a<x@y>;B<b@c>;C<c@d>". A box already ending in ";" gets no extra separator, and an
        ' empty box gets none before the first pick.
        If hulpLijst.Count > 0 Then
            Dim i As Integer = 0
            For i = 0 To (hulpLijst.Count - 1)
                ' Trimming on every pass lets the EndsWith(";") test catch a trailing ";" even
                ' when the user typed "; " with a space.
                TextBoxAan.Text = TextBoxAan.Text.Trim
                If TextBoxAan.Text.EndsWith(";") Then
                    'just to put a visual separator
                    TextBoxAan.Text &= hulpLijst.Item(i).EmailName.ToString & "<" & hulpLijst.Item(i).EmailAdres.ToString & ">"
                Else
                    If i > 0 OrElse TextBoxAan.Text.Length > 0 Then
                        'place a separator before each new recipient
                        TextBoxAan.Text &= ";" & hulpLijst.Item(i).EmailName.ToString & "<" & hulpLijst.Item(i).EmailAdres.ToString & ">"
                    Else
                        'dont place separator for first
                        TextBoxAan.Text &= hulpLijst.Item(i).EmailName.ToString & "<" & hulpLijst.Item(i).EmailAdres.ToString & ">"
                    End If
                End If
            Next
        End If
        adressbook.Close()


    End Sub
    ''' <summary>
    ''' Same picker flow and separator rule as the To button, writing into the Cc box.
    ''' </summary>
    Private Sub SelectCcBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectCcBtn.Click
        Dim hulpLijst As List(Of AdressBookClass)
        Dim adressbook As New m_EAdressBook
        adressbook.Select_btn.Visible = True
        adressbook.Change_btn.Visible = False
        adressbook.Remove_btn.Visible = False
        adressbook.ShowDialog()
        hulpLijst = adressbook.AdresList
        If hulpLijst.Count > 0 Then
            Dim i As Integer = 0
            For i = 0 To (hulpLijst.Count - 1)
                TextBoxCc.Text = TextBoxCc.Text.Trim
                If TextBoxCc.Text.EndsWith(";") Then
                    'just to put a visual speparator
                    TextBoxCc.Text &= hulpLijst.Item(i).EmailName.ToString & "<" & hulpLijst.Item(i).EmailAdres.ToString & ">"
                Else
                    If i > 0 OrElse TextBoxCc.Text.Length > 0 Then
                        'place a seperator before eacht new recipient
                        TextBoxCc.Text &= ";" & hulpLijst.Item(i).EmailName.ToString & "<" & hulpLijst.Item(i).EmailAdres.ToString & ">"
                    Else
                        'dont place separator for first
                        TextBoxCc.Text &= hulpLijst.Item(i).EmailName.ToString & "<" & hulpLijst.Item(i).EmailAdres.ToString & ">"
                    End If
                End If
            Next
        End If
        adressbook.Close()
    End Sub
    ''' <summary>
    ''' Same picker flow and separator rule as the To button, writing into the Bcc box.
    ''' </summary>
    Private Sub SelectBccBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectBccBtn.Click
        Dim hulpLijst As List(Of AdressBookClass)
        Dim adressbook As New m_EAdressBook
        adressbook.Select_btn.Visible = True
        adressbook.Change_btn.Visible = False
        adressbook.Remove_btn.Visible = False
        adressbook.ShowDialog()
        hulpLijst = adressbook.AdresList
        If hulpLijst.Count > 0 Then
            Dim i As Integer = 0
            For i = 0 To (hulpLijst.Count - 1)
                TextBoxBcc.Text = TextBoxBcc.Text.Trim
                If TextBoxBcc.Text.EndsWith(";") Then
                    'just to put a visual speparator
                    TextBoxBcc.Text &= hulpLijst.Item(i).EmailName.ToString & "<" & hulpLijst.Item(i).EmailAdres.ToString & ">"
                Else
                    If i > 0 OrElse TextBoxBcc.Text.Length > 0 Then
                        'place a seperator before eacht new recipient
                        TextBoxBcc.Text &= ";" & hulpLijst.Item(i).EmailName.ToString & "<" & hulpLijst.Item(i).EmailAdres.ToString & ">"
                    Else
                        'dont place separator for first
                        TextBoxBcc.Text &= hulpLijst.Item(i).EmailName.ToString & "<" & hulpLijst.Item(i).EmailAdres.ToString & ">"
                    End If
                End If
            Next
        End If
        adressbook.Close()
    End Sub
    Private Sub loadPreferences()
        ' Priority setting: -1 selects Low, 1 selects High, and any other value, 0 included,
        ' selects Normal.
        Select Case My.Settings.myEmailPref_Priority
            Case -1 : RadLow.Checked = True
            Case 1 : RadHigh.Checked = True
            Case Else
                RadNormal.Checked = True
        End Select

        ' Only one radio of each pair is written here. A False setting just unchecks that button
        ' and leaves its partner as it was.
        RadSendBulk.Checked = My.Settings.myEmailPref_Method 'false = uniek; true = bulk
        RadStyleHtml.Checked = My.Settings.myEmailPref_Style 'true = html, false = plain text
        RadReadRYes.Checked = My.Settings.myEmailPref_Receipt 'true = lezerbevestiging, false = geen 
        RadOwnCopyYes.Checked = My.Settings.myEmailPref_Owncopy 'true = eigen kopie nemen; false = geen eigen kopie
    End Sub
    Private Function ValidEmail(ByVal strCheck As String) As Boolean
        '   Enter:  strCheck = Email address to be checked for validity
        ' Returns:  True if email is valid; else False

        Dim nEnd As Integer
        Dim bValid As Boolean
        Dim strLastSegment As String


        'default to being valid
        bValid = True

        '   Disallow quote marks
        If InStr(1, strCheck, """") > 0 Then
            bValid = False
        End If
        '   Disallow consecutive dots
        If bValid Then
            If InStr(1, strCheck, "..") > 0 Then
                bValid = False
            End If
        End If
        If bValid Then
            '   Disallow spaces and other invalid characters
            If Len(strCheck) > Len("!#$%^&*()=+{}[]|\;:'/?>,< ") Then
                For nEnd = 1 To Len("!#$%^&*()=+{}[]|\;:'/?>,< ")
                    If InStr(strCheck, Mid("!#$%^&*()=+{}[]|\;:'/?>,< ", nEnd, 1), CompareMethod.Binary) > 0 Then
                        'invalid char has been found, so quit without validating
                        bValid = False
                        GoTo DoneValidating
                    End If
                Next nEnd
            Else
                For nEnd = 1 To Len(strCheck)
                    If InStr("!#$%^&*()=+{}[]|\;:'/?>,< ", Mid(strCheck, nEnd, 1), CompareMethod.Binary) > 0 Then
                        'invalid char has been found, so quit without validating
                        bValid = False
                        GoTo DoneValidating
                    End If
                Next nEnd
            End If

            '   Email user segment cannot be empty
            If InStr(1, strCheck, "@") > 1 Then
                bValid = Len(strCheck.Substring(0, InStr(1, strCheck, "@") - 1)) > 0
            Else
                bValid = False
            End If

            If Not (bValid) Then
                GoTo DoneValidating
            End If

            '   Set string to domain segment
            strCheck = strCheck.Substring(InStr(1, strCheck, "@") + 1)

            '   The domain segment cannot hold another @
            bValid = InStr(1, strCheck, "@") <= 0
            ' A second @ left in the domain part rejects the address.
            If Not (bValid) Then
                GoTo DoneValidating
            End If

            '   Make sure there is a period in the domain, and that it's not the last char
            strLastSegment = strCheck.Substring(InStr(1, strCheck, ".") + 1)
            bValid = Len(strLastSegment) > 0 And InStr(1, strCheck, ".") < Len(strCheck)
            If Not (bValid) Then
                GoTo DoneValidating
            End If

            strCheck = strCheck.Substring(0, Len(strCheck) - Len(strLastSegment) - 1)

            'keep removing the last segment of the domain server
            'until we get to the last segment

            While InStr(1, strCheck, ".") > 1
                If Len(strCheck) >= InStr(1, strCheck, ".") Then
                    strCheck = strCheck.Substring(0, Len(strCheck) - (InStr(1, strCheck, ".") - 1))
                Else
                    bValid = False
                    GoTo DoneValidating
                End If
            End While

            ' A domain part reduced to a lone period, or to nothing, is rejected at the end.
            If (strCheck = ".") Or (Len(strCheck) = 0) Then
                bValid = False
            End If


DoneValidating:

        End If
        ' Returns True only when every check above has passed.
        Return bValid

    End Function
    ''' <summary>
    ''' Turns the text of one address box into a list. A trailing ";" is dropped, the text is split
    ''' on ";", and blank pieces are skipped, so an empty Cc or Bcc box yields an empty list rather
    ''' than Nothing. It returns Nothing only when an entry without a display name fails ValidEmail,
    ''' after showing which entry failed.
    ''' </summary>
    Private Function analyseEmailString(ByVal volleString As String) As List(Of AdressBookClass)
        Dim hulpLijst As New List(Of AdressBookClass)

        'delete last ";" from string if it exists
        If volleString.EndsWith(";") Then volleString = volleString.Remove(volleString.Length - 1, 1)

        Dim delairHulp1() As String = volleString.Split(";")
        For Each rawAdressStr As String In delairHulp1
            If rawAdressStr.Length >= 1 Then
                Dim tmpAdressBook As AdressBookClass
                rawAdressStr = rawAdressStr.Trim.Trim(">")
                Dim delairHulp2() As String = rawAdressStr.Split("<")

                ' Named entries are not passed through ValidEmail. A malformed address then fails
                ' when the send methods build a MailAddress, inside their Try, and is reported as
                ' a send error. Only the first two pieces are used, so in "a<b<c" the "c" is
                ' ignored.
                If delairHulp2.GetLength(0) > 1 Then
                    tmpAdressBook = New AdressBookClass(delairHulp2(0), delairHulp2(1), True)
                Else
                    'no name included, so just construct dummy naming
                    If ValidEmail(delairHulp2(0)) Then
                        ' Without a display name, the address is also used as the name.
                        tmpAdressBook = New AdressBookClass(delairHulp2(0), delairHulp2(0), True)
                    Else
                        MessageBox.Show(mMessages.translateEntry("<Invalid emailadress>") & ": " & delairHulp2(0), mMessages.translateEntry("<Error>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Returning Nothing instead of a partial list makes doSend abandon the
                        ' whole send at the first bad entry.
                        Return Nothing
                    End If


                End If


                hulpLijst.Add(tmpAdressBook)
            End If

        Next

        Return hulpLijst


    End Function
    ''' <summary>
    ''' The address book form is created only to read its CompleteList and is never shown.
    ''' </summary>
    Private Sub zetVolleLijst()
        Dim hulp As New m_EAdressBook
        hulp.Visible = False
        pVolleLijst = hulp.CompleteList
        hulp.Close()
    End Sub
    ''' <summary>
    ''' Suggestions use the same Name&lt;address&gt; format that the picker inserts, so an accepted
    ''' suggestion parses the same way. With an empty address book, the three boxes keep their
    ''' current suggestion source.
    ''' </summary>
    Private Sub zetAutoComplete()
        Dim autoVoorstellen As New AutoCompleteStringCollection
        For Each adresitem As AdressBookClass In pVolleLijst
            autoVoorstellen.Add(adresitem.EmailName & "<" & adresitem.EmailAdres & ">")
        Next
        If autoVoorstellen.Count > 0 Then
            TextBoxAan.AutoCompleteCustomSource = autoVoorstellen
            TextBoxCc.AutoCompleteCustomSource = autoVoorstellen
            TextBoxBcc.AutoCompleteCustomSource = autoVoorstellen
        End If
    End Sub
    ''' <summary>
    ''' The only check is a minimum host length: "" or "mx" fail, "mx1" passes. Whatever the user
    ''' answers in the message box, the function returns False and the send stops.
    ''' </summary>
    Private Function checkEmailSettings() As Boolean
        If (My.Settings.myEmailSmtpOut.Length < 3) Then
            If (MessageBox.Show(mMessages.translateEntry("<Invalid smtp. Please check your settings. Open settings now?>"), mMessages.translateEntry("<Invalid outgoing mailserver>"), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes) Then

            End If
            Return False
        Else
            Return True
        End If
    End Function
    Private Function saveDezeMail(ByVal welkBericht As System.Net.Mail.MailMessage) As Boolean
        Try
        Catch ex As Exception
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Builds one message for all recipients: the To list goes to To, the Cc list to CC and the Bcc
    ''' list to Bcc. An empty To list makes Item(0) throw; the Catch below logs it and the function
    ''' returns False. Cc and Bcc may be empty.
    ''' </summary>
    Private Function SendBulk(ByVal hulplijst1 As List(Of AdressBookClass), ByVal hulplijst2 As List(Of AdressBookClass), ByVal hulplijst3 As List(Of AdressBookClass)) As Boolean

        Dim k As Integer = 0
        Dim itemAdress As Integer = 0

        Try

            'the first 'To' item is the main recipient
            Dim hulpMailAdres As AdressBookClass = hulplijst1.Item(0)

            ' The status text is fixed, because bulk mode sends exactly one message.
            TSStatusLabel1.Text = mMessages.translateEntry("<Sending mail 1 of 1>")
            StatusStrip1.Update()

            ' The sender address comes from myEmailFrom, trimmed, and the first To entry becomes
            ' the first recipient in the constructor.
            Dim welkBericht As New System.Net.Mail.MailMessage(New System.Net.Mail.MailAddress(My.Settings.myEmailFrom.Trim, My.Settings.myEmailSendersName), New System.Net.Mail.MailAddress(hulpMailAdres.EmailAdres, hulpMailAdres.EmailName))

            'loop through list so 'To: will contain aan items
            For Each toAdressItem As AdressBookClass In hulplijst1
                ' "Is" compares object references, so only that first entry object is skipped. A
                ' separate entry with the same address would still be added.
                If Not toAdressItem Is hulplijst1.Item(0) Then welkBericht.To.Add(New System.Net.Mail.MailAddress(toAdressItem.EmailAdres, toAdressItem.EmailName))
            Next

            For Each ccAdressItem As AdressBookClass In hulplijst2
                welkBericht.CC.Add(New System.Net.Mail.MailAddress(ccAdressItem.EmailAdres, ccAdressItem.EmailName))
            Next
            For Each bccAdressItem As AdressBookClass In hulplijst3
                welkBericht.Bcc.Add(New System.Net.Mail.MailAddress(bccAdressItem.EmailAdres, bccAdressItem.EmailName))
            Next
            'add eigen kopie item to bcc: recipients
            If RadOwnCopyYes.Checked Then welkBericht.Bcc.Add(New System.Net.Mail.MailAddress(My.Settings.myEmail, My.Settings.myCompanyName))

            ' Encoding.Default is the system's ANSI code page on the .NET Framework, not UTF-8.
            welkBericht.BodyEncoding = System.Text.Encoding.Default

            welkBericht.Subject = TextBoxOnderwerp.Text.Trim

            ' The radios are tested as Normal, then Low; anything else, including no radio
            ' checked, gives High.
            If RadNormal.Checked = True Then
                welkBericht.Priority = System.Net.Mail.MailPriority.Normal
            ElseIf RadLow.Checked = True Then
                welkBericht.Priority = System.Net.Mail.MailPriority.Low
            Else
                welkBericht.Priority = System.Net.Mail.MailPriority.High
            End If

            ' The body is HTML unless the plain-text radio is checked.
            If RadStylePlain.Checked = True Then
                welkBericht.IsBodyHtml = False
            Else
                welkBericht.IsBodyHtml = True
            End If

            'get attachments
            Dim item As Attachment
            ' Each listed path is opened here. A missing or locked file throws, and the whole send
            ' is reported as failed.
            For k = 0 To (lstAttachment.Items.Count - 1)
                item = New Attachment(lstAttachment.Items(k).ToString)
                welkBericht.Attachments.Add(item)
            Next

            ' The reply-to address is set both as a raw header and through the ReplyTo property,
            ' with the sender's name as display name.
            welkBericht.Headers.Add("Reply-To", My.Settings.myEmailReplyTo)
            welkBericht.ReplyTo = New MailAddress(My.Settings.myEmailReplyTo, My.Settings.myEmailSendersName)
            welkBericht.Headers.Add("X-Organization", My.Settings.myEmailOrganisation)

            ' Read receipts are requested in two ways: a delivery status notice on success from
            ' the server, and a Disposition-Notification-To header aimed at the reply-to address
            ' for the recipient's mail program.
            If RadReadRYes.Checked Then
                welkBericht.DeliveryNotificationOptions = DeliveryNotificationOptions.OnSuccess
                welkBericht.Headers.Add("Disposition-Notification-To", My.Settings.myEmailReplyTo)
            End If

            Dim forceEmbedPhoto As Boolean = False
            Dim altView As System.Net.Mail.AlternateView
            ' The text goes only into this alternate view; welkBericht.Body is never set. With
            ' signatures on, the signature follows the trimmed body after a CRLF, and the media
            ' type follows the plain/HTML radio.
            If My.Settings.MyEmailUseSignature = True Then
                If RadStylePlain.Checked Then
                    altView = System.Net.Mail.AlternateView.CreateAlternateViewFromString(TextBoxBericht.Text.Trim + vbCrLf + mSignatureText.Trim, Nothing, System.Net.Mime.MediaTypeNames.Text.Plain)
                Else
                    altView = System.Net.Mail.AlternateView.CreateAlternateViewFromString(TextBoxBericht.Text.Trim + vbCrLf + mSignatureText.Trim, Nothing, System.Net.Mime.MediaTypeNames.Text.Html)
                End If

                'check if logo is included, and if so, check the paths, and set image if needed
                If My.Settings.MyEmailSignatureLogoLocation.Length > 0 Then
                    ' The logo is embedded only when a path is set and the file exists. Its
                    ' extension picks the MIME type, and any extension not listed is labelled
                    ' JPEG. ContentId "maillogo" lets an HTML signature show it as cid:maillogo.
                    If File.Exists(My.Settings.MyEmailSignatureLogoLocation) Then
                        Try
                            Dim logoImage As LinkedResource
                            If My.Settings.MyEmailSignatureLogoLocation.ToUpper.EndsWith(".JPG") Then
                                logoImage = New LinkedResource(My.Settings.MyEmailSignatureLogoLocation, System.Net.Mime.MediaTypeNames.Image.Jpeg)
                            ElseIf My.Settings.MyEmailSignatureLogoLocation.ToUpper.EndsWith(".PNG") Then
                                logoImage = New LinkedResource(My.Settings.MyEmailSignatureLogoLocation, "image/png")
                            ElseIf My.Settings.MyEmailSignatureLogoLocation.ToUpper.EndsWith(".BMP") Then
                                logoImage = New LinkedResource(My.Settings.MyEmailSignatureLogoLocation, "image/bmp")
                            ElseIf My.Settings.MyEmailSignatureLogoLocation.ToUpper.EndsWith(".GIF") Then
                                logoImage = New LinkedResource(My.Settings.MyEmailSignatureLogoLocation, System.Net.Mime.MediaTypeNames.Image.Gif)
                            Else
                                logoImage = New LinkedResource(My.Settings.MyEmailSignatureLogoLocation, System.Net.Mime.MediaTypeNames.Image.Jpeg)
                            End If

                            logoImage.ContentId = "maillogo"
                            altView.LinkedResources.Add(logoImage)
                            forceEmbedPhoto = True
                        Catch ex As Exception
                            ' In bulk mode, a logo failure is shown to the user and the message
                            ' goes out without the logo.
                            MessageBox.Show(ex.Message & vbCrLf & "Details: " & ex.ToString)
                        End Try
                    Else
                        'logo file cannot be found, so don't use one
                    End If
                End If
            Else
                ' Without a signature, the view holds just the trimmed body and a trailing CRLF.
                altView = System.Net.Mail.AlternateView.CreateAlternateViewFromString(TextBoxBericht.Text.Trim + vbCrLf, Nothing, If(RadStylePlain.Checked, System.Net.Mime.MediaTypeNames.Text.Plain, System.Net.Mime.MediaTypeNames.Text.Html))
            End If

            ' Linked resources travel inside this view, so the view is added only after the logo
            ' has been attached to it.
            welkBericht.AlternateViews.Add(altView)

            'check smtp server and probe connection
            'initiate mail options
            Dim welkeSMTPcl As New System.Net.Mail.SmtpClient(My.Settings.myEmailSmtpOut, My.Settings.MySMTP_port)

            ' Default credentials are set first, then replaced by whichever branch below runs.
            welkeSMTPcl.Credentials = System.Net.CredentialCache.DefaultNetworkCredentials

            '  bepaal email configuraties.

            Dim nc As New System.Net.NetworkCredential
            ' With authentication, the stored user name and password are used. When the SPA flag
            ' is set, GetCredential is asked for the credential matching the host, port and
            ' authentication type; a NetworkCredential answers with itself. Without
            ' authentication, the logged-on Windows user's credentials are sent.
            If My.Settings.MySMTP_require_auth = True Then
                'authenticatie voor verzending vereist
                'bepaal verificatiewijze
                welkeSMTPcl.UseDefaultCredentials = False
                welkeSMTPcl.DeliveryMethod = Net.Mail.SmtpDeliveryMethod.Network
                nc.UserName = My.Settings.MySMTP_cred_user
                nc.Password = My.Settings.MySMTP_cred_password
                If My.Settings.MySMTP_req_spa Then
                    welkeSMTPcl.Credentials = nc.GetCredential(My.Settings.myEmailSmtpOut, My.Settings.MySMTP_port, My.Settings.MySMTP_auth_type)
                Else
                    welkeSMTPcl.Credentials = nc
                End If
            Else
                nc = System.Net.CredentialCache.DefaultNetworkCredentials
                welkeSMTPcl.Credentials = nc
            End If
            'ssl vereist
            If My.Settings.MySMTP_ssl Then welkeSMTPcl.EnableSsl = True
            ' The timeout comes straight from the settings in milliseconds; unlike SendUnique, no
            ' cap is applied here.
            welkeSMTPcl.Timeout = My.Settings.mySMTP_timeout
            'proberen te verzenden.
            Dim smtprm4msg As New Net.Mail.SmtpPermission(Net.Mail.SmtpAccess.Connect)
            ' A permission object built with Connect access is checked for Access None twice, five
            ' seconds apart. A second None updates the status, fills the progress bar, tells the
            ' user, and returns False before anything is queued.
            Console.WriteLine("Access? {0}", smtprm4msg.Access)

            'if no connection, give delay, then re-check connection. If nothing, then give error feedback and continue
            If smtprm4msg.Access = System.Net.Mail.SmtpAccess.None Then
                TSStatusLabel1.Text = mMessages.translateEntry("<No connection to smtp. Retry will start in 5 seconds>")
                StatusStrip1.Update()
                ' Sleep blocks the UI thread for the full five seconds.
                System.Threading.Thread.Sleep(5000)
                If smtprm4msg.Access = System.Net.Mail.SmtpAccess.None Then
                    TSStatusLabel1.Text = mMessages.translateEntry("<No connection to smtp. Attempt aborted>")
                    ToolStripProgressBar1.Value = 100
                    StatusStrip1.Update()
                    MessageBox.Show(mMessages.translateEntry("<No connection could be made...Please check your settings and verify the mailserver is up and running>"), mMessages.translateEntry("<Error while initialising connection>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            'get base doc object
            Dim args As Object() = New Object(1) {welkBericht, mMyBaseDocObject}

            'add completed handler
            AddHandler welkeSMTPcl.SendCompleted, New System.Net.Mail.SendCompletedEventHandler(AddressOf SmtpClient_OnCompleted)

            'register the message to the mail queue
            Main.queuedMailMessages.Add(welkBericht)


            ' SendAsync returns at once and the outcome arrives in SmtpClient_OnCompleted. The
            ' user state array must keep the message at index 0 and the base document at 1,
            ' because the handler reads them by position. The message is queued first so that the
            ' handler's Remove finds it.
            welkeSMTPcl.SendAsync(welkBericht, args)
            ToolStripProgressBar1.PerformStep()
            TSStatusLabel1.Text = mMessages.translateEntry("<Completing...>")
            StatusStrip1.Update()


            ' True means the message was handed to SendAsync, not that it was delivered; delivery
            ' errors surface in the completion handler.
            Return True

        Catch ex As Exception

            ' Logged only; doSend then shows the generic send error to the user.
            Main.err.appendError(ex, mMessages.translateEntry("<Error while sending mail message>"))
            TSStatusLabel1.Text = mMessages.translateEntry("<Error>")
            StatusStrip1.Update()
            Return False

        End Try

    End Function
    ''' <summary>
    ''' doSend passes To, Cc and Bcc joined in that order. Each entry gets its own message with only
    ''' that address in To, so the Cc and Bcc distinction does not reach the recipients.
    ''' </summary>
    Private Function SendUnique(ByVal volleLijst As List(Of AdressBookClass)) As Boolean
        Dim k As Integer = 0
        Dim itemAdress As Integer = 0
        Dim totaalItems As Integer = volleLijst.Count
        Try
            For Each mMail As AdressBookClass In volleLijst
                itemAdress += 1
                ' Status text such as "Mail 2 out of 5 is send now". The progress bar steps here
                ' and again after each SendAsync, so twice per recipient.
                TSStatusLabel1.Text = mMessages.translateEntry("<Mail>") & " " & itemAdress & " " & mMessages.translateEntry("<out of>") & " " & totaalItems & " " & mMessages.translateEntry("<is send now>")
                ToolStripProgressBar1.PerformStep()
                StatusStrip1.Update()

                'bouw bericht op voor deze geadresseerde
                'copy general message items to mail
                Dim altView As System.Net.Mail.AlternateView

                ' A new message is built for each recipient, with the same subject, priority,
                ' style, attachments, headers and body as the others.
                Dim welkBericht As New System.Net.Mail.MailMessage(New System.Net.Mail.MailAddress(My.Settings.myEmailFrom.Trim, My.Settings.myEmailSendersName), New System.Net.Mail.MailAddress(mMail.EmailAdres, mMail.EmailName))

                welkBericht.BodyEncoding = System.Text.Encoding.Default

                welkBericht.Subject = TextBoxOnderwerp.Text.Trim

                If RadNormal.Checked = True Then
                    welkBericht.Priority = System.Net.Mail.MailPriority.Normal
                ElseIf RadLow.Checked = True Then
                    welkBericht.Priority = System.Net.Mail.MailPriority.Low
                Else
                    welkBericht.Priority = System.Net.Mail.MailPriority.High
                End If

                If RadStylePlain.Checked = True Then
                    welkBericht.IsBodyHtml = False
                Else
                    welkBericht.IsBodyHtml = True
                End If

                'get attachments
                Dim item As Attachment
                ' The attachment files are reopened for every message, so a file that becomes
                ' unreadable midway stops the loop.
                For k = 0 To (lstAttachment.Items.Count - 1)
                    item = New Attachment(lstAttachment.Items(k).ToString)
                    welkBericht.Attachments.Add(item)
                Next

                welkBericht.Headers.Add("Reply-To", My.Settings.myEmailReplyTo)
                welkBericht.ReplyTo = New MailAddress(My.Settings.myEmailReplyTo, My.Settings.myEmailSendersName)
                welkBericht.Headers.Add("X-Organization", My.Settings.myEmailOrganisation)

                If RadReadRYes.Checked Then
                    welkBericht.DeliveryNotificationOptions = DeliveryNotificationOptions.OnSuccess
                    welkBericht.Headers.Add("Disposition-Notification-To", My.Settings.myEmailReplyTo)
                End If



                Dim forceEmbedPhoto As Boolean = False
                If My.Settings.MyEmailUseSignature = True Then
                    If RadStylePlain.Checked Then
                        altView = System.Net.Mail.AlternateView.CreateAlternateViewFromString(TextBoxBericht.Text.Trim + vbCrLf + mSignatureText.Trim, Nothing, System.Net.Mime.MediaTypeNames.Text.Plain)
                    Else
                        altView = System.Net.Mail.AlternateView.CreateAlternateViewFromString(TextBoxBericht.Text.Trim + vbCrLf + mSignatureText.Trim, Nothing, System.Net.Mime.MediaTypeNames.Text.Html)
                    End If


                    'check if logo is included, and if so, check the paths, and set image if needed
                    If My.Settings.MyEmailSignatureLogoLocation.Length > 0 Then
                        If File.Exists(My.Settings.MyEmailSignatureLogoLocation) Then
                            Try
                                Dim logoImage As LinkedResource
                                If My.Settings.MyEmailSignatureLogoLocation.ToUpper.EndsWith(".JPG") Then
                                    logoImage = New LinkedResource(My.Settings.MyEmailSignatureLogoLocation, System.Net.Mime.MediaTypeNames.Image.Jpeg)
                                ElseIf My.Settings.MyEmailSignatureLogoLocation.ToUpper.EndsWith(".PNG") Then
                                    logoImage = New LinkedResource(My.Settings.MyEmailSignatureLogoLocation, "image/png")
                                ElseIf My.Settings.MyEmailSignatureLogoLocation.ToUpper.EndsWith(".BMP") Then
                                    logoImage = New LinkedResource(My.Settings.MyEmailSignatureLogoLocation, "image/bmp")
                                ElseIf My.Settings.MyEmailSignatureLogoLocation.ToUpper.EndsWith(".GIF") Then
                                    logoImage = New LinkedResource(My.Settings.MyEmailSignatureLogoLocation, System.Net.Mime.MediaTypeNames.Image.Gif)
                                Else
                                    logoImage = New LinkedResource(My.Settings.MyEmailSignatureLogoLocation, System.Net.Mime.MediaTypeNames.Image.Jpeg)
                                End If

                                logoImage.ContentId = "maillogo"
                                altView.LinkedResources.Add(logoImage)
                                ' Here a logo failure is ignored silently, and the message goes
                                ' out without it.
                                forceEmbedPhoto = True
                            Catch ex As Exception
                            End Try
                        Else
                            'logo file cannot be found, so don't use one
                        End If
                    End If
                Else
                    altView = System.Net.Mail.AlternateView.CreateAlternateViewFromString(TextBoxBericht.Text.Trim + vbCrLf, Nothing, If(RadStylePlain.Checked, System.Net.Mime.MediaTypeNames.Text.Plain, System.Net.Mime.MediaTypeNames.Text.Html))
                End If

                welkBericht.AlternateViews.Add(altView)

                'check smtp server and probe connection
                'initiate mail options
                Dim welkeSMTPcl As New System.Net.Mail.SmtpClient(My.Settings.myEmailSmtpOut, My.Settings.MySMTP_port)

                ' Delivery over the network is set for every client here; in SendBulk it is set
                ' only in the authentication branch.
                welkeSMTPcl.DeliveryMethod = System.Net.Mail.SmtpDeliveryMethod.Network

                '  bepaal email configuraties.
                Dim nc As New System.Net.NetworkCredential
                If My.Settings.MySMTP_require_auth = True Then
                    'authenticatie voor verzending vereist
                    'bepaal verificatiewijze
                    welkeSMTPcl.UseDefaultCredentials = False

                    nc.UserName = My.Settings.MySMTP_cred_user
                    nc.Password = My.Settings.MySMTP_cred_password
                    If My.Settings.MySMTP_req_spa Then
                        welkeSMTPcl.Credentials = nc.GetCredential(My.Settings.myEmailSmtpOut, My.Settings.MySMTP_port, My.Settings.MySMTP_auth_type)
                    Else
                        welkeSMTPcl.Credentials = nc
                    End If
                Else
                    nc = System.Net.CredentialCache.DefaultNetworkCredentials
                    welkeSMTPcl.Credentials = nc
                End If
                'ssl vereist
                If My.Settings.MySMTP_ssl Then welkeSMTPcl.EnableSsl = True
                ' Timeouts above 25000 ms are cut to 10000: a setting of 30000 sends with 10000,
                ' while 20000 stays 20000.
                welkeSMTPcl.Timeout = My.Settings.mySMTP_timeout
                If welkeSMTPcl.Timeout > 25000 Then welkeSMTPcl.Timeout = 10000
                'proberen te verzenden.
                Dim smtprm4msg As New Net.Mail.SmtpPermission(Net.Mail.SmtpAccess.Connect)
                Console.WriteLine("Access? {0}", smtprm4msg.Access)

                'if no connection, give delay, then re-check connection. If nothing, then give error feedback and continue
                If smtprm4msg.Access = System.Net.Mail.SmtpAccess.None Then
                    TSStatusLabel1.Text = mMessages.translateEntry("<No connection to smtp. Retry will start in 5 seconds>")
                    StatusStrip1.Update()
                    System.Threading.Thread.Sleep(5000)
                    If smtprm4msg.Access = System.Net.Mail.SmtpAccess.None Then
                        TSStatusLabel1.Text = mMessages.translateEntry("<No connection to smtp. Attempt aborted>")
                        ToolStripProgressBar1.Value = 100
                        StatusStrip1.Update()
                        MessageBox.Show(mMessages.translateEntry("<No connection could be made...Please check your settings and verify the mailserver is up and running>"), mMessages.translateEntry("<Error while initialising connection>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Returning here leaves the messages for earlier recipients already queued
                        ' and sending.
                        Return False
                    End If
                End If

                'get base doc object
                Dim args As Object() = New Object(1) {welkBericht, mMyBaseDocObject}

                'add completed handler
                AddHandler welkeSMTPcl.SendCompleted, New System.Net.Mail.SendCompletedEventHandler(AddressOf SmtpClient_OnCompleted)

                'register the message to the mail queue
                Main.queuedMailMessages.Add(welkBericht)


                ' Each recipient has its own SmtpClient and completion handler, so completions can
                ' arrive in any order.
                welkeSMTPcl.SendAsync(welkBericht, args)

                ToolStripProgressBar1.PerformStep()
                StatusStrip1.Update()
            Next


            ' Reached only after every recipient's message has been queued.
            Return True
        Catch ex As Exception
            ' An exception for one recipient ends the loop; messages already queued keep going,
            ' and their completions are still handled.
            Main.err.appendError(ex, mMessages.translateEntry("<Error while sending mail message>"))
            MessageBox.Show(ex.ToString)
            TSStatusLabel1.Text = mMessages.translateEntry("<Error>")
            StatusStrip1.Update()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs once per SendAsync call. e.UserState is the two-element array built by the send methods
    ''' and is indexed late-bound. Restoring mMyBaseDocObject from it matters because doSend and
    ''' closeHandler clear the field before the sends finish.
    ''' </summary>
    Public Sub SmtpClient_OnCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' Get the mail message that was sent
        Dim welkeMail As System.Net.Mail.MailMessage = CType(e.UserState(0), System.Net.Mail.MailMessage)

        ' Get the base document
        mMyBaseDocObject = CType(e.UserState(1), FactObject)

        ' get the subject for additional info
        Dim subjectInfo As String = welkeMail.Subject

        If e.Cancelled Then
            System.Windows.Forms.MessageBox.Show("Send canceled for mail with subject '" & subjectInfo & "'")
        End If
        ' An error is logged and shown with the subject. Otherwise the message is saved according
        ' to the settings, and the document trace is written when a document came with it.
        If Not e.Error Is Nothing Then
            Main.err.appendError(e.Error, mMessages.translateEntry("<Error while sending mail message>"))
            System.Windows.Forms.MessageBox.Show(mMessages.translateEntry("<Error while sending mail message with subject: '>") & subjectInfo & "' :" & e.Error.ToString)
        Else
            'save message according to users settings
            saveMessage(welkeMail)
            ' The trace log needs both a base document and the MyEmail_LogSendInvoices setting.
            If Not mMyBaseDocObject Is Nothing Then
                If My.Settings.MyEmail_LogSendInvoices Then logFactObject()
            End If
        End If

        'remove mail item from mailque
        Main.queuedMailMessages.Remove(welkeMail)
        'dispose
        welkeMail.Dispose()



    End Sub
    ''' <summary>
    ''' Each enabled setting triggers its own conversion of the sent message, so any mix of text,
    ''' XML and PDF copies can be written.
    ''' </summary>
    Private Sub saveMessage(ByVal welkeMail As MailMessage)

        Dim mailConverter As New m_mailConverter(welkeMail)

        If My.Settings.myEmailSaveAsTxt Then mailConverter.convertToTxt()
        If My.Settings.myEmailSaveAsData Then mailConverter.convertToXml()
        If My.Settings.myEmailSaveAsPdf Then mailConverter.convertToPdf()
    End Sub
    ''' <summary>
    ''' The trace file is named after the document type and id: a type whose ToString is "X" with id
    ''' 17 gives "X_17".
    ''' </summary>
    Private Sub logFactObject()
        'get the name of the trace file
        Dim whichMetaName As String = mMyBaseDocObject.myTypeOfDoc.ToString & "_" & mMyBaseDocObject.myDocId

        AutoSaveTraceFile(whichMetaName)


    End Sub
    ''' <summary>
    ''' Appends one line per successful send, the long date, the short time and ";", to
    ''' "&lt;myEmailLogLocation&gt;\&lt;title&gt;.dat". AppendText creates a missing file but not a
    ''' missing folder. Any error is logged, shown, and makes the function return False.
    ''' </summary>
    Private Function AutoSaveTraceFile(ByVal deTitel As String) As Boolean
        Dim saveSucceeded As Boolean
        Dim logLocation As String = My.Settings.myEmailLogLocation
        saveSucceeded = False

        Try
            Dim myStreamWriter As StreamWriter = System.IO.File.AppendText(logLocation & "\" & deTitel & ".dat")

            myStreamWriter.Write(Now.ToLongDateString & " " & Now.ToShortTimeString & ";" & vbCrLf)

            ' Close the stream:
            myStreamWriter.Close()

            saveSucceeded = True
        Catch ex As Exception
            Main.err.appendError(ex, "Error while saving tracelog")
            MessageBox.Show(ex.Message)
        End Try

        Return saveSucceeded

    End Function
    Private Sub loadMailTemplates()

        Dim templatepath As String = ""
        Dim templatepathText As String = ""
        Dim templatepathSignatures As String = ""

        ' The templates of the install folder, where the settings dialog lists and chooses them.
        templatepath = RegisterClass.getInstallPath() & "languages\" & My.Settings.language & "\mailtemplates\html\"
        templatepathText = RegisterClass.getInstallPath() & "languages\" & My.Settings.language & "\mailtemplates\plain\"
        templatepathSignatures = RegisterClass.getInstallPath() & "languages\" & My.Settings.language & "\mailtemplates\signatures\"

        ' Both lists are rebuilt from scratch each time the template folders are read.
        mMyListOfMailTemplates = New List(Of cFolderFile)
        mMyListOfSignatureTemplates = New List(Of cFolderFile)
        Dim templateLijst As String()
        Dim templateListText As String()
        Dim templateListSigs As String()

        ' Directory.GetFiles throws for a folder that does not exist, so all three folders must be
        ' present for this language.
        templateLijst = System.IO.Directory.GetFiles(templatepath)
        templateListText = System.IO.Directory.GetFiles(templatepathText)
        templateListSigs = System.IO.Directory.GetFiles(templatepathSignatures)

        ' The display name is the full path minus its folder prefix:
        ' "...\mailtemplates\html\offer.htm" becomes "offer.htm".
        For i As Integer = 0 To templateLijst.GetUpperBound(0)
            Dim mailtemplatename As String = templateLijst(i).Substring(templatepath.Length)
            mMyListOfMailTemplates.Add(New cFolderFile(mailtemplatename, templateLijst(i)))

        Next
        For i As Integer = 0 To templateListText.GetUpperBound(0)
            Dim plaintemplatename As String = templateListText(i).Substring(templatepathText.Length)
            ' Plain templates join the same list as the HTML ones, so a file with the same name in
            ' both folders shows twice in the combo, told apart only by its path.
            mMyListOfMailTemplates.Add(New cFolderFile(plaintemplatename, templateListText(i)))

        Next
        For i As Integer = 0 To templateListSigs.GetUpperBound(0)
            Dim signaturetemplatename As String = templateListSigs(i).Substring(templatepathSignatures.Length)
            mMyListOfSignatureTemplates.Add(New cFolderFile(signaturetemplatename, templateListSigs(i)))

        Next

        ' DisplayMember and ValueMember must match cFolderFile's property names; SelectedValue
        ' then returns the filePath.
        CbTemplate.DataSource = mMyListOfMailTemplates
        CbTemplate.DisplayMember = "fileName"
        CbTemplate.ValueMember = "filePath"

        CbSignature.DataSource = mMyListOfSignatureTemplates
        CbSignature.DisplayMember = "fileName"
        CbSignature.ValueMember = "filePath"

    End Sub
    ''' <summary>
    ''' An empty template path leaves the body untouched. Otherwise the body is replaced by the
    ''' template parsed against the base document's hash table, or an empty one when there is no
    ''' document. Parse errors are only logged and leave the body as it was. The Parser here is a
    ''' local that shadows the myParser field.
    ''' </summary>
    Private Sub SetTemplate()
        If mMySelectedTemplate.Length <= 0 Then
            'no template given for this creation
        Else
            Dim mHashTable As Hashtable
            If mMyBaseDocObject Is Nothing Then
                mHashTable = New Hashtable
            Else
                mHashTable = mMyBaseDocObject.returnHashTable
            End If
            Try
                Dim myParser As New Parser(mMySelectedTemplate, mHashTable)

                TextBoxBericht.Text = myParser.Parse
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while parsing selected mail template>"))
            End Try

        End If

    End Sub
    ''' <summary>
    ''' With signatures switched off, the selected path is cleared and the same parse still runs on
    ''' it. Any parse exception is logged, and mSignatureText keeps its previous value.
    ''' </summary>
    Private Sub setSignature()
        If My.Settings.MyEmailUseSignature = False Then


            Try
                mMySelectedSignature = ""
            Catch ex As Exception
                Main.err.appendError(ex, "error while selecting mail signature: " & ex.ToString)
                mMySelectedSignature = ""
            End Try


        End If
        Dim mHashTable As Hashtable
        If mMyBaseDocObject Is Nothing Then
            mHashTable = New Hashtable
        Else
            mHashTable = mMyBaseDocObject.returnHashTable
        End If
        Try
            Dim myParser As New Parser(mMySelectedSignature, mHashTable)

            mSignatureText = myParser.Parse
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while parsing selected mail template>"))
        End Try


    End Sub
    ''' <summary>
    ''' Stops before touching the status bar when the SMTP host fails checkEmailSettings. Each
    ''' address box is parsed in the order To, Cc, Bcc, and the first one with a bad entry ends the
    ''' send after analyseEmailString's own message.
    ''' </summary>
    Public Sub doSend()
        'controle
        '1. check of email instellingen juist staan
        '2. bouw de lijsten van geadresseerden op

        If Not checkEmailSettings() Then Exit Sub
        TSStatusLabel1.Text = mMessages.translateEntry("<Preparing to send...>")
        StatusStrip1.Update()

        Dim recipients As New List(Of AdressBookClass)
        Dim hulpLijst1 As List(Of AdressBookClass)
        Dim hulpLijst2 As List(Of AdressBookClass)
        Dim hulpLijst3 As List(Of AdressBookClass)
        hulpLijst1 = analyseEmailString(TextBoxAan.Text)
        If hulpLijst1 Is Nothing Then Exit Sub
        recipients.AddRange(hulpLijst1)
        hulpLijst2 = analyseEmailString(TextBoxCc.Text)
        If hulpLijst2 Is Nothing Then Exit Sub
        recipients.AddRange(hulpLijst2)
        hulpLijst3 = analyseEmailString(TextBoxBcc.Text)
        If hulpLijst3 Is Nothing Then Exit Sub
        recipients.AddRange(hulpLijst3)
        Dim successSending As Boolean
        ' The unique-mail radio picks one message per recipient; otherwise the three lists go
        ' separately to SendBulk, so Cc and Bcc keep their roles.
        If RadSendUnique.Checked Then
            successSending = SendUnique(recipients)
        Else
            successSending = SendBulk(hulpLijst1, hulpLijst2, hulpLijst3)
        End If


        ' On failure the dialog stays open with the recipients, body and attachments intact, so
        ' the user can correct them and send again.
        If Not successSending Then
            MessageBox.Show(mMessages.translateEntry("<Error while sending>"), mMessages.translateEntry("<Error>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            recipients = Nothing
            hulpLijst1 = Nothing
            hulpLijst2 = Nothing
            hulpLijst3 = Nothing
            Exit Sub
        Else
            ' Success here means every message was queued; pending sends still complete after the
            ' dialog closes, because each carries its own document reference in its user state.
            TSStatusLabel1.Text = mMessages.translateEntry("<Completed>")
            StatusStrip1.Update()
            Me.Cursor = Cursors.Default
            recipients = Nothing
            hulpLijst1 = Nothing
            hulpLijst2 = Nothing
            hulpLijst3 = Nothing
            pVolleLijst = Nothing
            mMyBaseDocObject = Nothing
            mMyListOfMailTemplates = Nothing
            mMyListOfSignatureTemplates = Nothing
            myParser = Nothing
            ' Closed, not disposed here: Mono never ends ShowDialog for a dialog disposed while it
            ' closes (Close disposes a form that is not a dialog).
            Close()
        End If
    End Sub
    ''' <summary>
    ''' New Font(base, style) replaces the whole style and starts from the editor's default font:
    ''' Bold followed by Italic leaves the selection italic only.
    ''' </summary>
    Private Sub FontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontBold.Click
        Dim FBold As New Font(TextBoxBericht.Font, FontStyle.Bold)
        If TextBoxBericht.SelectionLength < 0 Then
            Exit Sub
        Else
            TextBoxBericht.SelectionFont = FBold
        End If
    End Sub
    ''' <summary>
    ''' Same as Bold: the selection gets the editor's default font with only Italic, dropping any
    ''' earlier style.
    ''' </summary>
    Private Sub FontItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontItalic.Click
        Dim FItalic As New Font(TextBoxBericht.Font, FontStyle.Italic)
        If TextBoxBericht.SelectionLength < 0 Then
            Exit Sub
        Else
            TextBoxBericht.SelectionFont = FItalic
        End If
    End Sub
    ''' <summary>
    ''' Same as Bold: the selection gets the editor's default font with only Underline.
    ''' </summary>
    Private Sub FontUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontUnderline.Click
        Dim FUnderline As New Font(TextBoxBericht.Font, FontStyle.Underline)
        If TextBoxBericht.SelectionLength < 0 Then
            Exit Sub
        Else
            TextBoxBericht.SelectionFont = FUnderline
        End If
    End Sub
    ''' <summary>
    ''' Regular clears bold, italic and underline from the selection, resetting it to the editor's
    ''' default font.
    ''' </summary>
    Private Sub Fontregular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fontregular.Click
        Dim FRegular As New Font(TextBoxBericht.Font, FontStyle.Regular)
        If TextBoxBericht.SelectionLength < 0 Then
            Exit Sub
        Else
            TextBoxBericht.SelectionFont = FRegular
        End If
    End Sub
    ''' <summary>
    ''' The new size keeps the editor's default font name and drops any family or style already set
    ''' on the selection.
    ''' </summary>
    Private Sub FontSizeCB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontSizeCB.SelectedIndexChanged
        If FontSizeCB.SelectedItem IsNot Nothing Then
            TextBoxBericht.SelectionFont = New Font(TextBoxBericht.Font.Name, CInt(FontSizeCB.SelectedItem))
        End If
    End Sub
    ''' <summary>
    ''' Uses 10 points unless a size above 1 is chosen in the size combo; the style of the selection
    ''' is not kept.
    ''' </summary>
    Private Sub FontTypeCB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontTypeCB.SelectedIndexChanged
        Dim Fsize As Integer = 10
        If FontSizeCB.SelectedItem > 1 Then
            Fsize = FontSizeCB.SelectedItem
        End If
        If FontTypeCB.SelectedItem IsNot Nothing Then
            TextBoxBericht.SelectionFont = New Font(FontTypeCB.SelectedItem.ToString, Fsize)
        End If
    End Sub
    Private Sub HelpAan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpAan.Click

    End Sub
    ''' <summary>
    ''' Help for Cc forwards to the To help handler.
    ''' </summary>
    Private Sub HelpCc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpCc.Click
        HelpAan_Click(Me, e)
    End Sub
    ''' <summary>
    ''' Help for Bcc forwards to the To help handler as well.
    ''' </summary>
    Private Sub HelpBcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpBcc.Click
        HelpAan_Click(Me, e)
    End Sub
    Private Sub HelpZendwijze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpZendwijze.Click

    End Sub
    Private Sub HelpBijlage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpBijlage.Click

    End Sub
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Picking a template replaces the whole body with the parsed template, discarding any text the
    ''' user typed.
    ''' </summary>
    Private Sub CbTemplate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbTemplate.SelectedIndexChanged
        If CbTemplate.SelectedValue IsNot Nothing Then
            Try
                mMySelectedTemplate = CbTemplate.SelectedValue
                SetTemplate()


            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while parsing selected mail template>"))
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Drops references when the form closes. Completions still pending get their document from
    ''' their own user state, not from these fields.
    ''' </summary>
    Private Sub closeHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        pVolleLijst = Nothing

        mMyBaseDocObject = Nothing

        mMyListOfMailTemplates = Nothing
        mMyListOfSignatureTemplates = Nothing
        myParser = Nothing

    End Sub

    ''' <summary>
    ''' A new signature is parsed at once, but it reaches the mail only when MyEmailUseSignature is
    ''' set.
    ''' </summary>
    Private Sub CbSignature_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbSignature.SelectedIndexChanged
        If CbSignature.SelectedValue IsNot Nothing Then
            Try
                mMySelectedSignature = CbSignature.SelectedValue
                setSignature()

            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while parsing selected mail signature template>"))
            End Try
        End If
    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub
End Class
