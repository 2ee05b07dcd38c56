''' <summary>
''' Maintains the exception dates of one subscription, each stored as a row in the
''' Subscription_Exceptions table with a remark. The constructor stores the subscription id and
''' period, translates the captions, limits the date pickers to that period and deletes stored
''' exceptions outside it; Load then fills the grid for that id. Dates are added singly, as a
''' day-by-day range or from the holiday checker, each skipped if the table already counts it for
''' this subscription, and selected grid rows can be deleted. After each add or delete the grid is
''' refilled from the database, so changes are written immediately and the save button only closes
''' the dialog with OK.
''' </summary>
Public Class f_SubscriptionExceptions

    ''' <summary>
    ''' Both language objects come from cGeneral in the constructor: mLang translates the form
    ''' captions, mMessages the error and notice texts.
    ''' </summary>
    Dim mMessages As languageFile
    Dim mLang As languageFile
    Private m_subscriptionId As Long
    ''' <summary>
    ''' Subscription period, set once in the constructor and used as picker limits, for purging
    ''' stored dates outside it and for the holiday search.
    ''' </summary>
    Private m_sub_start As Date
    Private m_sub_end As Date
    Private Sub f_SubscriptionExceptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs after the constructor, so the id used for the filter is already set.
        Me.Subscription_ExceptionsTableAdapter.FillBySubscriptionId(Me.SimplyfactDBDataSet.Subscription_Exceptions, m_subscriptionId)

    End Sub

    ''' <summary>
    ''' Precondition: startdate must not be later than enddate, or setting a picker's MaxDate below
    ''' its MinDate throws. mLang is assigned before LoadCaptions needs it.
    ''' </summary>
    Public Sub New(ByVal whichSubscriptionId As Long, ByVal startdate As Date, ByVal enddate As Date)
        m_subscriptionId = whichSubscriptionId
        m_sub_start = startdate
        m_sub_end = enddate

        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        Call InitializeComponent()
        '-------------------------------
        'translate all text on form to current language
        'windows title must be stored in "Tag", example Tag="<Bill>"
        '-------------------------------

        mLang.LoadCaptions(Me)

        '-----------------
        ' set min & max values for date pickers
        '----------------
        OneDate_dtp.MinDate = m_sub_start
        OneDate_dtp.MaxDate = m_sub_end
        StartDate_dtp.MinDate = m_sub_start
        StartDate_dtp.MaxDate = m_sub_end
        ' StartDate_dtp's value has just been clamped into the period, so the end picker cannot
        ' start before the subscription does.
        EndDate_dtp.MinDate = StartDate_dtp.Value
        EndDate_dtp.MaxDate = m_sub_end
        'dateRangeLabel
        DateRangeLabel.Text = "( " + startdate.ToShortDateString + " - " + enddate.ToShortDateString + " )"

        ' Runs before Load fills the grid, so rows outside the period are gone before they are
        ' shown.
        removeIllegalDates()
    End Sub

    Public ReadOnly Property subscriptionId() As Long
        Get
            Return m_subscriptionId
        End Get
    End Property
    ''' <summary>
    ''' The two radio buttons switch which pickers are active; the add button reads AddDate_rb to
    ''' choose single date or range.
    ''' </summary>
    Private Sub AddDate_rb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddDate_rb.CheckedChanged
        OneDate_dtp.Enabled = True
        StartDate_dtp.Enabled = False
        EndDate_dtp.Enabled = False
    End Sub

    Private Sub AddDateRange_rb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddDateRange_rb.CheckedChanged
        OneDate_dtp.Enabled = False
        StartDate_dtp.Enabled = True
        EndDate_dtp.Enabled = True
    End Sub

    Private Sub StartDate_dtp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartDate_dtp.ValueChanged
        ' Raising MinDate also moves a lower end value up to it, so the range can never end before
        ' it starts.
        EndDate_dtp.MinDate = StartDate_dtp.Value

    End Sub

    Private Sub removeIllegalDates()
        '------------
        ' delete illegal dates which lay outside range
        ' these should only occur after a change of contract date
        '------------
        Try
            Me.Subscription_ExceptionsTableAdapter.DeleteIllegalDatesQuery(m_subscriptionId, m_sub_start, m_sub_end)
        Catch ex As Exception
            ' The error is logged and shown, but the form still opens with the out-of-range rows
            ' left in place.
            Main.err.appendError(ex, mMessages.translateEntry("<Error while removing illegal dates>"))
            MessageBox.Show(mMessages.translateEntry("<Error while removing illegal dates>"))
        End Try
    End Sub
    Private Sub AddDate_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddDate_btn.Click
        '-----------------
        ' add new exception date(s) to subscription
        '----------------

        If AddDate_rb.Checked = False Then
            '-------------------
            ' add a range of dates
            '-------------------
            Dim DateRange As New List(Of Date)
            ' Only the date part is kept so comparisons and stored values ignore the time.
            ' Example: 1 to 3 March with 2 March already stored gives three count queries and
            ' inserts 1 and 3 March, both with the same remark.
            Dim startDate As Date = CDate(StartDate_dtp.Value.Date)
            Dim endDate As Date = CDate(EndDate_dtp.Value.Date)
            '-------------------
            ' check of there are dates which are already there
            ' these dates are automatically skipped
            '-------------------
            Do While startDate <= endDate
                '-------------------
                ' check of date is already present in this subscription
                '-------------------
                If Me.Subscription_ExceptionsTableAdapter.CountWithDateAndSubsIdQuery(startDate, m_subscriptionId) > 0 Then
                    '----------------
                    ' already present, don't add
                    '----------------
                    startDate = startDate.AddDays(1)
                Else
                    '----------------
                    ' add to list
                    '----------------
                    DateRange.Add(startDate)
                    startDate = startDate.AddDays(1)
                End If
            Loop
            '-----------------
            ' now insert dates
            '-----------------
            If DateRange.Count > 0 Then
                For Each curDate As Date In DateRange
                    Try
                        ' Each insert has its own Try, so one failure shows a message and the
                        ' remaining dates are still tried.
                        Me.Subscription_ExceptionsTableAdapter.Insert(m_subscriptionId, curDate, Remark_tb.Text)
                    Catch ex As Exception
                        Main.err.appendError(ex, mMessages.translateEntry("<Error while adding new exception date to database>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while adding new exception date to database>"))
                    End Try
                Next
            Else
                ' Every date in the range already existed; return without refreshing since nothing
                ' changed.
                Exit Sub
            End If
        ElseIf AddDate_rb.Checked = True Then
            '-------------------
            ' add single date
            '-------------------
            If Me.Subscription_ExceptionsTableAdapter.CountWithDateAndSubsIdQuery(OneDate_dtp.Value.Date, m_subscriptionId) > 0 Then
                ' A duplicate single date is reported, unlike the range branch, which skips
                ' duplicates silently.
                MessageBox.Show(mMessages.translateEntry("Date already present"))
                Exit Sub
            Else
                Try
                    Me.Subscription_ExceptionsTableAdapter.Insert(m_subscriptionId, OneDate_dtp.Value.Date, Remark_tb.Text)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while adding new exception date to database>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while adding new exception date to database>"))
                End Try
            End If
        End If
        '------------
        'refresh
        Me.Subscription_ExceptionsTableAdapter.FillBySubscriptionId(Me.SimplyfactDBDataSet.Subscription_Exceptions, m_subscriptionId)

    End Sub

    Private Sub DeleteItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteItem_btn.Click
        '--------------
        ' delete an exception date
        '-------------
        Dim row As DataGridViewRow

        ' Without a selection nothing is deleted and the cursor is left unchanged.
        If DataGridView1.SelectedRows.Count <= 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        For Each row In DataGridView1.SelectedRows
            ' Rows are deleted by the value in their theId cell; unlike the add paths, a failure
            ' here is not caught.
            Me.Subscription_ExceptionsTableAdapter.DeleteByIdQuery(CLng(row.Cells("theId").Value))
        Next

        '--------
        ' refresh table
        Me.Subscription_ExceptionsTableAdapter.FillBySubscriptionId(Me.SimplyfactDBDataSet.Subscription_Exceptions, m_subscriptionId)

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Save_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_btn.Click
        ' All changes are already in the database, so OK only signals the caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub


    Private Sub AddHolidays_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddHolidays_btn.Click
        '----------------
        ' create a cHolidayChecker class
        '----------------
        Dim holidayChecker As New cHolidayChecker(m_sub_start, m_sub_end)

        ' When the checker finds no holidays in the period, the loop is skipped and only the grid
        ' refresh runs.
        If Not (holidayChecker.ExceptionDates Is Nothing OrElse holidayChecker.ExceptionDates.Count <= 0) Then
            For Each curHoliday As cExceptionDates In holidayChecker.ExceptionDates
                '----------------
                ' check if exception date is already present
                '----------------
                If Me.Subscription_ExceptionsTableAdapter.CountWithDateAndSubsIdQuery(curHoliday.theDate, m_subscriptionId) > 0 Then
                    ' don't add, it's already present
                Else
                    Try
                        ' The holiday's comment becomes the remark of the new exception row.
                        Me.Subscription_ExceptionsTableAdapter.Insert(m_subscriptionId, curHoliday.theDate, curHoliday.theComment)
                    Catch ex As Exception
                        Main.err.appendError(ex, mMessages.translateEntry("<Error while adding new exception date to database>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while adding new exception date to database>"))
                    End Try
                End If
            Next
        End If
        ' Refreshes even when nothing was added.
        Me.Subscription_ExceptionsTableAdapter.FillBySubscriptionId(Me.SimplyfactDBDataSet.Subscription_Exceptions, m_subscriptionId)

    End Sub

    Private Sub ControlHolidays_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControlHolidays_btn.Click
        ' Opens the holiday maintenance dialog modally; nothing here is added or refreshed when it
        ' closes.
        Dim theForm As New f_Holidays
        theForm.ShowDialog()

    End Sub
End Class
