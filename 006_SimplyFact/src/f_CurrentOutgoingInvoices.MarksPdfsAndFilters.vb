' Runs the outgoing invoices form's markable payment categories, grid filters and invoice PDF
' output. The bookyear and customer buttons set m_bookyearToFilter and m_customerToFilter.
' filterCurrentView then refills the view table through the table adapter, and filterPayed adds
' the paid or unpaid condition before setAllMarked runs. createPdfs and createUnsortedPdfs check
' cancelPrinting before each invoice and report progress through Invoke. CombineMultiplePDFs
' merges the files, sends the result to the shell print verb and enables the action buttons again.
' Several handlers call Currency_combo_SelectedIndexChanged after a refill so the freshly loaded
' amounts are converted to the chosen currency again.
Option Strict On
Imports itextsharp
Imports itextsharp.text
Imports itextsharp.text.pdf

Partial Public Class f_CurrentOutgoingInvoices
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the grid printer from the last print or preview click, so the object outlives the
    ''' click handler that created it.
    ''' </summary>
    Dim Printer As printDataGridClass

    ''' <summary>
    ''' Id of the bookyear to filter on; zero or less means no bookyear filter in filterCurrentView.
    ''' </summary>
    Dim m_bookyearToFilter As Long
    ''' <summary>
    ''' Id of the customer to filter on; zero or less means no customer filter, with the same
    ''' meaning as the bookyear field.
    ''' </summary>
    Dim m_customerToFilter As Long
    Dim m_myCurrentBookyears As List(Of cBookyear)
    ''' <summary>
    ''' Items bound to toMarkSelection; rebuilt on every call to createMarkableItems.
    ''' </summary>
    Private m_currentMarkedItems As List(Of s_MarkableItem)
    ''' <summary>
    ''' Array handed to mc_serializer under the key "CurrentOutgoing_MarkedItems"; only the default
    ''' branch of createMarkableItems fills it.
    ''' </summary>
    Private serialisedMarked() As s_MarkableItem
    ''' <summary>
    ''' Previously loaded marked items; createMarkableItems uses them once and then sets the field
    ''' to Nothing.
    ''' </summary>
    Dim savedMarked() As s_MarkableItem

    Dim compListSmallObjects As List(Of cSmallSortObject)

    ''' <summary>
    ''' Builds the combo's list either from savedMarked or from the three defaults, binds it, and
    ''' writes serialisedMarked out. Binding happens after the list is complete, so the combo shows
    ''' every entry.
    ''' </summary>
    Private Sub createMarkableItems()
        toMarkSelection.Items.Clear()
        m_currentMarkedItems = New List(Of s_MarkableItem)
        ' Saved items win over the defaults; each one is copied in, and any item that fails to add
        ' is skipped without a message.
        If savedMarked IsNot Nothing Then
            Dim index As Integer
            For index = 0 To savedMarked.GetUpperBound(0)
                Try
                    m_currentMarkedItems.Add(savedMarked(index))
                Catch ex As Exception
                End Try
            Next
            ' Each of the three payment values "Payed", "Unpayed" and "Unpayed&Expired" missing
            ' from the saved set is added, so the combo always offers all three.
            If Not checkMarkablePresence(savedMarked, "Payed") Then addToCurrentMarkableItems("Payed")
            If Not checkMarkablePresence(savedMarked, "Unpayed") Then addToCurrentMarkableItems("Unpayed")
            If Not checkMarkablePresence(savedMarked, "Unpayed&Expired") Then addToCurrentMarkableItems("Unpayed&Expired")
            ' Clearing the field makes the next call take the other branch instead of reusing the
            ' same saved items.
            savedMarked = Nothing
        ElseIf m_currentMarkedItems Is Nothing OrElse m_currentMarkedItems.Count < 1 Then
            Dim itemPayed As New s_MarkableItem
            With itemPayed
                .ItemValue = "Payed"
                .ItemName = mMessages.translateEntry("<Payed>")
                .ChosenColor = System.Drawing.Color.LightGreen
            End With
            Dim itemUnpayed As New s_MarkableItem
            With itemUnpayed
                .ItemValue = "Unpayed"
                .ItemName = mMessages.translateEntry("<Unpayed>")
                .ChosenColor = System.Drawing.Color.OrangeRed
            End With
            Dim itemUnpayed_Expired As New s_MarkableItem
            With itemUnpayed_Expired
                .ItemValue = "Unpayed&Expired"
                .ItemName = mMessages.translateEntry("<Unpayed&Expired>")
                .ChosenColor = System.Drawing.Color.Silver
            End With
            m_currentMarkedItems.Add(itemPayed)
            m_currentMarkedItems.Add(itemUnpayed)
            m_currentMarkedItems.Add(itemUnpayed_Expired)
            ' The list holds three items here, so Count - 1 is 2 and the array gets indexes 0 to 2
            ' for the assignments below.
            ReDim Preserve serialisedMarked(m_currentMarkedItems.Count - 1)
            serialisedMarked(0) = itemPayed
            serialisedMarked(1) = itemUnpayed
            serialisedMarked(2) = itemUnpayed_Expired
        End If
        toMarkSelection.DataSource = m_currentMarkedItems
        toMarkSelection.ValueMember = "ItemValue"
        toMarkSelection.DisplayMember = "ItemName"

        ' In the saved-items branch this serialises whatever serialisedMarked already held, which
        ' may be Nothing, in which case nothing is written.
        If serialisedMarked IsNot Nothing Then
            Try
                Dim itemSerializer As New mc_serializer("CurrentOutgoing_MarkedItems")
                itemSerializer.SerializeMe(serialisedMarked)
            Catch ex As Exception
                MessageBox.Show("error while trying to serialize" & vbCrLf & ex.ToString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides one grid column by name. Its titles are refreshed afterwards, so the column
    ''' title combo matches the new state.
    ''' </summary>
    Private Sub setVisible(ByVal columnName As String, ByVal visible As Boolean)
        Dim newColumnState As ColumnState
        Select Case visible
            Case False
                newColumnState = ColumnState.hidden
            Case True
                newColumnState = ColumnState.visible
        End Select

        Me.DataGridView1.Columns(columnName).Visible = visible

        ' A column that is made visible gets a fixed width of 50 with auto-size off; a hidden
        ' column keeps its earlier width settings.
        Select Case visible
            Case True
                Me.DataGridView1.Columns(columnName).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Me.DataGridView1.Columns(columnName).Width = 50
        End Select

        createCurrentColumnTitles()
    End Sub

    ''' <summary>
    ''' Builds a mailto URI and passes it to the shell. For example, subject "Hi there" and body "x"
    ''' append "?subject=Hi%20there&amp;body=x", while a body alone appends "?body=x". Returns False
    ''' only when Process.Start throws, after logging the error.
    ''' </summary>
    Public Function OpenEmail(ByVal EmailAddress As String, Optional ByVal Subject As String = "", Optional ByVal Body As String = "") As Boolean
        Dim sEMailAddress As String = EmailAddress
        ' Verify that user supplied a protocol as required by Process.Start
        If LCase(Microsoft.VisualBasic.Left(sEMailAddress, 7)) <> "mailto:" Then
            sEMailAddress = "mailto:" & sEMailAddress
        End If

        ' Add subject and body if provided
        If Subject <> "" Then sEMailAddress &= "?subject=" & Uri.EscapeDataString(Subject)
        If Body <> "" Then
            ' The body is joined with "&" when a subject already opened the query string, and with
            ' "?" otherwise.
            sEMailAddress &= CStr(IIf(Subject = "", "?", "&"))
            sEMailAddress &= "body=" & Uri.EscapeDataString(Body)
        End If

        Try
            ' Attempt to open the default e-mail provider.
            System.Diagnostics.Process.Start(sEMailAddress)
        Catch ex As Exception
            Main.err.appendError(ex, "Error while loading default email prog")
            Return False
        End Try

        Return True

    End Function


    ''' <summary>
    ''' Takes the two euro form checkboxes from the user settings.
    ''' </summary>
    Private Sub setDefaults()
        UseEuroForm_cb.Checked = My.Settings.defaultUseEuroForm
        UseNewEuroForm_cb.Checked = My.Settings.defaultUseNewEuroForm
    End Sub

    ''' <summary>
    ''' Reloads the bookyears on every call and returns the first one whose range contains the date.
    ''' Returns Nothing when none matches or when loading fails, in which case the error is logged
    ''' and shown.
    ''' </summary>
    Private Function fetchBookyear(ByVal whichDate As Date) As cBookyear
        Dim myBookyear As cBookyear
        Try
            loadCurrentBookyears()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading current bookyears>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading current bookyears>"))
            myBookyear = Nothing
            Return Nothing
        End Try

        For Each myBookyear In m_myCurrentBookyears
            If myBookyear.containsDate(whichDate) Then
                Return myBookyear
            End If
        Next
        myBookyear = Nothing
        Return myBookyear
    End Function

    ''' <summary>
    ''' Replaces m_myCurrentBookyears with one cBookyear per row, built from the id, name, startdate
    ''' and enddate columns.
    ''' </summary>
    Private Sub loadCurrentBookyears()
        m_myCurrentBookyears = New List(Of cBookyear)
        If BookyearsTableAdapter Is Nothing Then
            ' When the adapter exists, pending dataset changes are written back before GetData
            ' reads a fresh table from the database.
            Me.BookyearsTableAdapter.Fill(Me.SimplyfactDBDataSet.Bookyears)
        Else : Me.BookyearsTableAdapter.Update(Me.SimplyfactDBDataSet.Bookyears)
        End If

        Dim myDatatable As DataTable = New DataTable
        myDatatable = BookyearsTableAdapter.GetData()
        Dim loadedRow As DataRow
        If myDatatable.Rows.Count > 0 Then
            For Each loadedRow In myDatatable.Rows
                m_myCurrentBookyears.Add(New cBookyear(CLng(loadedRow.Item("id")), CStr(loadedRow.Item("name")), CDate(loadedRow.Item("startdate")), CDate(loadedRow.Item("enddate"))))
            Next
        End If

        myDatatable.Dispose()
    End Sub

    ''' <summary>
    ''' Refills the invoice view, then applies either the remembered filters or a text filter. A
    ''' non-empty word replaces the binding source filter set by filterCurrentView.
    ''' </summary>
    Private Sub filterThisTableOn(ByVal filterWord As String, Optional ByVal colName As String = "")
        Me.Out_CompleteInvoicesViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_CompleteInvoicesView)

        If filterWord = "" Then
            ' An emptied search box drops the text filter; the bookyear, customer and paid filters
            ' still set are applied again.
            filterCurrentView()
        Else
            ' Single quotes are doubled so the word stays inside the quoted literal; for example
            ' "it's" becomes "it''s". The word is otherwise used as typed, so it matches whole
            ' cell values unless the user types wildcards.
            Dim escapedWord As String = filterWord.Replace("'", "''")
            If colName.Length > 0 Then
                CType(Me.DataGridView1.DataSource, BindingSource).Filter = colName & " LIKE '" & escapedWord & "'"
            Else
                'ALL thee columns...
                CType(Me.DataGridView1.DataSource, BindingSource).Filter = "name LIKE '" & escapedWord & "' OR code LIKE '" & escapedWord & _
                "' OR adress_street LIKE '" & escapedWord & "' OR contact LIKE '" & escapedWord & "' OR adress_zip LIKE '" & escapedWord & _
                "' OR adress_city LIKE '" & escapedWord & "' OR adress_country LIKE '" & escapedWord & "' OR del_adress_street LIKE '" & escapedWord & _
                "' OR del_adress_zip LIKE '" & escapedWord & "' OR del_adress_city LIKE '" & escapedWord & "' OR del_adress_country LIKE '" & escapedWord & "'"
            End If

        End If
        ' The refilled discounts are converted to the chosen currency again.
        Currency_combo_SelectedIndexChanged(Currency_combo, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Merges the given PDFs in array order into outFile with PdfCopy, keeping their bookmarks and
    ''' form fields. It then prints the result through the shell and enables the action buttons
    ''' again.
    ''' </summary>
    Private Sub CombineMultiplePDFs(ByVal filesNames() As String, ByVal outFile As String)

        ' step 1: creation of a document-object
        Dim NumberOfPages As Integer = 0
        ' Collects the bookmarks of every file; they become the merged file's outline at the end.
        Dim listOfBookmarks As New List(Of System.util.INullValueDictionary(Of String, Object))()
        Dim documentNumber As Integer = 0
        Dim myDocument As iTextSharp.text.Document = Nothing
        Dim writer As pdf.PdfCopy = Nothing
        Do While documentNumber < filesNames.Length
            'create a reader for a certain document
            Dim reader As New pdf.PdfReader(filesNames(documentNumber))
            ' Named destinations are made direct, so links still point at the right pages once the
            ' pages are copied.
            reader.ConsolidateNamedDestinations()
            'retrieve the total number of pages

            Dim numberOfPagesInCurrentDocument As Integer = reader.NumberOfPages
            Dim bookmarks As IList(Of System.util.INullValueDictionary(Of String, Object)) = SimpleBookmark.GetBookmark(reader)
            If bookmarks IsNot Nothing Then
                ' Bookmarks of later files move by the pages already copied. For example, after a
                ' first file of 3 pages, a second file's bookmark to page 2 points to page 5.
                If NumberOfPages <> 0 Then
                    SimpleBookmark.ShiftPageNumbers(bookmarks, NumberOfPages, Nothing)
                End If
                listOfBookmarks.AddRange(bookmarks)
            End If
            NumberOfPages += numberOfPagesInCurrentDocument

            'step 2: we create a writer that listens to the document
            'step 3: we open the document
            If documentNumber = 0 Then
                ' The output document and writer are created once, from the size of the first page
                ' of the first file. Later files are appended to the same writer.
                myDocument = New Document(reader.GetPageSizeWithRotation(1))
                writer = New pdf.PdfCopy(myDocument, New System.IO.FileStream(outFile, System.IO.FileMode.Create))
                myDocument.Open()
            End If
            Dim page As pdf.PdfImportedPage
            For i As Integer = 1 To numberOfPagesInCurrentDocument
                'step 4: we add a page to the document
                If writer IsNot Nothing Then
                    page = writer.GetImportedPage(reader, i)
                    writer.AddPage(page)
                End If
            Next
            Dim form As pdf.PRAcroForm = reader.AcroForm
            If form IsNot Nothing AndAlso writer IsNot Nothing Then
                writer.CopyAcroForm(reader)
            End If
            documentNumber += 1
        Loop

        ' The outline is only set when at least one file had bookmarks.
        If listOfBookmarks.Count > 0 AndAlso writer IsNot Nothing Then
            writer.Outlines = listOfBookmarks
        End If

        ' step 5: we close the document
        If myDocument IsNot Nothing Then
            ' Closing the document finishes the output file before it is handed to the print verb
            ' below.
            myDocument.Close()
        End If


        Dim iprocess As System.Diagnostics.Process
        Dim myprocessStartInfo As New ProcessStartInfo
        ' The shell "print" verb prints the file with the program registered for PDFs, in a hidden
        ' window.
        With myprocessStartInfo
            .Verb = "print"
            .WindowStyle = ProcessWindowStyle.Hidden
            .FileName = outFile
            .UseShellExecute = True
        End With

        iprocess = New System.Diagnostics.Process
        iprocess.EnableRaisingEvents = True
        iprocess.StartInfo = myprocessStartInfo
        Dim printStarted As Boolean = iprocess.Start()

        Dim setstatustextinvokeprocess As New SetStatusTextInvoke(AddressOf SetStatusText)
        Me.ToolStripProgressBar1.Value = 0
        ' The status text goes through Invoke so the label is updated on the form's thread.
        Me.Invoke(setstatustextinvokeprocess, mMessages.translateEntry("<Creation completed, printing launched>"))

        Me.print_invoice_button.Enabled = True
        Me.print_preview_button.Enabled = True
        Me.print_order_button.Enabled = True
        Me.Delete_button.Enabled = True
        Me.DeleteProducts_btn.Enabled = True
        Me.Edit_button.Enabled = True
        Me.CancelPrint_btn.Enabled = False
        ' The buttons are enabled again before waiting on the print process, so the form is usable
        ' as soon as printing starts.
        ButtonsOverride = False
        If Not printStarted Then Return

        ' Waits up to 60 seconds after the print process started, keeping the form responsive with
        ' DoEvents. A process still running after that is killed.
        While Not iprocess.HasExited AndAlso Now <= iprocess.StartTime.AddSeconds(60)
            System.Windows.Forms.Application.DoEvents()
        End While
        If Not iprocess.HasExited Then iprocess.Kill()
    End Sub

    ''' <summary>
    ''' Creates one PDF per entry of compListSmallObjects in list order, using the sorted document
    ''' ids.
    ''' </summary>
    Private Sub createPdfs()
        Dim setstatustextinvoked As New SetStatusTextInvoke(AddressOf SetStatusText)
        Dim setprogbarinvoked As New SetProgressBarInvoke(AddressOf SetProgress)
        Dim currentCount As Integer = 0
        Dim tmpInvoice As FactObject

        Dim numberOfLines As Integer = 0
        If Not compListSmallObjects Is Nothing Then
            numberOfLines = compListSmallObjects.Count
        End If

        Dim listSmallSortObject As cSmallSortObject
        For Each listSmallSortObject In compListSmallObjects
            ' Cancellation is checked before each document; the one being written when the flag is
            ' set still finishes.
            If cancelPrinting Then
                printIsCancelled = True
                Exit Sub
            End If
            currentCount += 1
            tmpInvoice = New FactObject(CDec(listSmallSortObject.docId), typeOfDoc.outgoing)
            Me.Invoke(setstatustextinvoked, mMessages.translateEntry("<Creating pdf>") & " " & CStr(listSmallSortObject.docId) & " (" & CStr(currentCount) & " / " & CStr(numberOfLines) & ")")
            ' The progress bar advances one step per document.
            Me.Invoke(setprogbarinvoked, 1)
            CreatePdf(tmpInvoice, True)
        Next
        tmpInvoice = Nothing
    End Sub

    ''' <summary>
    ''' Creates one PDF per selected grid row, in the order the grid returns its selected rows. The
    ''' outputs use the form's euro form and duplicate checkbox settings.
    ''' </summary>
    Private Sub createUnsortedPdfs()
        Dim setstatustextinvoked As New SetStatusTextInvoke(AddressOf SetStatusText)
        Dim setprogbarinvoked As New SetProgressBarInvoke(AddressOf SetProgress)
        Dim currentCount As Integer = 0
        Dim numberofLines As Integer = 0
        numberofLines = DataGridView1.SelectedRows.Count
        Dim myDataGridViewRow As DataGridViewRow
        For Each myDataGridViewRow In Me.DataGridView1.SelectedRows
            currentCount += 1
            ' The counter is raised before the cancel check, so on cancel it already counts the
            ' skipped row.
            If cancelPrinting Then
                printIsCancelled = True
                Exit Sub
            End If
            Dim invoiceId As Long = CLng(myDataGridViewRow.Cells("inv_id").Value)
            Me.Invoke(setstatustextinvoked, mMessages.translateEntry("<Creating pdf>") & " " & CStr(invoiceId) & " (" & CStr(currentCount) & " / " & CStr(numberofLines) & ")")
            Me.Invoke(setprogbarinvoked, 1)

            Dim newFactObject As New FactObject(CDec(invoiceId), typeOfDoc.outgoing)
            Dim Outputpdf As New cToPDF(newFactObject)
            Outputpdf.pdfFunc(False, Me.UseEuroForm_cb.Checked, Me.UseNewEuroForm_cb.Checked, True, False, False, Me.cb_isduplicate.Checked, False)
        Next
    End Sub


    ''' <summary>
    ''' Selects the grid row whose inv_id equals selectedInvId and scrolls it to the top. A value of
    ''' zero or less means nothing to restore, and the old selection is kept.
    ''' </summary>
    Private Sub reselectSelectedItem()
        If selectedInvId <= 0 Then Exit Sub
        Me.DataGridView1.ClearSelection()
        Dim myDataGridViewRow As DataGridViewRow
        For Each myDataGridViewRow In Me.DataGridView1.Rows
            If CLng(myDataGridViewRow.Cells("inv_id").Value) = selectedInvId Then
                myDataGridViewRow.Selected = True
                Me.DataGridView1.FirstDisplayedScrollingRowIndex = myDataGridViewRow.Index
                Exit For
            End If
        Next
    End Sub

#Region "Filter Methods"

    ''' <summary>
    ''' Stores the chosen bookyear and swaps the buttons, so only one of apply or clear is enabled.
    ''' </summary>
    Private Sub applyFilterBookyear_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyFilterBookyear_button.Click
        m_bookyearToFilter = CLng(Bookyears_CB.SelectedValue)
        applyFilterBookyear_button.Enabled = False
        ClearFilterBookyear_button.Enabled = True
        filterCurrentView()
    End Sub


    Private Sub applyFilterCustomer_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyFilterCustomer_button.Click
        m_customerToFilter = CLng(Me.Customers_CB.SelectedValue)
        applyFilterCustomer_button.Enabled = False
        ClearFilterCustomer_button.Enabled = True
        filterCurrentView()
        ' The refilled discounts are converted to the chosen currency again.
        Currency_combo_SelectedIndexChanged(Currency_combo, EventArgs.Empty)
    End Sub

    Private Sub ClearFilterBookyear_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearFilterBookyear_button.Click
        ' Zero is the "no bookyear" value checked in filterCurrentView.
        Me.m_bookyearToFilter = 0
        Me.applyFilterBookyear_button.Enabled = True
        Me.ClearFilterBookyear_button.Enabled = False
        filterCurrentView()
    End Sub

    Private Sub ClearFilterCustomer_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearFilterCustomer_button.Click
        m_customerToFilter = 0
        Me.applyFilterCustomer_button.Enabled = True
        Me.ClearFilterCustomer_button.Enabled = False
        filterCurrentView()
        Currency_combo_SelectedIndexChanged(Currency_combo, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Rebuilds the view from the two filter ids. With neither set, the full view is loaded. A
    ''' bookyear alone loads only invoices in its date range. A customer alone loads everything and
    ''' then filters on customer. Both together use the combined date and customer query.
    ''' </summary>
    Private Sub filterCurrentView()
        selectionFreezed = True
        Me.OutCompleteInvoicesViewBindingSource.RemoveFilter()
        Out_CompleteInvoicesViewTableAdapter.Fill(SimplyfactDBDataSet.Out_CompleteInvoicesView)
        Dim newFilter As String = ""
        If Me.m_bookyearToFilter <= 0 AndAlso Me.m_customerToFilter <= 0 Then
            filterPayed()
        Else
            If Me.m_bookyearToFilter > 0 AndAlso Me.m_customerToFilter <= 0 Then
                Dim startdate, enddate As Date
                ' The bookyear is turned into its start and end dates. Anything other than two
                ' dates stops the rebuild with a message, leaving the view refilled but
                ' unfiltered.
                Dim dateRange As List(Of Date) = returnMinAndMaxDates(m_bookyearToFilter)
                If dateRange.Count = 2 Then
                    Me.Out_CompleteInvoicesViewTableAdapter.FillByDates(Me.SimplyfactDBDataSet.Out_CompleteInvoicesView, dateRange(0), dateRange(1))
                    dateRange.Clear()
                Else
                    MessageBox.Show(mMessages.translateEntry("<Error while generating view>"))
                    Exit Sub
                End If
            ElseIf Me.m_bookyearToFilter <= 0 AndAlso Me.m_customerToFilter > 0 Then
                ' Only the customer case sets a binding source filter; the date cases limit the
                ' rows through the adapter query instead.
                newFilter = "customer = " & CStr(m_customerToFilter)
            ElseIf Me.m_bookyearToFilter > 0 AndAlso Me.m_customerToFilter > 0 Then
                Dim startdate, enddate As Date
                Dim dateRange As List(Of Date) = returnMinAndMaxDates(m_bookyearToFilter)
                If dateRange.Count = 2 Then
                    Me.Out_CompleteInvoicesViewTableAdapter.FillByDateAndCustomer(Me.SimplyfactDBDataSet.Out_CompleteInvoicesView, dateRange(0), dateRange(1), m_customerToFilter)
                    dateRange.Clear()
                Else
                    MessageBox.Show(mMessages.translateEntry("<Error while generating view>"))
                    Exit Sub
                End If
            End If
            ' For the date cases this is an empty string, which clears any earlier filter before
            ' the paid conditions are added.
            Me.OutCompleteInvoicesViewBindingSource.Filter = newFilter
            filterPayed()
        End If
    End Sub

    ''' <summary>
    ''' Adds the paid checkboxes to the current binding source filter and recolours the rows. For
    ''' example, customer 7 with the paid box checked gives "customer = 7 and payed = 'true'".
    ''' </summary>
    Private Sub filterPayed()

        Dim newFilter As String = ""
        If Not Me.OutCompleteInvoicesViewBindingSource.Filter Is Nothing Then newFilter = Me.OutCompleteInvoicesViewBindingSource.Filter
        If pFilter_payed.Checked Then
            If newFilter.Length > 0 Then
                newFilter &= " and payed = 'true'"
            Else
                newFilter = "payed='true'"
            End If
        End If
        ' When both boxes are checked, both conditions are joined with "and".
        If pFilter_unpayed.Checked Then
            If newFilter.Length > 0 Then
                newFilter &= " and payed = 'false'"
            Else
                newFilter = "payed='false'"
            End If
        End If

        Me.OutCompleteInvoicesViewBindingSource.Filter = newFilter
        setAllMarked()
    End Sub

    ''' <summary>
    ''' Returns a two-item list with the bookyear's start date at index 0 and end date at index 1.
    ''' The id must exist, because row 0 is read without a check.
    ''' </summary>
    Private Function returnMinAndMaxDates(ByVal bookYearId As Long) As List(Of Date)
        Dim newList As New List(Of Date)
        Dim myDatatable As DataTable
        myDatatable = BookyearsTableAdapter.GetDataById(bookYearId)
        newList.Add(CDate(myDatatable.Rows(0).Item("startdate")))
        newList.Add(CDate(myDatatable.Rows(0).Item("enddate")))
        myDatatable.Dispose()
        Return newList
    End Function


#End Region


    ''' <summary>
    ''' Opens a PDF preview for each selected invoice. The first error stops the remaining rows and
    ''' is shown and logged. The cursor is reset afterwards either way.
    ''' </summary>
    Private Sub print_preview_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print_preview_button.Click
        If Me.DataGridView1.SelectedRows.Count <= 0 Then
            Exit Sub
        End If
        Try
            Dim MyDataGridViewRow As DataGridViewRow
            For Each MyDataGridViewRow In Me.DataGridView1.SelectedRows
                Dim invId As Long = CLng((CType(MyDataGridViewRow, DataGridViewRow)).Cells("inv_id").Value)
                Cursor = Cursors.WaitCursor
                Dim invoiceFact As FactObject = New FactObject(invId, typeOfDoc.outgoing)
                Dim Outputpdf As New cToPDF(invoiceFact)
                Outputpdf.pdfFunc(True, Me.UseEuroForm_cb.Checked, Me.UseNewEuroForm_cb.Checked, False, False, False, cb_isduplicate.Checked, False)
            Next
        Catch ex As Exception
            MessageBox.Show(mMessages.translateEntry("<Error while creating pdf>"))
            Main.err.appendError(ex, mMessages.translateEntry("<Error while creating output pdf>"))
        End Try
        Cursor = Cursors.Default
    End Sub

    Private Sub applyFilter_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyFilter_button.Click
        If Me.ColumnTitlesCollection_CB.SelectedItem Is Nothing Then Return
        Dim makeVisible As Boolean = False
        ' The column is shown only when the state combo reads exactly "visible"; any other choice
        ' hides it.
        If CStr(Me.EnOrDisabled_CB.SelectedItem) = "visible" Then makeVisible = True
        ' Rows are marked again afterwards so the colours stay correct after the column change.
        setVisible(CType(Me.ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).title, makeVisible)
        setAllMarked()
    End Sub

    Private Sub PrintPreview_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreview_button.Click
        ' A new printer object is built on each click, so it uses the current grid, the
        ' invisible-rows setting and the only-selected checkbox.
        Printer = New printDataGridClass(Me.DataGridView1, mMessages.translateEntry("<Current outgoing invoices>"), "Admin", m_printInvisibleRows, Me.PrintOnlySelectedRows_cb.Checked)
        Printer.ShowPrintPreviewDialog()
    End Sub

    Private Sub Print_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print_button.Click
        ' Same setup as the preview, but prints directly without showing a dialog.
        Printer = New printDataGridClass(Me.DataGridView1, mMessages.translateEntry("<Current outgoing invoices>"), "Admin", m_printInvisibleRows, Me.PrintOnlySelectedRows_cb.Checked)
        Printer.Print()
    End Sub

End Class
