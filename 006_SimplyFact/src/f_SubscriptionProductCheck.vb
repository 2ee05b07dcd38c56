''' <summary>
''' Builds a list of subscription product deliveries for a chosen date range, optionally limited to
''' one product, and shows it in a grid that can be grouped, printed, previewed or exported to CSV.
''' The check button collects subscription ids on the UI thread, then a worker thread loads each
''' subscription, expands its real delivery dates and products into rows in finalList, and copies
''' them to origList. Every control update from the worker goes through Invoke with the delegates
''' declared near the end, and the finishedGetting event, attached per run, hands the result to
''' setCurrentData for binding. The grouping buttons rebuild finalList from origList, and cancelling
''' works through flags the worker polls between subscriptions.
''' </summary>
Public Class f_SubscriptionProductCheck

    Private mMessages As languageFile
    Private mLang As languageFile
    ''' <summary>
    ''' Rows currently bound to the grid through finalSource; the worker fills it and either
    ''' grouping button rebuilds it.
    ''' </summary>
    Private finalList As cSortableSubscriptionExportProduct
    ''' <summary>
    ''' Ungrouped copy of the last check's rows, taken after the worker loop; the grouping handlers
    ''' read it but never change it, so grouping can be repeated or switched.
    ''' </summary>
    Private origList As cSortableSubscriptionExportProduct
    ''' <summary>
    ''' Group head read by the FindAll predicates findSameByProduct and findSameByProductAndDate,
    ''' which compare every candidate against it, so it must be set before each FindAll.
    ''' </summary>
    Private helpO As cSubscription_Export_Product
    Private finalSource As New BindingSource

    ''' <summary>
    ''' Subscription ids for the current run, rebuilt by getIdList before the worker starts; its
    ''' count becomes the progress bar maximum.
    ''' </summary>
    Private idList As New List(Of Long)
    Private Event finishedGetting()
    Private Event finishedCreating()

    ''' <summary>
    ''' Delegates passed to Invoke so the worker thread can enable or disable the buttons on the UI
    ''' thread.
    ''' </summary>
    Private resetCheckNowBtn As New SetCheckNowButton(AddressOf SetcheckNowBtn)
    Private resetCreateBtn As New SetCreateButton(AddressOf SetCreateBtn)

    ''' <summary>
    ''' Flags shared between the UI thread and the worker: Cancel_btn sets cancelClicked, the worker
    ''' answers with cancelComplete at its next loop check, and checkIsBusy is True only while the
    ''' worker loop runs.
    ''' </summary>
    Private cancelClicked As Boolean = False
    Private cancelComplete As Boolean = False
    Private checkIsBusy As Boolean = False

    Private m_printInvisibleRows As Boolean = False
    Private Printer As printDataGridClass

    Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        InitializeComponent()
        ' Captions are loaded after InitializeComponent because the controls they label must
        ' already exist.
        mLang.LoadCaptions(Me)
    End Sub

    Private Sub f_SubscriptionProductCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the product list behind the filter combo box; the default range is today through
        ' seven days later.
        Me.SubscriptionUniqueProductsTableAdapter.Fill(SimplyfactDBDataSet.SubscriptionUniqueProducts)
        StartDate_dtp.Value = Now.Date
        EndDate_dtp.Value = Now.Date.AddDays(7)
    End Sub

    Private Sub CheckNow_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckNow_btn.Click
        checkStart()
    End Sub

    Private Sub Create_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreview_btn.Click
        PrintPreview()
    End Sub

    Private Sub Print_btn_Click(sender As System.Object, e As System.EventArgs) Handles Print_btn.Click
        Print_it()
    End Sub

    Private Sub ExportToCSV_btn_Click(sender As System.Object, e As System.EventArgs) Handles ExportToCSV_btn.Click
        export_to_csv()
    End Sub

    ''' <summary>
    ''' The handler is attached before the thread starts so the worker's RaiseEvent finds it, and
    ''' the worker removes it again after raising or on cancel, so repeated runs do not call
    ''' setCurrentData more than once. getIdList runs here on the UI thread because it reads the
    ''' filter controls and sets the progress maximum before any step is performed.
    ''' </summary>
    Private Sub checkStart()
        cancelClicked = False
        cancelComplete = False
        AddHandler finishedGetting, AddressOf Me.setCurrentData
        Invoke(resetCheckNowBtn, False)
        Invoke(resetCreateBtn, False)
        Call getIdList()
        Dim newT As New System.Threading.Thread(AddressOf checkSubscriptions)
        newT.Start()
    End Sub

    ''' <summary>
    ''' With the filter off, ids come from the id column of SubscriptionsIdByDate for the end date;
    ''' with it on, they come from subscription_id of SubscriptionIdsViewByProduct for the selected
    ''' product. When no product is selected, the message is shown and idList stays empty, so the
    ''' worker started afterwards processes nothing.
    ''' </summary>
    Private Sub getIdList()
        Dim tOK As Boolean = True
        Dim tempTable As New DataTable
        idList = New List(Of Long)
        If FilterOnProduct_checkbox.Checked = False Then
            Me.SubscriptionsIdByDateTableAdapter.Fill(Me.SimplyfactDBDataSet.SubscriptionsIdByDate, EndDate_dtp.Value.Date)
            tempTable = Me.SubscriptionsIdByDateTableAdapter.GetData(EndDate_dtp.Value.Date)

            For Each row As DataRow In tempTable.Rows
                idList.Add(mc_lng(row("id")))
            Next
        ElseIf FilterOnProduct_checkbox.Checked = tOK Then
            'add subscription id's from view subscriptionidsviewbyproductid 
            Try
                If ProductFilter_cb.SelectedValue Is Nothing OrElse Not ProductFilter_cb.SelectedValue > 0 Then
                    MessageBox.Show(mMessages.translateEntry("<No product selected>"))
                    Exit Sub
                Else
                    Me.SubscriptionIdsViewByProductTableAdapter.Fill(Me.SimplyfactDBDataSet.SubscriptionIdsViewByProduct, ProductFilter_cb.SelectedValue)
                    tempTable = Me.SubscriptionIdsViewByProductTableAdapter.GetData(ProductFilter_cb.SelectedValue)
                    For Each row As DataRow In tempTable.Rows
                        idList.Add(mc_lng(row("subscription_id")))
                    Next
                End If
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try
        End If
        tempTable.Dispose()
        ' One step of 1 per subscription then fills the bar exactly, for example 40 ids and 40
        ' steps.
        ToolStripProgressBar1.Maximum = idList.Count
    End Sub

    ''' <summary>
    ''' Runs on the worker thread when raised from checkSubscriptions and on the UI thread when
    ''' called by the grouping buttons; InvokeRequired picks the path. finalSource is pointed at
    ''' finalList first so the grid sees the rebuilt list.
    ''' </summary>
    Private Sub setCurrentData()
        Dim t2 As New SetOtherSource(AddressOf SetOSource)
        Invoke(t2, finalList)
        If DataGridView1.InvokeRequired Then
            Dim tSd As New SetDatagridSource(AddressOf SetDGSource)
            Invoke(tSd, finalSource)
            Dim tSdcc As New SetDatagridColumns(AddressOf SetDGColumns)
            Invoke(tSdcc)

        Else
            DataGridView1.DataSource = finalSource
            DataGridView1.Columns("myDate").HeaderText = mMessages.translateEntry("<Date>")
            DataGridView1.Columns("myDate").FillWeight = 80
            DataGridView1.Columns("myDate").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("myDate").ReadOnly = True
            DataGridView1.Columns("myDate").SortMode = DataGridViewColumnSortMode.Automatic
            DataGridView1.Columns("ProductId").HeaderText = mMessages.translateEntry("<Product Id>")
            DataGridView1.Columns("ProductId").FillWeight = 20
            DataGridView1.Columns("ProductId").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("ProductId").ValueType = GetType(Long)
            DataGridView1.Columns("ProductId").ReadOnly = True
            DataGridView1.Columns("ProductId").SortMode = DataGridViewColumnSortMode.Automatic
            DataGridView1.Columns("ProductName").HeaderText = mMessages.translateEntry("<Product Name>")
            DataGridView1.Columns("ProductName").FillWeight = 100
            DataGridView1.Columns("ProductName").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("ProductName").ValueType = GetType(String)
            DataGridView1.Columns("ProductName").ReadOnly = True
            DataGridView1.Columns("ProductName").SortMode = DataGridViewColumnSortMode.Automatic
            DataGridView1.Columns("ProductQuantity").HeaderText = mMessages.translateEntry("<Quantity>")
            DataGridView1.Columns("ProductQuantity").FillWeight = 40
            DataGridView1.Columns("ProductQuantity").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("ProductQuantity").ValueType = GetType(Double)
            DataGridView1.Columns("ProductQuantity").ReadOnly = True
            DataGridView1.Columns("ProductQuantity").SortMode = DataGridViewColumnSortMode.Automatic
            DataGridView1.AllowUserToOrderColumns = True
        End If



    End Sub

    ''' <summary>
    ''' Runs on its own thread. For each id it loads the subscription, skips it if gone or if its
    ''' customer is disabled, gets the real delivery dates in the chosen range, and adds one row per
    ''' date and product that is not paused. Example: 3 dates and 2 products, one of them paused on
    ''' one date, give 5 rows.
    ''' </summary>
    Private Sub checkSubscriptions()
        Dim s1 As cSubscription = Nothing
        Dim progressDelegate2 As New ResetProgressBarInvoke(AddressOf ResetProgress)
        Invoke(progressDelegate2)
        Dim progressDelegate As New SetProgressBarInvoke(AddressOf SetProgress)

        finalList = New cSortableSubscriptionExportProduct
        Dim curTNum As Integer = 0

        Dim nTal As Integer = idList.Count
        checkIsBusy = True
        'now that we got the id's, get some heavy stuff ;)

        Dim helpHolidayChecker As New cHolidayChecker(StartDate_dtp.Value.Date, EndDate_dtp.Value.Date)
        For Each idm As Long In idList
            ' Cancel is noticed only here, between subscriptions, so a subscription already being
            ' loaded finishes first; the partial finalList is then neither copied to origList nor
            ' bound, and Cancel_btn_Click re-enables the buttons.
            If cancelClicked = True Then
                RemoveHandler finishedGetting, AddressOf Me.setCurrentData
                checkIsBusy = False
                cancelComplete = True
                Exit Sub
            End If
            Try
                curTNum += 1
                Dim changeStatusDelegate As New SetStatusTextInvoke(AddressOf SetStatusText)
                ' The position counts skipped subscriptions too, shown as for example 12 / 40.
                Invoke(changeStatusDelegate, mMessages.translateEntry("<Processing subscription >") & curTNum & " / " & nTal)

                s1 = New cSubscription(idm)

                'check if still exists
                If s1.checkIfStillExists = False Then
                    Continue For
                End If
                'prevent lazyloading of unneeded properties to avoid overhead 
                s1.loadTinyPropertiesById()

                ' Continue For inside this Try still passes through Finally, so skipped
                ' subscriptions release their connections and advance the progress bar by one,
                ' like processed ones.
                If Not s1.completeCustomer.isEnabled Then
                    Try
                        s1.disposeConnections()
                    Catch ex As Exception

                    End Try
                    Continue For
                End If


                Dim helperList As New List(Of Date)



                ' The app-wide checker is built once before the loop and shared, while the
                ' customer checker is rebuilt for each subscription's customer; both cover the
                ' same date range.
                s1.myAppHolidays = helpHolidayChecker
                s1.myCustomerHolidays = New cHolidayChecker(StartDate_dtp.Value.Date, EndDate_dtp.Value.Date, s1.customer)
                helperList = s1.returnRealIntervalDates(StartDate_dtp.Value.Date, EndDate_dtp.Value.Date)

                If helperList.Count > 0 Then
                    For Each d1 As Date In helperList
                        For Each prod As cSubscription_Product In s1.listOfProducts
                            'check if product is paused
                            If s1.checkPausedDate(prod.id, d1) = True Then
                                'if so, skip it
                                Continue For
                            End If

                            ' The filter is checked again per product because a subscription found
                            ' by product can hold other products too; only rows whose product id
                            ' equals the selected value are kept.
                            If FilterOnProduct_checkbox.Checked = True Then
                                If ProductFilter_cb.SelectedValue Is Nothing OrElse Not ProductFilter_cb.SelectedValue > 0 Then
                                    Continue For
                                End If
                                If ProductFilter_cb.SelectedValue = prod.prodDetails.id Then
                                    finalList.Add(New cSubscription_Export_Product(d1, prod))
                                End If
                            Else
                                finalList.Add(New cSubscription_Export_Product(d1, prod))
                            End If
                        Next
                    Next
                    helperList.Clear()
                End If
                helperList = Nothing

            Catch ex As Exception
                ' A failure on one subscription is shown, and the loop moves on to the next id.
                MessageBox.Show(ex.ToString)
            Finally
                If s1 IsNot Nothing Then
                    s1.disposeConnections()
                End If
                s1 = Nothing
                Invoke(progressDelegate, 1)
            End Try
        Next

        'backup bindingsource
        origList = New cSortableSubscriptionExportProduct
        ' origList receives the same item references as finalList but is a separate list, so
        ' clearing finalList later does not empty it.
        For Each p As cSubscription_Export_Product In finalList
            origList.Add(p)
        Next

        checkIsBusy = False
        ' A step of 100 pushes the bar past its maximum, which PerformStep clamps, so the bar ends
        ' full whatever the id count.
        Invoke(progressDelegate, 100)
        RaiseEvent finishedGetting()

        RemoveHandler finishedGetting, AddressOf Me.setCurrentData

        Invoke(resetCheckNowBtn, True)
        Invoke(resetCreateBtn, True)

    End Sub

    Private Sub PrintPreview()
        ' The print title is the translated label followed by the start and end dates of the
        ' range.
        Printer = New printDataGridClass(DataGridView1, mMessages.translateEntry("<Subscription products>") & " " & StartDate_dtp.Value.Date & " - " & EndDate_dtp.Value.Date, "Admin", m_printInvisibleRows, False)
        Printer.ShowPrintPreviewDialog()
    End Sub

    Private Sub Print_it()
        Printer = New printDataGridClass(DataGridView1, mMessages.translateEntry("<Subscription products>") & " " & StartDate_dtp.Value.Date & " - " & EndDate_dtp.Value.Date, "Admin", m_printInvisibleRows, False)
        Printer.Print()
    End Sub


    ''' <summary>
    ''' Does nothing when the grid has no rows; on success the written file is opened with its
    ''' associated program through Process.Start, otherwise a message is shown.
    ''' </summary>
    Private Sub export_to_csv()
        Dim exportTable As DataGridView = DataGridView1

        If DataGridView1.RowCount <= 0 Then
            Exit Sub
        End If
        Dim tstring As String = ""

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            tstring = SaveFileDialog1.FileName

            Dim t As New cCsvGenerator
            If t.generateAll(DataGridView1, tstring, False) = True Then
                Process.Start(tstring)
            Else
                MessageBox.Show("Error while generating csv")
            End If

        End If

    End Sub

    Private Sub FilterOnProduct_checkbox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterOnProduct_checkbox.CheckedChanged
        ProductFilter_cb.Enabled = FilterOnProduct_checkbox.Checked
    End Sub

    Public Delegate Sub SetOtherSource(ByVal WSource As cSortableSubscriptionExportProduct)
    Public Sub SetOSource(ByVal WSource As cSortableSubscriptionExportProduct)
        finalSource.DataSource = WSource
    End Sub

    Public Delegate Sub SetStatusTextInvoke(ByVal text As String)

    Public Sub SetStatusText(ByVal text As String)
        ToolStripStatusLabel1.Text = text
    End Sub


    Public Delegate Sub SetProgressBarInvoke(ByVal WSteps As Integer)

    ''' <summary>
    ''' Step is set before PerformStep, so the same call serves both the per-subscription step of 1
    ''' and the final step of 100.
    ''' </summary>
    Public Sub SetProgress(ByVal WSteps As Integer)
        ToolStripProgressBar1.Step = WSteps
        ToolStripProgressBar1.PerformStep()
    End Sub
    Public Delegate Sub ResetProgressBarInvoke()
    Public Sub ResetProgress()
        ToolStripProgressBar1.Value = 0
    End Sub

    Public Delegate Sub SetDatagridSource(ByVal WSource As BindingSource)

    Public Sub SetDGSource(ByVal WSource As BindingSource)
        DataGridView1.DataSource = WSource
    End Sub

    Public Delegate Sub SortDatagridSourceByDate()

    Public Sub SortDGSourceByDate()
        DataGridView1.Sort(DataGridView1.Columns("myDate"), System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    Public Delegate Sub SetDatagridColumns()

    ''' <summary>
    ''' Runs through Invoke from setCurrentData when the caller is the worker thread; it must match
    ''' the column setup in the other branch there, since the grid shows the same columns either
    ''' way.
    ''' </summary>
    Public Sub SetDGColumns()
        DataGridView1.Columns("myDate").HeaderText = mMessages.translateEntry("<Date>")
        DataGridView1.Columns("myDate").FillWeight = 80
        DataGridView1.Columns("myDate").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("myDate").ReadOnly = True
        DataGridView1.Columns("myDate").SortMode = DataGridViewColumnSortMode.Automatic
        DataGridView1.Columns("ProductId").HeaderText = mMessages.translateEntry("<Product Id>")
        DataGridView1.Columns("ProductId").FillWeight = 20
        DataGridView1.Columns("ProductId").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("ProductId").ValueType = GetType(Long)
        DataGridView1.Columns("ProductId").ReadOnly = True
        DataGridView1.Columns("ProductId").SortMode = DataGridViewColumnSortMode.Automatic
        DataGridView1.Columns("ProductName").HeaderText = mMessages.translateEntry("<Product Name>")
        DataGridView1.Columns("ProductName").FillWeight = 100
        DataGridView1.Columns("ProductName").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("ProductName").ValueType = GetType(String)
        DataGridView1.Columns("ProductName").ReadOnly = True
        DataGridView1.Columns("ProductName").SortMode = DataGridViewColumnSortMode.Automatic
        DataGridView1.Columns("ProductQuantity").HeaderText = mMessages.translateEntry("<Quantity>")
        DataGridView1.Columns("ProductQuantity").FillWeight = 40
        DataGridView1.Columns("ProductQuantity").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("ProductQuantity").ValueType = GetType(Double)
        DataGridView1.Columns("ProductQuantity").ReadOnly = True
        DataGridView1.Columns("ProductQuantity").SortMode = DataGridViewColumnSortMode.Automatic
        DataGridView1.AllowUserToOrderColumns = True
    End Sub

    Public Delegate Sub SetCheckNowButton(ByVal TrueOrFalse As Boolean)

    Public Sub SetcheckNowBtn(ByVal TrueOrFalse As Boolean)
        CheckNow_btn.Enabled = TrueOrFalse
    End Sub

    Public Delegate Sub SetCreateButton(ByVal TrueOrFalse As Boolean)

    ''' <summary>
    ''' Toggles every button that uses the result, so none can run while the worker is still filling
    ''' finalList.
    ''' </summary>
    Public Sub SetCreateBtn(ByVal TrueOrFalse As Boolean)
        PrintPreview_btn.Enabled = TrueOrFalse
        GroupByProduct_btn.Enabled = TrueOrFalse
        GroupByProdAndDate_btn.Enabled = TrueOrFalse
        Print_btn.Enabled = TrueOrFalse
        ExportToCSV_btn.Enabled = TrueOrFalse
    End Sub
    ''' <summary>
    ''' Rebuilds finalList with one row per product id, summing quantities over all dates; each
    ''' group keeps the first row's other values, including its date. Example: rows for product 7
    ''' with quantities 2 and 3 on two dates become one row of 5, dated like the first.
    ''' </summary>
    Private Sub GroupByProduct_btn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GroupByProduct_btn.Click
        If origList Is Nothing OrElse origList.Count <= 0 Then
            Exit Sub
        End If
        ' The list is built from cloneme of each origList entry, and quantities are written only
        ' on these items, so origList keeps its ungrouped rows.
        Dim helpList As New List(Of cSubscription_Export_Product)
        helpList.Clear()
        For Each o1 As cSubscription_Export_Product In origList
            helpList.Add(o1.cloneme)
        Next

        Dim helpList2 As New List(Of cSubscription_Export_Product)

        finalList.Clear()

        While helpList.Count > 0
            ' helpO is itself in helpList and matches its own predicate, so FindAll returns it
            ' too; its quantity counts once in newCount, and it is removed with the others, which
            ' is what ends the loop.
            helpO = helpList(0)
            Dim countit As Double = helpO.ProductQuantity
            helpList2.Clear()
            helpList2 = helpList.FindAll(AddressOf Me.findSameByProduct)
            Dim counter As Integer = 0
            Dim newCount As Double = 0
            For Each c As cSubscription_Export_Product In helpList2
                counter += 1
                newCount += c.ProductQuantity
                helpList.Remove(c)
            Next
            helpO.ProductQuantity = newCount

            helpList2.Clear()
            finalList.Add(helpO)

        End While
        helpList.Clear()
        Call setCurrentData()
    End Sub

    ''' <summary>
    ''' FindAll predicate; it compares against the helpO field because Predicate(Of T) receives only
    ''' the candidate.
    ''' </summary>
    Public Function findSameByProduct(ByVal s As cSubscription_Export_Product) As Boolean
        If s.ProductId = helpO.ProductId Then
            Return True
        End If

        Return False
    End Function


    Public Function findSameByProductAndDate(ByVal s As cSubscription_Export_Product) As Boolean
        If s.ProductId = helpO.ProductId AndAlso s.myDate = helpO.myDate Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Same algorithm as GroupByProduct_btn_Click, but groups only rows sharing both product id and
    ''' date, so quantities are summed per product per day.
    ''' </summary>
    Private Sub GroupByProdAndDate_btn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GroupByProdAndDate_btn.Click
        If origList Is Nothing OrElse origList.Count <= 0 Then
            Exit Sub
        End If
        Dim helpList As New List(Of cSubscription_Export_Product)
        helpList.Clear()
        For Each o1 As cSubscription_Export_Product In origList
            helpList.Add(o1.cloneme)
        Next

        Dim helpList2 As New List(Of cSubscription_Export_Product)
        finalList.Clear()

        While helpList.Count > 0
            helpO = helpList.Item(0)

            helpList2.Clear()
            helpList2 = helpList.FindAll(AddressOf Me.findSameByProductAndDate)
            Dim counter As Integer = 0
            Dim newCount As Double = 0
            For Each c As cSubscription_Export_Product In helpList2
                counter += 1
                newCount += c.ProductQuantity
                helpList.Remove(c)
            Next
            helpO.ProductQuantity = newCount


            helpList2.Clear()
            finalList.Add(helpO)
        End While
        helpList.Clear()
        Call setCurrentData()
    End Sub

    ''' <summary>
    ''' Also runs when no check is active; in every case it clears the progress bar, shows the
    ''' cancelled status and re-enables the buttons.
    ''' </summary>
    Private Sub Cancel_btn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_btn.Click
        If checkIsBusy = True Then
            cancelClicked = True
            ' The worker marshals status and progress updates through Invoke, which needs the UI
            ' thread to keep pumping messages, so this wait uses DoEvents instead of blocking. It
            ' ends once the worker reaches its next cancel check at the top of the loop or
            ' finishes the run.
            While cancelComplete = False AndAlso checkIsBusy = True
                System.Windows.Forms.Application.DoEvents()
            End While
        End If
        ' Calling the delegate's own Invoke runs SetStatusText directly, which works here because
        ' this handler is already on the UI thread.
        Dim newDataSource As New SetStatusTextInvoke(AddressOf SetStatusText)
        ToolStripProgressBar1.Value = 0
        newDataSource.Invoke(mMessages.translateEntry("<Cancelled by user>"))
        Invoke(resetCheckNowBtn, True)
        Invoke(resetCreateBtn, True)
    End Sub
End Class
