' Fills the customer editor, reads and writes each customer's holiday settings, edits the contact
' list and saves a new customer. setNewOrUpdate either copies an existing customer
' (m_changingCustomer) into the controls, loads its contacts, holiday settings and sold totals, or
' prepares a blank screen with postal-code autocomplete for the first country. Holiday settings
' travel as an s_Holidays object serialized under "CustomerHolidays\" plus the customer id.
' deserializeCurrent loads that object into the checkboxes and m_ListOfAnnualHols, then calls
' setAnnualHolData to show the list in DataGridView1, and saveHolidayXml writes it back. Contacts
' sit in m_currentContacts and are mirrored by index in ListBox1. Save inserts the customer, then
' its contacts and holidays under the newest id, and then swaps this form for a fresh one.
#Region "Imports"

Imports ZensaTo.simplyfactDBDataSetTableAdapters
Imports ZensaTo
Imports CarlosAg.ExcelXmlWriter
Imports Microsoft.VisualBasic
Imports System
Imports System.IO


#End Region

Partial Public Class f_Customer
    Inherits System.Windows.Forms.Form

#Region "Functions"

    ''' <summary>
    ''' this code will set the change of a button into make it disapear + toggle the save of customerbutton
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setNewOrUpdate()
        ' When a customer is being changed, Save is disabled and the Change button is shown, so
        ' the existing record is not inserted again through Save_Btn_Click; the Else branch
        ' prepares the screen for a new customer.
        If Not changingCustomer Is Nothing Then
            Save_Btn.Enabled = False
            Change_Button.Enabled = True
            Change_Button.Visible = True

            ' Every stored value passes through an mc_general converter (mc_str, mc_bool, mc_date,
            ' mc_lng, mc_int, mc_dbl) before it is put into its control.
            in_Code.Text = mc_general.mc_str(m_changingCustomer.code)
            checkIfEnabled.Checked = mc_general.mc_bool(m_changingCustomer.isEnabled)
            in_CompanyName.Text = mc_general.mc_str(m_changingCustomer.name)
            check_isCompany.Checked = mc_general.mc_bool(m_changingCustomer.isDutable)
            in_Contactperson.Text = mc_general.mc_str(m_changingCustomer.companyContact)
            in_VAT.Text = mc_general.mc_str(m_changingCustomer.vat)
            in_Adress_street.Text = mc_general.mc_str(m_changingCustomer.adressStreet)
            in_Zipcode.Text = mc_general.mc_str(m_changingCustomer.adressZip)
            in_city_cb.Text = mc_general.mc_str(m_changingCustomer.adressCity)
            ' The country combo is set, and geoDT is reloaded for that country, only when the
            ' stored country code is non-empty; otherwise the combo keeps whatever it already
            ' shows.
            If mc_general.mc_str(m_changingCustomer.adressCountry.code).Length > 0 Then
                combolist_Country.SelectedValue = mc_general.mc_str(m_changingCustomer.adressCountry.code)
                ' This reloads the geo rows only; unlike the new-customer branch, the zipcode
                ' autocomplete list is not rebuilt here.
                geoDT = GeoDataTableAdapter.GetDataByCountry(m_changingCustomer.adressCountry.code)
            End If
            in_del_Adress_street.Text = mc_general.mc_str(m_changingCustomer.del_adressStreet)
            in_del_Zipcode.Text = mc_general.mc_str(m_changingCustomer.del_adressZip)
            in_del_City_cb.Text = mc_general.mc_str(m_changingCustomer.del_adressCity)
            If mc_general.mc_str(m_changingCustomer.del_adressCountry.code).Length > 0 Then
                combolist_del_Country.SelectedValue = mc_general.mc_str(m_changingCustomer.del_adressCountry.code)
                geoDelDT = GeoDataTableAdapter.GetDataByCountry(m_changingCustomer.del_adressCountry.code)
            End If

            date_CustomerSince.Value = mc_general.mc_date(m_changingCustomer.customerSince)

            ' Ids of 0 or less count as "not set" and leave the combo as it is; bank and payment
            ' method below follow the same rule.
            If mc_general.mc_lng(m_changingCustomer.sector.Id) > 0 Then
                combolist_Sector.SelectedValue = mc_general.mc_lng(m_changingCustomer.sector.Id)
            End If

            in_Remarks.Text = mc_general.mc_str(m_changingCustomer.remarks)
            in_AccountNr.Text = mc_general.mc_str(m_changingCustomer.bankAccount)
            in_Iban.Text = mc_general.mc_str(m_changingCustomer.bankIban)

            If mc_general.mc_lng(m_changingCustomer.bankBank.id) > 0 Then
                combolist_bank.SelectedValue = mc_general.mc_lng(m_changingCustomer.bankBank.id)
            End If

            If mc_general.mc_lng(m_changingCustomer.paymentMethod.Id) > 0 Then
                selectlist_Paymentmethod.SelectedValue = mc_general.mc_lng(m_changingCustomer.paymentMethod.Id)
            End If

            ' Term, discount and tax must lie within each NumericUpDown's Minimum..Maximum range,
            ' because setting Value outside that range throws and nothing here catches it.
            nud_paymentterm.Value = mc_general.mc_int(m_changingCustomer.paymentTerm)
            nud_Discount.Value = mc_general.mc_dbl(m_changingCustomer.paymentDiscount)
            nud_taxrate.Value = mc_general.mc_dbl(m_changingCustomer.paymentTax)

            Try
                ' If reading the contact list fails, the error is logged and m_currentContacts
                ' keeps its earlier value.
                m_currentContacts = m_changingCustomer.listOfContacts
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<No current contactlist found for customer>"))
            End Try

            ' Contacts whose type id is not the default value get their type name looked up by id
            ' before the list goes to ListBox1 through setCurrentContactListBox; a failed lookup
            ' is logged and leaves that name unchanged.
            If (Not m_currentContacts Is Nothing) AndAlso (m_currentContacts.Count > 0) Then
                For Each k In m_currentContacts
                    'now we still have to find the name of the contacttype
                    If Not k.ContactType.Id = Nothing Then
                        Try
                            k.ContactType.Name = CStr(ContactTypesTableAdapter.SelectNameFromIdQuery(k.ContactType.Id))
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error fetching contact name>"))
                        End Try
                    End If
                Next
                setCurrentContactListBox(m_currentContacts)
            End If

            ' Loads this customer's rows into the Customer_Holidays table of the dataset before
            ' the serialized holiday settings are read.
            Customer_HolidaysTableAdapter.FillByCustomer(SimplyfactDBDataSet.Customer_Holidays, m_changingCustomer.id)
            'deseralize the current

            Try
                ' deserializeCurrent handles most of its own errors, and anything that still
                ' escapes is both logged and shown to the user.
                deserializeCurrent()
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while deserialising>"))
                MessageBox.Show(mMessages.translateEntry("<Error while deserialising>"))
            End Try

            'Fill the SoldViewDatagridView, filtered by Customer
            SoldViewTableAdapter.FillByCustomer(SimplyfactDBDataSet.SoldView, changingCustomer.id)

            Dim checkTotaldbl As Double
            ' Hides DataGridView3's "denId" column, so that column must exist by the time this
            ' runs.
            DataGridView3.Columns("denId").Visible = False

            Try
                ' Each of the four totals comes from a SoldViewTableAdapter query called with 1
                ' and the customer id, and is shown with CStr in the current culture's number
                ' format; any failure shows "0" instead of an error.
                checkTotaldbl = mc_general.mc_dbl(SoldViewTableAdapter.CalcTotalUnpayedByCustomer(1, changingCustomer.id))
                TotalAmount_Unpayed_tb.Text = CStr(checkTotaldbl)
            Catch ex As Exception
                TotalAmount_Unpayed_tb.Text = "0"
            End Try

            Try
                checkTotaldbl = mc_general.mc_dbl(SoldViewTableAdapter.CalcTotalPayedByCustomer(1, changingCustomer.id))
                TotalAmount_Payed_tb.Text = CStr(checkTotaldbl)
            Catch ex As Exception
                TotalAmount_Payed_tb.Text = "0"
            End Try

            Try
                TotalAmount_Overdue_tb.Text = CStr(mc_general.mc_dbl(SoldViewTableAdapter.CalcTotalOverdueUnpayedByCustomer(1, changingCustomer.id)))
            Catch ex As Exception
                TotalAmount_Overdue_tb.Text = "0"
            End Try

            Try
                TotalAmount_tb.Text = CStr(mc_general.mc_dbl(SoldViewTableAdapter.CalcTotalCompleteByCustomer(1, changingCustomer.id)))
            Catch ex As Exception
                TotalAmount_tb.Text = "0"

            End Try

        Else
            'set our holidays to "nothing"

            Customer_HolidaysTableAdapter.FillByCustomer(SimplyfactDBDataSet.Customer_Holidays, 0)

            'remove the invoice-tab from the tabcontrol
            TabControl1.TabPages.Remove(tab_outinvoices)

            'Setup the countries / zipcode / city- management
            If (combolist_Country.Items.Count > 0) Then
                ' New customer: selects the first country and, if it has a value, loads its geo
                ' rows into geoDT and offers every "postal_code" as SuggestAppend autocomplete in
                ' in_Zipcode.
                combolist_Country.SelectedIndex = 0

                If combolist_Country.SelectedValue IsNot Nothing Then
                    geoDT = GeoDataTableAdapter.GetDataByCountry(CStr(combolist_Country.SelectedValue))

                    in_Zipcode.AutoCompleteMode = AutoCompleteMode.SuggestAppend
                    in_Zipcode.AutoCompleteSource = AutoCompleteSource.CustomSource
                    ' Clearing first means a repeated setup does not pile up earlier countries'
                    ' codes.
                    in_Zipcode.AutoCompleteCustomSource.Clear()

                    ' The ArrayList is turned into a String() with ToArray(GetType(String)),
                    ' because AutoCompleteStringCollection.AddRange takes a string array; a DBNull
                    ' postal code turns into an empty entry through ToString.
                    Dim al As New ArrayList
                    For Each drDataRow As DataRow In geoDT.Rows
                        al.Add(drDataRow("postal_code").ToString())
                    Next

                    in_Zipcode.AutoCompleteCustomSource.AddRange(DirectCast(al.ToArray(GetType(String)), String()))
                End If


            End If

            ' Same setup for the delivery address, using geoDelDT and in_del_Zipcode.
            If (combolist_del_Country.Items.Count > 0) Then
                combolist_del_Country.SelectedIndex = 0
                If combolist_del_Country.SelectedValue IsNot Nothing Then
                    geoDelDT = GeoDataTableAdapter.GetDataByCountry(CStr(combolist_del_Country.SelectedValue))
                    in_del_Zipcode.AutoCompleteMode = AutoCompleteMode.SuggestAppend
                    in_del_Zipcode.AutoCompleteSource = AutoCompleteSource.CustomSource
                    in_del_Zipcode.AutoCompleteCustomSource.Clear()

                    Dim al As New ArrayList
                    For Each drDataRow As DataRow In geoDelDT.Rows
                        al.Add(drDataRow("postal_code").ToString())
                    Next

                    in_del_Zipcode.AutoCompleteCustomSource.AddRange(DirectCast(al.ToArray(GetType(String)), String()))
                End If

            End If


        End If

    End Sub

    ''' <summary>
    ''' Compares startdate & enddate, returns true if order is ok, false if wrong order ....
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CompareDates() As Boolean
        'this function will compare the day of year
        If (AnnualStart_dtp.Value.DayOfYear > AnnualEnd_dtp.Value.DayOfYear) Then
            ' Only DayOfYear is compared and years are ignored: a start in late December (day 354)
            ' and an end in early January (day 5) give 354 > 5, so a range that crosses New Year
            ' is refused; equal days pass.
            Return False
        Else
            Return True
        End If
    End Function


    ''' <summary>
    ''' This function binds the annual holidays to the datagridview
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setAnnualHolData()
        'Initialise the delegates
        Dim d_setOtherSource As New SetOtherSource(AddressOf SetOSource) 'Attach delagte to function
        ' SetOSource is always called through Invoke with m_ListOfAnnualHols. The grid's source
        ' and columns go through their delegates only when DataGridView1.InvokeRequired; otherwise
        ' they are set inline below, and both routes should leave the grid set up the same way.
        Dim d_setDGColumns As SetDatagridColumns
        Dim d_setDGSource As SetDatagridSource

        ' Invoke needs the form's window handle to exist; an exception raised here is swallowed by
        ' deserializeCurrent, which wraps this call.
        Invoke(d_setOtherSource, m_ListOfAnnualHols)
        If DataGridView1.InvokeRequired Then
            d_setDGSource = New SetDatagridSource(AddressOf SetDGSource) 'Attach the delegate to a function
            Invoke(d_setDGSource, AnnualSource)

            d_setDGColumns = New SetDatagridColumns(AddressOf SetDGColumns)
            Invoke(d_setDGColumns)

        Else
            'if we need no invoke call
            DataGridView1.DataSource = AnnualSource 'adding class 

            '"Start day" column
            DataGridView1.Columns("startDay").HeaderText = mMessages.translateEntry("<startDay>")
            ' Fill weights of 20/60/20/60/100 split the grid width in proportion to a total of
            ' 260, so startDay gets about 7.7% and comment about 38%.
            DataGridView1.Columns("startDay").FillWeight = 20
            DataGridView1.Columns("startDay").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("startDay").ValueType = GetType(Integer)
            ' All five visible columns are read-only and sort automatically; the column names must
            ' match members of the bound items, or Columns(name) yields Nothing and the property
            ' set throws.
            DataGridView1.Columns("startDay").ReadOnly = True
            DataGridView1.Columns("startDay").SortMode = DataGridViewColumnSortMode.Automatic
            DataGridView1.Columns("startDay").DisplayIndex = 0

            '"Start Month" column
            DataGridView1.Columns("startMonthDisplay").HeaderText = mMessages.translateEntry("<startMonth>")
            DataGridView1.Columns("startMonthDisplay").FillWeight = 60
            DataGridView1.Columns("startMonthDisplay").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("startMonthDisplay").ValueType = GetType(String)
            DataGridView1.Columns("startMonthDisplay").ReadOnly = True
            DataGridView1.Columns("startMonthDisplay").SortMode = DataGridViewColumnSortMode.Automatic
            DataGridView1.Columns("startMonthDisplay").DisplayIndex = 1

            '"End Day" column
            DataGridView1.Columns("endDay").HeaderText = mMessages.translateEntry("<endDay>")
            DataGridView1.Columns("endDay").FillWeight = 20
            DataGridView1.Columns("endDay").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("endDay").ValueType = GetType(Integer)
            DataGridView1.Columns("endDay").ReadOnly = True
            DataGridView1.Columns("endDay").SortMode = DataGridViewColumnSortMode.Automatic
            DataGridView1.Columns("endDay").DisplayIndex = 2


            '"End Month" column
            DataGridView1.Columns("endMonthDisplay").HeaderText = mMessages.translateEntry("<endMonth>")
            DataGridView1.Columns("endMonthDisplay").FillWeight = 60
            DataGridView1.Columns("endMonthDisplay").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("endMonthDisplay").ValueType = GetType(String)
            DataGridView1.Columns("endMonthDisplay").ReadOnly = True
            DataGridView1.Columns("endMonthDisplay").SortMode = DataGridViewColumnSortMode.Automatic
            DataGridView1.Columns("endMonthDisplay").DisplayIndex = 3

            ' "comment" column
            DataGridView1.Columns("comment").HeaderText = mMessages.translateEntry("<comment>")
            DataGridView1.Columns("comment").FillWeight = 100
            DataGridView1.Columns("comment").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.Columns("comment").ValueType = GetType(String)
            DataGridView1.Columns("comment").ReadOnly = True
            DataGridView1.Columns("comment").SortMode = DataGridViewColumnSortMode.Automatic
            DataGridView1.Columns("comment").DisplayIndex = 4

            'hide the months by the numbers
            DataGridView1.Columns("startMonth").Visible = False
            ' The numeric month columns are hidden and the startMonthDisplay/endMonthDisplay text
            ' columns are shown in their place; users may reorder the columns.
            DataGridView1.Columns("endMonth").Visible = False
            DataGridView1.AllowUserToOrderColumns = True


        End If
    End Sub

    ''' <summary>
    ''' This function saves the holidays of a customer to its XML 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub saveHolidayXml(ByVal whichCustomerId As Long)
        ' A new s_Holidays is built on every save, so nothing from an earlier object carries over;
        ' it takes the ten checkbox states and a copy of the annual list.
        m_HolidayClass = New s_Holidays
        With m_HolidayClass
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
        End With

        'Check if we have data out of the listObject .... loop through list & create for each element of the customeradd-screen, a class
        If Not (m_ListOfAnnualHols Is Nothing) Then
            With m_HolidayClass
                ' Sizes the array to the list: 3 items give an upper bound of 2 (slots 0..2), and
                ' an empty list gives -1, which is a zero-length array. When the list is Nothing,
                ' the array is left as s_Holidays creates it.
                ReDim Preserve .myAnnualHolidays(m_ListOfAnnualHols.Count - 1)
            End With

            Dim tmpCount As Int32 = 0
            For Each item In m_ListOfAnnualHols
                m_HolidayClass.myAnnualHolidays(tmpCount) = item
                tmpCount += 1
            Next
        End If

        'Serialize the data
        Try
            ' The file key is "CustomerHolidays\" plus the id, the same naming deserializeCurrent
            ' uses, so save and load meet only when the ids match. A failure is shown with the
            ' full exception text and is not rethrown to the caller.
            Dim holidaySerializer As New mc_serializer("CustomerHolidays\" & whichCustomerId)
            holidaySerializer.SerializeMe(m_HolidayClass)
        Catch ex As Exception
            MessageBox.Show(mMessages.translateEntry("<Error while trying to serialize>") & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This function deserializes existing customerholiday list and posts it to the current screen
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub deserializeCurrent()
        ' If deserializing fails, mymmHolidayClass stays Nothing and the checkboxes and annual
        ' list keep their current values.
        Dim mymmHolidayClass As s_Holidays
        Try
            Dim holidaySerializer As New mc_serializer("CustomerHolidays\" & m_changingCustomer.id)
            mymmHolidayClass = holidaySerializer.deSerializeToHoliday
        Catch ex As Exception
            MessageBox.Show("Error while trying to deserialize" & vbNewLine & ex.ToString)
        End Try

        'Now validate & apply
        If Not mymmHolidayClass Is Nothing Then
            With mymmHolidayClass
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

                Dim tmpCount As Int32 = 0

                'Refil the annual hols
                m_ListOfAnnualHols = New cSortableAnnualHoliday

                If Not (.myAnnualHolidays Is Nothing) Then
                    Dim tmplowerbound As Integer = 0
                    Dim tmpHigherbound = .myAnnualHolidays.GetUpperBound(0)
                    For tmpCount = tmplowerbound To tmpHigherbound
                        m_ListOfAnnualHols.Add(.myAnnualHolidays(tmpCount))
                    Next
                End If
            End With
        End If

        'Now show the resulting list
        Try


            ' Runs even when nothing was read, so the grid always shows the current
            ' m_ListOfAnnualHols; any exception here is discarded without a message.
            setAnnualHolData()
        Catch ex As Exception

        End Try



    End Sub


    
#End Region

#Region "Events & callbacks"

    ''' <summary>
    ''' Adds a contact only when the contact name has been validated and a type with a value of 0 or
    ''' more is selected; the type takes its id from SelectedValue and its name from the selected
    ''' row's "name" column.
    ''' </summary>
    Private Sub Add_Btn_Click(sender As Object, e As EventArgs) Handles Add_Btn.Click
        If Not m_isValidContactname Then
            Exit Sub
        End If
        ' OrElse stops at the Nothing check, so the < 0 comparison never sees Nothing.
        If (selectlist_contacttype.SelectedValue Is Nothing) OrElse (selectlist_contacttype.SelectedValue < 0) Then
            Exit Sub
        End If

        Dim newcontact As cContact
        Dim newcontactType As cContactType
        Try
            newcontactType = New cContactType(selectlist_contacttype.SelectedValue, selectlist_contacttype.SelectedItem.item("name").ToString)

            newcontact = New cContact(in_nr.Text.ToString, newcontactType)

            ' The new contact goes to the end of m_currentContacts, and the list box is then
            ' rebuilt from that list, which keeps both in the same order.
            m_currentContacts.Add(newcontact)

            setCurrentContactListBox(m_currentContacts)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during save of new contactrecord>"))
            MessageBox.Show(mMessages.translateEntry("<Error during save of new contactrecord>"))
        End Try

        'clean
        in_nr.Text = ""
        ' The number box is cleared and focused even when adding failed.
        in_nr.Focus()
    End Sub

    ''' <summary>
    ''' Removes the contact at ListBox1's selected index from both m_currentContacts and ListBox1,
    ''' which relies on both holding the same contacts in the same order.
    ''' </summary>
    Private Sub Remove_Btn_Click(sender As Object, e As EventArgs) Handles Remove_Btn.Click
        'check if we have anything selected to remove
        If Not checkIfContactListItemSelected() Then
            MessageBox.Show(mMessages.translateEntry("<No item selected, synchronising error>"))
            Exit Sub
        End If

        Dim whitchIndex As Long = ListBox1.SelectedIndex


        ' The list box is disabled during the two removals, so the selection can't change between
        ' them.
        ListBox1.Enabled = False
        m_currentContacts.RemoveAt(whitchIndex)
        ListBox1.Items.RemoveAt(whitchIndex)
        ListBox1.Enabled = True
    End Sub


    Private Sub Save_Btn_Click(sender As Object, e As EventArgs) Handles Save_Btn.Click
        ' Only name and code are checked, through the m_isValidname and m_isValidcode flags that
        ' are set elsewhere; every other field may be empty.
        If Not m_isValidname Then
            MessageBox.Show(mMessages.translateEntry("<Invalid name>"))
            in_CompanyName.Focus()
            Exit Sub
        End If

        If Not m_isValidcode Then
            MessageBox.Show(mMessages.translateEntry("<Invalid code>"))
            in_Code.Focus()
            Exit Sub
        End If


        'NOTE: valid checks are only on the name & the code since these fields are allowed to be empty


        'create a customer
        Dim newCustomer As New cCustomer(in_CompanyName.Text.ToString)

        'the adding to the database

        Dim adressCountry As String = Nothing
        Dim del_adressCountry As String = Nothing

        ' With no country chosen, Nothing is passed to Insert for that address country.
        If combolist_Country.SelectedValue Is Nothing Then
            adressCountry = Nothing
        Else
            adressCountry = CStr(combolist_Country.SelectedValue)
        End If

        If combolist_del_Country.SelectedValue Is Nothing Then
            del_adressCountry = Nothing
        Else
            del_adressCountry = CStr(combolist_del_Country.SelectedValue)
        End If

        ' Sector, bank and payment method values of 0 or less are stored as emptyField instead of
        ' the id.
        Dim storesector = If(combolist_Sector.SelectedValue > 0, combolist_Sector.SelectedValue, emptyField)

        Dim storebank = If(combolist_bank.SelectedValue > 0, combolist_bank.SelectedValue, emptyField)

        Dim storepaymethod = If(selectlist_Paymentmethod.SelectedValue > 0, selectlist_Paymentmethod.SelectedValue, emptyField)

        Try
            ' The arguments are positional and must stay in the order of the adapter's Insert
            ' parameters. A failed insert is logged and shown, and the steps below still run.
            CustomersTableAdapter.Insert(
                                         checkIfEnabled.Checked,
                                         in_Code.Text.ToString,
                                         in_CompanyName.Text.ToString,
                                         check_isCompany.Checked,
                                         in_Contactperson.Text.ToString,
                                         in_VAT.Text.ToString,
                                         in_Adress_street.Text.ToString,
                                         in_Zipcode.Text.ToString,
                                         in_city_cb.Text.ToString,
                                         adressCountry,
                                         in_del_Adress_street.Text.ToString,
                                         in_del_Zipcode.Text.ToString,
                                         in_del_City_cb.Text.ToString,
                                         del_adressCountry,
                                         date_CustomerSince.Value,
                                         storesector,
                                         in_Remarks.Text.ToString,
                                         in_AccountNr.Text.ToString,
                                         in_Iban.Text.ToString,
                                         storebank,
                                         storepaymethod,
                                         nud_paymentterm.Value,
                                         nud_Discount.Value,
                                         nud_taxrate.Value
                                  )

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during save of new customer>"))
            MessageBox.Show(mMessages.translateEntry("<Error during save of new customer>"))
        End Try

        ' The id read next is used for the contacts, the holiday rows and the holiday file, so
        ' they all hang on the newest customer row.
        Dim NextCustomerId As Long = 0
        Try
            NextCustomerId = CustomersTableAdapter.SelectLatestIdQuery()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during fetch of latest id>"))
            MessageBox.Show(mMessages.translateEntry("<Error during fetch of latest id>"))
            ' If the id can't be read, the save stops before any contact, holiday row or holiday
            ' file is written.
            Exit Sub
        End Try


        If ListBox1.Items.Count > 0 Then

            ' Contacts are taken from ListBox1.Items, not from m_currentContacts, so every item in
            ' the list box must be a cContact.
            For Each item As cContact In ListBox1.Items
                Try
                    ContactsTableAdapter.Insert(
                                                item.name,
                                                NextCustomerId,
                                                item.ContactType.Id
                                                )
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while updating contacts>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while updating contacts>"))
                    ' Leaving here skips the holiday query, the holiday file, the customer-list
                    ' reload and the form reset, while the customer row and any contacts already
                    ' inserted stay in the database.
                    Exit Sub
                End Try
            Next
        End If


        'Set the empty calendar to the specified user
        Customer_HolidaysTableAdapter.UpdateEmptyCustomerQuery(NextCustomerId)


        'no error what so ever, we can save the xml file 
        saveHolidayXml(NextCustomerId)


        'Then we make the customerlist load
        Main.loadCurrentCustomers()


        'display a new customer form when the reload is completed
        Me.Cursor = Cursors.WaitCursor
        ' After the customer list has been reloaded, a blank f_Customer opens in the same MDI
        ' parent and this form closes, ready for the next customer.
        Dim newf_Customer As f_Customer
        newf_Customer = New f_Customer
        newf_Customer.MdiParent = Me.MdiParent
        newf_Customer.WindowState = FormWindowState.Normal
        newf_Customer.StartPosition = FormStartPosition.CenterScreen
        newf_Customer.Show()


        Me.Close()
        Me.Cursor = Cursors.Default

    End Sub


#End Region

End Class
