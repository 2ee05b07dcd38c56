Imports ZensaTo

''' <summary>
''' The company's holidays (Tools > Holidays): the official holidays and the annual holidays are
''' kept in %APPDATA%\SimplyFact\myHolidays.xml, the fixed dates in Subscription_Exceptions under
''' subscription id -1, as cHolidayChecker reads them.
''' </summary>
Public Class f_Holidays

    Private Const FixedHolidaysId As Long = -1

    Private mMessages As languageFile
    Private mLang As languageFile
    Private m_ListOfAnnualHols As cSortableAnnualHoliday
    Private AnnualSource As New BindingSource

    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        mLang.LoadCaptions(Me)
    End Sub

    Private Sub f_Holidays_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The fixed dates come straight from the database under FixedHolidaysId. The checkboxes
        ' and the annual list come from the XML afterwards.
        Me.Subscription_ExceptionsTableAdapter.FillBySubscriptionId(Me.SimplyfactDBDataSet.Subscription_Exceptions, FixedHolidaysId)
        deserializeCurrent()
    End Sub

    ''' <summary>
    ''' Puts the saved holidays on the screen.
    ''' </summary>
    Private Sub deserializeCurrent()
        ' If deserializing throws, a message is shown and this stays Nothing. The checkboxes then
        ' keep their designer state and the annual list starts empty.
        Dim myHolidayClass As s_Holidays = Nothing
        Try
            myHolidayClass = New mc_serializer("myHolidays").deSerializeToHoliday
        Catch ex As Exception
            MessageBox.Show("Error while trying to deserialize" & vbNewLine & ex.ToString)
        End Try

        ' A new list is made on every call, so loading again does not duplicate entries.
        m_ListOfAnnualHols = New cSortableAnnualHoliday
        If Not myHolidayClass Is Nothing Then
            With myHolidayClass
                Newyearsday_cb.Checked = .NewyearsdaySelected
                Eastermonday_cb.Checked = .EasterMondaySelected
                Labourday_cb.Checked = .LabourdaySelected
                Ascensionday_cb.Checked = .AscensiondaySelected
                Whitmonday_cb.Checked = .WhitmondaySelected
                Nationalholiday_cb.Checked = .NationalHolidaySelected
                Assumption_cb.Checked = .AssumptiondaySelected
                Allsaints_cb.Checked = .AllsaintsdaySelected
                Armistice_cb.Checked = .ArmistacedaySelected
                Christmas_cb.Checked = .ChristmasdaySelected
                If Not (.myAnnualHolidays Is Nothing) Then
                    For Each hol As s_AnnualHoliday In .myAnnualHolidays
                        m_ListOfAnnualHols.Add(hol)
                    Next
                End If
            End With
        End If
        ' As on the customer card: the grid has no columns yet while its list is empty.
        Try
            ' With an empty list, Columns("startDay") throws. The exception is dropped so the form
            ' still opens, with an empty grid.
            setAnnualHolData()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Binds the annual holidays to the grid, with the columns as the customer card shows them.
    ''' </summary>
    Private Sub setAnnualHolData()
        ' Each call rebinds the same BindingSource, so the grid picks up entries added since the
        ' last bind.
        AnnualSource.DataSource = m_ListOfAnnualHols
        DataGridView1.DataSource = AnnualSource

        Dim order As Integer = 0
        For Each column As String In {"startDay", "startMonthDisplay", "endDay", "endMonthDisplay", "comment"}
            ' The message key is the column name without "Display" in angle brackets. For example,
            ' "startMonthDisplay" looks up "<startMonth>".
            DataGridView1.Columns(column).HeaderText = mMessages.translateEntry("<" & column.Replace("Display", "") & ">")
            DataGridView1.Columns(column).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns(column).ReadOnly = True
            ' Display order follows the array, 0 to 4, from startDay to comment.
            DataGridView1.Columns(column).DisplayIndex = order
            order += 1
        Next
        ' The numeric month columns are hidden because the Display columns show the months.
        DataGridView1.Columns("startMonth").Visible = False
        DataGridView1.Columns("endMonth").Visible = False
    End Sub

    ''' <summary>
    ''' Saves the official and annual holidays to myHolidays.xml.
    ''' </summary>
    Private Sub saveHolidayXml()
        Dim holidayClass As New s_Holidays
        With holidayClass
            .NewyearsdaySelected = Newyearsday_cb.Checked
            .EasterMondaySelected = Eastermonday_cb.Checked
            .LabourdaySelected = Labourday_cb.Checked
            .AscensiondaySelected = Ascensionday_cb.Checked
            .WhitmondaySelected = Whitmonday_cb.Checked
            .NationalHolidaySelected = Nationalholiday_cb.Checked
            .AssumptiondaySelected = Assumption_cb.Checked
            .AllsaintsdaySelected = Allsaints_cb.Checked
            .ArmistacedaySelected = Armistice_cb.Checked
            .ChristmasdaySelected = Christmas_cb.Checked
            ' The list as it stands at save time is written. Annual holidays added since the form
            ' opened exist only in memory until then.
            .myAnnualHolidays = m_ListOfAnnualHols.ToArray()
        End With

        Try
            Dim holidaySerializer As New mc_serializer("myHolidays")
            ' If the write fails, the error is shown, but Save_Btn_Click still closes the form and
            ' the unsaved changes are lost.
            holidaySerializer.SerializeMe(holidayClass)
        Catch ex As Exception
            MessageBox.Show(mMessages.translateEntry("<Error while trying to serialize>") & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub addAnnualHol_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addAnnualHol_btn.Click
        ' Only the day of the year is compared, so a range across new year is refused.
        If AnnualStart_dtp.Value.DayOfYear > AnnualEnd_dtp.Value.DayOfYear Then
            ' For example, 20 December to 5 January gives day 354 against day 5 and is refused.
            MessageBox.Show(mMessages.translateEntry("<Startdate must be equal or smaller then enddate>"))
            Exit Sub
        End If

        ' Only day and month are kept and the year is dropped, so the entry repeats every year.
        Dim entry As New s_AnnualHoliday
        With entry
            .startDay = AnnualStart_dtp.Value.Day
            .endDay = AnnualEnd_dtp.Value.Day
            .startMonth = AnnualStart_dtp.Value.Month
            .endMonth = AnnualEnd_dtp.Value.Month
            .comment = Comment_tb.Text.ToString
        End With
        For Each hol As s_AnnualHoliday In m_ListOfAnnualHols
            ' Year 2000 is a leap year, so 29 February still makes a valid date. The new range is
            ' checked against each stored entry, and the first False refuses the add.
            If hol.validNewDateRange(New Date(2000, entry.startMonth, entry.startDay), New Date(2000, entry.endMonth, entry.endDay)) = False Then
                MessageBox.Show(mMessages.translateEntry("<Daterange already present in list>"))
                Exit Sub
            End If
        Next
        ' The entry goes into the list and the grid is rebound. Nothing is written until Save.
        m_ListOfAnnualHols.Add(entry)
        Try
            setAnnualHolData()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AddDate_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddDate_btn.Click
        ' Every day from the start to the end date that is not stored yet becomes a fixed holiday.
        Dim theDay As Date = StartDate_dtp.Value.Date
        ' The end date is included, so 24 to 26 December visits three days. If the start is after
        ' the end, nothing is inserted.
        While theDay <= EndDate_dtp.Value.Date
            Try
                ' Days already stored under FixedHolidaysId are skipped, so adding an overlapping
                ' range again creates no duplicates. A day that fails is logged and reported, and
                ' the loop moves on to the next day.
                If Subscription_ExceptionsTableAdapter.CountWithDateAndSubsIdQuery(theDay, FixedHolidaysId) <= 0 Then
                    Subscription_ExceptionsTableAdapter.Insert(FixedHolidaysId, theDay, fixedComment_tb.Text)
                End If
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while adding new exception date to database>"))
                MessageBox.Show(mMessages.translateEntry("<Error while adding new exception date to database>"))
            End Try
            theDay = theDay.AddDays(1)
        End While
        ' The table is refilled once after the loop so the grid shows what the database now holds.
        Subscription_ExceptionsTableAdapter.FillBySubscriptionId(Me.SimplyfactDBDataSet.Subscription_Exceptions, FixedHolidaysId)
    End Sub

    Private Sub DeleteFixed_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteFixed_btn.Click
        ' Each selected row is deleted by its theId cell. A failure on one row is reported and the
        ' remaining rows are still tried.
        For Each row As DataGridViewRow In DataGridView2.SelectedRows
            Try
                Subscription_ExceptionsTableAdapter.DeleteByIdQuery(row.Cells("theId").Value)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete fixed holiday entry>"))
                MessageBox.Show(mMessages.translateEntry("<Error while trying to delete fixed holiday entry>"))
            End Try
        Next
        Subscription_ExceptionsTableAdapter.FillBySubscriptionId(Me.SimplyfactDBDataSet.Subscription_Exceptions, FixedHolidaysId)
    End Sub

    Private Sub Save_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Btn.Click
        ' Only the XML is written here. Fixed dates were already stored or deleted when their
        ' buttons were clicked.
        saveHolidayXml()
        Me.Close()
    End Sub

    Private Sub Cancel_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Btn.Click
        ' Closing without saving drops checkbox changes and new annual holidays. Fixed dates added
        ' or deleted in this session stay changed in the database.
        Me.Close()
    End Sub

End Class
