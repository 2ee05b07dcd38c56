''' <summary>
''' Builds a monthly direct-debit export. When a check starts, the ids of subscriptions are fetched
''' for the first day of the month after the picked one. A background thread then turns each
''' subscription's interval dates in the picked month into export rows, deducting paused product
''' dates. The rows collect in newList and reach the grid through finalSource when finishedGetting
''' fires, after which the grid can be written to CSV or Excel. Two list boxes choose and order the
''' exported columns, and that choice is saved and restored as a named serialized layout, while
''' worker updates to controls go through Invoke with the delegates declared here.
''' </summary>
Public Class er_DirectDebits
    ''' <summary>
    ''' Source of translated message strings via translateEntry, used for status texts, grid
    ''' headers, month names and list captions; taken from cGeneral in the constructor.
    ''' </summary>
    Private mMessages As languageFile
    ''' <summary>
    ''' Language file whose LoadCaptions translates the form's controls once they exist.
    ''' </summary>
    Private mLang As languageFile
    ''' <summary>
    ''' Raised on the worker thread at the end of checkSubscriptions and generateExportDirectDebits;
    ''' CheckNow_btn_Click subscribes setCurrentData just before each run and the run unsubscribes
    ''' it afterwards, so each click yields one grid refresh.
    ''' </summary>
    Private Event finishedGetting()
    Private Event finishedCreating()
    ''' <summary>
    ''' Export buttons refuse to run while this is Nothing; checkSubscriptions replaces it with a
    ''' new collection at the start of every run, and generateExportDirectDebits reads its items.
    ''' </summary>
    Private finalList As cSortableSubscriptionInvoice
    ''' <summary>
    ''' Export rows produced by the last run; rebuilt from scratch each run and handed to
    ''' finalSource through SetOSource.
    ''' </summary>
    Private newList As cSortableExportSubscription
    ''' <summary>
    ''' Single binding source kept for the form's lifetime; the grid is bound to it and only its
    ''' DataSource is swapped, so the column setup applies to whatever list it holds.
    ''' </summary>
    Private finalSource As New BindingSource
    ''' <summary>
    ''' Subscription ids filled on the UI thread by getIdList before the worker starts, then only
    ''' read by checkSubscriptions.
    ''' </summary>
    Private idList As New List(Of Long)
    ''' <summary>
    ''' First and last day of the picked month, set by the picker handler on the UI thread and read
    ''' by the worker as the range for interval dates.
    ''' </summary>
    Private firstOfMonth, lastOfMonth As DateTime
    ''' <summary>
    ''' Columns offered but not chosen; bound to ListBox1, and every entry left here is hidden
    ''' before an export.
    ''' </summary>
    Private possibleList As List(Of cListItem)
    ''' <summary>
    ''' Chosen columns in export order; bound to ListBox2, persisted by SaveTemplate_btn_Click and
    ''' restored by deserializeListbox2.
    ''' </summary>
    Private selectedList As New List(Of cListItem)
    Private resetBtn As New SetCheckNowButton(AddressOf SetcheckNowBtn)
    Private xlsBtn As New SetCheckNowButton(AddressOf SetToXlsBtn)
    Private csvBtn As New SetCheckNowButton(AddressOf SetToCsvBtn)
    ''' <summary>
    ''' Adapter for the paused-product table; created in initialiseConnections, queried for each
    ''' product and date by checkPausedDate, and released by disposeConnections.
    ''' </summary>
    Friend WithEvents subscriptionproductspausedTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.subscription_products_pausedTableAdapter

    ''' <summary>
    ''' Takes the shared language objects first, builds the designer controls, then the adapter, and
    ''' only then translates captions, since LoadCaptions walks the controls that
    ''' InitializeComponent creates. Load and the picker's ValueChanged are wired here by hand
    ''' rather than through Handles clauses.
    ''' </summary>
    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        initialiseConnections()
        'translate if necessary
        mLang.LoadCaptions(Me)
        AddHandler Load, AddressOf er_DirectDebits_Load
        AddHandler StartDate_dtp.ValueChanged, AddressOf StartDate_dtp_ValueChanged
    End Sub
    ''' <summary>
    ''' Builds the full column list before deserializeListbox2, which removes restored columns from
    ''' possibleList and therefore needs it filled. Setting the picker to today raises ValueChanged
    ''' when this assignment changes its value, so the month bounds get set before a check starts.
    ''' </summary>
    Private Sub er_DirectDebits_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        createExportList_1()
        deserializeListbox2()
        StartDate_dtp.Value = Now.Date
    End Sub
    ''' <summary>
    ''' The interval dates of the picked month are those from its first to its last day.
    ''' </summary>
    Private Sub StartDate_dtp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Example: any day in March gives the 1st of March here, and adding a month then
        ' subtracting a day gives the 1st of April minus one, the 31st of March; month lengths and
        ' leap years come out right this way.
        firstOfMonth = New Date(StartDate_dtp.Value.Year, StartDate_dtp.Value.Month, 1)
        lastOfMonth = firstOfMonth.AddMonths(1).AddDays(-1)
    End Sub
    ''' <summary>
    ''' Called from the constructor, so the adapter exists before checkPausedDate can run on the
    ''' worker.
    ''' </summary>
    Private Sub initialiseConnections()
        subscriptionproductspausedTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.subscription_products_pausedTableAdapter
    End Sub
    ''' <summary>
    ''' Releases the adapter created in initialiseConnections; checkPausedDate cannot query after
    ''' this.
    ''' </summary>
    Private Sub disposeConnections()
        subscriptionproductspausedTableAdapter.Dispose()
    End Sub
    ''' <summary>
    ''' Runs on the UI thread from CheckNow_btn_Click before the worker starts, replacing idList
    ''' with the ids returned by GetDataByAutoDateDirectDebit and sizing the progress bar to that
    ''' count so one step per subscription fills it.
    ''' </summary>
    Private Sub getIdList()
        Dim mTable As New DataTable
        idList = New List(Of Long)
        ' The query date is the first day of the month after the picked one, e.g. any day in March
        ' queries with the 1st of April; it is computed from the picker value directly, not from
        ' firstOfMonth.
        Dim dateToCheck As Date = New Date(StartDate_dtp.Value.Year, StartDate_dtp.Value.Month, 1)
        dateToCheck = dateToCheck.AddMonths(1)
        mTable = SubscriptionsTableAdapter.GetDataByAutoDateDirectDebit(dateToCheck)

        Dim oRows As DataRow
        For Each oRows In mTable.Rows
            ' Each row's id column is converted through mc_general.mc_lng before being stored.
            idList.Add(mc_general.mc_lng(oRows("id")))
        Next
        ToolStripProgressBar1.Maximum = idList.Count
    End Sub
    ''' <summary>
    ''' Worker-thread body started by CheckNow_btn_Click: it resets the progress bar, rebuilds
    ''' newList from idList, and touches controls only through Invoke. Afterwards it raises
    ''' finishedGetting so setCurrentData binds the rows, re-enables the three buttons the click
    ''' handler disabled, and detaches setCurrentData so the next click's AddHandler does not add a
    ''' second subscription.
    ''' </summary>
    Private Sub checkSubscriptions()
        Dim del1 As New ResetProgressBarInvoke(AddressOf ResetProgress)
        Invoke(del1)
        Dim del2 As New SetProgressBarInvoke(AddressOf SetProgress)
        finalList = New cSortableSubscriptionInvoice
        Dim countList As Integer = 0
        Dim totalList As Integer = idList.Count
        newList = New cSortableExportSubscription
        ' The default currency name is looked up once per run and stamped on every row; any
        ' failure of the lookup leaves it empty rather than stopping the run.
        Dim cuur As String = ""
        Try
            cuur = mc_general.mc_str(CurrenciesTableAdapter.SelectNameByIDQuery(My.Settings.defaultCurrency))
        Catch ex As Exception
            cuur = ""
        End Try

        Dim id As Long
        Dim i As Integer = 1
        Dim temp As cSubscription
        For Each id In idList
            Try
                countList += 1
                Dim del As New SetStatusTextInvoke(AddressOf SetStatusText)
                ' Status text such as 3 / 40 is set on the UI thread; countList counts every id,
                ' including ones that fail further on.
                Invoke(del, mMessages.translateEntry("<Processing subscription >") & countList & " / " & totalList)
                ' Each subscription is loaded fresh by id, and only its export-related properties
                ' are read in.
                temp = New cSubscription(id)
                temp.loadTinyExportPropertiesById()

                Dim countSubScr As New List(Of cSubscriptionCounter)
                ' returnIntervalDates yields counter objects for the picked month range, each with
                ' a date, a count and its interval dates; an empty result skips the subscription
                ' without adding rows.
                countSubScr = temp.returnIntervalDates(firstOfMonth, lastOfMonth)
                If countSubScr.Count > 0 Then
                    For Each dateObject As cSubscriptionCounter In countSubScr
                        ' Only subscriptions with a positive directDebit produce rows; the check
                        ' sits inside the date loop, so a subscription without it walks its dates
                        ' and adds nothing.
                        If temp.directDebit > 0 Then
                            Dim tmpStr As String = ""
                            Dim totalExcl As Double = 0.0
                            Dim totalIncl As Double = 0.0
                            Dim totalVat As Double = 0.0
                            For Each prd As cSubscription_Product In temp.listOfProducts
                                tmpStr &= prd.prodDetails.name & ","
                                Dim countPaused As Integer = 0
                                ' Each interval date covered by this counter is checked against
                                ' the pause table, and every paused date lowers this product's
                                ' multiplier by one.
                                For Each pausedate As Date In dateObject.myIntervalDates
                                    If checkPausedDate(prd.id, pausedate) Then
                                        countPaused += 1
                                    End If
                                Next
                                ' Worked example: netprice 10, quantity 2, tax 21, myCounter 3 and
                                ' one paused date give excl 10*2*2 = 40 and incl 40*1.21 = 48.4;
                                ' after the loop the VAT comes out as 48.4 - 40 = 8.4.
                                totalExcl += prd.netprice * prd.quantity * (dateObject.myCounter - countPaused)
                                totalIncl += prd.netprice * prd.quantity * (1 + prd.tax / 100) * (dateObject.myCounter - countPaused)
                            Next
                            ' Totals are rounded to four decimals, and VAT is taken as the
                            ' difference of the rounded totals so incl equals excl plus vat on
                            ' every row.
                            totalExcl = Math.Round(totalExcl, 4)
                            totalIncl = Math.Round(totalIncl, 4)
                            totalVat = Math.Round(totalIncl - totalExcl, 4)
                            ' Product names were joined with a trailing comma, so A,B, becomes
                            ' A,B; TrimEnd removes every trailing comma, not only the last one.
                            If tmpStr.EndsWith(",") Then
                                tmpStr = tmpStr.TrimEnd(",")
                            End If
                            ' One row per interval date: the debit and credit fields come from the
                            ' subscription's direct-debit record, the name and bank account from
                            ' its customer, and i is the row's running number.
                            Dim newExport As New cExportSubscription(temp.completeDirectDebit.debitkey, temp.completeDirectDebit.debitnr, temp.completeDirectDebit.creditnr, temp.completeDirectDebit.creditnumber, temp.completeDirectDebit.creditiban, temp.completeDirectDebit.creditremark, temp.completeCustomer.name, temp.completeCustomer.bankAccount, dateObject.myDate, i, totalIncl, totalExcl, totalVat, tmpStr, convertMonthToText(dateObject.myDate.Month), dateObject.myDate.Year.ToString)
                            newExport.myCurrency = cuur
                            ' Rows that checkIfPresent reports as already present are dropped, and
                            ' i only advances on an added row, so the running numbers stay
                            ' consecutive.
                            If Not newList Is Nothing Then
                                If Not newList.checkIfPresent(newExport) Then
                                    newList.Add(newExport)
                                    i += 1
                                End If
                            End If


                            tmpStr = Nothing
                            newExport = Nothing
                        End If
                    Next
                    countSubScr.Clear()
                End If
                countSubScr = Nothing
            Catch ex2 As Exception
                ' A failure for one subscription is shown and the loop moves on to the next id.
                MessageBox.Show(ex2.ToString)
            Finally
                temp = Nothing
                Dim del3 As New SetProgressBarInvoke(AddressOf SetProgress)
                Try
                    Invoke(del3, New Object() {1})
                Catch ex3 As ObjectDisposedException
                Catch ex3 As InvalidOperationException
                End Try
            End Try
            ' Stops the run once the form is disposed, for example by Cancel_btn_Click, so no
            ' further Invoke is attempted on it.
            If IsDisposed Then Exit Sub
        Next
        ' A step of 100 after the per-subscription steps pushes the bar to its maximum, since
        ' PerformStep does not go past Maximum.
        Dim del4 As New SetProgressBarInvoke(AddressOf SetProgress)
        Invoke(del4, New Object() {100})

        ' setCurrentData, attached by the click handler, runs here synchronously on this worker
        ' thread.
        RaiseEvent finishedGetting()

        Dim del5 As New SetCheckNowButton(AddressOf SetcheckNowBtn)
        Invoke(del5, New Object() {True})
        Dim del6 As New SetCheckNowButton(AddressOf SetToCsvBtn)
        Invoke(del6, New Object() {True})
        Dim del7 As New SetCheckNowButton(AddressOf SetToXlsBtn)
        Invoke(del7, New Object() {True})
        RemoveHandler finishedGetting, AddressOf setCurrentData
    End Sub
    ''' <summary>
    ''' Returns True only when the paused-status query for this product id and date yields a value
    ''' that is not False; Nothing, meaning no matching row, counts as not paused. The comparison
    ''' with False is made on an Object, so it relies on late-bound conversion of the returned
    ''' value.
    ''' </summary>
    Private Function checkPausedDate(ByVal subscrProdId As Long, ByVal checkDate As Date) As Boolean
        Dim findDate As Object = subscriptionproductspausedTableAdapter.SelectStatusByIdAndDate(subscrProdId, checkDate)
        If findDate Is Nothing OrElse findDate = False Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Handler for finishedGetting, so it normally runs on the worker thread: newList is first put
    ''' into finalSource on the UI thread, then the grid is bound and its columns set up through
    ''' Invoke. The Else branch does the same work directly when already on the UI thread.
    ''' </summary>
    Private Sub setCurrentData()
        Dim SetOSourceDel As New SetOtherSource(AddressOf SetOSource)
        Invoke(SetOSourceDel, New Object() {newList})
        If DataGridView1.InvokeRequired Then
            Dim SetDG As New SetDatagridSource(AddressOf SetDGSource)
            Invoke(SetDG, New Object() {finalSource})
            Dim SetDGColumnsDel As New SetDatagridColumns(AddressOf SetDGColumns)
            Invoke(SetDGColumnsDel)
        Else
            ' Binding makes the grid generate one column per public property of the export rows;
            ' the names looked up below must match those property names, and this block must be
            ' kept in step with SetDGColumns.
            DataGridView1.DataSource = finalSource

            ' Fill columns share the free width in proportion to FillWeight, so the name column at
            ' 80 gets about 2.7 times the width of the debit key at 30.
            DataGridView1.Columns("myCustomerName").HeaderText = mMessages.translateEntry("<Name>")
            DataGridView1.Columns("myCustomerName").FillWeight = 80
            DataGridView1.Columns("myCustomerName").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myCustomerName").ValueType = GetType(String)
            DataGridView1.Columns("myCustomerName").ReadOnly = True
            DataGridView1.Columns("myCustomerName").SortMode = DataGridViewColumnSortMode.Automatic


            DataGridView1.Columns("myCustomerBankAccount").HeaderText = mMessages.translateEntry("<Bank account>")
            DataGridView1.Columns("myCustomerBankAccount").FillWeight = 80
            DataGridView1.Columns("myCustomerBankAccount").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myCustomerBankAccount").ValueType = GetType(String)
            DataGridView1.Columns("myCustomerBankAccount").ReadOnly = True
            DataGridView1.Columns("myCustomerBankAccount").SortMode = DataGridViewColumnSortMode.Automatic


            DataGridView1.Columns("myDebitKey").HeaderText = mMessages.translateEntry("<Debitkey>")
            DataGridView1.Columns("myDebitKey").FillWeight = 30
            DataGridView1.Columns("myDebitKey").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myDebitKey").ValueType = GetType(String)
            DataGridView1.Columns("myDebitKey").ReadOnly = True
            DataGridView1.Columns("myDebitKey").SortMode = DataGridViewColumnSortMode.Automatic


            DataGridView1.Columns("myDebitNr").HeaderText = mMessages.translateEntry("<Debitnr>")
            DataGridView1.Columns("myDebitNr").FillWeight = 50
            DataGridView1.Columns("myDebitNr").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myDebitNr").ValueType = GetType(String)
            DataGridView1.Columns("myDebitNr").ReadOnly = True
            DataGridView1.Columns("myDebitNr").SortMode = DataGridViewColumnSortMode.Automatic


            DataGridView1.Columns("myCreditNr").HeaderText = mMessages.translateEntry("<Creditnr id>")
            DataGridView1.Columns("myCreditNr").FillWeight = 60
            DataGridView1.Columns("myCreditNr").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myCreditNr").ValueType = GetType(Long)
            DataGridView1.Columns("myCreditNr").ReadOnly = True
            DataGridView1.Columns("myCreditNr").SortMode = DataGridViewColumnSortMode.Automatic


            DataGridView1.Columns("myCreditNumber").HeaderText = mMessages.translateEntry("<Creditnumber>")
            DataGridView1.Columns("myCreditNumber").FillWeight = 60
            DataGridView1.Columns("myCreditNumber").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myCreditNumber").ValueType = GetType(String)
            DataGridView1.Columns("myCreditNumber").ReadOnly = True
            DataGridView1.Columns("myCreditNumber").SortMode = DataGridViewColumnSortMode.Automatic

            DataGridView1.Columns("myCreditIban").HeaderText = mMessages.translateEntry("<Credit iban>")
            DataGridView1.Columns("myCreditIban").FillWeight = 60
            DataGridView1.Columns("myCreditIban").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myCreditIban").ValueType = GetType(String)
            DataGridView1.Columns("myCreditIban").ReadOnly = True
            DataGridView1.Columns("myCreditIban").SortMode = DataGridViewColumnSortMode.Automatic

            DataGridView1.Columns("myCreditRemark").HeaderText = mMessages.translateEntry("<Credit remark>")
            DataGridView1.Columns("myCreditRemark").FillWeight = 60
            DataGridView1.Columns("myCreditRemark").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myCreditRemark").ValueType = GetType(String)
            DataGridView1.Columns("myCreditRemark").ReadOnly = True
            DataGridView1.Columns("myCreditRemark").SortMode = DataGridViewColumnSortMode.Automatic

            DataGridView1.Columns("myStartDate").HeaderText = mMessages.translateEntry("<Date>")
            DataGridView1.Columns("myStartDate").FillWeight = 50
            DataGridView1.Columns("myStartDate").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myStartDate").ReadOnly = True
            DataGridView1.Columns("myStartDate").SortMode = DataGridViewColumnSortMode.Automatic

            DataGridView1.Columns("myCounter").HeaderText = mMessages.translateEntry("<Counter>")
            DataGridView1.Columns("myCounter").FillWeight = 30
            DataGridView1.Columns("myCounter").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myCounter").ReadOnly = True
            DataGridView1.Columns("myCounter").SortMode = DataGridViewColumnSortMode.Automatic

            DataGridView1.Columns("myTotalIncl").HeaderText = mMessages.translateEntry("<Total incl>")
            DataGridView1.Columns("myTotalIncl").FillWeight = 50
            DataGridView1.Columns("myTotalIncl").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myTotalIncl").ReadOnly = True
            DataGridView1.Columns("myTotalIncl").SortMode = DataGridViewColumnSortMode.Automatic

            DataGridView1.Columns("myTotalExcl").HeaderText = mMessages.translateEntry("<Total excl>")
            DataGridView1.Columns("myTotalExcl").FillWeight = 50
            DataGridView1.Columns("myTotalExcl").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myTotalExcl").ReadOnly = True
            DataGridView1.Columns("myTotalExcl").SortMode = DataGridViewColumnSortMode.Automatic

            DataGridView1.Columns("myTotalVat").HeaderText = mMessages.translateEntry("<Total vat>")
            DataGridView1.Columns("myTotalVat").FillWeight = 50
            DataGridView1.Columns("myTotalVat").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myTotalVat").ReadOnly = True
            DataGridView1.Columns("myTotalVat").SortMode = DataGridViewColumnSortMode.Automatic

            DataGridView1.Columns("myProducts").HeaderText = mMessages.translateEntry("<Products>")
            DataGridView1.Columns("myProducts").FillWeight = 50
            DataGridView1.Columns("myProducts").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myProducts").ReadOnly = True
            DataGridView1.Columns("myProducts").SortMode = DataGridViewColumnSortMode.Automatic

            DataGridView1.Columns("myMonth").HeaderText = mMessages.translateEntry("<Month>")
            DataGridView1.Columns("myMonth").FillWeight = 50
            DataGridView1.Columns("myMonth").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myMonth").ReadOnly = True
            DataGridView1.Columns("myMonth").SortMode = DataGridViewColumnSortMode.Automatic

            DataGridView1.Columns("myYear").HeaderText = mMessages.translateEntry("<Year>")
            DataGridView1.Columns("myYear").FillWeight = 50
            DataGridView1.Columns("myYear").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myYear").ReadOnly = True
            DataGridView1.Columns("myYear").SortMode = DataGridViewColumnSortMode.Automatic

            DataGridView1.Columns("myCurrency").HeaderText = mMessages.translateEntry("<Currency>")
            DataGridView1.Columns("myCurrency").FillWeight = 30
            DataGridView1.Columns("myCurrency").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myCurrency").ReadOnly = True
            DataGridView1.Columns("myCurrency").SortMode = DataGridViewColumnSortMode.Automatic


            ' Lets the user drag grid columns into another order.
            DataGridView1.AllowUserToOrderColumns = True
        End If
    End Sub

    ''' <summary>
    ''' Builds newList from finalList instead of from idList. An item whose direct debit matches an
    ''' existing row on debit number, debit key and the month and year of the debit's start date is
    ''' folded into that row, and any other item becomes a new row. Items whose direct debit starts
    ''' after the item's date produce nothing. It ends like checkSubscriptions, raising
    ''' finishedGetting and detaching setCurrentData.
    ''' </summary>
    Private Sub generateExportDirectDebits()
        ' Nothing to do while no check has set finalList.
        If finalList Is Nothing Then Exit Sub

        Dim del1 As New ResetProgressBarInvoke(AddressOf ResetProgress)
        Invoke(del1)
        Dim totalLines As Integer = finalList.Count
        Dim del2 As New SetProgressBarInvoke(AddressOf SetProgress)
        newList = New cSortableExportSubscription
        Dim i As Integer = 1
        Dim j As Integer = 0
        Dim cuur As String = ""
        Try
            cuur = mc_general.mc_str(CurrenciesTableAdapter.SelectNameByIDQuery(My.Settings.defaultCurrency))
        Catch ex As Exception
            cuur = ""
        End Try
        Dim del3 As New SetStatusTextInvoke(AddressOf SetStatusText)

        For Each curitem As cSubscriptionInvoice In finalList
            j += 1
            Invoke(del3, mMessages.translateEntry("<Processing subscription >") & j & " / " & totalLines)
            'set stuff
            Dim doesAlreadyExist As Boolean = False
            For Each newExport As cExportSubscription In newList
                ' The first matching row takes the item; Exit For stops the search, so an item is
                ' merged into one row at most.
                If newExport.myDebitNr = curitem.mySubscription.completeDirectDebit.debitnr AndAlso newExport.myDebitKey = curitem.mySubscription.completeDirectDebit.debitkey AndAlso newExport.myMonth = curitem.mySubscription.completeDirectDebit.startdate.Month.ToString AndAlso newExport.myYear = curitem.mySubscription.completeDirectDebit.startdate.Year.ToString AndAlso curitem.mySubscription.completeDirectDebit.startdate <= curitem.myDate Then
                    Dim tmpStr As String = ""
                    For Each prd As cSubscription_Product In curitem.mySubscription.listOfProducts
                        tmpStr &= prd.prodDetails.name & ","
                        ' Merged totals are added with no pause deduction, and the products string
                        ' grows by a comma plus this item's names.
                        newExport.myTotalExcl += prd.netprice * prd.quantity * curitem.myCounter
                        newExport.myTotalIncl += prd.netprice * prd.quantity * (1 + prd.tax / 100) * curitem.myCounter
                    Next
                    If tmpStr.EndsWith(",") Then
                        tmpStr = tmpStr.TrimEnd(",")
                    End If
                    If tmpStr.Length > 0 Then
                        newExport.myProducts &= "," & tmpStr
                    End If
                    ' VAT is recomputed from the running totals after each merge rather than
                    ' summed separately.
                    newExport.myTotalVat = newExport.myTotalIncl - newExport.myTotalExcl
                    doesAlreadyExist = True
                    Exit For
                End If
            Next

            Dim tmpStr2 As String = ""
            Dim totalLimitExcl As Double = 0.0
            Dim totalLimitIncl As Double = 0.0
            Dim totalLimitVat As Double = 0.0

            'calculate stuff
            If Not doesAlreadyExist AndAlso curitem.mySubscription.completeDirectDebit.startdate <= curitem.myDate Then
                ' New rows get a running number i starting at 1, totals rounded to four decimals
                ' and VAT as their rounded difference, as in checkSubscriptions.
                For Each prd As cSubscription_Product In curitem.mySubscription.listOfProducts
                    If curitem.mySubscription.completeDirectDebit.startdate <= curitem.myDate Then
                        tmpStr2 &= prd.prodDetails.name & ","
                        totalLimitExcl += prd.netprice * prd.quantity * curitem.myCounter
                        totalLimitIncl += prd.netprice * prd.quantity * (1 + prd.tax / 100) * curitem.myCounter
                    End If
                Next
                totalLimitExcl = Math.Round(totalLimitExcl, 4)
                totalLimitIncl = Math.Round(totalLimitIncl, 4)
                totalLimitVat = Math.Round(totalLimitIncl - totalLimitExcl, 4)
                If tmpStr2.EndsWith(",") Then
                    tmpStr2 = tmpStr2.TrimEnd(",")
                End If
                Dim newExport As New cExportSubscription(curitem.mySubscription.completeDirectDebit.debitkey, curitem.mySubscription.completeDirectDebit.debitnr, curitem.mySubscription.completeDirectDebit.creditnr, curitem.mySubscription.completeDirectDebit.creditnumber, curitem.mySubscription.completeDirectDebit.creditiban, curitem.mySubscription.completeDirectDebit.creditremark, curitem.mySubscription.completeCustomer.name, curitem.mySubscription.completeCustomer.bankAccount, curitem.myDate, i, totalLimitIncl, totalLimitExcl, totalLimitVat, tmpStr2, convertMonthToText(curitem.myDate.Month), curitem.myDate.Year.ToString)
                newExport.myCurrency = cuur
                newList.Add(newExport)
                i += 1
                tmpStr2 = Nothing
                newExport = Nothing
            End If
            totalLimitExcl = 0.0
            totalLimitIncl = 0.0
            totalLimitVat = 0.0

            curitem = Nothing
        Next
        i = 0
        j = 0

        Dim del4 As New SetProgressBarInvoke(AddressOf SetProgress)
        Invoke(del4, New Object() {100})

        RaiseEvent finishedGetting()

        RemoveHandler finishedGetting, AddressOf setCurrentData

    End Sub
    ''' <summary>
    ''' Applies the column choice to the grid before an export: all columns are shown, those still
    ''' in ListBox1 are hidden, and the ListBox2 entries get display positions 0, 1, 2 and so on in
    ''' list order. Every myValue must name an existing grid column.
    ''' </summary>
    Private Sub orderHideColumnsAndRemoveRows()
        For Each mColumn As DataGridViewColumn In DataGridView1.Columns
            mColumn.Visible = True
        Next
        For Each mItem As cListItem In ListBox1.Items
            DataGridView1.Columns.Item(mItem.myValue).Visible = False
        Next
        Dim k As Integer = 0
        For Each mItem As cListItem In ListBox2.Items
            DataGridView1.Columns.Item(mItem.myValue).DisplayIndex = k
            k += 1
        Next

    End Sub

    ''' <summary>
    ''' Maps 1 to 12 to translated month names and anything else to the unknown entry; the keys
    ''' passed to translateEntry must match the language file's entries exactly as written here.
    ''' </summary>
    Private Function convertMonthToText(ByVal whichMonth As Integer) As String
        Select Case whichMonth
            Case 1
                Return mMessages.translateEntry("<january>")
            Case 2
                Return mMessages.translateEntry("<february>")
            Case 3
                Return mMessages.translateEntry("<march>")
            Case 4
                Return mMessages.translateEntry("<april>")
            Case 5
                Return mMessages.translateEntry("<may>")
            Case 6
                Return mMessages.translateEntry("<june>")
            Case 7
                Return mMessages.translateEntry("<juli>")
            Case 8
                Return mMessages.translateEntry("<august>")
            Case 9
                Return mMessages.translateEntry("<september>")
            Case 10
                Return mMessages.translateEntry("<oktober>")
            Case 11
                Return mMessages.translateEntry("<november>")
            Case 12
                Return mMessages.translateEntry("<december>")
            Case Else
                Return mMessages.translateEntry("<unknown>")
        End Select
    End Function

    ''' <summary>
    ''' Restores the saved column choice stored under DirectDebitsView: every saved item is appended
    ''' to selectedList and every possibleList entry with the same myValue is removed, so a column
    ''' never appears in both boxes. A failed read is reported and leaves tmpItem Nothing, which
    ''' keeps the default lists.
    ''' </summary>
    Private Sub deserializeListbox2()
        Dim tmpItem As s_ListItem
        Try
            Dim mySerializer As New mc_serializer("DirectDebitsView")
            tmpItem = mySerializer.deSerializeToListItem
        Catch ex As Exception
            MessageBox.Show("Error while trying to deserialize" & vbNewLine & ex.ToString)
        End Try
        If Not tmpItem Is Nothing Then
            Dim countListItems As Integer = 0
            If Not tmpItem.myListItems Is Nothing Then
                For countListItems = 0 To tmpItem.myListItems.GetUpperBound(0)
                    ' The saved objects themselves are added, so their captions are the ones from
                    ' the time of saving.
                    selectedList.Add(tmpItem.myListItems(countListItems))
                    ' Matches are collected first and removed afterwards, because removing from
                    ' possibleList inside its own For Each would throw.
                    Dim toRemove As New List(Of cListItem)
                    'remove from possiblelist
                    For Each li As cListItem In possibleList
                        If li.myValue = tmpItem.myListItems(countListItems).myValue Then
                            toRemove.Add(li)
                        End If
                    Next
                    For Each li As cListItem In toRemove
                        possibleList.Remove(li)
                    Next
                Next
            End If
        End If
        ' Rebinding runs in every case, including an empty or failed restore.
        redrawListboxes()
    End Sub
    Public Delegate Sub SetDatagridColumns()
    ''' <summary>
    ''' Target of SetStatusTextInvoke; it touches a control, so the worker calls it only through
    ''' Invoke.
    ''' </summary>
    Public Sub SetStatusText(ByVal text As String)
        ToolStripStatusLabel1.Text = text
    End Sub
    Public Delegate Sub SetStatusTextInvoke(ByVal text As String)
    Public Delegate Sub SetToXlsButton(ByVal TrueOrFalse As Boolean)
    Public Delegate Sub SetToCsvButton(ByVal TrueOrFalse As Boolean)
    Public Delegate Sub SetProgressBarInvoke(ByVal WSteps As Integer)
    ''' <summary>
    ''' Adds WSteps to the bar by making it the step size before PerformStep; checkSubscriptions
    ''' passes 1 per subscription and 100 at the end.
    ''' </summary>
    Public Sub SetProgress(ByVal WSteps As Integer)
        ToolStripProgressBar1.Step = WSteps
        ToolStripProgressBar1.PerformStep()
    End Sub
    Public Delegate Sub ResetProgressBarInvoke()
    ''' <summary>
    ''' Resets the bar to zero at the start of each run; Maximum stays as getIdList set it.
    ''' </summary>
    Public Sub ResetProgress()
        ToolStripProgressBar1.Value = 0
    End Sub
    Public Delegate Sub SetDatagridSource(ByVal WSource As BindingSource)
    Public Sub SetDGSource(ByVal WSource As BindingSource)
        DataGridView1.DataSource = WSource
    End Sub
    Public Delegate Sub SortDatagridSourceByDate()
    Public Sub SortDGSourceByDate()
        ' Sorts the grid rows by the myStartDate column, earliest first.
        DataGridView1.Sort(DataGridView1.Columns("myStartDate"), System.ComponentModel.ListSortDirection.Ascending)
    End Sub
    Public Delegate Sub SetOtherSource(ByVal WSource As cSortableExportSubscription)
    ''' <summary>
    ''' Swapping the binding source's list refreshes the bound grid with the new rows.
    ''' </summary>
    Public Sub SetOSource(ByVal WSource As cSortableExportSubscription)
        finalSource.DataSource = WSource
    End Sub
    ''' <summary>
    ''' UI-thread twin of the Else branch in setCurrentData, invoked when the worker reaches it;
    ''' both set the same headers, widths, types and sort modes and must change together.
    ''' </summary>
    Public Sub SetDGColumns()

        DataGridView1.Columns("myCustomerName").HeaderText = mMessages.translateEntry("<Name>")
        DataGridView1.Columns("myCustomerName").FillWeight = 80
        DataGridView1.Columns("myCustomerName").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myCustomerName").ValueType = GetType(String)
        DataGridView1.Columns("myCustomerName").ReadOnly = True
        DataGridView1.Columns("myCustomerName").SortMode = DataGridViewColumnSortMode.Automatic


        DataGridView1.Columns("myCustomerBankAccount").HeaderText = mMessages.translateEntry("<Bank account>")
        DataGridView1.Columns("myCustomerBankAccount").FillWeight = 80
        DataGridView1.Columns("myCustomerBankAccount").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myCustomerBankAccount").ValueType = GetType(String)
        DataGridView1.Columns("myCustomerBankAccount").ReadOnly = True
        DataGridView1.Columns("myCustomerBankAccount").SortMode = DataGridViewColumnSortMode.Automatic


        DataGridView1.Columns("myDebitKey").HeaderText = mMessages.translateEntry("<Debitkey>")
        DataGridView1.Columns("myDebitKey").FillWeight = 30
        DataGridView1.Columns("myDebitKey").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myDebitKey").ValueType = GetType(String)
        DataGridView1.Columns("myDebitKey").ReadOnly = True
        DataGridView1.Columns("myDebitKey").SortMode = DataGridViewColumnSortMode.Automatic


        DataGridView1.Columns("myDebitNr").HeaderText = mMessages.translateEntry("<Debitnr>")
        DataGridView1.Columns("myDebitNr").FillWeight = 50
        DataGridView1.Columns("myDebitNr").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myDebitNr").ValueType = GetType(String)
        DataGridView1.Columns("myDebitNr").ReadOnly = True
        DataGridView1.Columns("myDebitNr").SortMode = DataGridViewColumnSortMode.Automatic


        DataGridView1.Columns("myCreditNr").HeaderText = mMessages.translateEntry("<Creditnr id>")
        DataGridView1.Columns("myCreditNr").FillWeight = 60
        DataGridView1.Columns("myCreditNr").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myCreditNr").ValueType = GetType(Long)
        DataGridView1.Columns("myCreditNr").ReadOnly = True
        DataGridView1.Columns("myCreditNr").SortMode = DataGridViewColumnSortMode.Automatic


        DataGridView1.Columns("myCreditNumber").HeaderText = mMessages.translateEntry("<Creditnumber>")
        DataGridView1.Columns("myCreditNumber").FillWeight = 60
        DataGridView1.Columns("myCreditNumber").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myCreditNumber").ValueType = GetType(String)
        DataGridView1.Columns("myCreditNumber").ReadOnly = True
        DataGridView1.Columns("myCreditNumber").SortMode = DataGridViewColumnSortMode.Automatic

        DataGridView1.Columns("myCreditIban").HeaderText = mMessages.translateEntry("<Credit iban>")
        DataGridView1.Columns("myCreditIban").FillWeight = 60
        DataGridView1.Columns("myCreditIban").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myCreditIban").ValueType = GetType(String)
        DataGridView1.Columns("myCreditIban").ReadOnly = True
        DataGridView1.Columns("myCreditIban").SortMode = DataGridViewColumnSortMode.Automatic

        DataGridView1.Columns("myCreditRemark").HeaderText = mMessages.translateEntry("<Credit remark>")
        DataGridView1.Columns("myCreditRemark").FillWeight = 60
        DataGridView1.Columns("myCreditRemark").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myCreditRemark").ValueType = GetType(String)
        DataGridView1.Columns("myCreditRemark").ReadOnly = True
        DataGridView1.Columns("myCreditRemark").SortMode = DataGridViewColumnSortMode.Automatic

        DataGridView1.Columns("myStartDate").HeaderText = mMessages.translateEntry("<Date>")
        DataGridView1.Columns("myStartDate").FillWeight = 50
        DataGridView1.Columns("myStartDate").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myStartDate").ReadOnly = True
        DataGridView1.Columns("myStartDate").SortMode = DataGridViewColumnSortMode.Automatic

        DataGridView1.Columns("myCounter").HeaderText = mMessages.translateEntry("<Counter>")
        DataGridView1.Columns("myCounter").FillWeight = 30
        DataGridView1.Columns("myCounter").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myCounter").ReadOnly = True
        DataGridView1.Columns("myCounter").SortMode = DataGridViewColumnSortMode.Automatic

        DataGridView1.Columns("myTotalIncl").HeaderText = mMessages.translateEntry("<Total incl>")
        DataGridView1.Columns("myTotalIncl").FillWeight = 50
        DataGridView1.Columns("myTotalIncl").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myTotalIncl").ReadOnly = True
        DataGridView1.Columns("myTotalIncl").SortMode = DataGridViewColumnSortMode.Automatic

        DataGridView1.Columns("myTotalExcl").HeaderText = mMessages.translateEntry("<Total excl>")
        DataGridView1.Columns("myTotalExcl").FillWeight = 50
        DataGridView1.Columns("myTotalExcl").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myTotalExcl").ReadOnly = True
        DataGridView1.Columns("myTotalExcl").SortMode = DataGridViewColumnSortMode.Automatic

        DataGridView1.Columns("myTotalVat").HeaderText = mMessages.translateEntry("<Total vat>")
        DataGridView1.Columns("myTotalVat").FillWeight = 50
        DataGridView1.Columns("myTotalVat").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myTotalVat").ReadOnly = True
        DataGridView1.Columns("myTotalVat").SortMode = DataGridViewColumnSortMode.Automatic

        DataGridView1.Columns("myProducts").HeaderText = mMessages.translateEntry("<Products>")
        DataGridView1.Columns("myProducts").FillWeight = 50
        DataGridView1.Columns("myProducts").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myProducts").ReadOnly = True
        DataGridView1.Columns("myProducts").SortMode = DataGridViewColumnSortMode.Automatic

        DataGridView1.Columns("myMonth").HeaderText = mMessages.translateEntry("<Month>")
        DataGridView1.Columns("myMonth").FillWeight = 50
        DataGridView1.Columns("myMonth").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myMonth").ReadOnly = True
        DataGridView1.Columns("myMonth").SortMode = DataGridViewColumnSortMode.Automatic

        DataGridView1.Columns("myYear").HeaderText = mMessages.translateEntry("<Year>")
        DataGridView1.Columns("myYear").FillWeight = 50
        DataGridView1.Columns("myYear").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myYear").ReadOnly = True
        DataGridView1.Columns("myYear").SortMode = DataGridViewColumnSortMode.Automatic

        DataGridView1.Columns("myCurrency").HeaderText = mMessages.translateEntry("<Currency>")
        DataGridView1.Columns("myCurrency").FillWeight = 30
        DataGridView1.Columns("myCurrency").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myCurrency").ReadOnly = True
        DataGridView1.Columns("myCurrency").SortMode = DataGridViewColumnSortMode.Automatic


        DataGridView1.AllowUserToOrderColumns = True
    End Sub

    ''' <summary>
    ''' One signature serves all three button setters, for the check, CSV and Excel buttons, each
    ''' taking the enabled state.
    ''' </summary>
    Public Delegate Sub SetCheckNowButton(ByVal TrueOrFalse As Boolean)
    Public Sub SetcheckNowBtn(ByVal TrueOrFalse As Boolean)
        CheckNow_btn.Enabled = TrueOrFalse
    End Sub
    Public Sub SetToXlsBtn(ByVal TrueOrFalse As Boolean)
        export_xls_btn.Enabled = TrueOrFalse
    End Sub
    Public Sub SetToCsvBtn(ByVal TrueOrFalse As Boolean)
        export_csv_btn.Enabled = TrueOrFalse
    End Sub

    Private Sub SelectAll_cb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAll_cb.CheckedChanged

    End Sub

    ''' <summary>
    ''' Order matters: setCurrentData is attached before the worker can raise finishedGetting, the
    ''' buttons are disabled so no second run or export overlaps, and getIdList reads the picker and
    ''' sizes the bar on the UI thread before the worker reads idList. The new thread is not a
    ''' background thread, so it keeps running until its loop ends or it sees the form disposed.
    ''' </summary>
    Private Sub CheckNow_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckNow_btn.Click
        AddHandler finishedGetting, AddressOf setCurrentData
        Dim del1 As New SetCheckNowButton(AddressOf SetcheckNowBtn)
        Invoke(del1, New Object() {False})
        Dim del2 As New SetCheckNowButton(AddressOf SetToCsvBtn)
        Invoke(del2, New Object() {False})
        Dim del3 As New SetCheckNowButton(AddressOf SetToXlsBtn)
        Invoke(del3, New Object() {False})
        getIdList()
        Dim d As New Threading.Thread(AddressOf checkSubscriptions)
        d.Start()
    End Sub

    ''' <summary>
    ''' Disposing first means a running worker sees IsDisposed and stops at its next check.
    ''' </summary>
    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub export_csv_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles export_csv_btn.Click
        ' Export needs a finished check and at least one grid row; the button is disabled
        ' meanwhile so it cannot be clicked twice.
        If finalList Is Nothing OrElse DataGridView1.RowCount <= 0 Then Exit Sub
        export_csv_btn.Enabled = False
        orderHideColumnsAndRemoveRows()
        Dim FileName As String = ""
        If SaveFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            FileName = SaveFileDialog2.FileName
            Dim mCSV As New cCsvGenerator
            ' generate returns False on failure; on success the file is opened with its associated
            ' program.
            If mCSV.generate(DataGridView1, FileName, False) = True Then
                Process.Start(FileName)
            Else
                MessageBox.Show("Error while generating csv")
            End If
        End If
        export_csv_btn.Enabled = True
    End Sub

    Private Sub export_xls_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles export_xls_btn.Click
        ' Same guard as the CSV export; the Finally block re-enables the button even if generation
        ' or saving throws.
        If finalList Is Nothing OrElse DataGridView1.RowCount <= 0 Then Exit Sub
        export_xls_btn.Enabled = False
        Try
        orderHideColumnsAndRemoveRows()
        Dim FileName As String = ""
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            FileName = SaveFileDialog1.FileName
            Dim mXLS As New cExcelGenerator
            ' The workbook is generated from the grid after orderHideColumnsAndRemoveRows has set
            ' column visibility and order on it.
            Dim mWB As CarlosAg.ExcelXmlWriter.Workbook = mXLS.generate(DataGridView1, False)
            mWB.Save(FileName)
            Process.Start(FileName)
        End If
        Finally
            export_xls_btn.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Builds the full list of exportable columns as caption and property-name pairs; each second
    ''' value must equal a grid column name, since orderHideColumnsAndRemoveRows looks columns up by
    ''' it.
    ''' </summary>
    Private Sub createExportList_1()
        possibleList = New List(Of cListItem)
        possibleList.Add(New cListItem(mMessages.translateEntry("<Debit key>"), "myDebitKey"))
        possibleList.Add(New cListItem(mMessages.translateEntry("<Debit nr>"), "myDebitNr"))
        possibleList.Add(New cListItem(mMessages.translateEntry("<Credit nr id>"), "myCreditNr"))
        possibleList.Add(New cListItem(mMessages.translateEntry("<Credit nr>"), "myCreditNumber"))
        possibleList.Add(New cListItem(mMessages.translateEntry("<Credit iban>"), "myCreditIban"))
        possibleList.Add(New cListItem(mMessages.translateEntry("<Credit remark>"), "myCreditRemark"))
        possibleList.Add(New cListItem(mMessages.translateEntry("<Customer>"), "myCustomerName"))
        possibleList.Add(New cListItem(mMessages.translateEntry("<Customer bank account>"), "myCustomerBankAccount"))
        possibleList.Add(New cListItem(mMessages.translateEntry("<Counter>"), "myCounter"))
        possibleList.Add(New cListItem(mMessages.translateEntry("<Startdate>"), "myStartDate"))
        possibleList.Add(New cListItem(mMessages.translateEntry("<Total incl>"), "myTotalIncl"))
        possibleList.Add(New cListItem(mMessages.translateEntry("<Total excl>"), "myTotalExcl"))
        possibleList.Add(New cListItem(mMessages.translateEntry("<Total vat>"), "myTotalVat"))
        possibleList.Add(New cListItem(mMessages.translateEntry("<Products>"), "myProducts"))
        possibleList.Add(New cListItem(mMessages.translateEntry("<Month>"), "myMonth"))
        possibleList.Add(New cListItem(mMessages.translateEntry("<Year>"), "myYear"))
        possibleList.Add(New cListItem(mMessages.translateEntry("<Currency>"), "myCurrency"))
        ListBox1.DataSource = possibleList
        ListBox1.DisplayMember = "myName"
        ListBox1.ValueMember = "myValue"
    End Sub
    ''' <summary>
    ''' Setting DataSource to Nothing and back forces both boxes to show the current list contents,
    ''' since a plain List(Of T) raises no change notifications; display and value members are set
    ''' again after rebinding.
    ''' </summary>
    Private Sub redrawListboxes()
        ListBox1.DataSource = Nothing
        ListBox2.DataSource = Nothing

        ListBox1.DataSource = possibleList
        ListBox2.DataSource = selectedList

        ListBox1.DisplayMember = "myName"
        ListBox1.ValueMember = "myValue"

        ListBox2.DisplayMember = "myName"
        ListBox2.ValueMember = "myValue"
    End Sub

    ''' <summary>
    ''' Moves the selected column from the offered list to the end of the chosen list.
    ''' </summary>
    Private Sub add_li_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles add_li_btn.Click
        If ListBox1.SelectedItem Is Nothing Then Exit Sub
        selectedList.Add(ListBox1.SelectedItem)
        possibleList.Remove(ListBox1.SelectedItem)
        redrawListboxes()
    End Sub

    ''' <summary>
    ''' Moves the selected column back to the end of the offered list.
    ''' </summary>
    Private Sub remove_li_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remove_li_btn.Click
        If ListBox2.SelectedItem Is Nothing Then Exit Sub
        possibleList.Add(ListBox2.SelectedItem)
        selectedList.Remove(ListBox2.SelectedItem)
        redrawListboxes()
    End Sub

    ''' <summary>
    ''' Swaps each selected item with the one above by reversing a two-item range: with A, B, C and
    ''' B selected at index 1, Reverse(0, 2) gives B, A, C. The guard keeps the first selected item
    ''' off index 0, and the selection is set again because rebinding resets it.
    ''' </summary>
    Private Sub move_up_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles move_up_btn.Click
        Dim tmpSelected As cListItem = New cListItem
        If ListBox2.SelectedItems.Count > 0 AndAlso ListBox2.Items.IndexOf(ListBox2.SelectedItems(0)) > 0 Then
            For Each item As cListItem In ListBox2.SelectedItems
                tmpSelected = item
                selectedList.Reverse(ListBox2.Items.IndexOf(item) - 1, 2)
            Next
            redrawListboxes()
            ListBox2.SelectedItem = tmpSelected
        End If
    End Sub

    ''' <summary>
    ''' Mirror of moving up: with A, B, C and B at index 1, Reverse(1, 2) gives A, C, B; the guard
    ''' keeps the first selected item off the last index.
    ''' </summary>
    Private Sub move_down_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles move_down_btn.Click
        Dim tmpSelected As cListItem = New cListItem
        If ListBox2.SelectedItems.Count > 0 AndAlso ListBox2.Items.IndexOf(ListBox2.SelectedItems(0)) < (ListBox2.Items.Count - 1) Then
            For Each item As cListItem In ListBox2.SelectedItems
                tmpSelected = item
                selectedList.Reverse(ListBox2.Items.IndexOf(item), 2)
            Next
            redrawListboxes()
            ListBox2.SelectedItem = tmpSelected
        End If
    End Sub

    ''' <summary>
    ''' Copies ListBox2's items in their current order into an array that grows by one per item
    ''' through ReDim Preserve, then serializes it under DirectDebitsView, the same name
    ''' deserializeListbox2 reads on the next load.
    ''' </summary>
    Private Sub SaveTemplate_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveTemplate_btn.Click
        Dim mySerializable As New s_ListItem
        Dim i As Integer = 0
        For Each myItem As cListItem In ListBox2.Items
            With mySerializable
                ReDim Preserve .myListItems(i)
                mySerializable.myListItems(i) = myItem
            End With
            i += 1
        Next

        Try
            Dim myXMLSerializer As New mc_serializer("DirectDebitsView")
            myXMLSerializer.SerializeMe(mySerializable)
            MessageBox.Show(mMessages.translateEntry("<Direct debits view saved>"))
        Catch ex As Exception
            MessageBox.Show(mMessages.translateEntry("<Error while trying to serialize>") & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
