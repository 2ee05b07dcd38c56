''' <summary>
''' Lets the user pick a date range, lists every subscription billing date that falls in it, and
''' turns the selected rows into invoices. checkStart collects subscription ids on the UI thread and
''' starts checkSubscriptions on a worker thread. That thread builds finalList and hands it to the
''' grid through the finishedGetting event, setCurrentData and finalSource. Create_btn_Click then
''' starts generateInvoices on another worker thread over the same finalList. Worker code updates
''' the grid, progress bar, status and buttons through the delegate types and Me.Invoke, and the
''' cancel flags let the cancel and closing paths wait for a running loop.
''' </summary>
Public Class f_SubscriptionCheck
    Private mMessages As languageFile
    Private mLang As languageFile

    ''' <summary>
    ''' Rows produced by the last check. checkSubscriptions sets it on the worker thread, and
    ''' setCurrentData, generateInvoices and the select-all box read it. It stays Nothing until a
    ''' first check has run.
    ''' </summary>
    Private finalList As cSortableSubscriptionInvoice
    ''' <summary>
    ''' Binds finalList to the grid, and select-all calls ResetBindings on it to repaint the check
    ''' boxes.
    ''' </summary>
    Private finalSource As New BindingSource
    ''' <summary>
    ''' Filled by getIdList on the UI thread before the worker starts, so the worker only reads it.
    ''' </summary>
    Private idList As New List(Of Long)

    ''' <summary>
    ''' Raised by checkSubscriptions on the worker thread, so its handler, setCurrentData, runs
    ''' there too and has to marshal its grid work.
    ''' </summary>
    Private Event finishedGetting()
    Private Event finishedCreating()
    ''' <summary>
    ''' Signatures used to marshal control updates from the worker threads through Me.Invoke.
    ''' </summary>
    Delegate Sub ResetProgressBarInvoke()
    Delegate Sub SetProgressBarInvoke(ByVal WSteps As Integer)
    Delegate Sub SetStatusTextInvoke(ByVal text As String)
    Delegate Sub SetOtherSource(ByVal WSource As cSortableSubscriptionInvoice)
    Delegate Sub SetDatagridSource(ByVal WSource As BindingSource)
    Delegate Sub SetDatagridColumns()

    Delegate Sub SortDatagridSourceByDate()
    

    Delegate Sub SetCheckNowButton(ByVal TrueOrFalse As Boolean)
    Delegate Sub SetCreateButton(ByVal TrueOrFalse As Boolean)

    ''' <summary>
    ''' Kept as fields because both the UI thread and the worker threads call them through Me.Invoke
    ''' to toggle the buttons.
    ''' </summary>
    Dim resetCheckNowBtn As SetCheckNowButton = AddressOf SetcheckNowBtn
    Dim resetCreateBtn As SetCreateButton = AddressOf SetCreateBtn

    ''' <summary>
    ''' cancelClicked is set by the UI and checked by the worker loops before each item.
    ''' cancelComplete is set by the worker when its loop stops or ends. checkIsBusy tells the
    ''' cancel and closing paths whether they must wait.
    ''' </summary>
    Private cancelClicked As Boolean = False
    Private cancelComplete As Boolean = False
    Private checkIsBusy As Boolean = False

    Public Sub New()

        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Captions are loaded after InitializeComponent because the controls they apply to only
        ' exist from that call on.
        mLang.LoadCaptions(Me)

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub f_SubscriptionCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.SubscriptionsTableAdapter.Fill(Me.SimplyfactDBDataSet.Subscriptions)
        ' The default range runs from today to seven days later.
        StartDate_dtp.Value = Now.Date
        EndDate_dtp.Value = Now.Date.AddDays(7)
    End Sub

    ''' <summary>
    ''' Lets other code run a check for a given range without the button. Setting StartDate_dtp
    ''' first fires its ValueChanged handler. So when endD is not after startD, the end picker is
    ''' left as it was, or raised to startD if it was earlier. The form's handle must exist
    ''' beforehand, since checkStart calls Me.Invoke.
    ''' </summary>
    Public Sub setAndStartExternalCheck(ByVal startD As Date, ByVal endD As Date)
        StartDate_dtp.Value = startD
        If endD > startD Then
            EndDate_dtp.Value = endD
        Else
            endD = startD
        End If
        checkStart()

    End Sub

    ''' <summary>
    ''' Runs on the UI thread before the worker starts, and gives the progress bar one step per id.
    ''' </summary>
    Private Sub getIdList()
        Dim returnTable As New DataTable
        idList = New List(Of Long)

        ' The query receives midnight of the day after the chosen end date, whatever time the
        ' picker holds.
        returnTable = Me.SubscriptionsTableAdapter.GetDataByAutoAndDate(EndDate_dtp.Value.Date.AddDays(1))

        For Each myRow As DataRow In returnTable.Rows
            idList.Add(mc_lng(myRow("id")))
        Next
        returnTable.Dispose()

        ToolStripProgressBar1.Maximum = idList.Count

    End Sub

    ''' <summary>
    ''' Worker-thread loop that turns each id into grid rows. Each subscription is loaded, skipped
    ''' when its customer is disabled, and asked for the interval dates in the picked range, each of
    ''' which gives one cSubscriptionInvoice. Control updates go through Me.Invoke, which blocks
    ''' until the UI thread runs them.
    ''' </summary>
    Private Sub checkSubscriptions()
        Dim resetProgressMethod As New ResetProgressBarInvoke(AddressOf ResetProgress)
        Me.Invoke(resetProgressMethod)
        Dim setProgressMethod As New SetProgressBarInvoke(AddressOf SetProgress)

        finalList = New cSortableSubscriptionInvoice
        Dim done As Integer = 0
        Dim total As Integer = idList.Count
        checkIsBusy = True

        For Each firstId As Long In idList
            Dim mySubscription As cSubscription = Nothing
            ' Cancel is checked before each id. Returning here skips everything after the loop,
            ' and the waiting cancel or closing handler only needs cancelComplete.
            If cancelClicked = True Then
                cancelComplete = True
                Return
            End If

            Try


                done += 1
                Dim setStatusMethod As New SetStatusTextInvoke(AddressOf SetStatusText)
                Me.Invoke(setStatusMethod, mMessages.translateEntry("<Processing subscription >") & done & " / " & total)

                mySubscription = New cSubscription(firstId)
                mySubscription.loadTinyPropertiesById()
                'check if the customer is not disabled
                If mySubscription.completeCustomer.isEnabled = False Then
                    Try
                        mySubscription.disposeConnections()
                    Catch myex As Exception

                    Finally

                    End Try
                    ' Continue For still passes through the Finally block, so a skipped
                    ' subscription also advances the progress bar.
                    Continue For
                End If

                Dim intervalList As New List(Of cSubscriptionCounter)

                intervalList = mySubscription.returnIntervalDates(StartDate_dtp.Value.Date, EndDate_dtp.Value.Date)
                If intervalList.Count > 0 Then
                    For Each myc As cSubscriptionCounter In intervalList
                        ' One row per interval date, carrying the subscription id, the customer
                        ' name, the date, the counter and the interval dates that createInvoice
                        ' later receives.
                        finalList.Add(New cSubscriptionInvoice(mySubscription.id, mySubscription.completeCustomer.name, myc.myDate, myc.myCounter, myc.myIntervalDates))
                        myc = Nothing
                    Next
                    intervalList.Clear()
                End If

                intervalList = Nothing
            Catch myex As Exception
                ' An error on one subscription is shown, and the loop goes on with the next id.
                MessageBox.Show(myex.ToString)
            Finally
                If mySubscription IsNot Nothing Then mySubscription.disposeConnections()
                mySubscription = Nothing
                ' One step per id whatever happened, so the bar tracks the maximum set in
                ' getIdList.
                Me.Invoke(setProgressMethod, 1)
            End Try
        Next
        checkIsBusy = False
        ' PerformStep stops at Maximum, so this step of 100 only fills the bar. For example, with
        ' 5 ids the bar is already at 5 after the loop and stays at 5.
        Me.Invoke(setProgressMethod, 100)
        ' setCurrentData runs here, synchronously on this worker thread. The handler is removed
        ' afterwards so the next checkStart attaches it just once.
        RaiseEvent finishedGetting()

        RemoveHandler finishedGetting, AddressOf setCurrentData

        ' An empty result still counts as a completed check, so the last-check time moves forward.
        ' Only a later time is ever written.
        If finalList.Count <= 0 Then
            If My.Settings.lastSubscriptionCheck < Now Then
                My.Settings.lastSubscriptionCheck = Now
            End If
        End If

        Me.Invoke(resetCheckNowBtn, True)
        Me.Invoke(resetCreateBtn, True)
        ' A cancel pressed during the last subscription waits for this.
        cancelComplete = True

    End Sub

    ''' <summary>
    ''' Binds finalList to the grid. From the worker thread InvokeRequired is true, and the
    ''' SetOSource, SetDGSource and SetDGColumns delegates do the work on the UI thread. The Else
    ''' branch does the same setup in place, with programmatic rather than automatic sorting.
    ''' </summary>
    Private Sub setCurrentData()
        Dim setOSourceMethod As New SetOtherSource(AddressOf SetOSource)
        Me.Invoke(setOSourceMethod, finalList)

        If DataGridView1.InvokeRequired Then
            Dim setDGSourceMethod As New SetDatagridSource(AddressOf SetDGSource)
            Me.Invoke(setDGSourceMethod, finalSource)
            Dim setDGColumnsMethod As New SetDatagridColumns(AddressOf SetDGColumns)
            Me.Invoke(setDGColumnsMethod)
        Else
            DataGridView1.DataSource = finalSource
            DataGridView1.Columns("isSelected").HeaderText = mMessages.translateEntry("<Selected>")
            DataGridView1.Columns("isSelected").FillWeight = 20
            DataGridView1.Columns("isSelected").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("isSelected").SortMode = DataGridViewColumnSortMode.Programmatic

            DataGridView1.Columns("mySubscription").Visible = False

            DataGridView1.Columns("mySubscriptionId").HeaderText = mMessages.translateEntry("<Id>")
            DataGridView1.Columns("mySubscriptionId").FillWeight = 20
            DataGridView1.Columns("mySubscriptionId").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("mySubscriptionId").ReadOnly = True
            DataGridView1.Columns("mySubscriptionId").SortMode = DataGridViewColumnSortMode.Programmatic

            DataGridView1.Columns("mySubscriptionCustomer").HeaderText = mMessages.translateEntry("<Customer>")
            DataGridView1.Columns("mySubscriptionCustomer").FillWeight = 100
            DataGridView1.Columns("mySubscriptionCustomer").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("mySubscriptionCustomer").ReadOnly = True
            DataGridView1.Columns("mySubscriptionCustomer").SortMode = DataGridViewColumnSortMode.Programmatic

            DataGridView1.Columns("myDate").HeaderText = mMessages.translateEntry("<Date>")
            DataGridView1.Columns("myDate").FillWeight = 80
            DataGridView1.Columns("myDate").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myDate").ReadOnly = True

            DataGridView1.Columns("myCounter").Visible = False
            DataGridView1.Columns("resultingInvoice").Visible = False


            DataGridView1.AllowUserToOrderColumns = True
        End If

    End Sub

    ''' <summary>
    ''' Worker-thread loop that creates an invoice for each selected row, then offers to list and
    ''' print the results.
    ''' </summary>
    Private Sub generateInvoices()

        ' finalList is Nothing until a check has run.
        If finalList Is Nothing Then
            Exit Sub
        End If

        Dim resetProgressMethod As New ResetProgressBarInvoke(AddressOf ResetProgress)
        Me.Invoke(resetProgressMethod)
        Dim setProgressMethod As New SetProgressBarInvoke(AddressOf SetProgress)

        Dim idCreatedList As New List(Of Long)
        Dim textList As New List(Of String)
        Dim done As Integer = 0
        Dim total As Integer = finalList.Count

        Dim sortSourceMethod As New SortDatagridSourceByDate(AddressOf SortDGSourceByDate)
        ' The grid is sorted by date on the UI thread before the loop reads finalList.
        Me.Invoke(sortSourceMethod)

        checkIsBusy = True


        For Each myInvoice As cSubscriptionInvoice In finalList

            If cancelClicked = True Then
                cancelComplete = True
                Exit Sub
            End If
            Try

                done += 1
                Dim setStatusMethod As New SetStatusTextInvoke(AddressOf SetStatusText)
                Me.Invoke(setStatusMethod, mMessages.translateEntry("<Processing subscription >") & done & " / " & total)
                ' Unselected rows are passed over but still count toward done and the progress
                ' bar.
                If myInvoice.isSelected = True Then

                    Dim idCreated As Long = 0
                    idCreated = myInvoice.mySubscription.createInvoice(myInvoice.myDate, myInvoice.myCounter, myInvoice.myIntervalDates)
                    ' Only non-zero ids returned by createInvoice are listed and offered for
                    ' printing.
                    If idCreated <> 0 Then
                        idCreatedList.Add(idCreated)
                        textList.Add(mMessages.translateEntry("<New invoice generated / updated : >") & idCreated)
                    End If
                    myInvoice = Nothing
                End If
            Catch ex As Exception
            Finally
                ' An error on one row is swallowed, and the step still happens, so the bar keeps
                ' pace with the row count set in Create_btn_Click.
                Me.Invoke(setProgressMethod, 1)
            End Try
        Next

        checkIsBusy = False

        If textList.Count > 0 Then
            ' The results list and the print prompt appear only when at least one invoice id came
            ' back.
            Dim showMyResutls As New p_ShowResults(textList)
            showMyResutls.ShowDialog()
            If MessageBox.Show(mMessages.translateEntry("<Do you want to print the created/changed invoices now?>"), "Print ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                For Each myId As Long In idCreatedList
                    Me.Cursor = Cursors.WaitCursor
                    Dim tempFact As New FactObject(myId, typeOfDoc.outgoing)
                    Dim newFormMaker As New cToPDF(tempFact)
                    ' Each id is reloaded as an outgoing document and passed to cToPDF with the
                    ' default form settings.
                    newFormMaker.pdfFunc(False, My.Settings.defaultUseEuroForm, My.Settings.defaultUseNewEuroForm, True, False, False, False, False)
                    Me.Cursor = Cursors.Default
                    tempFact = Nothing
                    newFormMaker = Nothing
                Next
            End If

        End If

        ' Creating invoices also counts as a check, so the stored time is updated when it is
        ' earlier than now.
        If My.Settings.lastSubscriptionCheck < Now Then
            My.Settings.lastSubscriptionCheck = Now
        End If

        idCreatedList.Clear()
        idCreatedList = Nothing

        RaiseEvent finishedCreating()
        Me.Invoke(resetCreateBtn, True)
        cancelComplete = True

    End Sub

    Private Sub CheckNow_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckNow_btn.Click
        checkStart()
    End Sub

    Private Sub checkStart()
        cancelClicked = False
        cancelComplete = False

        AddHandler finishedGetting, AddressOf setCurrentData
        Me.Invoke(resetCheckNowBtn, False)
        Me.Invoke(resetCreateBtn, False)

        getIdList()

        Dim checkThread As New System.Threading.Thread(AddressOf checkSubscriptions)
        checkThread.Start()

    End Sub
    ''' <summary>
    ''' Waiting with Application.DoEvents keeps the UI thread processing messages. The worker's
    ''' Me.Invoke calls block until the UI thread runs them, so a plain wait would never see
    ''' cancelComplete.
    ''' </summary>
    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        If checkIsBusy = True Then
            cancelClicked = True
            While Not cancelComplete
                Application.DoEvents()
            End While
        End If
        Dim setDefaultStatusMethod As New SetStatusTextInvoke(AddressOf SetStatusText)
        ToolStripProgressBar1.Value = 0
        setDefaultStatusMethod.Invoke(mMessages.translateEntry("<Cancelled by user>"))
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub Create_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Create_btn.Click
        cancelClicked = False
        cancelComplete = False

        Me.Invoke(resetCreateBtn, False)
        ' One progress step per grid row, matching the one step generateInvoices takes per row of
        ' finalList.
        ToolStripProgressBar1.Maximum = DataGridView1.Rows.Count
        Dim createThread As New System.Threading.Thread(AddressOf generateInvoices)
        createThread.Start()
    End Sub

    ''' <summary>
    ''' Uses the same wait as the cancel button, so closing during a loop first lets the worker
    ''' reach its cancel check.
    ''' </summary>
    Private Sub meclosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If checkIsBusy = True Then
            cancelClicked = True
            While Not cancelComplete
                Application.DoEvents()
            End While
        End If
        Dim setDefaultStatusMethod As New SetStatusTextInvoke(AddressOf SetStatusText)
        ToolStripProgressBar1.Value = 0
        setDefaultStatusMethod.Invoke(mMessages.translateEntry("<Cancelled by user>"))
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub SelectAll_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAll_cb.CheckedChanged
        If finalList Is Nothing Then
            Exit Sub
        End If

        ' Applies the box state to every row. ResetBindings(False) then makes the grid re-read the
        ' values, since the shape of the list is unchanged.
        For Each m As cSubscriptionInvoice In finalList
            m.isSelected = SelectAll_cb.Checked

        Next

        finalSource.ResetBindings(False)

    End Sub

    ''' <summary>
    ''' Keeps the start no later than the end. The change it makes fires the other picker's handler,
    ''' whose condition is then false, so the two do not loop.
    ''' </summary>
    Private Sub StartDate_dtp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartDate_dtp.ValueChanged
        If StartDate_dtp.Value > EndDate_dtp.Value Then
            EndDate_dtp.Value = StartDate_dtp.Value
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the start rule: an earlier end date pulls the start date down.
    ''' </summary>
    Private Sub EndDate_dtp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndDate_dtp.ValueChanged
        If EndDate_dtp.Value < StartDate_dtp.Value Then
            StartDate_dtp.Value = EndDate_dtp.Value
        End If
    End Sub

    Public Sub SetStatusText(ByVal text As String)
        ToolStripStatusLabel1.Text = text
    End Sub

    ''' <summary>
    ''' Called through Invoke with 1 per item and 100 at the end. PerformStep adds Step to Value and
    ''' stops at Maximum.
    ''' </summary>
    Public Sub SetProgress(ByVal WSteps As Integer)
        ToolStripProgressBar1.Step = WSteps
        ToolStripProgressBar1.PerformStep()
    End Sub

    Public Sub ResetProgress()
        ToolStripProgressBar1.Value = 0
    End Sub

    Public Sub SetDGSource(ByVal WSource As BindingSource)
        DataGridView1.DataSource = WSource
    End Sub

    Public Sub SortDGSourceByDate()
        ' On a bound grid this sort is applied through the data source, which must support
        ' sorting.
        DataGridView1.Sort(DataGridView1.Columns("myDate"), System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    Public Sub SetOSource(ByVal WSource As cSortableSubscriptionInvoice)
        finalSource.DataSource = WSource
    End Sub

    ''' <summary>
    ''' UI-thread column setup used after a check. The column names come from the bound row
    ''' properties, so these strings must match them.
    ''' </summary>
    Public Sub SetDGColumns()

        DataGridView1.Columns("isSelected").HeaderText = mMessages.translateEntry("<Selected>")
        DataGridView1.Columns("isSelected").FillWeight = 20
        DataGridView1.Columns("isSelected").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("isSelected").SortMode = DataGridViewColumnSortMode.Automatic

        DataGridView1.Columns("mySubscription").Visible = False

        DataGridView1.Columns("mySubscriptionId").HeaderText = mMessages.translateEntry("<Id>")
        DataGridView1.Columns("mySubscriptionId").FillWeight = 20
        DataGridView1.Columns("mySubscriptionId").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("mySubscriptionId").ValueType = GetType(Long)
        DataGridView1.Columns("mySubscriptionId").ReadOnly = True
        DataGridView1.Columns("mySubscriptionId").SortMode = DataGridViewColumnSortMode.Automatic

        DataGridView1.Columns("mySubscriptionCustomer").HeaderText = mMessages.translateEntry("<Customer>")
        DataGridView1.Columns("mySubscriptionCustomer").FillWeight = 100
        DataGridView1.Columns("mySubscriptionCustomer").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("mySubscriptionCustomer").ValueType = GetType(String)
        DataGridView1.Columns("mySubscriptionCustomer").ReadOnly = True
        DataGridView1.Columns("mySubscriptionCustomer").SortMode = DataGridViewColumnSortMode.Automatic


        DataGridView1.Columns("myDate").HeaderText = mMessages.translateEntry("<Date>")
        DataGridView1.Columns("myDate").FillWeight = 80
        DataGridView1.Columns("myDate").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myDate").ReadOnly = True
        DataGridView1.Columns("myDate").SortMode = DataGridViewColumnSortMode.Automatic

        DataGridView1.Columns("myCounter").Visible = False
        DataGridView1.Columns("resultingInvoice").Visible = False


        DataGridView1.AllowUserToOrderColumns = True

    End Sub

    ''' <summary>
    ''' Targets of resetCheckNowBtn and resetCreateBtn, run on the UI thread through Me.Invoke.
    ''' </summary>
    Public Sub SetcheckNowBtn(ByVal TrueOrFalse As Boolean)
        CheckNow_btn.Enabled = TrueOrFalse
    End Sub

    Public Sub SetCreateBtn(ByVal TrueOrFalse As Boolean)
        Create_btn.Enabled = TrueOrFalse
    End Sub

End Class
