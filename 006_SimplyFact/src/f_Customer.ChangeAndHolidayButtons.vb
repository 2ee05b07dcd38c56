' Handles the button actions of the customer edit form. The change button validates the name and
' code, writes the edited customer row, replaces its contacts with those in ListBox1, saves the
' holidays and closes the form with OK. Annual recurring holidays collect in memory in
' m_ListOfAnnualHols and are shown through the finishedGetting event. Fixed holiday dates go
' straight to the database through Customer_HolidaysTableAdapter, and the holiday grid is refilled
' for the current customer afterwards. Other buttons copy a contact name, open map windows for
' either address and open a VAT check window.
Imports ZensaTo

Partial Public Class f_Customer
    Inherits System.Windows.Forms.Form

#Region "Delegates"
    ''' <summary>
    ''' Same signature as SetDGSource, which binds a BindingSource to DataGridView1.
    ''' </summary>
    Public Delegate Sub SetDatagridSource(ByVal WSource As BindingSource)

    ''' <summary>
    ''' Same signature as SetOSource, which binds the annual holiday list to AnnualSource.
    ''' </summary>
    Public Delegate Sub SetOtherSource(ByVal WSource As cSortableAnnualHoliday)

    ''' <summary>
    ''' Same signature as SetDGColumns, which takes no arguments.
    ''' </summary>
    Public Delegate Sub SetDatagridColumns()

    Private Delegate Sub finishedGettingEventHandler()
#End Region
#Region "variables"
    ''' <summary>
    ''' Passed as the sector, bank or payment id whenever the matching combo box has no positive
    ''' selected value.
    ''' </summary>
    Private emptyField As DBNull
    ''' <summary>
    ''' Annual holidays entered on this form, created on the first add. Each new entry is checked
    ''' against every entry already in it before it is added.
    ''' </summary>
    Private m_ListOfAnnualHols As cSortableAnnualHoliday

#End Region
#Region "events"
#End Region
#Region "events"

    ''' <summary>
    ''' Saves in a fixed order: customer row, then contacts, then holidays, then a reload of the
    ''' customer list. The name flag is checked first, so with both flags false only the name
    ''' message appears and the name field gets focus. A failure in any database step logs the
    ''' error, shows a message and exits, leaving the form open. Steps that ran before the failure
    ''' stay written.
    ''' </summary>
    Private Sub Change_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Button.Click
        If m_isValidname = False Then
            MessageBox.Show(mMessages.translateEntry("<Invalid name>"))
            in_CompanyName.Focus()
        ElseIf m_isValidcode = False Then
            MessageBox.Show(mMessages.translateEntry("<Invalid code>"))
            in_Code.Focus()
        Else
            Dim newCustomer As New cCustomer(in_CompanyName.Text.ToString)
            Dim iso3 As String
            Dim iso3del As String
            Dim sec_id As Object
            Dim bank_id As Object
            Dim paym_id As Object

            ' With no country selected, Nothing goes to the query in place of an ISO3 code. The
            ' delivery country below is handled the same way.
            If combolist_Country.SelectedValue Is Nothing Then
                iso3 = Nothing
            Else
                iso3 = combolist_Country.SelectedValue
            End If
            If combolist_del_Country.SelectedValue Is Nothing Then
                iso3del = Nothing
            Else
                iso3del = combolist_del_Country.SelectedValue
            End If

            ' Any value that is not above zero, negatives included, takes the null path. The bank
            ' and payment method lists below use the same test.
            If Not combolist_Sector.SelectedValue > 0 Then
                'if the SelectedValue of the combobox is 0, it means no default value exists
                'therefor adding this null value to the db
                sec_id = emptyField
            Else
                sec_id = combolist_Sector.SelectedValue
            End If
            If Not combolist_bank.SelectedValue > 0 Then
                'if the SelectedValue of the combobox is 0, it means no default value exists
                'therefor adding this null value to the db
                bank_id = emptyField
            Else
                bank_id = combolist_bank.SelectedValue
            End If
            If Not selectlist_Paymentmethod.SelectedValue > 0 Then
                'if the SelectedValue of the combobox is 0, it means no default value exists
                'therefor adding this null value to the db
                paym_id = emptyField
            Else
                paym_id = selectlist_Paymentmethod.SelectedValue
            End If
            Try
                ' The arguments must stay in the parameter order of UpdateByIdQuery. The row to
                ' update is chosen by the last one, changingCustomer.id.
                CustomersTableAdapter.UpdateByIdQuery(checkIfEnabled.Checked _
                                                    , in_Code.Text.ToString _
                                                    , in_CompanyName.Text.ToString _
                                                    , check_isCompany.Checked _
                                                    , in_Contactperson.Text.ToString _
                                                    , in_VAT.Text.ToString _
                                                    , in_Adress_street.Text.ToString _
                                                    , in_Zipcode.Text.ToString _
                                                    , in_city_cb.Text.ToString _
                                                    , iso3 _
                                                    , in_del_Adress_street.Text.ToString _
                                                    , in_del_Zipcode.Text.ToString _
                                                    , in_del_City_cb.Text.ToString _
                                                    , iso3del _
                                                    , date_CustomerSince.Value _
                                                    , sec_id _
                                                    , in_Remarks.Text.ToString _
                                                    , in_AccountNr.Text.ToString _
                                                    , in_Iban.Text.ToString _
                                                    , bank_id _
                                                    , paym_id _
                                                    , nud_paymentterm.Value _
                                                    , nud_Discount.Value _
                                                    , nud_taxrate.Value _
                                                    , changingCustomer.id)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error during update of customer>"))
                MessageBox.Show(mMessages.translateEntry("<Error during update of customer>"))
                Exit Sub
            End Try
            ' The success message appears once the customer row is written, before the contacts
            ' and holidays are saved, so a later failure can still follow it.
            MessageBox.Show(mMessages.translateEntry("<Successfully updated>"), mMessages.translateEntry("<Successfully saved>"))
            'inserting contacts in db
            Try
                ' Contacts are replaced as a whole: every stored contact of this customer is
                ' deleted, then the list is inserted again. If one insert fails, the loop exits,
                ' and only the contacts inserted before it remain in the database.
                ContactsTableAdapter.DeleteByCustomerQuery(m_changingCustomer.id)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error during deletion of current contacts>"))
                MessageBox.Show(mMessages.translateEntry("<Error during deletion of current contacts>"))
                Exit Sub
            End Try
            ' When the list is empty, the delete above still ran, so the customer is left with no
            ' contacts.
            If ListBox1.Items.Count > 0 Then
                For Each itm As cContact In ListBox1.Items
                    Try
                        ContactsTableAdapter.Insert(itm.name, m_changingCustomer.id, itm.ContactType.Id)
                    Catch ex As Exception
                        Main.err.appendError(ex, mMessages.translateEntry("<Error while updating contacts>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while updating contacts>"))
                        Exit Sub
                    End Try
                Next
            End If
            'saving the current holidays
            saveHolidayXml(m_changingCustomer.id)

            ' The main customer list is reloaded before the form closes so it shows the edited
            ' values. DialogResult OK tells the caller the save completed.
            Main.loadCurrentCustomers()
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' setAnnualHolData is attached just before finishedGetting is raised and removed right after
    ''' it. On the path that reaches the raise, it therefore runs once per click.
    ''' </summary>
    Private Sub addAnnualHol_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addAnnualHol_btn.Click
        If CompareDates() = False Then
            MessageBox.Show(mMessages.translateEntry("<Startdate must be equal or smaller then enddate>"))
        Else
            AddHandler finishedGetting, AddressOf setAnnualHolData
            If m_ListOfAnnualHols Is Nothing Then m_ListOfAnnualHols = New cSortableAnnualHoliday
            If StartDate_dtp.Value <> Nothing AndAlso EndDate_dtp.Value <> Nothing Then
                Dim entry As New s_AnnualHoliday
                With entry
                    .startDay = AnnualStart_dtp.Value.Day
                    .endDay = AnnualEnd_dtp.Value.Day
                    .startMonth = AnnualStart_dtp.Value.Month
                    .endMonth = AnnualEnd_dtp.Value.Month
                    .comment = Comment_tb.Text.ToString
                End With
                ' The new day and month pair is turned into dates in the year 2000, which is a
                ' leap year, so 29 February is a valid day. For example, 24–26 December becomes
                ' 2000-12-24 to 2000-12-26, and every existing entry's validNewDateRange is asked
                ' whether that range is allowed. On an empty list the loop does nothing and the
                ' entry is added.
                For Each hol As s_AnnualHoliday In m_ListOfAnnualHols
                    Dim startdate As New Date(2000, entry.startMonth, entry.startDay)
                    Dim enddate As New Date(2000, entry.endMonth, entry.endDay)
                    If hol.validNewDateRange(startdate, enddate) = False Then
                        MessageBox.Show(mMessages.translateEntry("<Daterange already present in list>"))
                        Return
                    End If
                Next
                ' Reached only when no existing entry rejected the range.
                m_ListOfAnnualHols.Add(entry)
            End If
            RaiseEvent finishedGetting()
            RemoveHandler finishedGetting, AddressOf setAnnualHolData
        End If
    End Sub

    ''' <summary>
    ''' Walks every day from the start date to the end date, both included, and collects the days
    ''' not yet stored for the customer. For example, 1–3 March with 2 March already stored inserts
    ''' 1 and 3 March. A start date after the end date collects nothing. When no customer is being
    ''' changed, cust_id stays 0.
    ''' </summary>
    Private Sub AddDate_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddDate_btn.Click
        Dim dateTilde As New List(Of Date)
        Dim startdate As Date = StartDate_dtp.Value.Date
        Dim enddate As Date = EndDate_dtp.Value.Date
        Dim cust_id As Int64 = 0
        If m_changingCustomer Is Nothing = False Then cust_id = changingCustomer.id
        While startdate <= enddate
            Try
                ' If the count query throws, that day is skipped without a message and is not
                ' inserted.
                If Customer_HolidaysTableAdapter.CountByDateAndCustomerQuery(startdate, cust_id) > 0 Then
                    'date already exists
                    startdate = startdate.AddDays(1)
                Else
                    dateTilde.Add(startdate)
                    startdate = startdate.AddDays(1)
                End If
            Catch ex As Exception
                startdate = startdate.AddDays(1)
            End Try
        End While
        ' With no new days, the method returns without refilling the grid.
        If dateTilde.Count <= 0 Then
            Return
        Else
            ' Each insert gets its own error handling, so one failed date is logged and reported
            ' while the remaining dates are still tried.
            For Each itm As Date In dateTilde
                Try
                    Customer_HolidaysTableAdapter.Insert(cust_id, itm, fixedComment_tb.Text)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while adding new customer holiday to database>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while adding new customer holiday to database>"))
                End Try
            Next
            dateTilde.Clear()
            ' Refills the holiday table for this customer only, so the grid shows the stored
            ' dates, new ones included.
            Customer_HolidaysTableAdapter.FillByCustomer(Me.SimplyfactDBDataSet.Customer_Holidays, cust_id)
        End If
    End Sub

    Private Sub CopyEntry_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyEntry_btn.Click
        Try
            ' With no selection, the cast gives Nothing, and reading its name throws.
            Clipboard.SetText(CType(ListBox1.SelectedItem, cContact).name)
        Catch ex As Exception
            'if fails, nothing is copied, it happens when nothing is selected or copied
        End Try
    End Sub

    ''' <summary>
    ''' The map window is opened for the main address as a child of the same MDI parent. The wait
    ''' cursor covers only its construction and Show.
    ''' </summary>
    Private Sub gmapAdress1_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gmapAdress1_btn.Click
        Me.Cursor = Cursors.WaitCursor
        Dim gmap As New GoogleMap(in_Adress_street.Text, in_Zipcode.Text, in_city_cb.Text, combolist_Country.SelectedValue)
        gmap.MdiParent = Me.MdiParent
        gmap.Show()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same as the main address button, but with the delivery address fields and delivery country.
    ''' </summary>
    Private Sub gmapAdress2_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gmapAdress2_btn.Click
        Me.Cursor = Cursors.WaitCursor
        Dim gmap As New GoogleMap(in_del_Adress_street.Text, in_del_Zipcode.Text, in_del_City_cb.Text, combolist_del_Country.SelectedValue)
        gmap.MdiParent = Me.MdiParent

        gmap.Show()
        Me.Cursor = Cursors.Default

    End Sub
#End Region
#Region "methods"
    Public Sub SetDGSource(ByVal WSource As BindingSource)
        DataGridView1.DataSource = WSource
    End Sub

    Public Sub SetOSource(ByVal WSource As cSortableAnnualHoliday)
        AnnualSource.DataSource = WSource
    End Sub

    ''' <summary>
    ''' Expects the bound list to expose the columns startDay, startMonthDisplay, endDay,
    ''' endMonthDisplay, comment, startMonth and endMonth. Looking up a missing name returns
    ''' Nothing, and setting its properties then throws. Widths follow the fill weights 20, 60, 20,
    ''' 60 and 100, so comment gets 100/260, about 38% of the width. The numeric month columns are
    ''' hidden and the display text columns shown instead.
    ''' </summary>
    Public Sub SetDGColumns()
        DataGridView1.Columns("startDay").HeaderText = mMessages.translateEntry("<startDay>")
        DataGridView1.Columns("startDay").FillWeight = 20
        DataGridView1.Columns("startDay").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("startDay").ValueType = GetType(Integer)
        DataGridView1.Columns("startDay").ReadOnly = True
        DataGridView1.Columns("startDay").SortMode = DataGridViewColumnSortMode.Automatic
        DataGridView1.Columns("startDay").DisplayIndex = 0

        DataGridView1.Columns("startMonthDisplay").HeaderText = mMessages.translateEntry("<startMonth>")
        DataGridView1.Columns("startMonthDisplay").FillWeight = 60
        DataGridView1.Columns("startMonthDisplay").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("startMonthDisplay").ValueType = GetType(String)
        DataGridView1.Columns("startMonthDisplay").ReadOnly = True
        DataGridView1.Columns("startMonthDisplay").SortMode = DataGridViewColumnSortMode.Automatic
        DataGridView1.Columns("startMonthDisplay").DisplayIndex = 1

        DataGridView1.Columns("endDay").HeaderText = mMessages.translateEntry("<endDay>")
        DataGridView1.Columns("endDay").FillWeight = 20
        DataGridView1.Columns("endDay").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("endDay").ValueType = GetType(Integer)
        DataGridView1.Columns("endDay").ReadOnly = True
        DataGridView1.Columns("endDay").SortMode = DataGridViewColumnSortMode.Automatic
        DataGridView1.Columns("endDay").DisplayIndex = 2

        DataGridView1.Columns("endMonthDisplay").HeaderText = mMessages.translateEntry("<endMonth>")
        DataGridView1.Columns("endMonthDisplay").FillWeight = 60
        DataGridView1.Columns("endMonthDisplay").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("endMonthDisplay").ValueType = GetType(String)
        DataGridView1.Columns("endMonthDisplay").ReadOnly = True
        DataGridView1.Columns("endMonthDisplay").SortMode = DataGridViewColumnSortMode.Automatic
        DataGridView1.Columns("endMonthDisplay").DisplayIndex = 3

        DataGridView1.Columns("comment").HeaderText = mMessages.translateEntry("<comment>")
        DataGridView1.Columns("comment").FillWeight = 100
        DataGridView1.Columns("comment").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridView1.Columns("comment").ValueType = GetType(String)
        DataGridView1.Columns("comment").ReadOnly = True
        DataGridView1.Columns("comment").SortMode = DataGridViewColumnSortMode.Automatic
        DataGridView1.Columns("comment").DisplayIndex = 4

        DataGridView1.Columns("startMonth").Visible = False
        DataGridView1.Columns("endMonth").Visible = False

        DataGridView1.AllowUserToOrderColumns = True
    End Sub

    ''' <summary>
    ''' Each header is translated by wrapping its current text in angle brackets, so a header "date"
    ''' becomes translateEntry("&lt;date&gt;"). The m_isFirstLoad check keeps a later call from
    ''' feeding already translated text back into the lookup.
    ''' </summary>
    Private Sub createCurrentColumnTitles()
        For Each column As DataGridViewColumn In DataGridView2.Columns
            If m_isFirstLoad = True Then
                DataGridView2.Columns(column.Name).HeaderText = mMessages.translateEntry("<" & column.HeaderText & ">")
            End If
        Next
        For Each column As DataGridViewColumn In DataGridView3.Columns
            If m_isFirstLoad = True Then
                DataGridView3.Columns(column.Name).HeaderText = mMessages.translateEntry("<" & column.HeaderText & ">")
            End If
        Next
    End Sub

    Private Sub DeleteFixed_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteFixed_btn.Click
        ' Each selected row is deleted by the value in its "theId" cell. A failed delete is logged
        ' and reported, and the loop goes on to the next row.
        For Each row As DataGridViewRow In DataGridView2.SelectedRows
            Try
                Me.Customer_HolidaysTableAdapter.DeleteByIdQuery(row.Cells("theId").Value)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete fixed customer holiday entry>"))
                MessageBox.Show(mMessages.translateEntry("<Error while trying to delete fixed customer holiday entry>"))
            End Try
        Next
        Dim cust_id As Int64 = 0
        ' The grid is refilled only when a customer is being changed. With no customer, deleted
        ' rows stay visible until the next fill.
        If m_changingCustomer Is Nothing = False Then
            cust_id = changingCustomer.id
            Me.Customer_HolidaysTableAdapter.FillByCustomer(Me.SimplyfactDBDataSet.Customer_Holidays, cust_id)
        End If
    End Sub

    Private Sub btn_check_vat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_check_vat.Click
        ' Passes the company name, zip code, VAT number, street and city to a new graydon window,
        ' shown non-modal.
        Dim ewin As New graydon(in_CompanyName.Text, in_Zipcode.Text, in_VAT.Text, in_Adress_street.Text, in_city_cb.Text)
        ewin.Show()
    End Sub

#End Region
End Class
