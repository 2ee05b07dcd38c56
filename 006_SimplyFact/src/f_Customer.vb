''' <summary>
''' Customer form
''' </summary>
''' <remarks></remarks>
''' 
Partial Public Class f_Customer
    Inherits System.Windows.Forms.Form

    Friend WithEvents RemarkDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrepaidDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents PrepaiddateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrepaidamountDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrepaidpaytypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubTotalNet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubTotalVat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubTotalComplete As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalAmount_Overdue_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TotalAmount_Unpayed_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TotalAmount_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TotalAmount_Payed_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents VatWarning_label As System.Windows.Forms.Label
    Friend WithEvents btn_check_vat As System.Windows.Forms.Button
    Friend WithEvents GeoDataBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents in_city_cb As System.Windows.Forms.ComboBox
    Friend WithEvents in_del_City_cb As System.Windows.Forms.ComboBox
    Friend WithEvents GeoDataTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.GeodataTableAdapter

    Private mMessages As languageFile
    Private mLang As languageFile

    ''' <summary>
    ''' Starts False since an empty name fails the three-character rule. The code and VAT flags
    ''' start True because an empty code or VAT number is accepted.
    ''' </summary>
    Private m_isValidname As Boolean = False
    Private m_isValidcode As Boolean = True
    Private m_isValidContactname As Boolean = False
    Private m_isUniqueVat As Boolean = True

    Private m_currentContacts As New List(Of cContact)
    ''' <summary>
    ''' Nothing means a new customer, and every code and VAT value is then checked against the
    ''' database. When set, unchanged values skip the check.
    ''' </summary>
    Private m_changingCustomer As cCustomer
    Private m_HolidayClass As s_Holidays
    Private AnnualSource As New BindingSource
    Private listOfCustomerHolidaysDates As List(Of Date)
    Private Event finishedGetting As finishedGettingEventHandler

    'to check if this is the first form load or not
    Private m_isFirstLoad As Boolean = True

    Private geoDT As DataTable
    Private geoDelDT As DataTable

    ''' <summary>
    ''' constructor
    ''' </summary>
    ''' <remarks></remarks>
    ''' 
    Public Sub New()
        ' The language files are taken before InitializeComponent. Captions are applied only after
        ' it, once the controls exist.
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mLang.LoadCaptions(Me)

        m_HolidayClass = New s_Holidays()
        listOfCustomerHolidaysDates = New List(Of Date)()
    End Sub

    ''' <summary>
    ''' when the formstarts loading
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub f_Customer_Load(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles MyBase.Load

        ' Contacts go into SimplyfactDBDataSet1, while all the other tables below fill
        ' SimplyfactDBDataSet.
        Me.ContactsTableAdapter.Fill(Me.SimplyfactDBDataSet1.Contacts)

        'fill the customers table
        Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)

        'fill the contacttypes
        Me.ContactTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.ContactTypes)

        'fill the paymenttypes
        Me.PaymentTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.PaymentTypes)

        'fill the banks
        Me.BanksTableAdapter.Fill(Me.SimplyfactDBDataSet.Banks)

        'fill the sectors
        Me.SectorsTableAdapter.FillBySortAsc(Me.SimplyfactDBDataSet.Sectors)

        'fill the countries
        Me.CountriesTableAdapter.Fill(Me.SimplyfactDBDataSet.Countries)

        ' check if new or update
        setNewOrUpdate()

        ' create the column headers for the grid
        createCurrentColumnTitles()

        ' Cleared after setNewOrUpdate, so the form opens without a VAT warning whatever the setup
        ' calls left in the label.
        VatWarning_label.Text = String.Empty

        ' Set only at the end of Load, so it stays True while the tables are filled and the
        ' customer is set up.
        m_isFirstLoad = False
    End Sub


    ''' <summary>
    ''' setter/getter for changing customer
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property changingCustomer() As cCustomer
        Get
            Return m_changingCustomer
        End Get
        Set(ByVal value As cCustomer)
            m_changingCustomer = value
        End Set
    End Property


    ''' <summary>
    ''' check if a company, if not then disable the groupbox,
    ''' if yes then enable the textboxes
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub check_isCompany_CheckedChanged(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) Handles check_isCompany.CheckedChanged
        ' The group box is enabled exactly while the company box is checked.
        GroupBox1.Enabled = Me.check_isCompany.Checked
    End Sub

    ''' <summary>
    ''' event if something is changed in the in_name textbox
    ''' check if name is valid or not
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub in_CompanyName_TextChanged(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) Handles in_CompanyName.TextChanged
        ' The flag is set before setBackgroundName, which reads it to choose the colour.
        If Not (checkIfValidName(in_CompanyName.Text.ToString)) Then
            m_isValidname = False
            setBackgroundName()
        Else
            m_isValidname = True
            setBackgroundName()
        End If
    End Sub

    ''' <summary>
    ''' event check when changing the contact name
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub in_nr_TextChanged(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles in_nr.TextChanged
        If Not (checkIfValidContactName(in_nr.Text.ToString)) Then
            m_isValidContactname = False
            setBackgroundContactName()
        Else
            m_isValidContactname = True
            setBackgroundContactName()
        End If
    End Sub

    ''' <summary>
    ''' event when the code is changed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub in_Code_TextChanged(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles in_Code.TextChanged
        'check if we are updating or making a new entry
        If m_changingCustomer Is Nothing Then
            m_isValidcode = checkIfValidCode(in_Code.Text.ToString)
            setBackgroundCode()
        Else
            'check if the old and new value are different, otherwise skip check
            If (Not String.Equals(m_changingCustomer.code, in_Code.Text.ToString, StringComparison.CurrentCultureIgnoreCase)) Then
                ' The lookup runs only when the text differs from the stored code, ignoring letter
                ' case since the lookup is upper-cased. Otherwise the
                ' customer's own record would be counted and its unchanged code shown as already
                ' in use.
                m_isValidcode = checkIfValidCode(Me.in_Code.Text.ToString)
            Else
                m_isValidcode = True
            End If
            setBackgroundCode()
        End If
    End Sub

    ''' <summary>
    ''' event changed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub in_VAT_TextChanged(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles in_VAT.TextChanged
        'check if we are updating or making a new entry
        If m_changingCustomer Is Nothing Then
            m_isUniqueVat = checkIfUniqueVat(Me.in_VAT.Text.ToString)
            setBackgroundVat()
        Else
            'check if the old and new value are different, otherwise skip check
            If (Not String.Equals(m_changingCustomer.vat, in_VAT.Text.ToString, StringComparison.CurrentCultureIgnoreCase)) Then
                ' Same rule as for the code, letter case ignored: an unchanged VAT number is
                ' accepted without a lookup, so the customer's own record never counts as a duplicate.
                m_isUniqueVat = checkIfUniqueVat(Me.in_VAT.Text.ToString)
            Else
                m_isUniqueVat = True
            End If
            setBackgroundVat()
        End If
    End Sub

    Private Sub combolist_Country_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combolist_Country.SelectedIndexChanged
        ' SelectedValue can be Nothing while the combo has no selection; geoDT then keeps the
        ' previous country's data.
        If Not combolist_Country.SelectedValue Is Nothing Then
            geoDT = Me.GeoDataTableAdapter.GetDataByCountry(CStr(combolist_Country.SelectedValue))

            Me.in_Zipcode.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            Me.in_Zipcode.AutoCompleteSource = AutoCompleteSource.CustomSource
            ' Cleared first, otherwise postal codes of the previously chosen country would still
            ' be suggested.
            Me.in_Zipcode.AutoCompleteCustomSource.Clear()
            Dim nameArray As New ArrayList
            For Each dr As System.Data.DataRow In geoDT.Rows
                ' One entry per geodata row, so a postal code shared by several places is added
                ' more than once.
                nameArray.Add(dr.Item("postal_code").ToString)
            Next
            ' AddRange needs a String array, hence the conversion from the ArrayList.
            Me.in_Zipcode.AutoCompleteCustomSource.AddRange(CType(nameArray.ToArray(GetType(String)), String()))
        End If
        If (My.Settings.customerAutoDutyCheck) Then
            If Not (combolist_Country.SelectedValue = My.Settings.myCountry) Then
            Else
            End If
        End If
    End Sub

    Private Sub combolist_del_Country_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combolist_del_Country.SelectedIndexChanged
        If Not combolist_del_Country.SelectedValue Is Nothing Then
            geoDelDT = Me.GeoDataTableAdapter.GetDataByCountry(CStr(combolist_del_Country.SelectedValue))

            Me.in_del_Zipcode.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            Me.in_del_Zipcode.AutoCompleteSource = AutoCompleteSource.CustomSource
            Me.in_del_Zipcode.AutoCompleteCustomSource.Clear()
            Dim nameArray As New ArrayList
            For Each dr As System.Data.DataRow In geoDelDT.Rows
                nameArray.Add(dr.Item("postal_code").ToString)
            Next
            Me.in_del_Zipcode.AutoCompleteCustomSource.AddRange(CType(nameArray.ToArray(GetType(String)), String()))
        End If
    End Sub

    Private Sub in_Zipcode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_Zipcode.TextChanged
        ' geoDT is Nothing until a billing country has been chosen, and may hold no rows for a
        ' country without geodata. In both cases the city list is left untouched.
        If Not geoDT Is Nothing AndAlso geoDT.Rows.Count > 0 Then
            ' Rebuilt on every keystroke, holding only the places whose postal code equals the
            ' full text typed so far.
            in_city_cb.Items.Clear()
            ' Single quotes are doubled so a postal code containing one still forms a valid
            ' DataTable.Select filter. For example, typing O'1 gives the filter postal_code =
            ' 'O''1'.
            Dim tempExpression As String = "postal_code = '" & in_Zipcode.Text.Replace("'", "''") & "'"
            Dim dataRows() As DataRow = geoDT.Select(tempExpression)
            For i As Int32 = 0 To dataRows.Length - 1
                in_city_cb.Items.Add(dataRows(i).Item("place_name").ToString)
            Next
            If in_city_cb.Items.Count > 0 Then
                ' The first matching place is selected so the city fills in as soon as a postal
                ' code matches. With no match the list stays empty.
                in_city_cb.SelectedIndex = 0
            End If

        End If
    End Sub


    Private Sub in_del_Zipcode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_del_Zipcode.TextChanged
        ' Mirrors the billing lookup, using the delivery country's table.
        If Not geoDelDT Is Nothing AndAlso geoDelDT.Rows.Count > 0 Then
            in_del_City_cb.Items.Clear()
            Dim tempExpression As String = "postal_code = '" & in_del_Zipcode.Text.Replace("'", "''") & "'"
            Dim dataRows() As DataRow = geoDelDT.Select(tempExpression)
            For i As Int32 = 0 To dataRows.Length - 1
                in_del_City_cb.Items.Add(dataRows(i).Item("place_name").ToString)
            Next
            If in_del_City_cb.Items.Count > 0 Then
                in_del_City_cb.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub SetSameAsAbove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetSameAsAbove.Click
        Me.in_del_Adress_street.Text = Me.in_Adress_street.Text
        Me.in_del_Zipcode.Text = Me.in_Zipcode.Text

        ' The city is copied after the postal code. Setting the postal code fires
        ' in_del_Zipcode_TextChanged, which may refill the city list and select its first entry;
        ' this line then puts the copied city back.
        Me.in_del_City_cb.Text = Me.in_city_cb.Text
        ' Set last. If the index changes, the delivery country handler reloads the postal codes
        ' but does not rebuild the city list, so the copied city text stays. The postal code
        ' lookup above used the delivery country selected before this line.
        Me.combolist_del_Country.SelectedIndex = combolist_Country.SelectedIndex
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If Not (Me.ListBox1.SelectedItem Is Nothing) Then
            ' The copy button is enabled only while a contact is selected.
            Me.CopyEntry_btn.Enabled = True
        Else
            Me.CopyEntry_btn.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' check i a name is valid or not
    ''' </summary>
    ''' <param name="whichName">the name to check</param>
    ''' <returns>true if valid, false if not</returns>
    ''' <remarks></remarks>
    Private Function checkIfValidName(ByVal whichName As String) As Boolean
        ' Only the length is checked: "AB" fails, "ABC" passes, and three spaces pass as well.
        If whichName.Length < 3 Then
            ' too short, illegal
            Return False
        Else
            ' long enough to be ok
            Return True
        End If

    End Function

    ''' <summary>
    ''' check if valid code
    ''' </summary>
    ''' <param name="whichCode">the code to check</param>
    ''' <returns>true if valid, false if not </returns>
    ''' <remarks></remarks>
    Private Function checkIfValidCode(ByVal whichCode As String) As Boolean
        ' An empty code is valid and causes no database query.
        If whichCode.Length = 0 Then
            'no need to check
            Return True
        Else
            ' The code is passed upper-cased, so the lookup gets "ABC" whether "abc" or "ABC" was
            ' typed. Any count above zero marks the code as taken.
            If Me.CustomersTableAdapter.CountWithCodeQuery(whichCode.ToUpper) > 0 Then
                'try to change the code to an existing code => NOK
                Return False
            Else
                'Changed to a code that doesn't exist yet
                Return True
            End If
        End If

    End Function

    ''' <summary>
    ''' check if the contact name is valid
    ''' </summary>
    ''' <param name="whichName">The name to check</param>
    ''' <returns>true if valid, false if not</returns>
    ''' <remarks></remarks>
    Private Function checkIfValidContactName(ByVal whichName As String) As Boolean
        ' Same rule as the company name: fewer than three characters is invalid.
        If whichName.Length < 3 Then
            ' too short, illegal
            Return False
        Else
            ' long enough to be ok
            Return True
        End If

    End Function


    ''' <summary>
    ''' check if the vat is unique or not
    ''' </summary>
    ''' <param name="whichVat">the vat to check</param>
    ''' <returns>true if uniqe, false if not</returns>
    ''' <remarks></remarks>
    Private Function checkIfUniqueVat(ByVal whichVat As String) As Boolean
        ' An empty VAT number is accepted as unique without a query.
        If whichVat.Length = 0 Then
            ' no vat number supplied
            Return True
        Else
            ' As for the code, the VAT number is upper-cased before the lookup, and any existing
            ' match makes it not unique.
            If Me.CustomersTableAdapter.CountWithVatQuery(whichVat.ToUpper) > 0 Then
                'try to change the vat to an existing vat => NOK
                Return False
            Else
                'Changed to a vat that doesn't exist yet
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' set the background of the name with a color to point out the validity of input
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setBackgroundName()
        Select Case m_isValidname
            Case False
                'invalid
                Me.in_CompanyName.BackColor = Color.OrangeRed
            Case True
                'valid
                Me.in_CompanyName.BackColor = Color.LightGreen
        End Select

    End Sub

    ''' <summary>
    ''' set the background based on validity of the code
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setBackgroundCode()
        Select Case m_isValidcode
            Case False
                'invalid
                Me.in_Code.BackColor = Color.OrangeRed
            Case True
                'valid
                Me.in_Code.BackColor = Color.LightGreen
        End Select
    End Sub

    ''' <summary>
    ''' set the background based on the vat validity
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setBackgroundVat()
        Select Case m_isUniqueVat
            Case False
                'invalid
                Me.in_VAT.BackColor = Color.OrangeRed
                ' The warning is shown only while the VAT number is taken, and is cleared again
                ' once it is unique.
                Me.VatWarning_label.Text = mMessages.translateEntry("Vat already in use")
            Case True
                'valid
                Me.in_VAT.BackColor = Color.LightGreen
                Me.VatWarning_label.Text = String.Empty

        End Select

    End Sub

    ''' <summary>
    ''' set the background based on the contact name 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setBackgroundContactName()
        Select Case m_isValidContactname
            Case False
                'invalid
                Me.in_nr.BackColor = Color.OrangeRed
            Case True
                'valid
                Me.in_nr.BackColor = Color.LightGreen

        End Select
    End Sub

    Private Sub setCurrentContactListBox(ByVal whichList As List(Of cContact))
        Me.ListBox1.Items.Clear()
        For Each item As cContact In whichList
            Me.ListBox1.Items.Add(item)
            ' Specify the value and display members for the items displayed in the first control.
            Me.ListBox1.ValueMember = "id"
            Me.ListBox1.DisplayMember = "displayName"
        Next
    End Sub

    Private Function checkIfContactListItemSelected() As Boolean
        If Me.ListBox1.SelectedItems.Count = 0 Then
            Return False
        Else
            Return True
        End If

    End Function

End Class
