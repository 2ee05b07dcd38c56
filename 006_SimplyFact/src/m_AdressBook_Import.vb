' Imports name and e-mail pairs into the Adressbook table, either from SimplyFact contacts of a
' chosen contact type or from the default Outlook Contacts folder. The user picks a source in
' ProgOrigin_combo, and the Import button dispatches on that exact text to an importer. Each
' importer rebuilds m_foundItems and then calls addNewItems, which writes each entry through
' AdressbookTableAdapter.Insert, optionally skipping pairs already stored. Every source other than
' SimplyFact goes through the same Outlook interop routine. The status strip is repainted after
' each item because the whole import runs on the UI thread.
Imports Microsoft.Office.Interop

Public Class m_AdressBook_Import

    ''' <summary>
    ''' Translates status and message texts, while mLang only loads control captions.
    ''' </summary>
    Private mMessages As languageFile
    Private mLang As languageFile

    ''' <summary>
    ''' Stays Nothing until a source is picked, and Nothing matches no Case in Import_btn_Click, so
    ''' Import then does nothing.
    ''' </summary>
    Private m_origProg As String
    ''' <summary>
    ''' While Nothing, importSimplyFact returns False without any message.
    ''' </summary>
    Private m_selectedContactType As cContactType

    ''' <summary>
    ''' Rebuilt by each importer and read by addNewItems, so it holds only the latest import.
    ''' </summary>
    Private m_foundItems As New List(Of AdressBookClass)
    ''' <summary>
    ''' Filled only by loadCurrentContacts, from the rows the adapter returns.
    ''' </summary>
    Private m_currentItems As New List(Of AdressBookClass)
    ''' <summary>
    ''' addNewItems reads RemoveDuplicates_cb directly rather than this field.
    ''' </summary>
    Private m_removeDups As Boolean = False

    Public Sub New()

        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mLang.LoadCaptions(Me)

    End Sub

    Private Sub m_AdressBook_Import_Load(sender As Object, e As EventArgs) Handles Me.Load

        AdressbookTableAdapter.Fill(SimplyfactDBDataSet.Adressbook)
        ContactTypesTableAdapter.Fill(SimplyfactDBDataSet.ContactTypes)

    End Sub

    Private Sub ProgOrigin_combo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ProgOrigin_combo.SelectedIndexChanged

        ' Must match the Case strings in Import_btn_Click exactly, or Import falls through to Exit
        ' Sub.
        m_origProg = ProgOrigin_combo.SelectedItem.ToString

        ' The contact-type group only applies to the SimplyFact source.
        If m_origProg = "SimplyFact" Then
            GroupBox1.Enabled = True
        Else
            GroupBox1.Enabled = False
        End If

    End Sub

    Private Sub emailContact_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles emailContact_cb.SelectedIndexChanged

        ' The id and name columns are read by late binding on the selected item, and CLng throws
        ' if id is DBNull.
        m_selectedContactType = New cContactType(CLng(emailContact_cb.SelectedItem("id")), emailContact_cb.SelectedItem("name").ToString)

    End Sub


    Private Sub RemoveDuplicates_cb_CheckedChanged(sender As Object, e As EventArgs) Handles RemoveDuplicates_cb.CheckedChanged

        m_removeDups = RemoveDuplicates_cb.Checked

    End Sub

    Private Sub Cancel_btn_Click(sender As Object, e As EventArgs) Handles Cancel_btn.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub Import_btn_Click(sender As Object, e As EventArgs) Handles Import_btn.Click


        ' The Boolean results of the importers are discarded here.
        Select Case m_origProg

            Case "SimplyFact"

                importSimplyFact()

            Case "Outlook 2000"

                importOutlook2000()

            Case "Outlook 2002"

                importOutlook2002()

            Case "Outlook 2003"

                importOutlook2003()

            Case "Outlook 2007"

                importOutlook2007()

            Case "Windows Mail"

                importWindowsMail()

            Case "Outlook Express"

                importOutlookExpress()

            Case Else

                Exit Sub

        End Select

    End Sub

    Private Sub loadCurrentContacts()

        m_currentItems = New List(Of AdressBookClass)

        If AdressbookTableAdapter Is Nothing Then
            AdressbookTableAdapter.Fill(SimplyfactDBDataSet.Adressbook)
        Else
            ' Pending dataset changes are written back before GetData re-reads the table.
            AdressbookTableAdapter.Update(SimplyfactDBDataSet.Adressbook)
        End If

        Dim AdressbookTbl As New DataTable
        AdressbookTbl = AdressbookTableAdapter.GetData

        For Each row As DataRow In AdressbookTbl.Rows
            ' CStr on a DBNull name or email throws and stops the load.
            m_currentItems.Add(New AdressBookClass(CLng(row("id")), CStr(row("name")), CStr(row("email")), False))
        Next

    End Sub

    Private Function importSimplyFact() As Boolean

        If m_selectedContactType Is Nothing Then
            Return False
        End If

        ' The dataset table is filled, but the loop below iterates a second, separately queried
        ' table.
        ContactsCustomersViewTableAdapter.FillByContactType(SimplyfactDBDataSet1.ContactsCustomersView, m_selectedContactType.Id)

        m_foundItems = New List(Of AdressBookClass)

        Dim contactsTbl As New DataTable
        contactsTbl = ContactsCustomersViewTableAdapter.GetDataByContactType(m_selectedContactType.Id)

        Dim i As Integer = 0
        Dim cnt As Integer = contactsTbl.Rows.Count

        For Each row As DataRow In contactsTbl.Rows

            i = i + 1

            ' Shows progress as, for example, "3 of 10" for the third of ten rows.
            ToolStripStatusLabel1.Text = mMessages.translateEntry("<Retrieving item>") & " " & i & " " & mMessages.translateEntry("<of>") & " " & cnt
            StatusStrip1.Update()

            ' A DBNull in either column becomes an empty string, so addNewItems skips the item.
            m_foundItems.Add(New AdressBookClass(row("contactName").ToString, row("name").ToString, False))

        Next

        ' A failed add is reported, yet the function still returns True.
        If Not addNewItems() Then
            MessageBox.Show(mMessages.translateEntry("<Error while adding contacts to internal database>"))
        End If

        ToolStripStatusLabel1.Text = mMessages.translateEntry("<Items imported>")
        StatusStrip1.Update()

        Return True

    End Function

    Private Function importOutlook2000() As Boolean

        ' Outlook 2000, 2002, 2003, Windows Mail and Outlook Express all use the same Outlook
        ' interop path.
        Return importOutlook2007()

    End Function

    Private Function importOutlook2002() As Boolean

        Return importOutlook2007()

    End Function

    Private Function importOutlook2003() As Boolean

        Return importOutlook2007()

    End Function

    Private Function importOutlook2007() As Boolean

        ToolStripStatusLabel1.Text = mMessages.translateEntry("<Retrieving Outlook 2007 adress book>")
        StatusStrip1.Update()

        Dim Outlook As Microsoft.Office.Interop.Outlook.Application
        Dim ns As Microsoft.Office.Interop.Outlook.NameSpace
        Dim folder As Microsoft.Office.Interop.Outlook.MAPIFolder
        Dim leggiEmail As Microsoft.Office.Interop.Outlook.Items
        Dim mail As Microsoft.Office.Interop.Outlook.ContactItem
        Dim cnt As Short = 0

        ' Obtains Outlook through COM and reads the items of the default Contacts folder.
        Outlook = New Microsoft.Office.Interop.Outlook.Application
        ns = Outlook.GetNamespace("MAPI")
        folder = ns.GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderContacts)
        leggiEmail = folder.Items
        mail = leggiEmail.GetFirst()

        ToolStripStatusLabel1.Text = leggiEmail.Count() & " " & mMessages.translateEntry("<items found>")
        StatusStrip1.Update()

        m_foundItems = New List(Of AdressBookClass)

        Dim i As Integer = 0

        ' An empty folder returns False before addNewItems runs.
        If leggiEmail.Count() <= 0 Then
            MessageBox.Show(mMessages.translateEntry("<No contacts found>"))
            Return False
        End If

        For Each row As Object In leggiEmail

            i = i + 1

            ToolStripStatusLabel1.Text = mMessages.translateEntry("<Retrieving item>") & " " & i & " " & mMessages.translateEntry("<of>") & " " & leggiEmail.Count()
            StatusStrip1.Update()

            Try

                ' row is an Object, so FullName and Email1Address are late bound. An item lacking
                ' them throws, is logged, and the loop continues with the next item.
                m_foundItems.Add(New AdressBookClass(CStr(row.FullName), CStr(row.Email1Address), False))

            Catch ex As Exception
                My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while adding contacts to found list>"))
            End Try

        Next


        If Not addNewItems() Then
            MessageBox.Show(mMessages.translateEntry("<Error while adding contacts to internal database>"))
        End If

        ToolStripStatusLabel1.Text = mMessages.translateEntry("<Items imported>")
        StatusStrip1.Update()

        ' Only the references are cleared, and Outlook.Quit is never called.
        Outlook = Nothing
        leggiEmail = Nothing
        mail = Nothing

    End Function

    Private Function importWindowsMail() As Boolean

        Return importOutlook2007()

    End Function

    Private Function importOutlookExpress() As Boolean

        Return importOutlook2007()

    End Function

    ''' <summary>
    ''' Returns False only when an exception occurs. That exception ends the loop, while rows
    ''' already inserted stay in the table.
    ''' </summary>
    Private Function addNewItems() As Boolean

        Dim result As Boolean = True

        ' An empty found list has nothing to add and counts as success.
        If m_foundItems.Count <= 0 Then
            Return True
        End If

        Try
            For Each item As AdressBookClass In m_foundItems
                ' Items with an empty name or address are skipped, including those built from
                ' DBNull.
                If Not item.EmailAdres = "" AndAlso Not item.EmailName = "" Then
                    ' With the box unchecked, every item is inserted even if an identical row
                    ' already exists.
                    If Not RemoveDuplicates_cb.Checked = True Then
                        ToolStripStatusLabel1.Text = mMessages.translateEntry("<Adding item>") & " : " & item.EmailName & " - " & item.EmailAdres
                        StatusStrip1.Update()
                        AdressbookTableAdapter.Insert(item.EmailName, item.EmailAdres)

                    ElseIf RemoveDuplicates_cb.Checked = result Then

                        ' Inserts only when no row has the same name and email. A known name with
                        ' a new address is still added, and because each Insert runs immediately,
                        ' repeats within one import are caught too.
                        If AdressbookTableAdapter.CountWithNameAndEmailQuery(item.EmailName, item.EmailAdres) = 0 Then
                            ToolStripStatusLabel1.Text = mMessages.translateEntry("<Adding item>") & " : " & item.EmailName & " - " & item.EmailAdres
                            StatusStrip1.Update()
                            AdressbookTableAdapter.Insert(item.EmailName, item.EmailAdres)
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<No items found to add to addressbook>"))
            Return False
        End Try
        Return True

    End Function

End Class
