Imports System.IO
Imports Microsoft.Win32
Imports System.Net

''' <summary>
''' Collects a name, company, email and two address lines and registers the install key stored in
''' the current user's registry, reporting progress in ProgressLabel through an Invoke-wrapped
''' delegate; the form can also be dragged by its body with the left mouse button. The register
''' button validates the input, tests connectivity through RegisterClass, and then passes the
''' details and key to RegisterClass.registerOnline, setting DialogResult OK on success. A second,
''' file-based path downloads period.txt over HTTP, turns its month count into an end date from SNTP
''' time, writes and uploads valid.txt, an emptied period.txt and reginfo.txt by FTP, and stores a
''' machine-bound hash in the registry. That path needs checkInternetConnection to fill the shared
''' URL, domain and credential fields first.
''' </summary>
Public Class f_Registration_ds
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the negated click position inside the form, so adding it to the cursor's screen
    ''' position gives the form's new top-left corner.
    ''' </summary>
    Dim mouseOffset As Point
    Dim isMouseDown As Boolean = False
    Dim mMessages, mLang As languageFile

    Private mRegistrationKey, mFullRegistrationKey As String
    ''' <summary>
    ''' The setter stores into mRegistrationKey, but the getter rereads the registry on every
    ''' access, so a value assigned here is not what the getter returns.
    ''' </summary>
    Public Property registrationKey() As String
        Get
            Return readRegKey()
        End Get
        Set(ByVal Value As String)
            mRegistrationKey = Value
        End Set
    End Property

    ''' <summary>
    ''' Filled by checkInternetConnection and read by downloadKeyFile and uploadRegistrationFiles,
    ''' so those two only work after a successful connection check in the same form instance.
    ''' </summary>
    Private _personalRegistrationUrl, _domainName, returnKey As String
    Private _sRegistrationKey As String
    Private _sRegPassword As String
    ''' <summary>
    ''' Set while uploadRegistrationFiles runs; registerOnline spins on it so that a new upload does
    ''' not start while an earlier one is still busy.
    ''' </summary>
    Private _uploadIsBusy As Boolean = False
    Private _connectionCheckIsBusy As Boolean = False

    ''' <summary>
    ''' LoadCaptions runs after InitializeComponent because the controls it captions only exist once
    ''' the designer code has created them.
    ''' </summary>
    Public Sub New()
        '   The form is being initialized.  The call to 'InitializeComponent' must follow
        '   all initialisation code.
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        '   This call is required by the Windows Form Designer.
        InitializeComponent()

        '   Add any initialization after the InitializeComponent() call.
        mLang.LoadCaptions(Me)
        ' MouseDown is wired here, while MouseMove and MouseUp use Handles clauses; all three must
        ' be connected for dragging to work.
        AddHandler Me.MouseDown, AddressOf Form1_MouseDown
    End Sub

    ''' <summary>
    ''' Clears the status label at startup; Invoke from the UI thread runs the delegate
    ''' synchronously.
    ''' </summary>
    Private Sub f_Registration_ds_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mySetStatusLabelInvoke As New SetStatusLabelInvoke(AddressOf SetStatusLabel)
        Me.Invoke(mySetStatusLabelInvoke, "")
    End Sub

    ''' <summary>
    ''' Lets status text be set through Control.Invoke, which runs it on the thread that owns the
    ''' form.
    ''' </summary>
    Public Delegate Sub SetStatusLabelInvoke(ByVal thetext As String)
    Public Sub SetStatusLabel(ByVal thetext As String)
        ProgressLabel.Text = thetext
    End Sub

    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Example: a left click at (40, 10) inside the form stores (-40, -10); with the cursor
            ' later at screen (500, 300), MouseMove places the form at (460, 290), keeping the
            ' grab point under the cursor.
            mouseOffset = New Point(-e.X, -e.Y)
            isMouseDown = True
        End If
    End Sub

    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If isMouseDown Then
            ' Get the new Point according to the global position of the Cursor
            Dim newLocation As Point = Control.MousePosition
            ' Substract the Mouse Location in the Form. 
            ' Otherwise you will have the Cursor on the starting Location and moving from this point
            newLocation.Offset(mouseOffset.X, mouseOffset.Y)
            ' Change the Location of the Form
            Me.Location = newLocation
        End If
    End Sub

    Private Sub Form1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            isMouseDown = False
        End If
    End Sub

    ''' <summary>
    ''' DialogResult is set before Dispose so a caller of ShowDialog still sees Cancel.
    ''' </summary>
    Private Sub User_btn_cancel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles User_btn_cancel1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Any exception escaping the registration sequence is shown to the user in full, stack trace
    ''' included.
    ''' </summary>
    Private Sub User_btn11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles User_btn11.Click
        Try
            Dim mySetStatusLabelInvoke As New SetStatusLabelInvoke(AddressOf SetStatusLabel)
            Me.Invoke(mySetStatusLabelInvoke, mMessages.translateEntry("<Registration in progress>"))
            CheckKeyPresence()
            startRegistration()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the subkey under HKEY_CURRENT_USER with write access and falls back to a fixed default
    ''' when installKey is absent. If the subkey itself is missing, OpenSubKey returns Nothing, the
    ''' GetValue call throws, and the error is logged and Nothing is returned.
    ''' </summary>
    Public Function readRegKey() As String
        Try
            Dim Regkey As RegistryKey
            Dim hashCode As String
            Regkey = Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", True)
            hashCode = Regkey.GetValue("installKey", "00000-00000-00000-00000")
            Return hashCode
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching registry values>"))
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads the key read-only without using the value, so its only visible effect is an error log
    ''' entry when the subkey or value cannot be read.
    ''' </summary>
    Private Sub CheckKeyPresence()
        Try
            Dim Regkey As RegistryKey
            Dim hashCode As String
            Regkey = Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", False)
            hashCode = Regkey.GetValue("installKey", "00000-00000-00000-00000")
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while checking key presence>"))
        End Try
    End Sub

    ''' <summary>
    ''' Order: input validation, connectivity test, then online registration. With no connection it
    ''' only shows the offline notice and leaves the dialog open. DialogResult OK is set only when
    ''' newRegisterOnline succeeds, which closes a modally shown form.
    ''' </summary>
    Private Sub startRegistration()
        Dim mySetStatusLabelInvoke As New SetStatusLabelInvoke(AddressOf SetStatusLabel)
        If checkUserInput() = False Then Exit Sub

        If RegisterClass.checkInternetConnection() = False Then
            MessageBox.Show(mMessages.translateEntry("<No connection to server available>"))
            Me.Invoke(mySetStatusLabelInvoke, mMessages.translateEntry("<No connection to server available>"))
            registerOffline()
            Exit Sub
        End If

        If newRegisterOnline() = False Then Exit Sub

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Each failed check writes its message straight to ProgressLabel and stops at the first
    ''' problem. The email check only requires at least three characters, and the company box is
    ''' checked with a message asking for a first name.
    ''' </summary>
    Private Function checkUserInput() As Boolean
        If nameTextBox.TextLength < 1 Then
            ProgressLabel.Text = mMessages.translateEntry("<Please enter your name>")
            Return False
        End If
        If companyTextBox.TextLength < 1 Then
            ProgressLabel.Text = mMessages.translateEntry("<Please enter your firstname>")
            Return False
        End If
        If emailTextBox.TextLength < 3 Then
            ProgressLabel.Text = mMessages.translateEntry("<Please enter a valid email>")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Builds the per-key registration URL and credentials from the registry, then probes that URL.
    ''' It returns True only if both steps succeed.
    ''' </summary>
    Private Function checkInternetConnection() As Boolean
        _connectionCheckIsBusy = True
        Dim mySetStatusLabelInvoke As New SetStatusLabelInvoke(AddressOf SetStatusLabel)
        Me.Invoke(mySetStatusLabelInvoke, mMessages.translateEntry("<Testing connection...>"))
        Application.DoEvents()

        ' Cleared before the Try so that a registry failure leaves no credentials from an earlier
        ' call.
        _sRegistrationKey = ""
        _sRegPassword = ""
        Try
            Dim Regkey As RegistryKey
            Regkey = Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", False)

            'retrieve first website to check for registration files
            _domainName = Regkey.GetValue("DownloadUrl", "")
            ' returnKey keeps the full DownloadUrl plus "registration/", while _domainName is
            ' reduced below to a bare host name.
            returnKey = _domainName & "registration/"

            If _domainName.StartsWith("http://www.") Then
                _domainName = _domainName.Remove(0, 11)
            ElseIf _domainName.StartsWith("www.") Then
                _domainName = _domainName.Remove(0, 4)
            End If
            If _domainName.Contains("/") Then
                Dim ind As Integer = _domainName.IndexOf("/")
                Dim len As Integer = _domainName.Length
                _domainName = _domainName.Remove(ind, len - ind)
            End If

            _sRegistrationKey = Regkey.GetValue("installKey", "")
            ' The password comes from cEncrypt applied to the key as stored, dashes included; only
            ' afterwards are the dashes stripped for use as the user name, so swapping these two
            ' lines would change the password.
            _sRegPassword = New cEncrypt(_sRegistrationKey).ExitPass
            _sRegistrationKey = _sRegistrationKey.Replace("-", "")

            ' The per-key folder is named after the derived password, under the registration
            ' folder.
            _personalRegistrationUrl = returnKey & _sRegPassword & "/"
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while checking registration location registry value>"))
            returnKey = ""
            _connectionCheckIsBusy = False
            Return False
        End Try

        ' If DownloadUrl was empty or relative, this Uri constructor throws outside any Try, and
        ' the exception propagates to the caller.
        Dim myUri As New Uri(_personalRegistrationUrl)
        Dim myWebRequest As WebRequest = WebRequest.Create(myUri)

        ' The request only checks reachability and authorisation: the response is closed unread.
        ' GetResponse throws a WebException on error status codes or after the 30-second timeout,
        ' and that counts as a failed connection.
        myWebRequest.Credentials = New NetworkCredential(_sRegistrationKey, _sRegPassword)
        myWebRequest.Timeout = 30000
        Dim myResponse As WebResponse = Nothing


        Try

            myResponse = myWebRequest.GetResponse()
            myResponse.Close()
            myWebRequest = Nothing
            Me.Invoke(mySetStatusLabelInvoke, mMessages.translateEntry("<Connection established...>"))
            Application.DoEvents()

            _connectionCheckIsBusy = False
            Return True
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Object error, connection failed>") & ex.Message)
            myWebRequest = Nothing
            Me.Invoke(mySetStatusLabelInvoke, mMessages.translateEntry("<Connection failed...: >") & ex.Message)
            _connectionCheckIsBusy = False
            Return False
        End Try
    End Function

    ''' <summary>
    ''' File-based registration: download period.txt, read its month count, compute the end date,
    ''' write the three local files, upload them, store the registry hash, and delete the local
    ''' period and valid files.
    ''' </summary>
    Private Function registerOnline() As Boolean
        If downloadKeyFile() = False Then
            MessageBox.Show("Unable to download checkfile, please check your connection and make sure no firewall is blocking outgoing traffic on port 80")
            Return False
        End If

        Dim mySetStatusLabelInvoke As New SetStatusLabelInvoke(AddressOf SetStatusLabel)
        Me.Invoke(mySetStatusLabelInvoke, mMessages.translateEntry("<Registration started...>"))
        Application.DoEvents()

        Dim months As Integer = 0
        ' The downloaded period.txt should hold a whole number of months. An empty file, or text
        ' that CInt cannot convert, leaves months at 0, which is reported as an already registered
        ' key. For example, "12" gives twelve months.
        Dim a As String = readPeriodFile()
        If a.Length >= 1 Then

            Try
                months = CInt(a)
            Catch ex As Exception
                months = 0
            End Try
        End If

        If months = 0 Then
            MessageBox.Show(mMessages.translateEntry("<License key has already been registered>"))
            Me.Invoke(mySetStatusLabelInvoke, mMessages.translateEntry("<License key has already been registered>"))
            Return False
        End If

        'get the registration Datetime
        Dim registrationDate, registrationdateNow As Date
        ' Only the date part of the time-server reading is kept. AddMonths then clamps the day to
        ' the target month, so a start on day 31 that lands in a 30-day month ends on day 30.
        registrationDate = getRemoteDate.Date

        registrationdateNow = registrationDate.AddMonths(months)
        writeFinalPeriod(registrationdateNow)
        ' Emptying period.txt before upload means a later download of it reads as length 0, so
        ' months stays 0 and the same key is refused.
        writeEmptyPeriod()
        If writeOwnKeyFile() = False Then
            eraseRegistrationTxt()
            Me.Invoke(mySetStatusLabelInvoke, mMessages.translateEntry("<Error during registration>"))
            Main.err.appendError(Nothing, mMessages.translateEntry("<Error occured while creating own file>"))
            MessageBox.Show(mMessages.translateEntry("<Error occured while creating own file>"))
            ' Return Nothing in a Boolean function yields False.
            Return Nothing
        End If

        ' Application.DoEvents keeps the UI responsive while waiting for the busy flag to clear.
        While _uploadIsBusy = True
            Application.DoEvents()
        End While

        If uploadRegistrationFiles() = False Then
            eraseRegistrationTxt()
            Me.Invoke(mySetStatusLabelInvoke, mMessages.translateEntry("<Error during registration>"))
            Main.err.appendError(Nothing, mMessages.translateEntry("<Error occured while uploading registration info>"))
            MessageBox.Show(mMessages.translateEntry("<Error occured while uploading registration info>"))
            Return Nothing
        End If

        Try
            WriteSystemFile()
        Catch ex As Exception
            eraseRegistrationTxt()
            Me.Invoke(mySetStatusLabelInvoke, mMessages.translateEntry("<Error during registration>"))
            Main.err.appendError(ex, mMessages.translateEntry("<Error occured while writing registration info to registry>"))
            MessageBox.Show(mMessages.translateEntry("<Error occured while writing registration info to registry>"))
        End Try
        ' Local valid.txt and period.txt are removed whether or not WriteSystemFile threw.
        eraseRegistrationTxt()

        MessageBox.Show(mMessages.translateEntry("<Registration completed, enjoy the program>"))
        Me.Invoke(mySetStatusLabelInvoke, mMessages.translateEntry("<Registration complete>"))
        Application.DoEvents()
        Return True
    End Function

    ''' <summary>
    ''' The reply from RegisterClass.registerOnline is comma-separated. When its first field is
    ''' "fail", the second field is shown as the reason. The two address boxes are joined with ", "
    ''' into one value.
    ''' </summary>
    Private Function newRegisterOnline() As Boolean
        Dim ret, registrationDetails() As String
        Dim mySetStatusLabelInvoke As New SetStatusLabelInvoke(AddressOf SetStatusLabel)

        ret = SimplyFact.RegisterClass.registerOnline(nameTextBox.Text, companyTextBox.Text, emailTextBox.Text, adres1TextBox.Text & ", " & adres2TextBox.Text, registrationKey)
        registrationDetails = ret.Split(",")
        If registrationDetails(0) = "fail" Then
            Me.Invoke(mySetStatusLabelInvoke, mMessages.translateEntry("<Error during registration>"))
            MessageBox.Show(mMessages.translateEntry("<Error during registration>") & ": " & registrationDetails(1).ToString)
            Return False
        End If

        ' The registration counts as complete only after RegisterClass.writeHashKey stores the key
        ' locally.
        If SimplyFact.RegisterClass.writeHashKey(registrationKey) = False Then
            Me.Invoke(mySetStatusLabelInvoke, mMessages.translateEntry("<Error during registration>"))
            Main.err.appendError(Nothing, mMessages.translateEntry("<Error occured while writing registration info to registry>"))

            MessageBox.Show(mMessages.translateEntry("<Error occured while writing registration info to registry>"))
            Return False
        End If

        MessageBox.Show(mMessages.translateEntry("<Registration completed, enjoy the program>"))
        Me.Invoke(mySetStatusLabelInvoke, mMessages.translateEntry("<Registration complete>"))
        Application.DoEvents()
        Return True

    End Function

    ''' <summary>
    ''' Asks a first SNTP server with a 5-second timeout. On any failure it tries a second server,
    ''' and then the local clock.
    ''' </summary>
    Private Function getRemoteDate() As Date
        Try
            Dim oClient As New SimplyFact.InternetTime.SNTPClient("utcnist.colorado.edu")
            oClient.Connect(5000, False)
            Return oClient.ReferenceTimestamp
        Catch ex As Exception
            Return getRemoteDate2()
        End Try
    End Function

    Private Function getRemoteDate2() As Date
        'gets the registration date from a valid internet source istead of prone-to-change timer
        Try
            Dim oClient As New SimplyFact.InternetTime.SNTPClient("time-nw.nist.gov")
            oClient.Connect(5000, False)
            Return oClient.ReferenceTimestamp
        Catch ex As Exception
            ' Falls back to the local clock when neither time server answers.
            Return Now
        End Try
    End Function

    Private Sub registerOffline()
        MessageBox.Show(mMessages.translateEntry("<Currently only online registration available>"))
    End Sub

    Private Function downloadKeyFile() As Boolean
        Try
            ' Saves to period.txt in the current working directory. The arguments mean: no
            ' progress UI, a 10-second connection timeout, and overwriting any existing file.
            My.Computer.Network.DownloadFile(_personalRegistrationUrl & "period.txt", "period.txt", _sRegistrationKey, _sRegPassword, False, 10000, True)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while downloading>"))
            MessageBox.Show(mMessages.translateEntry("<Error while downloading>"))
            ProgressLabel.Text = mMessages.translateEntry("<Error while downloading>")
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' The function returns its result through assignment to its own name. File.OpenText throws if
    ''' period.txt is missing, and this method has no Try, so callers reach it only after
    ''' downloadKeyFile succeeded.
    ''' </summary>
    Private Function readPeriodFile() As String
        ProgressLabel.Text = mMessages.translateEntry("<Verifying license period...>")
        Dim file As System.IO.StreamReader
        file = System.IO.File.OpenText("period.txt")
        readPeriodFile = file.ReadToEnd
        ' FileClose with no arguments closes files opened through the VB FileOpen functions, not
        ' this StreamReader, which is closed on the next line.
        FileClose()
        file.Close()
    End Function

    Private Function writeEmptyPeriod() As Boolean
        Try
            IO.File.WriteAllText("period.txt", "")
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while writing registration values>"))
            MessageBox.Show(ex.ToString)
            Return False
        End Try
        Return True
    End Function

    Private Function writeFinalPeriod(ByVal endDate As Date) As Boolean
        Try
            ' Date.ToString uses the current culture's general format, so the file holds the end
            ' date with a midnight time part.
            System.IO.File.WriteAllText("valid.txt", endDate.Date.ToString)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while writing valid period values>"))
            MessageBox.Show(ex.ToString)
            Return False
        End Try
        Return True
    End Function

    Private Function uploadRegistrationFiles() As Boolean
        Dim uploadUrl As String = _personalRegistrationUrl
        uploadUrl = uploadUrl.Replace("http://", "ftp://")
        uploadUrl = uploadUrl.Replace("www.", "ftp.")

        ' Files go to the root of ftp.<domain>. The FTP user name is the dash-free key followed by
        ' @<domain>, and the password is the same derived password used for HTTP.
        Dim uploadDir As String = ("ftp://ftp." & _domainName & "/")

        Dim uploadUser As String = _sRegistrationKey & "@" & _domainName
        _uploadIsBusy = True

        Try
            ' The three files are sent in a fixed order with a 20-second timeout each. A failure
            ' on a later file still leaves the earlier ones on the server.
            My.Computer.Network.UploadFile("period.txt", uploadDir & "period.txt", uploadUser, _sRegPassword, False, 20000, FileIO.UICancelOption.ThrowException)
            My.Computer.Network.UploadFile("valid.txt", uploadDir & "valid.txt", uploadUser, _sRegPassword, False, 20000, FileIO.UICancelOption.ThrowException)
            My.Computer.Network.UploadFile("reginfo.txt", uploadDir & "reginfo.txt", uploadUser, _sRegPassword, False, 20000, FileIO.UICancelOption.ThrowException)
        Catch ex As TimeoutException
            Main.err.appendError(ex, mMessages.translateEntry("<Time out during upload registration values>"))
            Dim dialog As DialogResult = MessageBox.Show(mMessages.translateEntry("<No response from server since 20 seconds...Try again?>"), mMessages.translateEntry("<Time-out>"), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dialog = Windows.Forms.DialogResult.Yes Then
                ' Answering Yes repeats the whole three-file upload by calling this method again.
                uploadRegistrationFiles()
            Else
                _uploadIsBusy = False
                Return False
            End If
        Catch ex As Exception
            _uploadIsBusy = False
            Main.err.appendError(ex, mMessages.translateEntry("<Registration files upload cancelled due to connection error or authorisation issue>"))
            MessageBox.Show(ex.ToString)
            Return False
        End Try
        _uploadIsBusy = False
        Return True
    End Function

    Private Function writeOwnKeyFile() As Boolean
        Dim strHostName As String = System.Net.Dns.GetHostName()
        Dim ipAdresses As String = ""
        ipAdresses &= "Ip : "
        ' Lists every address the host name resolves to, one per line after a single "Ip : "
        ' prefix, so IPv6 and IPv4 addresses may both appear.
        For Each i As IPAddress In System.Net.Dns.GetHostEntry(strHostName).AddressList
            ipAdresses &= i.ToString() & vbCrLf
        Next

        Dim stringToSave As String = ""
        ' The first line holds the install key as read from the registry, with dashes, followed by
        ' machine, OS and user details, then the form fields. companyTextBox is saved under the
        ' "Firstname" label.
        stringToSave &= registrationKey
        stringToSave &= vbCrLf
        stringToSave &= "NetName : " & System.Environment.MachineName & vbCrLf
        stringToSave &= "System OS : " & System.Environment.OSVersion.VersionString & vbCrLf
        stringToSave &= "Username : " & System.Environment.UserName & vbCrLf
        stringToSave &= ipAdresses

        stringToSave &= "________________________________________" & vbCrLf
        stringToSave &= "User details" & vbCrLf & vbCrLf
        stringToSave &= "Name: " & nameTextBox.Text & vbCrLf
        stringToSave &= "Firstname: " & companyTextBox.Text & vbCrLf
        stringToSave &= "Adress : " & adres1TextBox.Text & vbCrLf & adres2TextBox.Text & vbCrLf
        stringToSave &= "Email: " & emailTextBox.Text & vbCrLf
        Try
            IO.File.WriteAllText("reginfo.txt", stringToSave)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while writing own registration values>"))
            MessageBox.Show(ex.ToString)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Runs the machine name and install key, joined by ";", through cEncrypt and stores the result
    ''' as the "hash" value. CreateSubKey opens the key or creates it, and nothing is written when
    ''' the hash comes back empty.
    ''' </summary>
    Private Sub WriteSystemFile()
        Dim hashText As String = ""
        Dim params As New cEncrypt(System.Environment.MachineName & ";" & registrationKey)
        hashText = params.ExitPass

        If hashText.Length > 0 Then
            Try
                Dim Regkey As RegistryKey
                Regkey = Registry.CurrentUser.CreateSubKey("Software\Bumper.be\SimplyFact")
                Regkey.SetValue("hash", hashText)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while setting the registration key>"))
                MessageBox.Show(mMessages.translateEntry("<Error while setting the registration key>"), mMessages.translateEntry("<Error>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' File.Delete does not throw for a file that does not exist, so this is safe to call after
    ''' partial failures. reginfo.txt is left in place.
    ''' </summary>
    Private Sub eraseRegistrationTxt()
        Try
            IO.File.Delete("valid.txt")
            IO.File.Delete("period.txt")
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while deleting registration text files>"))
        End Try
    End Sub


End Class
