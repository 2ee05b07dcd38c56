Imports System.IO
Imports System.Windows.Forms
Imports Xunit

' The customers' Excel import, the program's version and the address book export, through the
' program's own forms.
Partial Public Class MasterDataTests

    <Fact> Public Sub CustomersFromExcelEndInTheFormsImportFailedMessage()
        RunJob(NameOf(ExcelImportJob))
    End Sub

    <Fact> Public Sub ReleaseNotesOfTheProgramsVersionAreShownAfterAnUpdate()
        RunJob(NameOf(VersionJob))
    End Sub

    <Fact> Public Sub AddressBookIsExportedWithoutAnError()
        RunJob(NameOf(AddressBookExportJob))
    End Sub

    Private Shared Sub ExcelImportJob()
        Dim sheet As String = Path.Combine(Path.GetTempPath(), "sf_customers_" & Guid.NewGuid().ToString("N") & ".xls")
        File.WriteAllText(sheet, "an Excel sheet")
        Try
            ' Admin > Import > Customers from Excel: Mono has no OleDb provider to read the sheet
            Dim excel As Form = FromMenu("CustomersFromExcelToolStripMenuItem", "f_ImportCustomersXls")
            s_Files.Enqueue(sheet)
            Click(excel, "Select_btn")
            Click(excel, "Import_Button")
            Assert.Contains(s_Messages, Function(m) m.StartsWith("Import Failed"))
            Assert.False(CType(Ctl(excel, "SaveCust_btn"), Button).Enabled)
        Finally
            File.Delete(sheet)
        End Try
    End Sub

    Private Shared Sub VersionJob()
        ' the start after an update from 1.0.9: the release notes of the program's version
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(InstallDir.Key)
            key.SetValue("installedVersion", "1.0.9")
        End Using
        Dim newVersion As String = Nothing
        Dim notes As String = Nothing
        s_Dialogs("p_VersionUpdate") = Sub(dialog)
                                           newVersion = CType(Ctl(dialog, "NewVersion_tb"), TextBox).Text
                                           notes = CType(Ctl(dialog, "RichTextBox1"), RichTextBox).Text
                                           dialog.Close()
                                       End Sub
        Invoke(MainWindow(), "checkVersion")
        Assert.Equal("1.5.0", newVersion)
        Assert.Contains("Version 1.5.0", notes)
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(InstallDir.Key)
            Assert.Equal("1.5.0", CStr(key.GetValue("installedVersion")))
        End Using
    End Sub

    Private Shared Sub AddressBookExportJob()
        Dim emailType As Long = CLng(Scalar("SELECT id FROM ContactTypes WHERE name = 'Email'"))
        ' two customers, each with an e-mail contact, through Customers > New
        For Each name As String In {"Book One", "Book Two"}
            Dim card As Form = FromMenu("new_CustomersToolStripMenuItem1", "f_Customer")
            SetText(card, "in_CompanyName", name)
            SetText(card, "in_Code", name.Replace(" ", "").ToUpperInvariant())
            SetText(card, "in_nr", name.Replace(" ", ".").ToLowerInvariant() & "@customer.example")
            CType(Ctl(card, "selectlist_contacttype"), ComboBox).SelectedValue = emailType
            Click(card, "Add_Btn")
            Click(card, "Save_Btn")
            OpenForm("f_Customer").Close()
        Next
        ' MailCenter > Adressbook > Import: the customers' e-mail contacts, then two of Outlook's
        Dim import As Form = FromMenu("ImportAdressBookMenuItem", "m_AdressBook_Import")
        CType(Ctl(import, "ProgOrigin_combo"), ComboBox).SelectedItem = "SimplyFact"
        CType(Ctl(import, "RemoveDuplicates_cb"), CheckBox).Checked = True
        Dim types As ComboBox = CType(Ctl(import, "emailContact_cb"), ComboBox)
        types.SelectedIndex = types.Items.Cast(Of DataRowView).ToList().FindIndex(Function(row) CLng(row("id")) = emailType)
        Click(import, "Import_btn")
        Dim contacts As String = Path.Combine(Path.GetTempPath(), "sf_contacts_" & Guid.NewGuid().ToString("N") & ".txt")
        File.WriteAllText(contacts, "Otto Outlook" & vbTab & "otto@outlook.example" & vbLf & "Olivia Outlook" & vbTab & "olivia@outlook.example" & vbLf)
        Environment.SetEnvironmentVariable("OUTLOOK_CONTACTS_FILE", contacts)
        Try
            CType(Ctl(import, "ProgOrigin_combo"), ComboBox).SelectedItem = "Outlook 2007"
            Click(import, "Import_btn")
        Finally
            Environment.SetEnvironmentVariable("OUTLOOK_CONTACTS_FILE", Nothing)
            File.Delete(contacts)
        End Try

        ' MailCenter > Adressbook > View > export to Excel, the file dialog cancelled: the book's
        ' rows listed again, without an error
        Dim book As Form = FromMenu("ViewAdressBookMenuItem", "m_EAdressBook")
        s_Dialogs("DialogForm") = Sub(dialog) dialog.DialogResult = DialogResult.Cancel
        Click(book, "export_xls_btn")
        Assert.Empty(s_Messages)
        Dim listed As List(Of String) = CType(Ctl(book, "CompleteList"), IEnumerable).Cast(Of Object).Select(Function(item) CStr(Ctl(item, "EmailAdres"))).ToList()
        For Each address As String In {"book.one@customer.example", "book.two@customer.example", "otto@outlook.example", "olivia@outlook.example"}
            Assert.Contains(address, listed)
        Next

        ' Import again, the dialog cancelled: each contact still listed once
        s_Dialogs("m_AdressBook_Import") = Sub(dialog) Click(dialog, "Cancel_btn")
        Click(book, "ImportAB_btn")
        listed = CType(Ctl(book, "CompleteList"), IEnumerable).Cast(Of Object).Select(Function(item) CStr(Ctl(item, "EmailAdres"))).ToList()
        Assert.Equal(listed.Distinct().Count(), listed.Count)

        ' the book as the mail form's select buttons show it, Select all and Select: the contacts
        ' chosen, not the empty row that select all ticks too
        book = FromMenu("ViewAdressBookMenuItem", "m_EAdressBook")
        CType(Ctl(book, "SelectAll_cb"), CheckBox).Checked = True
        CType(Ctl(book, "Select_btn"), Button).Visible = True
        Click(book, "Select_btn")
        Dim chosen As List(Of String) = CType(Ctl(book, "AdresList"), IEnumerable).Cast(Of Object).Select(Function(item) CStr(Ctl(item, "EmailAdres"))).ToList()
        Assert.Equal(listed.OrderBy(Function(address) address), chosen.OrderBy(Function(address) address))
        Assert.Empty(s_Messages)
    End Sub

End Class
