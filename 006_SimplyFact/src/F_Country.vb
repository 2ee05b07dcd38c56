Public Class f_Country
    Dim mMessages As languageFile = cGeneral.mMessages
    Dim mLang As languageFile = cGeneral.languagefile

    'add new country to database

    'current countries
    Dim m_currentCountries As List(Of cCountry)
    Dim m_isValidCode As Boolean = False
    Dim m_isValidName As Boolean = False

    Private Sub f_Country_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)
        Me.CountriesTableAdapter.Fill(Me.SimplyfactDBDataSet.Countries)

        ' Both flags start False, so both boxes show orange until valid input is typed.
        setBackColorCode()
        setBackColorName()
        'set language
        loadLanguage()
    End Sub

    Private Sub loadLanguage()
        mLang.LoadCaptions(Me)
    End Sub

    ''' <summary>
    ''' Rebuilds m_currentCountries from the database on every call; the list is created once and
    ''' cleared after that.
    ''' </summary>
    Private Sub loadCurrentCountries()

        If m_currentCountries Is Nothing Then
            m_currentCountries = New List(Of cCountry)()
        Else
            m_currentCountries.Clear()
        End If

        ' The Else branch writes pending grid edits to the database, so every code check (each
        ' keystroke at two characters) also saves unsaved name changes.
        If Me.CountriesTableAdapter Is Nothing Then
            Me.CountriesTableAdapter.Fill(Me.SimplyfactDBDataSet.Countries)
        Else
            Me.CountriesTableAdapter.Update(Me.SimplyfactDBDataSet.Countries)
        End If

        'To get this table, I load it an update the database directly with table adapter update, otherwise I
        'could not read the table
        Dim CountriesTable As New DataTable

        ' GetData reads a fresh table from the database rather than the dataset, so only committed
        ' rows are checked against.
        CountriesTable = CountriesTableAdapter.GetData()

        Dim currentRow As DataRow
        For Each currentRow In CountriesTable.Rows
            m_currentCountries.Add(New cCountry(CStr(currentRow.Item("code")), CStr(currentRow.Item("name"))))
        Next
    End Sub

    ''' <summary>
    ''' Returns True only when the code matches a stored country; False when absent or when no
    ''' countries exist.
    ''' </summary>
    Private Function checkIfCodePresent(ByVal whichCountryCode As String) As Boolean
        'this function checks if a country with a certain code is already present
        '(this is needed when a new country is inserted, because a code
        'is unique in the database)
        loadCurrentCountries()


        ' With no countries stored the function falls through and returns the Boolean default
        ' False, meaning the code is free.
        If (Not m_currentCountries Is Nothing) AndAlso (m_currentCountries.Count > 0) Then
            For Each fc In m_currentCountries
                ' The comparison is case-sensitive; it matches only because in_Code forces upper
                ' case and Add stores the code upper-cased.
                If fc.code = whichCountryCode Then
                    checkIfCodePresent = True
                    Exit Function
                End If
            Next
            checkIfCodePresent = False
            'exit function in case the code is not present
            Exit Function
        Else
        End If
    End Function

    Private Function checkIfCompleteCountryPresent(ByVal whichCountry As cCountry) As Boolean
        'this function checks if both name and code
        'of a country are present (in that case it is simply not added just yet
        'until somebody changes it.
        loadCurrentCountries()


        If (Not m_currentCountries Is Nothing) AndAlso (m_currentCountries.Count > 0) Then
            For Each fc In m_currentCountries
                If (fc.code = whichCountry.code) AndAlso (fc.name.ToUpper() = whichCountry.name.ToUpper()) Then
                    checkIfCompleteCountryPresent = True
                    Exit Function
                End If
            Next
            checkIfCompleteCountryPresent = False
            'exit function in case the country is not present
            Exit Function
        Else
        End If
    End Function

    Private Sub setBackColorCode()
        'color of textbox used to manage if the code is valid
        If m_isValidCode Then
            in_Code.BackColor = Color.LightGreen
        Else
            in_Code.BackColor = Color.OrangeRed
        End If
    End Sub

    Private Sub setBackColorName()
        'color of textbox used to manage if the name is valid
        If m_isValidName Then
            in_Name.BackColor = Color.LightGreen
        Else
            in_Name.BackColor = Color.OrangeRed
        End If
    End Sub

    Private Sub in_Code_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_Code.TextChanged
        'when a change is noticed code should be checked for the following:
        '1. validity, the code may not be too long or too short
        '2. presence, the code may not be present
        'link the results to the color of the textbox to indicate the state

        If Me.in_Code.Text.Length <> 2 Then
            m_isValidCode = False
            setBackColorCode()


        Else
            ' Exactly two characters are required before the database is consulted; shorter or
            ' longer input is invalid without a lookup.
            If checkIfCodePresent(Me.in_Code.Text.ToString()) = False Then
                m_isValidCode = True
                setBackColorCode()
            Else
                m_isValidCode = False
                setBackColorCode()
                Exit Sub
            End If

        End If
    End Sub


    ''' <summary>
    ''' A name needs at least 3 characters, the same minimum the grid enforces on edited names.
    ''' </summary>
    Private Sub in_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_Name.TextChanged
        'when a change is noticed name should be checked for the following:
        '1. validity, the name needs to be three characters at least

        If Me.in_Name.Text.Length < 3 Then
            m_isValidName = False
            setBackColorName()
        Else
            m_isValidName = True
            setBackColorName()
        End If
    End Sub


    Private Sub DataGridView1_Cellvalidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
        'only check when editing the datagridview1, the tableadapter vb code shows
        'how to check the data once inserted in the database (see simplyfactDBDataSet Designer
        'here the code needs to be checked in the datagridview when the updates are placed
        'in the dataset (not yet in the datatable in the database)
        Select Case e.ColumnIndex
            ' The code column is read-only in the grid, so no code is validated here.
            Case 0
                'code will be filtered out (because it is primary key in database)
            Case 1
                'the name needs to be three characters at least
                If e.RowIndex > -1 Then
                    ' CancelEdit restores the cell's previous name rather than keeping the short
                    ' value, so a name under 3 characters never reaches the dataset.
                    If e.FormattedValue.ToString.Length < 3 Then
                        MessageBox.Show(mMessages.translateEntry("<Invalid entry>"))
                        Me.DataGridView1.CancelEdit()
                    End If
                End If
            Case Else
        End Select
    End Sub

    Private Sub DataGridView1_dataerror(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        MessageBox.Show(mMessages.translateEntry("<Unexpected error>"))
        ' Suppresses the grid's default exception dialog after our own message.
        e.ThrowException = False
        Me.DataGridView1.CancelEdit()
    End Sub

    Private Sub Add_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add_Btn.Click
        'add new country to database
        'if the country already exists, it is not added

        Me.CountriesTableAdapter.Update(Me.SimplyfactDBDataSet.Countries)

        ' These flags reflect the database at the last keystroke; a duplicate stored since then is
        ' left to the Insert, whose failure lands in the Catch.
        If m_isValidCode = False Then
            MessageBox.Show(mMessages.translateEntry("<Invalid code>"), mMessages.translateEntry("<Invalid code>"))
            Me.in_Code.Focus()
            Exit Sub
        End If

        If m_isValidName = False Then
            MessageBox.Show(mMessages.translateEntry("<Invalid name>"), mMessages.translateEntry("<Invalid name>"))
            Me.in_Name.Focus()
            Exit Sub
        End If
        'generated tableadapter updates here
        Try
            Me.CountriesTableAdapter.Insert(in_Code.Text.ToUpper(), in_Name.Text)
        Catch insertexception As Exception
            Main.err.appendError(insertexception, mMessages.translateEntry("<Error during save of new country>"))
            MessageBox.Show(mMessages.translateEntry("<Error during save of new country>"))
            Exit Sub
        End Try


        'refresh datagridview
        Me.CountriesTableAdapter.Fill(Me.SimplyfactDBDataSet.Countries)
        ' Clearing the boxes fires both TextChanged handlers, which reset the flags to False and
        ' turn the boxes orange again.
        in_Code.Text = ""
        in_Name.Text = ""
    End Sub

    Private Sub Save_DG_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_DG_Btn.Click
        Me.CountriesTableAdapter.Update(Me.SimplyfactDBDataSet.Countries)
        MessageBox.Show(mMessages.translateEntry("<Changes saved>"))
    End Sub


    Private Sub Change_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Btn.Click

    End Sub

    Private Sub Remove_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Remove_Btn.Click
        'only remove table if no customer is depending on it !!

        'here there is a relation between customer table and country table
        'the data is hard coupled (can not change the country code from customers in this class)
        'as such we need to check if the code is in use
        If DataGridView1.SelectedCells.Count <= 0 Then Exit Sub

        ' MultiSelect is off, so the first selected cell is the only one and its row names the
        ' country.
        Dim rowNr As Integer = DataGridView1.SelectedCells.Item(0).RowIndex
        If rowNr < 0 Then Exit Sub

        Dim countryCode As String = DataGridView1.Item("CodeDataGridViewTextBoxColumn", rowNr).Value

        '... check country code
        Dim codeCount As Integer = 0
        ' The count comes from a database query, not the filled Customers table, so any customer
        ' using the code, even one, blocks the delete.
        If CustomersTableAdapter.CountByCountryQuery(countryCode) > codeCount Then
            'if the country code is in use at all show message
            MessageBox.Show(mMessages.translateEntry("<Code already in use by one or more customers, unable to delete country>"))
            Exit Sub
        Else
            'if not in use, country can be deleted
            Try
                ' On failure the error is logged and shown, and the grid is still refilled below.
                CountriesTableAdapter.DeleteByCodeQuery(countryCode)
            Catch DeleteCountryEx As Exception
                Main.err.appendError(DeleteCountryEx, mMessages.translateEntry("<Error while trying to delete country>"))
                MessageBox.Show(mMessages.translateEntry("<Error while trying to delete country>"))
            End Try
            'refresh table
            Me.CountriesTableAdapter.Fill(Me.SimplyfactDBDataSet.Countries)
        End If
    End Sub
End Class
