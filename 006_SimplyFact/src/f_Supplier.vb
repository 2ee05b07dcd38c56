''' <summary>
''' Form for entering a new supplier or editing an existing one, together with its list of contacts.
''' If changingSupplier is set before the form loads, the Load handler fills the lookup tables,
''' copies that supplier into the controls and switches from Save to Change; otherwise the empty
''' form inserts a new record. TextChanged handlers keep three validity flags and colour their
''' fields, and Save and Change refuse to write while the name or code flag is false. Contacts are
''' kept in m_currentContacts and mirrored in ListBox1 in the same order. On writing, the supplier
''' row goes first and its contacts are then inserted against its id.
''' </summary>
Public Class f_Supplier

    ''' <summary>
    ''' Source of the translated message texts shown in message boxes through translateEntry.
    ''' </summary>
    Private mMessages As languageFile
    ''' <summary>
    ''' Loads the translated control captions onto this form in the constructor.
    ''' </summary>
    Private mLang As languageFile

    ''' <summary>
    ''' Starts False, so Save and Change refuse to write until the name field holds at least three
    ''' characters.
    ''' </summary>
    Private m_isValidname As Boolean = False
    ''' <summary>
    ''' Starts True because an empty code counts as valid (see checkIfValidCode), so a new supplier
    ''' may be saved without one.
    ''' </summary>
    Private m_isValidcode As Boolean = True
    ''' <summary>
    ''' Gates Add_Btn; it goes back to False each time in_nr is cleared after an add.
    ''' </summary>
    Private m_isValidContactname As Boolean = False
    ''' <summary>
    ''' Each index here must match the same index in ListBox1, because Remove_Btn_Click removes from
    ''' both by one index.
    ''' </summary>
    Private m_currentContacts As New List(Of cContact)
    ''' <summary>
    ''' When set before Load, the form works in edit mode. The code check also uses it to let the
    ''' supplier keep its own code.
    ''' </summary>
    Private m_changingSupplier As cSupplier
    ''' <summary>
    ''' Declared without an initializer. Save and Change pass it in place of a bank id when no bank
    ''' above zero is selected.
    ''' </summary>
    Private emptyField As DBNull

    Public Property changingSupplier() As cSupplier
        Get
            Return m_changingSupplier
        End Get
        Set(ByVal value As cSupplier)
            m_changingSupplier = value
        End Set
    End Property

    ''' <summary>
    ''' The language objects are read before InitializeComponent, but captions are loaded only after
    ''' it, because LoadCaptions needs the controls to exist.
    ''' </summary>
    Public Sub New()

        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        mLang.LoadCaptions(Me)

    End Sub

    Private Sub f_Supplier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The lookup tables are filled before setNewOrUpdate so the country and bank combos
        ' already have their items when it sets their SelectedValue.
        Me.ContactTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.ContactTypes)
        Me.BanksTableAdapter.Fill(Me.SimplyfactDBDataSet.Banks)
        Me.CountriesTableAdapter.Fill(Me.SimplyfactDBDataSet.Countries)
        Me.SupplierContactsTableAdapter.Fill(Me.SimplyfactDBDataSet.SupplierContacts)


        setNewOrUpdate()
        Me.SuppliersTableAdapter.Fill(Me.SimplyfactDBDataSet.Suppliers)

    End Sub

    Private Sub check_isCompany_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles check_isCompany.CheckedChanged

        ' The company group box can only be edited while the supplier is marked as a company.
        GroupBox1.Enabled = check_isCompany.Checked()

    End Sub

    Private Sub in_CompanyName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_CompanyName.TextChanged

        ' Any edit recomputes the flag and colour. Setting the text in setNewOrUpdate also fires
        ' this, so an existing supplier's name is checked on load.
        If checkIfValidName(in_CompanyName.Text.ToString()) = False Then
            m_isValidname = False
            setBackgroundName()
        Else
            m_isValidname = True
            setBackgroundName()
        End If

    End Sub

    Private Sub in_nr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_nr.TextChanged

        ' Checks the contact entry box with the same three-character rule as the name, which
        ' controls whether Add_Btn accepts it.
        If checkIfValidContactName(in_nr.Text.ToString()) = False Then
            m_isValidContactname = False
            setBackgroundContactName()
        Else
            m_isValidContactname = True
            setBackgroundContactName()
        End If

    End Sub

    Private Function checkIfValidName(ByVal whichName As String) As Boolean

        ' Length is the only rule: "AB" fails and "ABC" passes, spaces included.
        If whichName.Length < 3 Then
            Return False
        End If

        Return True

    End Function

    Private Function checkIfValidCode(ByVal whichCode As String) As Boolean

        ' An empty code is always accepted without querying the database.
        If whichCode.Length = 0 Then
            Return True
        End If

        If Not m_changingSupplier Is Nothing Then
            ' Compares with in_Code.Text rather than whichCode; both callers pass that same text.
            ' In edit mode, "ab1" typed over a stored "AB1" is accepted here.
            If String.Equals(m_changingSupplier.code, in_Code.Text, StringComparison.CurrentCultureIgnoreCase) Then
                Return True
            End If
        End If

        ' Any stored supplier with this upper-cased code makes it invalid. This includes the
        ' supplier being edited, which is why its own code, in any letter case, is let through above.
        If SuppliersTableAdapter.CountWithCodeQuery(whichCode.ToUpper) > 0 Then
            Return False
        End If

        Return True
    End Function

    Private Function checkIfValidContactName(ByVal whichName As String) As Boolean

        If whichName.Length < 3 Then
            Return False
        End If

        Return True

    End Function

    Private Sub setBackgroundName()

        ' Red marks the field as invalid and light green as valid; setBackgroundCode and
        ' setBackgroundContactName use the same colours.
        Select Case m_isValidname
            Case False
                Me.in_CompanyName.BackColor = Color.OrangeRed
            Case True
                Me.in_CompanyName.BackColor = Color.LightGreen
        End Select

    End Sub

    Private Sub setBackgroundCode()

        Select Case m_isValidcode
            Case False
                Me.in_Code.BackColor = Color.OrangeRed
            Case True
                Me.in_Code.BackColor = Color.LightGreen
        End Select

    End Sub

    Private Sub setBackgroundContactName()

        Select Case m_isValidContactname
            Case False
                Me.in_nr.BackColor = Color.OrangeRed
            Case True
                Me.in_nr.BackColor = Color.LightGreen
        End Select


    End Sub

    Private Sub setCurrentContactListBox(ByVal whichList As List(Of cContact))

        ' Rebuilds the list from scratch, so the box always shows the whole list in list order.
        ' Each cContact object is added directly, so selected items can be cast back to cContact.
        Me.ListBox1.Items.Clear()
        For Each items As cContact In whichList
            Me.ListBox1.Items.Add(items)
            ' The list box shows each contact's displayName property.
            Me.ListBox1.ValueMember = "id"
            Me.ListBox1.DisplayMember = "displayName"
        Next

    End Sub

    Private Function checkIfContactListItemSelected() As Boolean

        ' Used by Remove_Btn_Click so that SelectedIndex is never -1 when it removes an entry.
        If Me.ListBox1.SelectedItems.Count = 0 Then
            Return False
        End If

        Return True

    End Function

    Private Sub setNewOrUpdate()

        ' In new mode nothing here runs, and the designer's button states and empty fields remain.
        If Not changingSupplier Is Nothing Then
            Me.Save_Btn.Enabled = False
            Me.Change_Button.Enabled = True
            Me.Change_Button.Visible = True

            Me.in_Code.Text = m_changingSupplier.code
            Me.in_CompanyName.Text = m_changingSupplier.name
            Me.check_isCompany.Checked = m_changingSupplier.isDutable
            Me.in_Contactperson.Text = m_changingSupplier.companyContact
            Me.in_VAT.Text = m_changingSupplier.vat
            Me.in_Adress_street.Text = m_changingSupplier.adressStreet
            Me.in_Zipcode.Text = m_changingSupplier.adressZip
            Me.in_City.Text = m_changingSupplier.adressCity

            ' The country is selected only when the stored code is non-empty, and the bank only
            ' when its id is above zero; otherwise the combo keeps its default selection.
            If m_changingSupplier.adressCountry.code.Length > 0 Then
                Me.combolist_Country.SelectedValue = m_changingSupplier.adressCountry.code
            End If

            Me.date_SupplierSince.Value = m_changingSupplier.supplierSince
            Me.in_Remarks.Text = m_changingSupplier.remarks
            Me.in_AccountNr.Text = m_changingSupplier.bankAccount
            Me.in_Iban.Text = m_changingSupplier.bankIban

            If m_changingSupplier.bankBank.id > 0 Then
                Me.combolist_bank.SelectedValue = m_changingSupplier.bankBank.id
            End If

            ' The form's list and the supplier's listOfContacts are now the same List object, so
            ' adds and removes here change that supplier object too.
            m_currentContacts = m_changingSupplier.listOfContacts

            For Each currentcontact As cContact In m_currentContacts
                ' Each contact with a type id other than zero gets its type name from the database
                ' before the list box is filled.
                If currentcontact.ContactType.Id <> 0 Then
                    currentcontact.ContactType.Name = ContactTypesTableAdapter.SelectNameFromIdQuery(currentcontact.ContactType.Id)
                End If
            Next

            setCurrentContactListBox(m_currentContacts)

        End If

    End Sub

    Private Sub Add_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add_Btn.Click

        If m_isValidContactname = False Then
            MessageBox.Show(mMessages.translateEntry("<Invalid name>"))
            Exit Sub
        End If

        ' Stops without a message when no contact type is chosen or its value is negative.
        If Me.selectlist_contacttype.SelectedValue Is Nothing OrElse Me.selectlist_contacttype.SelectedValue < 0 Then
            Exit Sub
        End If

        Try
            ' The type name is read from the "name" column of the selected combo item, and the id
            ' from its SelectedValue.
            Dim tempContactType As New cContactType(Me.selectlist_contacttype.SelectedValue, Me.selectlist_contacttype.SelectedItem.item("name").ToString)
            Dim tempContact As New cContact(Me.in_nr.Text.ToString, tempContactType)
            m_currentContacts.Add(tempContact)
            setCurrentContactListBox(m_currentContacts)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during save of new contactrecord>"))
            MessageBox.Show(mMessages.translateEntry("<Error during save of new contactrecord>"))
        End Try

        ' Runs even after a failed add. Clearing the box fires in_nr_TextChanged, which resets the
        ' contact-name flag to False.
        Me.in_nr.Text = ""
        Me.in_nr.Focus()

    End Sub

    Private Sub Remove_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Remove_Btn.Click

        If checkIfContactListItemSelected() = False Then
            MessageBox.Show(mMessages.translateEntry("<No item selected, synchronising error>"))
            Exit Sub
        End If

        ' One index removes the entry from both the list and the list box, relying on
        ' setCurrentContactListBox having added them in the same order.
        Dim selectedItem As Long = Me.ListBox1.SelectedIndex

        ' The list box is disabled while both removals run and enabled again afterwards.
        Me.ListBox1.Enabled = False
        m_currentContacts.RemoveAt(selectedItem)
        Me.ListBox1.Items.RemoveAt(selectedItem)
        Me.ListBox1.Enabled = True
    End Sub

    Private Sub Save_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Btn.Click

        If m_isValidname = False Then
            MessageBox.Show(mMessages.translateEntry("<Invalid name>"))
            Me.in_CompanyName.Focus()
            Exit Sub
        ElseIf m_isValidcode = False Then
            MessageBox.Show(mMessages.translateEntry("<Invalid code>"))
            Me.in_Code.Focus()
            Exit Sub
        End If

        Dim selectedBank As Object
        Dim selectedCountryCode As String
        ' A missing country is passed to the insert as Nothing.
        If Me.combolist_Country.SelectedValue Is Nothing Then
            selectedCountryCode = Nothing
        Else
            selectedCountryCode = Me.combolist_Country.SelectedValue
        End If

        ' When the bank combo's value is not above zero, emptyField is sent in place of a bank id.
        If Not Me.combolist_bank.SelectedValue > 0 Then
            selectedBank = emptyField
        Else
            selectedBank = Me.combolist_bank.SelectedValue
        End If

        Try
            Me.SuppliersTableAdapter.Insert(False, Me.in_Code.Text.ToString, Me.in_CompanyName.Text.ToString, check_isCompany.Checked, Me.in_Contactperson.Text.ToString, Me.in_VAT.Text.ToString, _
                                            Me.in_Adress_street.Text.ToString, in_Zipcode.Text.ToString, in_City.Text.ToString, selectedCountryCode, date_SupplierSince.Value, _
                                            Me.in_Remarks.Text.ToString, Me.in_AccountNr.Text.ToString, Me.in_Iban.Text.ToString, selectedBank)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during save of new supplier>"))
            MessageBox.Show(mMessages.translateEntry("<Error during save of new supplier>"))
            Exit Sub
        End Try

        MessageBox.Show(mMessages.translateEntry("<Successfully saved>"), mMessages.translateEntry("<Successfully saved>"))

        Dim latestInsertedSuppliersId As Long = 0
        Try
            ' The new row's id is read back with GetDataByLatestId and used as the supplier id for
            ' every contact inserted below.
            latestInsertedSuppliersId = SuppliersTableAdapter.GetDataByLatestId.Rows(0).Item("id")
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during fetch of latest id>"))
            MessageBox.Show(mMessages.translateEntry("<Error during fetch of latest id>"))
            Exit Sub
        End Try

        If ListBox1.Items.Count > 0 Then
            ' Contacts are read from ListBox1.Items, which holds the same cContact objects as
            ' m_currentContacts. The first failed insert stops the loop, and rows already written
            ' stay.
            For Each eachContact As cContact In Me.ListBox1.Items
                Try
                    Me.SupplierContactsTableAdapter.Insert(eachContact.name, latestInsertedSuppliersId, eachContact.ContactType.Id)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while updating contacts>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while updating contacts>"))
                    Exit Sub
                End Try
            Next
        End If


        Me.Cursor = Cursors.WaitCursor
        ' After a successful save this form is replaced with a new, empty f_Supplier in the same
        ' MDI parent, ready for the next entry.
        Dim tempForm As f_Supplier = New f_Supplier
        tempForm.MdiParent = Me.MdiParent
        tempForm.WindowState = FormWindowState.Normal
        tempForm.StartPosition = FormStartPosition.CenterScreen
        tempForm.Show()
        Me.Close()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Change_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Button.Click

        If m_isValidname = False Then
            MessageBox.Show(mMessages.translateEntry("<Invalid name>"))
            Me.in_CompanyName.Focus()
            Exit Sub
        ElseIf m_isValidcode = False Then
            MessageBox.Show(mMessages.translateEntry("<Invalid code>"))
            Me.in_Code.Focus()
            Exit Sub
        End If

        Dim cust As New cCustomer(in_CompanyName.Text.ToString)
        Dim selectedBank As Object
        Dim selectedCountryCode As String
        If Me.combolist_Country.SelectedValue Is Nothing Then
            selectedCountryCode = Nothing
        Else
            selectedCountryCode = Me.combolist_Country.SelectedValue
        End If

        If Not Me.combolist_bank.SelectedValue > 0 Then
            selectedBank = emptyField
        Else
            selectedBank = Me.combolist_bank.SelectedValue
        End If


        ' In edit mode only a supplier with a positive id is updated, and this check comes before
        ' any database call.
        If changingSupplier.id <= 0 Then
            MessageBox.Show(mMessages.translateEntry("<No current item found, exiting>"))
            Exit Sub
        End If

        Try
            Me.SuppliersTableAdapter.UpdateByIdQuery(False, Me.in_Code.Text.ToString, Me.in_CompanyName.Text.ToString, check_isCompany.Checked, Me.in_Contactperson.Text.ToString, Me.in_VAT.Text.ToString, _
                                            Me.in_Adress_street.Text.ToString, in_Zipcode.Text.ToString, in_City.Text.ToString, selectedCountryCode, date_SupplierSince.Value, _
                                            Me.in_Remarks.Text.ToString, Me.in_AccountNr.Text.ToString, Me.in_Iban.Text.ToString, selectedBank, changingSupplier.id)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during update of supplier>"))
            MessageBox.Show(mMessages.translateEntry("<Error during update of supplier>"))
            Exit Sub
        End Try

        MessageBox.Show(mMessages.translateEntry("<Successfully updated>"), mMessages.translateEntry("<Successfully saved>"))

        Try
            ' Contacts are replaced, not merged. All stored rows for the supplier are deleted,
            ' then every entry in the list box is inserted again, so removed entries disappear.
            SupplierContactsTableAdapter.DeleteBySupplierQuery(m_changingSupplier.id)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during deletion of current contacts>"))
            MessageBox.Show(mMessages.translateEntry("<Error during deletion of current contacts>"))
            Exit Sub
        End Try

        If Me.ListBox1.Items.Count > 0 Then
            For Each eachContact As cContact In Me.ListBox1.Items
                Try
                    Me.SupplierContactsTableAdapter.Insert(eachContact.name, m_changingSupplier.id, eachContact.ContactType.Id)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while updating contacts>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while updating contacts>"))
                    Exit Sub
                End Try
            Next

        End If

        ' Setting OK lets a caller that opened the form with ShowDialog detect that the supplier
        ' changed.
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub in_Code_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_Code.TextChanged

        ' In new mode every code is checked against the database. In edit mode, a case-sensitive
        ' match with the stored code skips the query and counts as valid.
        If m_changingSupplier Is Nothing Then
            'Create new supplier

            m_isValidcode = checkIfValidCode(in_Code.Text.ToString())
            setBackgroundCode()

        ElseIf m_changingSupplier.code <> in_Code.Text.ToString Then

            m_isValidcode = checkIfValidCode(in_Code.Text.ToString())
            setBackgroundCode()

        Else
            m_isValidcode = True
            setBackgroundCode()
        End If

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

        ' Copying is only enabled while a contact is selected.
        If Me.ListBox1.SelectedItem Is Nothing Then
            CopyEntry_btn.Enabled = False
        Else
            CopyEntry_btn.Enabled = True
        End If

    End Sub

    Private Sub CopyEntry_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyEntry_btn.Click
        Try
            ' Puts the selected contact's name on the clipboard; any failure is ignored without a
            ' message.
            Clipboard.SetText(CType(Me.ListBox1.SelectedItem, cContact).name)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub gmapAdress1_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gmapAdress1_btn.Click

        Me.Cursor = Cursors.WaitCursor
        ' The street, zip code, city and selected country code are passed to a new GoogleMap form,
        ' shown as a child of the same MDI parent.
        Dim newGoogleMap As New GoogleMap(Me.in_Adress_street.Text, Me.in_Zipcode.Text, Me.in_City.Text, Me.combolist_Country.SelectedValue)
        newGoogleMap.MdiParent = Me.MdiParent
        newGoogleMap.Show()
        Me.Cursor = Cursors.Default

    End Sub

End Class
