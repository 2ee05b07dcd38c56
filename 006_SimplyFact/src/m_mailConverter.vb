Imports System.Net.Mail
Imports System.IO
Imports System.Xml

''' <summary>
''' Wraps one MailMessage and writes it to the folder in My.Settings.myEmailLogLocation, either as a
''' tabbed text summary or as an XML document. Each public convert call first builds a file name
''' with createUniqueTitle, which also fills in a missing subject and date on the wrapped message
''' itself. It then writes the file and shows a message box if the write fails.
''' </summary>
Public Class m_mailConverter
    Public ReadOnly Property myMail() As System.Net.Mail.MailMessage
        Get
            Return p_myMail
        End Get

    End Property
    ''' <summary>
    ''' Holds the message handed to the constructor by reference, so setBlankTitle and setBlankDate
    ''' change the caller's own object.
    ''' </summary>
    Private p_myMail As System.Net.Mail.MailMessage
    ''' <summary>
    ''' Last error text shown by toonFoutmelding; each failure path sets it before calling that
    ''' method.
    ''' </summary>
    Private errorMessage As String = ""
    ''' <summary>
    ''' Random part of the file name, drawn again on every createUniqueTitle call.
    ''' </summary>
    Private uniekGetal As Single

    ''' <summary>
    ''' With Nothing, only errorMessage is set and p_myMail stays Nothing.
    ''' </summary>
    Public Sub New(ByVal basisMail As MailMessage)
        If basisMail IsNot Nothing Then
            p_myMail = basisMail
        Else
            errorMessage = "Geen geldige email"
        End If
    End Sub

    Private Function checkMailIsAdressed() As Boolean
        ' Gives False only when To, CC and Bcc are all empty; one address in any of the lists is
        ' enough.
        If myMail.To.Count < 1 AndAlso myMail.CC.Count < 1 AndAlso myMail.Bcc.Count < 1 Then
            errorMessage = "Geen geadresseerde gevonden"
            Return False
        Else
            Return True
        End If
    End Function

    Private Function checkMailHasTitle() As Boolean
        If myMail.Subject.Length < 1 Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub setBlankTitle()

        myMail.Subject = "Draft"

    End Sub

    Private Function checkMailHasBody() As Boolean
        If myMail.Body.Length < 1 Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub setBlankBody()

        myMail.Body = ""

    End Sub

    Private Function checkMailHasDate() As Boolean
        ' Mono's SmtpClient writes the Date header without adding it to the message's headers.
        If myMail.Headers("date") Is Nothing OrElse myMail.Headers("date").Length < 1 Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub setBlankDate()
        ' Now is stored as header text through VB's Date-to-String conversion in the current
        ' culture format; createUniqueTitle later converts it back to Date.
        myMail.Headers("date") = Now

    End Sub

    Private Function NaarTxt() As String
        Dim tekst As String = ""
        Dim sTo As String = ""
        Dim sCc As String = ""
        Dim sBcc As String = ""
        Dim sAttach As String = ""

        ' Each address becomes "DisplayName [Address]; ", so an empty list leaves its line blank
        ' after the label and a filled one ends with "; ".
        For Each toAdress As MailAddress In myMail.To
            sTo &= toAdress.DisplayName & " [" & toAdress.Address & "]; "
        Next

        For Each toAdress As MailAddress In myMail.CC
            sCc &= toAdress.DisplayName & " [" & toAdress.Address & "]; "
        Next

        For Each toAdress As MailAddress In myMail.Bcc
            sBcc &= toAdress.DisplayName & " [" & toAdress.Address & "]; "
        Next

        For Each toAttachment As Attachment In myMail.Attachments
            sAttach &= toAttachment.Name & "; "
        Next

        ' From is read without a check, so the mail must have a sender here.
        tekst &= "From:" & vbTab & vbTab & vbTab & myMail.From.DisplayName & " [" & myMail.From.Address & "]"
        tekst &= vbNewLine
        tekst &= "Sent:" & vbTab & vbTab & vbTab & myMail.Headers("date").ToString
        tekst &= vbNewLine
        tekst &= "To:" & vbTab & vbTab & vbTab & sTo
        tekst &= vbNewLine
        tekst &= "CC:" & vbTab & vbTab & vbTab & sCc
        tekst &= vbNewLine
        tekst &= "BCC:" & vbTab & vbTab & vbTab & sBcc
        tekst &= vbNewLine
        tekst &= vbNewLine
        tekst &= "Onderwerp:" & vbTab & vbTab & myMail.Subject
        tekst &= vbNewLine
        tekst &= "Bijlage(s):" & vbTab & vbTab & vbTab & sAttach
        tekst &= vbNewLine
        tekst &= vbNewLine
        ' Priority prints its enum name, such as Normal or High.
        tekst &= "Prioriteit:" & vbTab & vbTab & vbTab & myMail.Priority.ToString
        tekst &= vbNewLine
        tekst &= vbNewLine
        tekst &= getMailBody(myMail)

        Return tekst
    End Function

    ''' <summary>
    ''' The mail's text. The mail form puts it only in an alternate view, so the body is then empty
    ''' (Nothing under Mono) and the text is read from the first view, from its start.
    ''' </summary>
    Private Function getMailBody(welkeMail As MailMessage) As String
        ' Appending "" turns a Nothing body into an empty string. With no alternate views, the
        ' body is returned even when it is empty.
        If Not String.IsNullOrEmpty(welkeMail.Body) OrElse welkeMail.AlternateViews.Count = 0 Then Return welkeMail.Body & ""
        Dim viewStream As Stream = welkeMail.AlternateViews(0).ContentStream
        viewStream.Position = 0
        ' the reader is not closed: that would close the view's stream, which the other format reads too
        Return New StreamReader(viewStream).ReadToEnd()
    End Function

    Private Function AutoSaveTxtToFile(welkeTxt As String, deTitel As String) As Boolean
        ' Writes to the log folder plus the title; an existing file of that name is overwritten,
        ' and a missing folder ends in the Catch.
        Dim defaultFolder As String = My.Settings.myEmailLogLocation
        Dim returnValue As Boolean = False

        Try
            Dim objWriter As New System.IO.StreamWriter(defaultFolder & "\" & deTitel)

            objWriter.Write(welkeTxt)

            objWriter.Close()
            returnValue = True
        Catch Excep As System.Exception
            ' A failure is logged, shown in a message box and reported as False.
            Main.err.appendError(Excep, "Error while saving mail to txt")
            errorMessage = Excep.Message
            toonFoutmelding()
        Finally
        End Try

        Return returnValue

    End Function

    Private Function AutoSaveMailMessageToXml(welkeMail As MailMessage, deTitel As String) As Boolean
        Dim defaultFolder As String = My.Settings.myEmailLogLocation
        Dim returnValue As Boolean = False

        Try
            ' A Nothing encoding makes XmlTextWriter write UTF-8 without an encoding declaration,
            ' and WriteStartDocument(True) adds standalone="yes".
            Dim objWriter As New System.Xml.XmlTextWriter(defaultFolder & "\" & deTitel, Nothing)
            objWriter.Formatting = Formatting.Indented
            objWriter.WriteStartDocument(True)

            ' Every value is stored as an attribute of its own element, in the fixed order Sent,
            ' From, To, Cc, Bcc, Subject, Bijlages, Priority, Body. Each recipient and each
            ' attachment gets its own element.
            objWriter.WriteStartElement("MailMessage")

            'SendDate
            objWriter.WriteStartElement("Sent")
            objWriter.WriteAttributeString("Date", welkeMail.Headers("date").ToString)
            objWriter.WriteEndElement()

            'Sender
            objWriter.WriteStartElement("From")
            objWriter.WriteAttributeString("DisplayName", welkeMail.From.DisplayName.ToString)
            objWriter.WriteAttributeString("Address", welkeMail.From.Address.ToString)
            objWriter.WriteEndElement()

            'directe Ontvangers
            For Each toAdress As MailAddress In welkeMail.To
                objWriter.WriteStartElement("To")
                objWriter.WriteAttributeString("DisplayName", toAdress.DisplayName.ToString)
                objWriter.WriteAttributeString("Address", toAdress.Address.ToString)
                objWriter.WriteEndElement()
            Next

            'Cc-ontvangers
            For Each toAdress As MailAddress In welkeMail.CC
                objWriter.WriteStartElement("Cc")
                objWriter.WriteAttributeString("DisplayName", toAdress.DisplayName.ToString)
                objWriter.WriteAttributeString("Address", toAdress.Address.ToString)
                objWriter.WriteEndElement()
            Next

            'Bcc-ontvangers
            For Each toAdress As MailAddress In welkeMail.Bcc
                objWriter.WriteStartElement("Bcc")
                objWriter.WriteAttributeString("DisplayName", toAdress.DisplayName.ToString)
                objWriter.WriteAttributeString("Address", toAdress.Address.ToString)
                objWriter.WriteEndElement()
            Next

            'Onderwerp
            objWriter.WriteStartElement("Subject")
            objWriter.WriteAttributeString("Title", welkeMail.Subject.ToString)
            objWriter.WriteEndElement()

            'Bijlagen
            For Each toAttachment As Attachment In welkeMail.Attachments
                objWriter.WriteStartElement("Bijlages")
                objWriter.WriteAttributeString("Name", toAttachment.Name.ToString)
                objWriter.WriteEndElement()
            Next

            'prioriteit
            objWriter.WriteStartElement("Priority")
            objWriter.WriteAttributeString("Type", welkeMail.Priority.ToString)
            objWriter.WriteEndElement()

            'mailbody
            objWriter.WriteStartElement("Body")
            ' The body text goes into an attribute, so the writer escapes markup characters such
            ' as < and &.
            objWriter.WriteAttributeString("Content", getMailBody(welkeMail))
            objWriter.WriteEndElement()

            'end Mailmessage
            objWriter.WriteEndElement()

            objWriter.WriteEndDocument()
            objWriter.Flush()
            objWriter.Close()

            returnValue = True

        Catch Excep As Exception
            Main.err.appendError(Excep, "Error while saving mail to xml")
            errorMessage = Excep.Message
            toonFoutmelding()
        Finally
        End Try

        Return returnValue
    End Function

    ''' <summary>
    ''' Shows a blocking error box; callers set errorMessage first, so it shows the latest failure.
    ''' </summary>
    Private Sub toonFoutmelding()
        MessageBox.Show(errorMessage, "Fout tijdens bewaren van e-mail", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Function createUniqueTitle(DeExtensie As String) As String
        Dim returnString As String = ""

        ' A rejected extension is reported and replaced by .txt, so the name always ends in a
        ' four-character extension.
        If Not controlExtens(DeExtensie) Then
            errorMessage = "Niet toegestane bestandsextensie !"
            toonFoutmelding()
            DeExtensie = ".txt"
        End If

        ' These fill the wrapped mail itself, so the saved file and any later use of the message
        ' show "Draft" and the current time.
        If Not checkMailHasTitle() Then setBlankTitle()
        If Not checkMailHasDate() Then setBlankDate()

        ' RandomNumber(0, 999999999) calls Random.Next(0, 999999999), which gives 0 to 999999998;
        ' this keeps apart names built for the same subject and date.
        uniekGetal = RandomNumber(0, 999999999)
        'bestandsnaam opbouwen
        Dim mainTitel As String = myMail.Subject
        Dim secondairTitel As String = ""

        mainTitel = RemoveIllChars(mainTitel)

        ' The header text is converted back to Date by VB's string conversion.
        Dim dateString As Date = myMail.Headers("date")

        ' Date.ToString already includes a midnight time part, and TimeOfDay adds the real time;
        ' for example, 14:03:07 ends up as 14_03_07 after RemoveIllChars.
        secondairTitel = dateString.Date.ToString & dateString.TimeOfDay.ToString
        secondairTitel = RemoveIllChars(secondairTitel)

        ' RemoveIllChars turns every '-' inside the parts into '_', so these two hyphens are the
        ' only ones and they split date, number and subject.
        returnString = secondairTitel & "-" & uniekGetal & "-" & mainTitel & DeExtensie

        Return returnString
    End Function

    Private Function RemoveIllChars(ruweString As String) As String
        Dim returnString As String = ruweString

        ' Space, slash, backslash, colon and hyphen are replaced first, then every character that
        ' Path.GetInvalidFileNameChars lists; for example, "Offerte: 3/4" becomes "Offerte__3_4".
        returnString = returnString.Replace(" ", "_")
        returnString = returnString.Replace("/", "_")
        returnString = returnString.Replace("\", "_")
        returnString = returnString.Replace(":", "_")
        returnString = returnString.Replace("-", "_")
        For Each illChar As Char In Path.GetInvalidFileNameChars()
            returnString = returnString.Replace(illChar, "_")
        Next

        Return returnString
    End Function

    Private Function controlExtens(welkeExtens As String) As Boolean
        ' Accepts exactly four characters starting with a dot, so ".txt" and ".xml" pass while
        ' "txt" and ".html" fail.
        If Not welkeExtens.Length = 4 Then
            Return False
        End If

        If Not welkeExtens.StartsWith(".") Then
            Return False
        End If

        Return True
    End Function

    Private Function RandomNumber(Optional ByVal min As Integer = 0, _
        Optional ByVal max As Integer = 0) As Integer

        'generate a random number between min and max
        Dim Generator As New System.Random()

        ' With both bounds 0, any non-negative Int32 is returned. Otherwise a max that is not
        ' above min is widened to min + 100, and Next never returns max itself.
        If Not min = 0 OrElse Not max = 0 Then
            If max <= min Then
                max = min + 100
            End If
        Else
            Return Generator.Next()
        End If
        Return Generator.Next(min, max)

    End Function

    Public Sub convertToTxt()
        ' The title first: it gives a mail without a date the current one, which the text shows.
        Dim filename As String = createUniqueTitle(".rtf")
        Dim inhoud As String = NaarTxt()

        AutoSaveTxtToFile(inhoud, filename)
    End Sub

    Public Sub convertToXml()
        ' createUniqueTitle fills in the subject and date first, and AutoSaveMailMessageToXml then
        ' reads both.
        Dim filename As String = createUniqueTitle(".xml")

        AutoSaveMailMessageToXml(myMail, filename)
    End Sub

    Public Sub convertToPdf()

    End Sub

End Class
