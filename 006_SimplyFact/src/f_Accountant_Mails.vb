' Lists outgoing invoices from the Out_CompleteInvoicesUnsend query in a grid and turns the ticked
' rows into PDF files on a background worker, optionally merged into one file. Both workers run
' createInvoices, which leaves the file paths in m_createdInvoices and the invoice ids in
' m_allProcessedInvoiceIds. Their completion handlers, back on the UI thread, then either offer to
' save the merged file or open a mail to the accountant and log each id. The worker thread updates
' the status bar only through Me.Invoke with the delegates below. After any change the grid is
' refilled with FillByAll or Fill, depending on cb_show_all.
Imports System.ComponentModel
Imports System.Diagnostics.Process
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Imports ZensaTo
Imports SimplyFact.languageFile


Public Class f_Accountant_Mails
    Private mMessages As languageFile
    Private mLang As languageFile
    ''' <summary>
    ''' Path of the most recent merged PDF. It is set only when merging is on and at least one
    ''' invoice was created, and the save dialog copies from it.
    ''' </summary>
    Private m_mergedTempFile As String
    ''' <summary>
    ''' File paths used as mail attachments: either one temp PDF per invoice or the single merged
    ''' file.
    ''' </summary>
    Private m_createdInvoices As New List(Of String)
    ''' <summary>
    ''' Ids of the invoices turned into PDFs in the last run. Both completion handlers log each one
    ''' as "Processed".
    ''' </summary>
    Private m_allProcessedInvoiceIds As New List(Of Long)
    ''' <summary>
    ''' These delegates let createInvoices, which runs on a worker thread, reach status and progress
    ''' controls through Me.Invoke.
    ''' </summary>
    Delegate Sub SetStatusTextInvoke(ByVal [text] As String)
    Delegate Sub SetProgressBarInvoke(ByVal [WSteps] As Integer)
    Delegate Sub SetMaxProgressBarInvoke(ByVal [maxValue] As Integer)
    Delegate Sub ResetProgressBarInvoke()
    Public Sub New()
        MyBase.New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        InitializeComponent()
        ' Captions are loaded after InitializeComponent because the controls must exist first.
        mLang.LoadCaptions(Me)
    End Sub

    Private Sub f_Accountant_Mails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first load uses Fill; FillByAll is chosen only once cb_show_all is ticked.
        Me.Out_CompleteInvoicesUnsendTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_CompleteInvoicesUnsend)
        Me.Merge_cb.Checked = My.Settings.accountant_merge_pdf
    End Sub


    Private Sub SelectAll_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAll_cb.CheckedChanged
        If SelectAll_cb.Checked Then
            For Each row As DataGridViewRow In Me.DataGridView1.Rows
                row.Cells("Select_check").Value = True
            Next
        Else
            For Each row As DataGridViewRow In Me.DataGridView1.Rows
                row.Cells("Select_check").Value = False
            Next
        End If
    End Sub
    ''' <summary>
    ''' Logs every ticked invoice as "Manual insert" for the configured accountant address without
    ''' creating any PDF, then refills the grid so it shows the change.
    ''' </summary>
    Private Sub mark_as_send_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mark_as_send_button.Click
        Dim accountantEmail = My.Settings.accountant_email
        For Each row As DataGridViewRow In Me.DataGridView1.Rows
            ' A cell that was never ticked holds Nothing, which compares as not equal to True, so
            ' that row is skipped.
            If row.Cells("Select_check").Value = True Then
                AccountantMailsTableAdapter.InsertQuery(CLng(row.Cells("OutInvId").Value), "out", accountantEmail, Now, "Manual insert")
            End If
        Next
        If cb_show_all.Checked Then
            Me.Out_CompleteInvoicesUnsendTableAdapter.FillByAll(Me.SimplyfactDBDataSet.Out_CompleteInvoicesUnsend)
        Else
            Me.Out_CompleteInvoicesUnsendTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_CompleteInvoicesUnsend)
        End If
    End Sub

    Private Sub mail_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mail_button.Click

        ' RunWorkerAsync throws if this worker is still busy from an earlier click.
        PdfMailBackgroundWorker.RunWorkerAsync()
    End Sub
    Private Sub generate_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles generate_button.Click
        PdfBackgroundWorker.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Makes two passes over the grid. The first counts the ticked rows to size the progress bar,
    ''' and the second creates one PDF per row. Both result lists are replaced at the start, so they
    ''' hold only this run's output.
    ''' </summary>
    Private Sub createInvoices()
        Dim updateStatusText = New SetStatusTextInvoke(AddressOf SetStatusText)
        Dim setProgressBar = New SetProgressBarInvoke(AddressOf SetProgress)
        Dim setMaxProgressBar = New SetMaxProgressBarInvoke(AddressOf SetMaxProgress)
        m_createdInvoices = New List(Of String)

        Dim invoices As New List(Of String)
        m_allProcessedInvoiceIds = New List(Of Long)
        Dim totalCount = 0
        For Each row As DataGridViewRow In Me.DataGridView1.Rows
            If row.Cells("Select_check").Value = True Then
                totalCount = totalCount + 1
            End If
        Next

        If Merge_cb.Checked Then
            ' Example: with 3 ticked rows the maximum is 4, one step per PDF plus one for the
            ' merge.
            Me.Invoke(setMaxProgressBar, totalCount + 1) 'need extra step for merging pdfs
        Else
            Me.Invoke(setMaxProgressBar, totalCount)
        End If

        Dim counter = 0
        For Each row As DataGridViewRow In Me.DataGridView1.Rows
            If row.Cells("Select_check").Value = True Then
                counter = counter + 1
                Dim invId As Long = CLng(row.Cells("OutInvId").Value)
                Dim invoicenr As String = CStr(row.Cells("inv_nr").Value)
                Dim invo As New FactObject(invId, typeOfDoc.outgoing)
                Me.Invoke(updateStatusText, mMessages.translateEntry("<Creating pdf>") & " " & invoicenr & " (" & counter & " / " & totalCount & ")")
                Me.Invoke(setProgressBar, 1)
                Dim pdfTool = New cToPDF(invo)
                pdfTool.pdfFunc(False, False, False, False, False, False, False, True)

                ' The temp path is read from the cToPDF instance after pdfFunc has run.
                invoices.Add(pdfTool.tmpLocation)
                m_allProcessedInvoiceIds.Add(invId)
            End If
        Next

        If Merge_cb.Checked Then
            Me.Invoke(updateStatusText, mMessages.translateEntry("<Merging pdf files...>"))
            Me.Invoke(setProgressBar, 1)
            If invoices.Count > 0 Then
                ' Files go into a "simply" subfolder of the temp path, created if missing. The
                ' GUID name keeps runs from overwriting each other.
                If Not Directory.Exists(Path.GetTempPath & "simply\") Then Directory.CreateDirectory(Path.GetTempPath & "simply")
                Dim tmpPdfPath As String = Path.GetTempPath & "simply\" & Guid.NewGuid.ToString & ".pdf"
                CombineMultiplePDFs(invoices, tmpPdfPath)
                m_mergedTempFile = tmpPdfPath
                m_createdInvoices.Add(tmpPdfPath)
            End If
        Else
            ' Without merging, the individual temp PDFs become the attachment list.
            m_createdInvoices = invoices
        End If
        Me.Invoke(updateStatusText, mMessages.translateEntry("<Creation completed>"))
    End Sub
    ''' <summary>
    ''' Copies every page of each input file, in list order, into one PdfCopy writer. Each file's
    ''' bookmarks are shifted by the number of pages already written. Example: for files of 2 and 3
    ''' pages, the second file's bookmark to page 1 is moved to page 3.
    ''' </summary>
    Private Sub CombineMultiplePDFs(ByVal filesNames As List(Of String), ByVal outFile As String)
        Dim numberOfPages As Integer = 0
        Dim index As Integer = 0
        Dim pdfReader As iTextSharp.text.pdf.PdfReader = Nothing
        Dim pageOfCurrentReaderPDF As Integer = 0
        Dim bookmarks As IList(Of System.util.INullValueDictionary(Of String, Object))
        Dim bookmarksResult As New List(Of System.util.INullValueDictionary(Of String, Object))()
        Dim document As iTextSharp.text.Document = Nothing
        Dim pdfWriter As iTextSharp.text.pdf.PdfCopy = Nothing
        Dim form As PRAcroForm

        For Each fileName As String In filesNames
            pdfReader = New iTextSharp.text.pdf.PdfReader(fileName)
            pdfReader.ConsolidateNamedDestinations()
            pageOfCurrentReaderPDF = pdfReader.NumberOfPages
            bookmarks = iTextSharp.text.pdf.SimpleBookmark.GetBookmark(pdfReader)
            If Not bookmarks Is Nothing Then
                If index <> 0 Then
                    iTextSharp.text.pdf.SimpleBookmark.ShiftPageNumbers(bookmarks, index, Nothing)
                End If
                bookmarksResult.AddRange(bookmarks)
            End If
            index = index + pageOfCurrentReaderPDF
            ' Despite its name, numberOfPages counts files. The writer is therefore created once,
            ' on the first file, with that file's first page size.
            If numberOfPages = 0 Then
                document = New iTextSharp.text.Document(pdfReader.GetPageSizeWithRotation(1))
                pdfWriter = New PdfCopy(document, New System.IO.FileStream(outFile, System.IO.FileMode.Create))
                document.Open()
            End If
            Dim page As iTextSharp.text.pdf.PdfImportedPage
            For i As Integer = 1 To pageOfCurrentReaderPDF
                If Not pdfWriter Is Nothing Then
                    page = pdfWriter.GetImportedPage(pdfReader, i)
                    pdfWriter.AddPage(page)
                End If
            Next
            form = pdfReader.AcroForm
            If Not form Is Nothing AndAlso Not pdfWriter Is Nothing Then
                ' Form fields of each input file are carried into the output as well.
                pdfWriter.CopyAcroForm(pdfReader)
            End If
            numberOfPages = numberOfPages + 1
        Next
        If bookmarksResult.Count > 0 AndAlso (Not pdfWriter Is Nothing) Then
            ' Outlines are set once, after all pages are added, so the combined and shifted
            ' bookmark list applies to the whole document.
            pdfWriter.Outlines = bookmarksResult
        End If
        ' Closing the document finishes the output file. With an empty list no document was ever
        ' created, so no file is written.
        If Not document Is Nothing Then
            document.Close()
        End If
    End Sub

    Private Sub PdfBackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles PdfBackgroundWorker.DoWork
        createInvoices()
    End Sub

    Private Sub PdfBackgroundWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles PdfBackgroundWorker.RunWorkerCompleted
        ' This runs on the UI thread after createInvoices has finished, so m_mergedTempFile is
        ' already set when merging produced a file.
        If Merge_cb.Checked Then
            SaveFileDialog1.FileName = "Multi_Invoice_" & Now.ToString("yyyyMMddhhmmss") & ".pdf"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The final True overwrites an existing file at the chosen path.
                My.Computer.FileSystem.CopyFile(m_mergedTempFile, SaveFileDialog1.FileName, True)
            End If
        End If
        Dim resetProgressCall = New ResetProgressBarInvoke(AddressOf ResetProgress)
        Me.Invoke(resetProgressCall)
    End Sub

    Private Sub PdfMailBackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles PdfMailBackgroundWorker.DoWork
        createInvoices()
    End Sub

    Private Sub PdfMailBackgroundWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles PdfMailBackgroundWorker.RunWorkerCompleted
        Dim openOldmethod As Boolean = True

        Dim resetProgressCall = New ResetProgressBarInvoke(AddressOf ResetProgress)
        Me.Invoke(resetProgressCall)

        ' Two mail routes: the shell's default mail program through a mailto link, or the
        ' application's own m_Mail form.
        If Not My.Settings.myEmailUseBuiltinEmail Then
            Dim adresFromAccount = ""
            ' accountant_email may hold several addresses separated by ";". With name N and
            ' "a@x;b@y" the result is "N<a@x>;N<b@y>;".
            For Each m_email In My.Settings.accountant_email.Split(";"c)
                adresFromAccount += My.Settings.accountant_name & "<" & m_email & ">;"
            Next
            OpenEmail(adresFromAccount, My.Settings.accountant_email_title, My.Settings.accountant_email_body,
                         m_createdInvoices)
            Dim accountantEmail = My.Settings.accountant_email

            ' Every invoice from the run is logged as "Processed" with the current time, and then
            ' the grid is refilled.
            For Each id As Long In m_allProcessedInvoiceIds
                Me.AccountantMailsTableAdapter.InsertQuery(id, "out", accountantEmail, Now, "Processed")
            Next
            If cb_show_all.Checked Then
                Me.Out_CompleteInvoicesUnsendTableAdapter.FillByAll(Me.SimplyfactDBDataSet.Out_CompleteInvoicesUnsend)
            Else
                Me.Out_CompleteInvoicesUnsendTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_CompleteInvoicesUnsend)
            End If
        Else
            If My.Settings.myEmailUseBuiltinEmail = True Then
                Dim newMail = New m_Mail
                For Each inv In m_createdInvoices
                    ' Each created PDF path is added to the mail form's attachment list.
                    newMail.lstAttachment.Items.Add(inv)
                Next

                Dim adresFromAccount = ""
                For Each m_email In My.Settings.accountant_email.Split(";"c)
                    adresFromAccount += My.Settings.accountant_name & "<" & m_email & ">;"
                Next

                newMail.TextBoxAan.Text = adresFromAccount
                newMail.TextBoxOnderwerp.Text = My.Settings.accountant_email_title
                newMail.TextBoxBericht.Text = My.Settings.accountant_email_body
                newMail.RadHigh.Checked = True
                newMail.RadStyleHtml.Checked = True
                ' ShowDialog blocks until the mail form closes, so logging and refilling happen
                ' only afterwards.
                newMail.ShowDialog()
                Dim accountantEmail = My.Settings.accountant_email

                For Each id As Long In m_allProcessedInvoiceIds
                    Me.AccountantMailsTableAdapter.InsertQuery(id, "out", accountantEmail, Now, "Processed")
                Next
                newMail = Nothing
                If cb_show_all.Checked Then
                    Me.Out_CompleteInvoicesUnsendTableAdapter.FillByAll(Me.SimplyfactDBDataSet.Out_CompleteInvoicesUnsend)
                Else
                    Me.Out_CompleteInvoicesUnsendTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_CompleteInvoicesUnsend)
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Builds a mailto link of the form mailto:addresses?subject=S&amp;body=B&amp;attachment="file"
    ''' and hands it to the shell. Subject and body are escaped, paths are not. Returns False
    ''' only when starting the link throws.
    ''' </summary>
    Public Function OpenEmail(ByVal EmailAddress As String, Optional ByVal Subject As String = "", Optional ByVal Body As String = "", Optional ByVal attachments As List(Of String) = Nothing) As Boolean
        Dim eMail As String
        OpenEmail = True
        eMail = EmailAddress
        ' The prefix check ignores case, so "MAILTO:" is not doubled.
        If LCase(Strings.Left(eMail, 7)) <> "mailto:" Then
            eMail = "mailto:" & eMail
        End If

        If Subject <> "" Then eMail = eMail & "?subject=" & Uri.EscapeDataString(Subject)
        If Body <> "" Then
            ' The body is joined with "?" if it is the first parameter, or "&" if a subject came
            ' before it.
            eMail = eMail & IIf(Subject = "", "?", "&")
            eMail = eMail & "body=" & Uri.EscapeDataString(Body)
        End If

        If attachments.Count > 0 Then
            For Each item In attachments
                ' Example: subject "S", no body and one file p gives
                ' mailto:addr?subject=S&attachment="p".
                eMail = eMail & IIf(Subject = "" AndAlso Body = "", "?", "&")
                eMail = eMail & "attachment=""" & item & """"
            Next

        End If

        Try
            ' Starting a mailto URI lets the shell open whatever program is registered for mailto
            ' links.
            System.Diagnostics.Process.Start(eMail)
        Catch ex As Exception
            ' A launch failure is logged through Main.err and reported to the caller as False
            ' rather than thrown.
            Main.err.appendError(ex, "Error while loading default email prog")
            OpenEmail = False
        End Try

    End Function

    Sub SetStatusText(ByVal [text] As String)
        ToolStripStatusLabel1.Text = [text]
    End Sub

    Sub SetProgress(ByVal [WSteps] As Integer)
        ' Sets the step size and advances by it at once; the progress bar stops at its Maximum.
        ToolStripProgressBar1.Step = [WSteps]
        ToolStripProgressBar1.PerformStep()
    End Sub
    Sub ResetProgress()
        ' Only the value is reset, and the Maximum is set again by the next run.
        ToolStripProgressBar1.Value = 0
    End Sub
    Sub SetMaxProgress(ByVal [maxValue] As Integer)
        ToolStripProgressBar1.Maximum = [maxValue]
    End Sub

    ''' <summary>
    ''' Switches the grid between the FillByAll and Fill queries whenever the box is toggled.
    ''' </summary>
    Private Sub cb_show_all_CheckedChanged(sender As Object, e As EventArgs) Handles cb_show_all.CheckedChanged
        If cb_show_all.Checked Then
            Me.Out_CompleteInvoicesUnsendTableAdapter.FillByAll(Me.SimplyfactDBDataSet.Out_CompleteInvoicesUnsend)
        Else
            Me.Out_CompleteInvoicesUnsendTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_CompleteInvoicesUnsend)
        End If
    End Sub
End Class
