Imports SimplyFact.InternetTime

''' <summary>
''' Registration dialog. OK first validates the name, first name and email fields. It then probes a
''' per-key URL built from registry values and downloads the license period. Next it writes a local
''' end date and a user info file, uploads them over FTP, and stores a machine-bound hash in the
''' registry. checkInternetConnection fills the URL, domain and credential fields that the download
''' and upload steps read, so it must run before them.
''' </summary>
Public Class f_RegistrationForm
    ''' <summary>
    ''' Translator for status and message box texts, taken from cGeneral in the constructor before
    ''' any handler can run.
    ''' </summary>
    Private mMessages As languageFile
    Private mLang As languageFile
    ''' <summary>
    ''' Holds whatever the registrationKey setter receives; the getter does not read it.
    ''' </summary>
    Private mRegistrationKey As String
    Private mFullRegistrationKey As String
    ''' <summary>
    ''' Per-key folder URL: the DownloadUrl registry value, then "registration/", then the derived
    ''' password and a trailing "/".
    ''' </summary>
    Private _personalRegistrationUrl As String
    Private _domainName As String
    Private returnKey As String
    ''' <summary>
    ''' Install key with its dashes removed. It is the HTTP and download user name and the prefix of
    ''' the FTP login.
    ''' </summary>
    Private _sRegistrationKey As String
    Private _sRegPassword As String
    ''' <summary>
    ''' True while uploadRegistrationFiles runs; registerOnline waits on it before uploading.
    ''' </summary>
    Private _uploadIsBusy As Boolean = False
    ''' <summary>
    ''' Set at the start of checkInternetConnection and cleared on each of its return paths.
    ''' </summary>
    Private _connectionCheckIsBusy As Boolean = False

    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        InitializeComponent()
        ' Captions are loaded after InitializeComponent because the controls they target must
        ' exist first.
        mLang.LoadCaptions(Me)
    End Sub

    Private Sub f_RegistrationForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clears the progress label. Load already runs on the UI thread, so Invoke executes the
        ' delegate synchronously.
        Dim del As New SetStatusLabelInvoke(AddressOf SetStatusLabel)
        Invoke(del, "")

    End Sub

#Region "Properties"
    ''' <summary>
    ''' The getter reads the registry on each call. It returns the stored installKey, the dashed
    ''' default when that value is absent, or Nothing when the subkey can't be read.
    ''' </summary>
    Public Property registrationKey() As String
        Get
            Return readRegKey()
        End Get
        Set(ByVal value As String)
            mRegistrationKey = value
        End Set
    End Property

#End Region

#Region "Event handlers"
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim del As New SetStatusLabelInvoke(AddressOf SetStatusLabel)
        ' If validation fails, checkUserInput overwrites this text with the name of the missing
        ' field.
        Invoke(del, mMessages.translateEntry("<Registration in progress>"))
        CheckKeyPresence()
        startRegistration()
    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "Methods"
    ''' <summary>
    ''' If the subkey is missing, OpenSubKey yields Nothing and GetValue throws. The catch logs this
    ''' and returns Nothing. The dashed default applies only when the subkey exists without an
    ''' installKey value.
    ''' </summary>
    Public Function readRegKey() As String
        Try
            Dim theRegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", True)
            Dim regKey As String = theRegKey.GetValue("installKey", "00000-00000-00000-00000")
            Return regKey
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching registry values>"))
            Return Nothing
        End Try
    End Function

    Private Sub CheckKeyPresence()
        Try
            ' The value read here goes into a local variable. The only effect visible in this file
            ' is an error log entry when the subkey can't be read.
            Dim myKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", False)
            Dim registrationKey As String = myKey.GetValue("installKey", "00000-00000-00000-00000")
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while checking key presence>"))
        End Try
    End Sub

    Private Sub startRegistration()
        Dim del As New SetStatusLabelInvoke(AddressOf SetStatusLabel)
        If checkUserInput() = False Then Exit Sub
        ' Besides testing the server, this call fills the URL and credential fields that
        ' registerOnline depends on.
        If checkInternetConnection() = False Then
            ' No internet connection
            ' Show warning message
            MessageBox.Show(mMessages.translateEntry("<No connection to server available>"))
            Invoke(del, mMessages.translateEntry("<No connection to server available>"))
            ' Only shows a message; DialogResult is left unset, so the dialog stays open.
            registerOffline()
        Else
            If registerOnline() = False Then Exit Sub
            ' Setting DialogResult on a modally shown form closes it, so the dialog closes only
            ' after an online success.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub

    ''' <summary>
    ''' Fields are checked in the order name, first name, email, and only the first failure is
    ''' reported. Email needs at least 3 characters, so "a@b" passes; there is no format check.
    ''' </summary>
    Private Function checkUserInput() As Boolean
        If nameTextBox.TextLength < 1 Then
            ProgressLabel.Text = mMessages.translateEntry("<Please enter your name>")
            Return False
        End If
        If firstnameTextBox.TextLength < 1 Then
            ProgressLabel.Text = mMessages.translateEntry("<Please enter your firstname>")
            Return False
        End If
        If emailTextBox.TextLength < 3 Then
            ProgressLabel.Text = mMessages.translateEntry("<Please enter a valid email>")
            Return False
        End If
        Return True
    End Function

    Private Function checkInternetConnection() As Boolean
        _connectionCheckIsBusy = True
        Dim del As New SetStatusLabelInvoke(AddressOf SetStatusLabel)
        Invoke(del, mMessages.translateEntry("<Testing connection...>"))
        ' Lets the label repaint before the blocking registry and web calls.
        Application.DoEvents()
        Dim regKey As Microsoft.Win32.RegistryKey

        ' Cleared so that a failed registry read leaves empty credentials instead of those from an
        ' earlier attempt.
        _sRegistrationKey = ""
        _sRegPassword = ""

        Try
            regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", False)
            _domainName = regKey.GetValue("DownloadUrl", "")
            returnKey = _domainName & "registration/"
            If _domainName.StartsWith("http://www.") Then
                _domainName = _domainName.Remove(0, 11)

            ElseIf _domainName.StartsWith("www.") Then
                _domainName = _domainName.Remove(0, 4)
            End If
            If _domainName.Contains("/") Then
                Dim startchar As Integer = _domainName.IndexOf("/")
                Dim totallength As Integer = _domainName.Length
                _domainName = _domainName.Remove(startchar, totallength - startchar)
            End If
            _sRegistrationKey = regKey.GetValue("installKey", "")
            ' The password is derived from the key while it still has its dashes; the next line
            ' strips them, so the order matters.
            _sRegPassword = (New cEncrypt(_sRegistrationKey)).ExitPass
            _sRegistrationKey = _sRegistrationKey.Replace("-", "")
            _personalRegistrationUrl = returnKey & _sRegPassword & "/"

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while checking registration location registry value>"))
            returnKey = ""
            _connectionCheckIsBusy = False
            Return False
        End Try

        ' The probe is an authenticated request to the per-key folder. Any response that arrives
        ' without an exception counts as success. An HTTP error status such as 401 or 404 raises a
        ' WebException, which becomes False.
        Dim url As New Uri(_personalRegistrationUrl)
        Dim myWebRequest As Net.WebRequest = System.Net.WebRequest.Create(url)
        myWebRequest.Credentials = New System.Net.NetworkCredential(_sRegistrationKey, _sRegPassword)
        Dim response As Net.WebResponse = Nothing
        Try
            response = myWebRequest.GetResponse()
            response.Close()
            myWebRequest = Nothing
            Invoke(del, mMessages.translateEntry("<Connection established...>"))
            Application.DoEvents()
            _connectionCheckIsBusy = False
            Return True
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Object error, connection failed>"))
            myWebRequest = Nothing
            Invoke(del, mMessages.translateEntry("<Connection failed...>"))
            _connectionCheckIsBusy = False
            Return False
        End Try
    End Function

    Private Function registerOnline() As Boolean
        ' period.txt is saved in the current working directory.
        If downloadKeyFile() = False Then Return False
        ' Invoke a label change
        Dim del As New SetStatusLabelInvoke(AddressOf SetStatusLabel)
        Invoke(del, mMessages.translateEntry("<Registration started...>"))
        Application.DoEvents()
        ' Fetch the license period from the file & calculate
        Dim regPeriodMonths As Integer = 0
        Dim period As String = readPeriodFile()
        ' Content that CInt can't convert, including an empty file, leaves the period at 0.
        If period.Length >= 1 Then
            Try
                regPeriodMonths = CInt(period)
            Catch ex As Exception
                regPeriodMonths = 0
            End Try
        End If

        ' A zero period means the key was used before. A completed registration empties period.txt
        ' and uploads it, so a second attempt downloads an empty file and lands here.
        If regPeriodMonths = 0 Then
            MessageBox.Show(mMessages.translateEntry("<License key has already been registered>"))
            Invoke(del, mMessages.translateEntry("<License key has already been registered>"))
            Return False
        End If
        Dim internetTime As DateTime = getRemoteDate()
        Dim timeNow As Date = internetTime.Date
        ' The time of day is dropped, so the end date is a whole day. AddMonths clamps to month
        ' length: day 31 plus one month lands on the last day of a shorter month.
        Dim regEndDate As Date = timeNow.AddMonths(regPeriodMonths)
        ' Writes the end date to valid.txt, then empties the local period.txt. Both files are
        ' uploaded below, which clears the period on the server.
        writeFinalPeriod(regEndDate)
        writeEmptyPeriod()
        If writeOwnKeyFile() = False Then
            eraseRegistrationTxt()
            Invoke(del, mMessages.translateEntry("<Error during registration>"))
            Main.err.appendError(Nothing, mMessages.translateEntry("<Error occured while creating own file>"))
            MessageBox.Show(mMessages.translateEntry("<Error occured while creating own file>"))
            Return False
        End If
        ' Pumps messages while an earlier upload is still flagged busy, so the UI keeps
        ' responding.
        While _uploadIsBusy
            Application.DoEvents()
        End While
        ' Files go up in the order period, valid, reginfo, and an error stops at the failing file.
        If uploadRegistrationFiles() = False Then
            eraseRegistrationTxt()
            Invoke(del, mMessages.translateEntry("<Error during registration>"))
            Main.err.appendError(Nothing, mMessages.translateEntry("<Error occured while uploading registration info>"))
            MessageBox.Show(mMessages.translateEntry("<Error occured while uploading registration info>"))
            Return False
        End If
        ' All succesfull, warn the user and put his key in the registry
        Try
            ' WriteSystemFile catches registry errors itself, so this catch sees errors raised
            ' while building the hash.
            WriteSystemFile()
        Catch ex As Exception
            eraseRegistrationTxt()
            Invoke(del, mMessages.translateEntry("<Error during registration>"))
            Main.err.appendError(ex, mMessages.translateEntry("<Error occured while writing registration info to registry>"))
            MessageBox.Show(mMessages.translateEntry("<Error occured while writing registration info to registry>"))
        End Try
        ' Only valid.txt and period.txt are removed; reginfo.txt remains on disk.
        eraseRegistrationTxt()
        MessageBox.Show(mMessages.translateEntry("<Registration completed, enjoy the program>"))
        Invoke(del, mMessages.translateEntry("<Registration complete>"))
        Application.DoEvents()
        Return True
    End Function

    ''' <summary>
    ''' Tries a first SNTP host, then a second one, then the local clock. Each attempt passes 5000
    ''' to Connect.
    ''' </summary>
    Private Function getRemoteDate() As DateTime
        Dim timereturn As DateTime
        Try
            Dim client As New SNTPClient("utcnist.colorado.edu")
            client.Connect(5000, False)
            timereturn = client.ReferenceTimestamp
        Catch ex As Exception
            timereturn = getRemoteDate2()
        End Try
        Return timereturn
    End Function
    Private Function getRemoteDate2() As DateTime
        Dim timereturn As DateTime
        Try
            Dim client As New SNTPClient("time-nw.nist.gov")
            client.Connect(5000, False)
            timereturn = client.ReferenceTimestamp
        Catch ex As Exception
            ' Last fallback: the local clock, so the end date then depends on this machine's time
            ' setting.
            timereturn = Now()
        End Try
        Return timereturn
    End Function

    Private Sub registerOffline()
        MessageBox.Show(mMessages.translateEntry("<Currently only online registration available>"))
    End Sub

    Private Function downloadKeyFile() As Boolean
        Try
            ' Arguments: no UI, 10000 ms timeout, overwrite an existing local file.
            My.Computer.Network.DownloadFile(_personalRegistrationUrl & "period.txt", "period.txt", _sRegistrationKey, _sRegPassword, False, 10000, True)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while downloading>"))
            MessageBox.Show(mMessages.translateEntry("<Error while downloading>"))
            ProgressLabel.Text = mMessages.translateEntry("<Error while downloading>")
            Return False
        End Try
        Return True
    End Function

    Private Function readPeriodFile() As String
        ProgressLabel.Text = mMessages.translateEntry("<Verifying license period...>")
        ' There is no Try here, so a missing file throws to registerOnline.
        Dim s As System.IO.StreamReader = System.IO.File.OpenText("period.txt")
        Dim returnPeriod As String = s.ReadToEnd
        ' FileClose with no arguments closes files opened through the Visual Basic FileOpen
        ' functions; the StreamReader is released separately by s.Close.
        FileClose()
        s.Close()
        Return returnPeriod
    End Function

    Private Function writeEmptyPeriod() As Boolean
        Try
            ' The file is emptied rather than deleted so that an empty period.txt exists to
            ' upload.
            System.IO.File.WriteAllText("period.txt", "")
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while writing registration values>"))
            MessageBox.Show(ex.ToString)
            Return False
        End Try
        Return True
    End Function


    Private Function writeFinalPeriod(ByVal endDate As Date) As Boolean
        Try
            ' The date text follows the current culture's format and includes a midnight time
            ' part.
            System.IO.File.WriteAllText("valid.txt", endDate.Date.ToString)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while writing valid period values>"))
            MessageBox.Show(ex.ToString)
            Return False
        End Try
        Return True
    End Function

    Private Function uploadRegistrationFiles() As Boolean
        Dim urlCorrection As String = _personalRegistrationUrl
        urlCorrection = urlCorrection.Replace("http://", "ftp://")
        urlCorrection = urlCorrection.Replace("www.", "ftp.")
        Dim uploadUrl As String = "ftp://" & "ftp." & _domainName & "/"
        Dim restrict As String = _sRegistrationKey & "@" & _domainName
        _uploadIsBusy = True
        Try
            ' 20000 ms per file matches the 20 seconds quoted in the timeout prompt.
            My.Computer.Network.UploadFile("period.txt", uploadUrl & "period.txt", restrict, _sRegPassword, False, 20000, FileIO.UICancelOption.ThrowException)
            My.Computer.Network.UploadFile("valid.txt", uploadUrl & "valid.txt", restrict, _sRegPassword, False, 20000, FileIO.UICancelOption.ThrowException)
            My.Computer.Network.UploadFile("reginfo.txt", uploadUrl & "reginfo.txt", restrict, _sRegPassword, False, 20000, FileIO.UICancelOption.ThrowException)
        Catch timeoutException As TimeoutException
            Main.err.appendError(timeoutException, mMessages.translateEntry("<Time out during upload registration values>"))

            If MessageBox.Show(mMessages.translateEntry("<No response from server since 20 seconds...Try again?>"), mMessages.translateEntry("<Time-out>"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Yes restarts the whole set from period.txt. Retries continue until an upload
                ' succeeds, another error occurs or the user answers No.
                Return uploadRegistrationFiles()
            Else
                _uploadIsBusy = False
                Return False
            End If

        Catch ex As Exception
            ' Authorisation or connection errors end the upload without offering a retry.
            _uploadIsBusy = False
            Main.err.appendError(ex, mMessages.translateEntry("<Registration files upload cancelled due to connection error or authorisation issue>"))
            MessageBox.Show(ex.ToString)
            Return False
        End Try
        _uploadIsBusy = False
        Return True
    End Function

    ''' <summary>
    ''' Builds reginfo.txt. It holds the stored key, machine name, OS, user name and one line per
    ''' resolved host address, then a separator and the form's user details.
    ''' </summary>
    Private Function writeOwnKeyFile() As Boolean
        ' Make CompName
        Dim sHostName As String = System.Net.Dns.GetHostName
        Dim stringIpAdress As String = ""
        stringIpAdress &= "Ip : "

        For Each IpAddress As System.Net.IPAddress In System.Net.Dns.GetHostEntry(sHostName).AddressList
            stringIpAdress &= IpAddress.ToString & vbCrLf
        Next

        ' compose file
        Dim owner As String = ""
        ' The property reads the registry, so this is the dashed stored key, not the stripped
        ' _sRegistrationKey.
        owner &= registrationKey
        owner &= vbCrLf
        owner &= "NetName : " & System.Environment.MachineName & vbCrLf
        owner &= "System OS : " & System.Environment.OSVersion.VersionString & vbCrLf
        owner &= "Username : " & System.Environment.UserName & vbCrLf
        owner &= stringIpAdress
        owner &= "________________________________________" & vbCrLf
        owner &= "User details" & vbCrLf & vbCrLf
        owner &= "Name: " & nameTextBox.Text & vbCrLf
        owner &= "Firstname: " & firstnameTextBox.Text & vbCrLf
        ' The two address boxes are written on separate lines after the label.
        owner &= "Adress : " & adres1TextBox.Text & vbCrLf & adres2TextBox.Text & vbCrLf
        owner &= "Email: " & emailTextBox.Text & vbCrLf

        Try
            System.IO.File.WriteAllText("reginfo.txt", owner)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while writing own registration values>"))
            MessageBox.Show(ex.ToString)
            Return False
        End Try
        Return True
    End Function

    Private Sub WriteSystemFile()
        Dim hashCode As String = ""
        ' The hash input is the machine name and the stored key joined by ";", which ties the
        ' value to both.
        Dim hash As New cEncrypt(Environment.MachineName & ";" & registrationKey)
        hashCode = hash.ExitPass
        ' An empty hash writes nothing to the registry.
        If hashCode.Length > 0 Then
            Try
                ' CreateSubKey opens the subkey for writing, creating it when absent.
                Dim theRegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Bumper.be\SimplyFact")
                theRegKey.SetValue("hash", hashCode)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while setting the registration key>"))
                MessageBox.Show(mMessages.translateEntry("<Error while setting the registration key>"), mMessages.translateEntry("<Error>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub eraseRegistrationTxt()
        Try
            ' File.Delete does not throw for a missing file, so this runs on every exit path, even
            ' after partial failures.
            System.IO.File.Delete("valid.txt")
            System.IO.File.Delete("period.txt")
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while deleting registration text files>"))
        End Try
    End Sub

    ''' <summary>
    ''' Delegate used with Invoke so that label updates run on the UI thread.
    ''' </summary>
    Public Delegate Sub SetStatusLabelInvoke(ByVal thetext As String)
    Public Sub SetStatusLabel(ByVal thetext As String)

        ProgressLabel.Text = thetext
    End Sub
#End Region

End Class
