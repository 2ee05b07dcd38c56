Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.Linq

Imports System.IO
Imports System.IO.StreamReader
Imports System.IO.StreamWriter

Imports System.Net.WebClient
Imports System.Net
Imports System.Net.Mail
Imports System.Net.Mime
Imports System.ComponentModel

Imports ZensaTo.mc_dbclasses
Imports ZensaTo.simplyfactDBDataSet
Imports ZensaTo.simplyfactDBDataSetTableAdapters

Imports ICSharpCode.SharpZipLib.Zip
Imports System


Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled by loadCurrentCustomers with one cTinyCustomer per enabled customer row. It is
    ''' replaced by a new list on each load, so callers see either the old list or the rebuilt one.
    ''' </summary>
    Private m_CurrentCustomers As List(Of cTinyCustomer)
    ''' <summary>
    ''' Filled in the same loop iteration as m_CurrentCustomers, so its codes appear in the same
    ''' order as the customers in that list.
    ''' </summary>
    Private m_customerCodeList As AutoCompleteStringCollection

    ''' <summary>
    ''' Registry path that both update checks read from HKEY_CURRENT_USER. The writers use
    ''' "Software\..." with different casing, but registry key names are case-insensitive, so they
    ''' reach the same key.
    ''' </summary>
    Const sRegKey = "SOFTWARE\Bumper.be\SimplyFact"

    ''' <summary>
    ''' Last-Modified header of the update archive. checkIfUpdateExists compares it for exact
    ''' equality with _dLastUpdateDate.
    ''' </summary>
    Private _dLastMod As DateTime
    ''' <summary>
    ''' Holds the DownloadUrl registry value as a base. checkIfUpdateExists turns it into the
    ''' archive address, and newCheckIfUpdateExists makes sure it ends in "/" before appending a
    ''' path.
    ''' </summary>
    Private _sDownloadUrl As String
    ''' <summary>
    ''' Read from LastUpdateDate, which defaults to Now when the value is absent. With no stored
    ''' date, only a server date later than the moment of reading counts as new.
    ''' </summary>
    Private _dLastUpdateDate As DateTime
    Private _sInstallPath As String
    Private _sPassword As String
    Private _sEncrypted As String
    ''' <summary>
    ''' Read from installKey with an all-zero default. checkIfUpdateExists strips its dashes
    ''' afterwards so it can serve as the web credential user name.
    ''' </summary>
    Private _sRegistrationKey As String
    ''' <summary>
    ''' Keeps the dashed form of the key, because the machine hash is computed over that form.
    ''' </summary>
    Private _sFullRegKey As String
    ''' <summary>
    ''' Derived by cEncrypt from the dashed registration key. It serves both as the credential
    ''' password and as a path segment of _personalRegistrationUrl.
    ''' </summary>
    Private _sRegPassword As String
    ''' <summary>
    ''' Stored hash that must equal cEncrypt of "machine name;dashed key" before checkIfUpdateExists
    ''' contacts the server.
    ''' </summary>
    Private _sRegHash As String

    Private _personalRegistrationUrl As String
    Private _sRegistrationUrl As String
    ''' <summary>
    ''' Written by UpdateBackgroundWorker_DoWork on the worker thread and read in the
    ''' RunWorkerCompleted handler, which runs only after DoWork has finished.
    ''' </summary>
    Private _updateExists As Boolean

    ''' <summary>
    ''' restartProg reads Count on this list, so the list must exist before a restart is requested.
    ''' </summary>
    Public queuedMailMessages As List(Of MailMessage)

#Region "Subscriptions"

    ''' <summary>
    ''' On the very first run the stored time is MinValue and is replaced with Now, so the check
    ''' below spans only the moments between two calls to Now. This method does not write the
    ''' setting back after the check.
    ''' </summary>
    Private Sub checkSubscriptions()
        If My.Settings.lastSubscriptionCheck = DateTime.MinValue Then
            My.Settings.lastSubscriptionCheck = Now
        End If

        'hide the current panel
        Panel1.Visible = False

        'store the last subscription check times
        Dim previousCheck As DateTime = My.Settings.lastSubscriptionCheck

        'setup the subscription check form
        Dim subForm As New f_SubscriptionCheck

        'set the mdi parent to this form
        subForm.MdiParent = Me

        'show the form
        subForm.Show()

        'do processing
        Try
            'load the subscriptions
            subForm.setAndStartExternalCheck(previousCheck, Now)
        Catch ex As Exception
            ' The subscription form has already been shown at this point and stays open; the error
            ' is logged and then reported to the user.
            err.appendError(ex, mMessages.translateEntry("<Error while loading subscription check form - opening trough main form>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading subscription check form>"))
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Loads all current customers into the ram for easy access with the mail spitting part of the program
    ''' </summary>
    ''' <remarks></remarks>
    Sub loadCurrentCustomers()
        ' These delegates let Invoke run SetStatusText and SetProgress on the form's own thread.
        Dim SetStatusTextDelegate As New SetStatusTextInvoke(AddressOf SetStatusText)
        Dim setProgressBarDelegate As New SetProgressBarInvoke(AddressOf SetProgress)

        Me.Invoke(SetStatusTextDelegate, mMessages.translateEntry("<Loading current customers...please be patient...>"))

        'init list
        m_CurrentCustomers = New List(Of cTinyCustomer)

        'init autocomplete collection
        m_customerCodeList = New AutoCompleteStringCollection


        '1. fill the temp table attached to the form
        Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet1.Customers)

        '2. get the current data from the temp table in the dataset
        Dim CustomersDataTable As DataTable = Me.CustomersTableAdapter.GetData
        ' counter is the index of the last row, so an empty table gives -1.
        Dim i As Integer = 0
        Dim counter As Integer = CustomersDataTable.Rows.Count - 1

        ' With no rows, the method leaves both collections new and empty and returns after showing
        ' a status text.
        If (counter) < 0 Then
            Me.Invoke(SetStatusTextDelegate, mMessages.translateEntry("No customers found...>"))
            CustomersDataTable.Dispose()
            Exit Sub
        End If

        'set the progress bar
        ToolStripProgressBar1.Maximum = counter
        ' The progress bar is reset before the loop. Each row then sends SetProgress the value 1,
        ' and the end of the load sends 1000.
        ToolStripProgressBar1.Value = 0

        ' The loop bound is inclusive, so every row index from 0 to counter is visited.
        For i = 0 To counter

            'Increase progress
            Me.Invoke(setProgressBarDelegate, 1)

            'check if the customer is enabled
            If CustomersDataTable.Rows.Item(i).Item("enabled") = True Then

                ' A row that fails to convert, such as one whose code is DBNull, logs an error and
                ' ends the whole loop. For example, a failure at row 5 of 10 keeps the enabled
                ' customers from rows 0 to 4 and skips the rest.
                Try

                    'create the new customer
                    Dim newCustomer As New cTinyCustomer(CType(CustomersDataTable.Rows.Item(i).Item("id"), Long), CType(CustomersDataTable.Rows.Item(i).Item("code"), String))

                    'add the new customer object to the list
                    m_CurrentCustomers.Add(newCustomer)

                    'add the current customer code to the autocomplete list
                    Me.m_customerCodeList.Add(CType(CustomersDataTable.Rows.Item(i).Item("code"), String))

                    'dispose the object
                    newCustomer = Nothing

                Catch ex As Exception
                    err.appendError(ex, mMessages.translateEntry("<Error while loading current customers>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while loading current customers>"))
                    Exit For
                End Try

            End If

        Next

        'Dispose the datatable to free memory
        CustomersDataTable.Dispose()

        'Finish the progressbar
        Me.Invoke(setProgressBarDelegate, 1000)

        ' This text is reached after a normal finish and also after a row error ended the loop.
        Me.Invoke(SetStatusTextDelegate, mMessages.translateEntry("<Load customers completed>"))
    End Sub

    ''' <summary>
    ''' Restarts the program
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub restartProg()
        ' While any mail is queued the restart is refused and no new process starts. The user has
        ' to try again later.
        If queuedMailMessages.Count > 0 Then
            MessageBox.Show("Mails queued for sending, please wait and retry later")
            Exit Sub
        End If

        Try
            ' The executable name is appended directly, so m_currentDirectory must end with a path
            ' separator. If Process.Start throws, Close is skipped, the current instance stays
            ' open and the error is only logged.
            Process.Start(m_currentDirectory & "SimplyFact.exe")
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            err.appendError(ex, mMessages.translateEntry("<Error while restarting SimplyFact>"))
        End Try
    End Sub

    ''' <summary>
    ''' Checks if there is an update available on the website
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function checkIfUpdateExists() As Boolean
        ' The gates run in order: write the download location, read the registry, apply the
        ' interval throttle, match the machine hash, test connectivity, request the archive
        ' headers and compare dates. The function returns True only when every gate passes and the
        ' user answers Yes.
        Dim objEncrypt As cEncrypt
        Dim strHashString As String
        'initialize the update check messages
        Dim setSatuTextDelegate As New SetStatusTextInvoke(AddressOf SetStatusText)
        Me.Invoke(setSatuTextDelegate, mMessages.translateEntry("<Update check started>"))

        ' DoEvents lets the status text paint before the registry and network work that follows.
        Application.DoEvents()

        'create the registry key for checking the software password
        Dim regKey As Microsoft.Win32.RegistryKey

        ' DownloadUrl is written just before it is read back below, so the read always sees this
        ' value when the write succeeds. The HKEY_LOCAL_MACHINE write often needs administrator
        ' rights, and its failure is only logged.
        Try
            regKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Bumper.be\SimplyFact")
            regKey.SetValue("DownloadUrl", "http://www.update-host.example/")
            regKey.Close()

            Try
                Dim regkeyLocal As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\Bumper.be\SimplyFact")
                regkeyLocal.SetValue("DownloadUrl", "http://www.update-host.example/")
                regkeyLocal.Close()
            Catch exLocal As Exception
                err.appendError(exLocal, mMessages.translateEntry("<Error while setting the update location registration key>"))
            End Try
        Catch ex As Exception
            MessageBox.Show(mMessages.translateEntry("<Error while setting the update location registration key>"), mMessages.translateEntry("<Error>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        'User part of the regkey
        Dim userKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(sRegKey, False)

        ' Both the registration address and the archive address are built from the same
        ' DownloadUrl base.
        If userKey IsNot Nothing Then
            _sDownloadUrl = userKey.GetValue("DownloadUrl")
            _sRegistrationUrl = _sDownloadUrl & "registration/"
            _sDownloadUrl = _sDownloadUrl & "updates/SimplyFact.zip"
            _sRegHash = userKey.GetValue("hash")
            _dLastUpdateDate = userKey.GetValue("LastUpdateDate", Now)
            _sInstallPath = userKey.GetValue("InstallPath")
            _sPassword = userKey.GetValue("Password")
            _sEncrypted = userKey.GetValue("Encrypted", 1)
            _sRegistrationKey = userKey.GetValue("installKey", "00000-00000-00000-00000")
            _sFullRegKey = _sRegistrationKey
            userKey.Close()

            ' The password must be derived before the dashes are removed on the next line, because
            ' cEncrypt receives the dashed key.
            _sRegPassword = New cEncrypt(_sRegistrationKey).ExitPass
            _sRegistrationKey = _sRegistrationKey.Replace("-", "")

            _personalRegistrationUrl = _sRegistrationUrl & _sRegPassword & "/"
        Else
            ' When the key is missing, _sDownloadUrl keeps its previous value, which is Nothing on
            ' the first call. In Visual Basic, Nothing = "" is True, so the next test returns
            ' False.
            MsgBox("Registry is not set for: HKEY_CURRENT_USER\SOFTWARE\Bumper.be\SimplyFact.", vbCritical)
        End If

        If _sDownloadUrl = "" Then
            Return False
        End If

        Dim lookForUpdates As DateTime = Now

        ' Example with UpdateMinInterval 24 and the last check yesterday at 10:00. At 09:00 today,
        ' Now minus 24 hours is yesterday 09:00, which is earlier, so the method returns False. At
        ' 11:00 the check goes ahead.
        If lookForUpdates.AddHours(-My.Settings.UpdateMinInterval) < My.Settings.LastCheckedForUpdates Then
            Return False
        End If

        If String.IsNullOrEmpty(_sRegHash) Then
            MessageBox.Show("Unregistered version, please register your version of SimplyFact before trying to update")
            Return False
        End If

        ' The hash ties the registration to this computer. Copying the registry values to a
        ' machine with another name changes the input "name;key" and makes the comparison fail.
        objEncrypt = New cEncrypt(System.Environment.MachineName & ";" & _sFullRegKey)
        strHashString = objEncrypt.ExitPass

        If Not (strHashString = _sRegHash) Then
            MessageBox.Show("Invalid hashcheck on registration key, either one of them has been changed or removed")
            Return False
        End If

        'initialize the check for updates procedure
        'check for an internet connection before trying to connect to the server
        If cNetworkUtilities.CheckForInternetConnection = False Then
            Return False
        End If

        Dim webReq As HttpWebRequest
        Dim webResp As HttpWebResponse


        ' Only the response headers are used, so the response is closed at once. Any WebException,
        ' such as a refused login or a missing file, returns False without a message.
        Try
            webReq = HttpWebRequest.Create(_sDownloadUrl)
            webReq.Credentials = New Net.NetworkCredential(_sRegistrationKey, _sRegPassword)
            webResp = webReq.GetResponse
            webResp.Close()

        Catch ex As WebException
            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

        ' Any difference counts as an update, earlier as well as later, because the comparison is
        ' for exact equality.
        _dLastMod = webResp.LastModified

        If _dLastMod = _dLastUpdateDate Then
            Return False
        End If

        Dim result As MsgBoxResult = MsgBox("New update is available: " & _dLastMod & ", start update now?", vbYesNo, "New update available")

        If result = MsgBoxResult.Yes Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Runs from UpdateBackgroundWorker instead of the UI thread. Registration is decided by
    ''' RegisterClass or checkRegistration rather than the machine hash. The update date comes from
    ''' the body of a POST response, and it must be strictly later than the stored date.
    ''' </summary>
    Private Function newCheckIfUpdateExists() As Boolean

        'create the registry key for checking the software password
        Dim userKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(sRegKey, False)

        If userKey IsNot Nothing Then
            _sDownloadUrl = userKey.GetValue("DownloadUrl")
            _sRegHash = userKey.GetValue("hash")
            _dLastUpdateDate = userKey.GetValue("LastUpdateDate", Now)
            _sInstallPath = userKey.GetValue("InstallPath")
            _sRegistrationKey = userKey.GetValue("installKey", "00000-00000-00000-00000")
            _sFullRegKey = _sRegistrationKey
            userKey.Close()
        Else
            MsgBox("Registry is not set for: HKEY_CURRENT_USER\SOFTWARE\Bumper.be\SimplyFact.", vbCritical)
        End If

        ' A missing registry key leaves _sDownloadUrl at Nothing, which equals "" in Visual Basic,
        ' so the method stops here.
        If _sDownloadUrl = "" Then
            Return False
        End If

        Dim lookForUpdates As DateTime = Now

        If lookForUpdates.AddHours(-My.Settings.UpdateMinInterval) < My.Settings.LastCheckedForUpdates Then
            Return False
        End If

        'check if registered
        Dim regStatus As registrationStatus = RegisterClass.checkRegistrationStatus
        ' OrElse short-circuits, so checkRegistration runs only when the stored status is not
        ' registered.
        If (regStatus = registrationStatus.registered) OrElse checkRegistration() Then
            'everything ok
        Else
            MessageBox.Show("Unregistered version, please register your version of SimplyFact before trying to update")
            Return False
        End If

        'validate the download url
        If _sDownloadUrl.EndsWith("/") = False Then
            ' The trailing slash lets the relative path below be appended directly. For example, a
            ' base ending in "files" becomes "files/".
            _sDownloadUrl += "/"
        End If

        'setup the check for updates procedure
        Dim registerLink As String = _sDownloadUrl & "simplyregister/lastModified.php"

        'create the web request
        Dim downloadRequest As HttpWebRequest = WebRequest.Create(registerLink)

        'set the request type to post
        downloadRequest.Method = "POST"

        'set the content type
        downloadRequest.ContentType = "application/x-www-form-urlencoded"

        'write a dummy stream
        Dim reqstr As Stream = downloadRequest.GetRequestStream()
        ' New Byte(100000) has an upper bound of 100000, so the POST body is 100001 zero bytes.
        Dim byteArray As Byte() = New Byte(100000) {}
        reqstr.Write(byteArray, 0, byteArray.Length)
        reqstr.Close()

        'get the webstream from the download
        Dim webResp As HttpWebResponse = downloadRequest.GetResponse()
        ' Exceptions from GetResponse or from reading the stream are not caught here. They end
        ' DoWork and reach RunWorkerCompleted as e.Error.
        Dim webStream As Stream = webResp.GetResponseStream()
        Dim objReader As StreamReader = New StreamReader(webStream)

        Dim dataOfStream As String = String.Empty
        ' ReadToEnd consumes the whole stream, so this loop runs at most once and adds one line
        ' break to the text.
        While objReader.Peek() >= 0
            dataOfStream += objReader.ReadToEnd() & vbNewLine

        End While
        objReader.Close()


        webStream.Close()

        Dim lastUp As Date

        Try
            ' The response text is converted implicitly from String to Date. Text that cannot be
            ' read as a date returns False instead of raising an error.
            lastUp = dataOfStream
        Catch ex As Exception
            Return False
        End Try

        ' An equal date is not an update. Only a server date strictly after the stored one
        ' continues.
        If lastUp <= _dLastUpdateDate Then
            Return False
        End If

        ' ServiceNotification shows the box on the active desktop even though this code runs on a
        ' worker thread. DialogResult.Yes and MsgBoxResult.Yes share the value 6, so the
        ' comparison below works.
        Dim result As MsgBoxResult = MessageBox.Show("New update is available: " & lastUp.ToString & ", start update now?", "New update available", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification, False)

        If result = MsgBoxResult.Yes Then
            Return True
        Else
            Return False
        End If
    End Function


    Private Sub promptForDataClearance()

        ' This only asks the question; deleteAllData asks for a second confirmation before
        ' anything is removed.
        If MsgBox(mMessages.translateEntry("<Since this is the first time you launch SimplyFact, do you wish to delete the current demo data?>") & vbNewLine & mMessages.translateEntry("<USE WITH CAUTION: all data will be cleared, so please don't use this option if you already entered data yourself you wish to keep!>"), MsgBoxStyle.YesNo, mMessages.translateEntry("<Delete data?>")) = MsgBoxResult.Yes Then
            deleteAllData()
        End If
    End Sub

    Private Sub deleteAllData()
        ' Any answer other than Yes leaves the database untouched.
        If MsgBox(mMessages.translateEntry("<Are you sure, this action will delete all data and is irreversable?>"), MsgBoxStyle.YesNo, mMessages.translateEntry("<Are you sure?>")) <> MsgBoxResult.Yes Then
            Exit Sub
        End If


        ' The wait cursor is reset on both branches before their final message, so it does not
        ' stay set after the method ends.
        Me.Cursor = Cursors.WaitCursor

        Dim dbclass As New mc_dbclasses
        With dbclass
            'try to remove all tables
            If .emptyAllTables = True Then
                'cool demo clean
                'reset password quick
                Try
                    ' After a successful wipe, a new protection row is inserted so that a password
                    ' entry still exists. A failure here is reported but still ends with the
                    ' success message.
                    ProtectionTableAdapter.Insert(New cEncrypt("blank").ExitPass, "Icc2xchI0W0SjXd2MpMvyA==")
                Catch ex As Exception
                    MessageBox.Show(mMessages.translateEntry("<Error trying to reset the passwords>"))
                End Try
                Me.Cursor = Cursors.Default
                MessageBox.Show(mMessages.translateEntry("<All data removed from database>"))

            Else
                'clean demo failed
                'check if password exists
                Try
                    ' On the failure branch a fixed protection row is added only if the table is
                    ' empty, so existing passwords are kept. Errors in this check are swallowed.
                    If mc_int(ProtectionTableAdapter.CountQuery) <= 0 Then
                        ProtectionTableAdapter.Insert("DF9q51jCNAE=", "Icc2xchI0W0SjXd2MpMvyA==")
                    End If
                Catch ex As Exception

                End Try

                Me.Cursor = Cursors.Default
                MessageBox.Show(mMessages.translateEntry("<Error trying to delete all data from database>"))
            End If
        End With

    End Sub

    ''' <summary>
    ''' Deletes the incoming products that subscription invoicing generated (inv_id -1, serial
    ''' "&lt;random&gt;_&lt;subscription id&gt;") and that no invoice line uses; a credit-note line
    ''' refers to an invoice line, so none of them is credited either.
    ''' </summary>
    Private Sub cleanUpOldSubscriptionData()
        If MsgBox(mMessages.translateEntry("<Delete the products generated for subscriptions that no invoice or creditnote uses?>"), MsgBoxStyle.YesNo, mMessages.translateEntry("<Are you sure?>")) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Dim inProductsAdapter As New In_ProductsTableAdapter
        Dim outProductsAdapter As New Out_ProductsTableAdapter
        Dim deleted As Integer = 0
        Try
            ' In a Like pattern "_" is a literal and "#" is any digit. "ab_17" matches, while
            ' "ab_x" and a serial without an underscore do not.
            For Each inProduct As In_ProductsRow In inProductsAdapter.GetDataByInvId(-1).Rows
                If inProduct.IsserialNull OrElse Not inProduct.serial Like "*_#*" Then Continue For
                ' Products referenced by any out-product row are kept.
                If mc_int(outProductsAdapter.TotalByInProdIdQuery(inProduct.id)) > 0 Then Continue For
                ' deleted adds up the row counts reported by DeleteByIdQuery. If an exception
                ' stops the loop, rows removed before it stay deleted and are included in the
                ' count shown at the end.
                deleted += inProductsAdapter.DeleteByIdQuery(inProduct.id)
            Next
        Catch ex As Exception
            err.appendError(ex, mMessages.translateEntry("<Error while cleaning up old subscription data>"))
            MessageBox.Show(mMessages.translateEntry("<Error while cleaning up old subscription data>"))
        End Try
        Me.Cursor = Cursors.Default
        MessageBox.Show(deleted & " " & mMessages.translateEntry("<generated subscription products deleted>"))
    End Sub


    Private Sub checkForOverdueInvoices()

        Try

            ' If the adapter cannot be created, the whole overdue check is skipped silently.
            outInvoiceWithRemindersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.OutInvoiceWithRemindersTableAdapter
        Catch ex As Exception
            Return
        End Try

        Dim IDList As New List(Of Long)


        Dim outInvoicesTable As DataTable = outInvoiceWithRemindersTableAdapter.GetDataByOverdueOnlyLastReminders
        For Each r As DataRow In outInvoicesTable.Rows
            'we have our invoice
            If r.IsNull("id") = False Then
                'check invoice if expired
                'if payment term
                If IsDBNull(r("date")) OrElse mc_date(r("date")).AddDays(10).Date < Now.Date Then
                    ' A row qualifies when its date is null or the date plus 10 days falls before
                    ' today. A date of the 1st qualifies on the 12th, since the 11th is earlier,
                    ' but not on the 11th. Each id is kept once, so it gets at most one reminder
                    ' form.
                    If IDList.Contains(CType(r("id"), Long)) = False Then

                        IDList.Add(mc_lng(r("id")))
                    End If
                End If

            End If
        Next

        If IDList.Count > 0 Then
            'ask user if we have to create a reminder
            Dim counter As Integer = IDList.Count
            ' maxCounter is incremented before it is tested, so the pause comes just before the
            ' 10th, 20th and later forms open. With 25 ids, 9 forms open, then the code waits, and
            ' so on.
            Dim maxCounter As Integer = 0
            If MsgBox(counter & mMessages.translateEntry("< unpayed invoice(s) has been found..Do you want to create a reminder now?>"), MsgBoxStyle.YesNo, mMessages.translateEntry("<Attention>")) = MsgBoxResult.Yes Then

                'check if we have more than 10 reminder
                If counter > 10 Then
                    'more than 10 reminders, show them with a delay
                    For Each RemID In IDList
                        maxCounter += 1
                        If maxCounter = 10 Then
                            maxCounter = 0
                            ' DoEvents keeps the UI responsive so the user can close reminder
                            ' forms. The loop continues until at most one f_Reminder remains open,
                            ' counting forms from earlier runs as well.
                            Do While returnOpenReminderForms() > 1
                                Application.DoEvents()
                            Loop
                        End If
                        'Create a new reminder
                        'With specific id
                        Panel1.Visible = False
                        Dim nrem As New f_Reminder(RemID)
                        nrem.MdiParent = Me
                        nrem.Show()
                    Next
                Else
                    'less than 10 reminders, show them without a delay
                    Panel1.Visible = False
                    ' For 10 ids or fewer, every form is opened at once with no pause.
                    For Each RemID In IDList
                        'Create a new reminder
                        'With specific id
                        Dim nrem As New f_Reminder(RemID)
                        nrem.MdiParent = Me
                        nrem.Show()
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counts the open MDI children that are f_Reminder. The batching wait in
    ''' checkForOverdueInvoices depends on this count.
    ''' </summary>
    Private Function returnOpenReminderForms() As Integer
        Dim counter As Integer = 0
        For Each frm As Form In Me.MdiChildren
            If TypeOf (frm) Is f_Reminder Then
                counter += 1
            End If
        Next
        Return counter
    End Function

    ''' <summary>
    ''' Saves the current language setting into the registry
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub setRegLanguage()
        Dim strKey As String = ""
        Dim regKey As Microsoft.Win32.RegistryKey = Nothing

        '1. set the user part of the registry
        Try
            ' The two hives are written in separate Try blocks, so a failure in one, often the
            ' machine hive without administrator rights, is logged and does not stop the other.
            regKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Bumper.be\SimplyFact")
            regKey.SetValue("Language", My.Settings.language)
            regKey.Close()
        Catch ex As Exception
            err.appendError(ex, mMessages.translateEntry("<Error while setting current language into registry (Current User)>"))
        End Try

        '2. set the local machine part of the registry
        Try
            regKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\Bumper.be\SimplyFact")
            regKey.SetValue("Language", My.Settings.language)
            regKey.Close()
        Catch ex As Exception
            err.appendError(ex, mMessages.translateEntry("<Error while setting current language into registry (Local Machine)>"))
        End Try


    End Sub

    Private Sub doPDFCheck()
        'check for pdf readers

        If checkForPdfProg() = False Then
            If MsgBox(mMessages.translateEntry("<No pdf reader installed. Do you wish to install a pdf reader now?>"), MsgBoxStyle.YesNo) = vbYes Then
                Try
                    ' If the page cannot be opened, nothing is reported.
                    Process.Start("http://get.adobe.com/nl/reader/")
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks if a pdfprogram is installed on the current system
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function checkForPdfProg() As Boolean
        Dim progInstalled As String

        Try
            ' A missing ".pdf" key leaves regKey as Nothing. GetValue then throws, and the Catch
            ' returns False. A missing value yields the default "0", and a non-string value makes
            ' DirectCast throw; both end in False.
            Dim regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(".pdf", False)
            progInstalled = DirectCast(regKey.GetValue("Content Type", "0"), String)
            regKey.Close()
        Catch ex As Exception
            err.appendError(ex, mMessages.translateEntry("<No program associated for .pdf files>"))
            Return False
        End Try

        If Not progInstalled Is Nothing AndAlso progInstalled <> "0" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Checks and places a new logo into the logo directory
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub checkNewLogo()
        ' File.Replace moves logo_new.bmp over logo.bmp and keeps the old file as logo_backup.bmp.
        ' The new file is gone afterwards, so the swap happens once per new file. File.Replace
        ' throws when logo.bmp does not exist yet, and that case ends in the error message.
        If File.Exists(m_currentDirectory & "logo_new.bmp") Then
            Try
                File.Replace(m_currentDirectory & "logo_new.bmp", m_currentDirectory & "logo.bmp", m_currentDirectory & "logo_backup.bmp")
            Catch ex As Exception
                MessageBox.Show(mMessages.translateEntry("<Unable to replace current logo, please make sure logo is not in use or opened somewhere else>"))
                err.appendError(ex, mMessages.translateEntry("<Unable to replace current logo, please make sure logo is not in use or opened somewhere else>"))
            End Try
        End If
    End Sub

    Private Sub UpdateBackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles UpdateBackgroundWorker.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        ' If newCheckIfUpdateExists throws, this assignment is skipped and _updateExists keeps its
        ' earlier value, which the completed handler then reads.
        _updateExists = newCheckIfUpdateExists()
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles UpdateBackgroundWorker.RunWorkerCompleted

        If _updateExists Then
            checkForUpdates(True)
        End If
    End Sub

    Private Sub DBUpdateBackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles DBUpdateBackgroundWorker.DoWork
        checkDbUpdate()
    End Sub

    Private Sub TmpClearBackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles TmpClearBackgroundWorker.DoWork
        ' Clears the program's temporary folder under the system temp path, on a worker thread.
        RecursiveDelete(Path.GetTempPath & "simply/", False)
    End Sub

    Private Sub ModeBackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ModeBackgroundWorker.DoWork
        newSetMode()
    End Sub

    ''' <summary>
    ''' Checks for the basic information which has to be in the database
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub db_pre_check()
        ' If these constructors fail, the failure is swallowed and the fields keep whatever they
        ' held before. The calls below use those fields.
        Try
            outinvTableAdapter = New Out_InvoiceTableAdapter
            paymentTableAdapter = New PaymentTypesTableAdapter
        Catch ex As Exception
        End Try

        'do payment types check
        If checkPaymentTypeSetting() = False Then
            'no paymenttypes defined, set the default one
            Dim counter As Long = 0
            ' A typed adapter's Insert returns the number of affected rows, not the new key, so
            ' the new id is read with SelectFirstIdQuery.
            counter = paymentTableAdapter.Insert("Cash")

            My.Settings.defaultPaymentType = paymentTableAdapter.SelectFirstIdQuery
        End If

        'perform extra check for payment types
        checkExistingPaymenttypes()
    End Sub

    ''' <summary>
    ''' Checks if the chosen payment type IS VALID
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function checkPaymentTypeSetting()

        ' A setting of 0 or less is replaced by the first existing id. A stored id whose row no
        ' longer exists is also replaced by the first id; for example, id 3 after row 3 was
        ' deleted switches to the first remaining type. The function returns False only when the
        ' table is empty, and it returns a boxed Boolean because it has no declared type.
        If My.Settings.defaultPaymentType <= 0 Then
            Dim counter As Integer = 0
            counter = paymentTableAdapter.CountAllQuery
            If counter > 0 Then
                'set the default paymenttype
                My.Settings.defaultPaymentType = paymentTableAdapter.SelectFirstIdQuery
            Else
                Return False
            End If
        Else
            Dim counter As Integer = 0
            'check if it still exists
            counter = paymentTableAdapter.CountByIdQuery(My.Settings.defaultPaymentType)
            If counter < 1 Then
                Dim counter_all As Integer = 0
                'check if there are other paymenttypes to select from
                counter_all = paymentTableAdapter.CountAllQuery
                If counter_all > 0 Then
                    'set the default paymenttype
                    My.Settings.defaultPaymentType = paymentTableAdapter.SelectFirstIdQuery
                Else
                    Return False
                End If
            End If
        End If
        Return True ' paymenttype id is valid

    End Function

    Private Function isValidPaymentType(ByVal whichId As Long) As Boolean

        ' The id counts as valid when at least one row has it.
        If (paymentTableAdapter.CountByIdQuery(whichId) > 0) = False Then
            Return False
        End If

        Return True
    End Function
End Class
