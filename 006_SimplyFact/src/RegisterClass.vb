Imports System.Security.Cryptography
Imports System.Text
Imports System.Management
Imports Microsoft.Win32
Imports SimplyFact.InternetTime
Imports System.IO
Imports System.Net
Imports System.Net.NetworkInformation
Public Class RegisterClass
    ' ---------------------------------------------------------------------------------------------------------
    '   RegistrationClass for SIMPLYFACT , registers working expired trials ....
    '
    '   public methods:
    '   checkRegistrationStatus() returns registerstatus = registered/unregistered/invalidkey/invalidhash
    '   if the registration status is regsitered ---> user can use the program.
    '   checkRegistrationAlgorithm => checks the registrationstring => used for the keygenerator
    '
    ' ---------------------------------------------------------------------------------------------------------
    '
    ' version 1.0 20100619   
    ' version 1.1 20110606 
    ' version 1.2 20110609   Windows 7 problem with writing to HKLM can be solved by writing in HKCU
    '
    ' under HKCU/<sRegKey> => "hash" -> stores the registered "hash" code after the registration process
    '                                   is done and stored in the registry (only the hash is stored ex.MD5)
    '                         "startdate" -> stores the current datetime string
    '                         "startdatecheck" -> stores the MD5 hash of the string-date
    '                         "firstrun" -> present when the first run has not been handled yet
    '
    ' registerOnline() and silentRegisterOnline() post the registration request to the webserver
    ' ---------------------------------------------------------------------------------------------------------

    ' var 
    Private Const sRegKey As String = "SOFTWARE\Bumper.be\SimplyFact"
    Private Const sRegLocation As String = "http://www.invoicing.example/register/registration.php"
    Private Const sOnlineServerCheck As String = "www.invoicing.example"
    ' methods
    Public Shared Function checkRegistrationAlgorithm(ByVal whichKey As String) As Boolean
        Dim i As Integer
        Dim iTotal As Integer
        If whichKey.Length <> 23 Then
            Return False
        End If
        iTotal = 0
        For i = 0 To 19
            If ((i < 5) OrElse (i > 11 And i < 17)) = True Then
                If Not IsNumeric(whichKey.Chars(i)) Then
                    Return False
                End If
                iTotal = iTotal + Char.GetNumericValue(whichKey.Chars(i))
            End If
        Next
        If (iTotal Mod 7) = 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Shared Function getActiveDays() As Integer
        ' returns the number of active days 
        Console.WriteLine("getactivedays started")
        Dim bIsFirstRun As Boolean = False
        bIsFirstRun = getFirstRunKey()
        Console.WriteLine("isfirstrun completed")
        If bIsFirstRun = True Then
            writeStartDayKeys()
            Return 0
        End If
        Dim iDays As Integer
        Dim dtStartDate As DateTime
        Dim sStartDate As String = getCheckStartDatesString()
        If sStartDate = String.Empty Then
            Return 15
        End If
        Dim dtRemoteDate As DateTime = getRemoteDate()
        Application.DoEvents()
        dtStartDate = Convert.ToDateTime(sStartDate)
        Dim dt As TimeSpan = dtRemoteDate.Date.Subtract(dtStartDate.Date)
        iDays = (dt).Days
        If iDays <= -1 Then
            Return 0
        End If
        Return iDays
    End Function
    Public Shared Function checkRegistrationStatus() As registrationStatus
        '
        ' check registration information for SimplyFact application
        '
        Dim sRegString As String
        Dim sCheckString As String
        Dim sCalcHashString As String

        '    1) empt regstry => return registrationstatus.invalidkey (and ask if they want to register the app)
        sRegString = getRegistrationString()
        If sRegString = String.Empty Then
            Return registrationStatus.invalidkey
        End If
        ' 2) check if user typed in a valid regkey (or made a valid regkey if unlimited registration is what we provide
        If checkRegistrationAlgorithm(sRegString) = False Then
            Return registrationStatus.invalidkey
        End If
        '3) if hashcheck is empty => unregistered (but first time start)
        '   if the hash of regstring and hashcheck are equal  => registered
        '   if the hash of regstring and hashcheck are unequal => invalid (hashcode is unequal for regstring)
        sCheckString = getCheckString()
        If sCheckString = String.Empty Then
            Return registrationStatus.unregistered
        End If
        sCalcHashString = cEncrypt.GenerateRegisterMD5Hash(sRegString)
        If sCheckString = cEncrypt.GenerateRegisterMD5Hash(sRegString) Then
            Return registrationStatus.registered
        End If
        Return registrationStatus.invalidhash
    End Function
    Public Shared Function getRegistrationString() As String
        Dim strData As String = String.Empty
        Try
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(sRegKey, False)
            If key IsNot Nothing Then
                strData = key.GetValue("installKey")
            End If
        Catch ex As Exception
        End Try
        Return strData
    End Function

    Public Shared Function getLastUpdate() As DateTime
        Dim LastUpdate As DateTime = "1900-01-01"
        Try
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(sRegKey, False)
            If key IsNot Nothing Then
                Dim sLastUpdate As String = key.GetValue("LastUpdateDate")
                If (sLastUpdate = "") OrElse (sLastUpdate.Length <= 0) Then
                    Return LastUpdate
                End If
                LastUpdate = sLastUpdate
            End If
        Catch ex As Exception
            Return LastUpdate

        End Try
        Return LastUpdate
    End Function
    Public Shared Function getInstallPath() As String
        Dim strData As String = String.Empty
        Try
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(sRegKey, False)
            If key IsNot Nothing Then
                strData = key.GetValue("InstallPath", String.Empty)
            End If
        Catch ex As Exception
        End Try

        If strData.EndsWith("\") = False Then
            strData += "\"
        End If
        Return strData
    End Function
    '
    Private Shared Function getCheckString() As String
        Dim strData As String = String.Empty
        Try
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(sRegKey, False)
            If key IsNot Nothing Then
                strData = key.GetValue("hash")
            End If
        Catch ex As Exception
        End Try
        Return strData
    End Function
    '
    ' returns True once when the "firstrun" value is present and removes it
    Private Shared Function getFirstRunKey() As Boolean
        Dim bFirstRun As Boolean = False
        Try
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(sRegKey, True)
            If key IsNot Nothing Then
                Dim sFirstRun As String = key.GetValue("firstrun")
                If sFirstRun Is Nothing Then
                    key.Close()
                    Return False
                End If
                key.DeleteValue("firstrun")
                key.Close()
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
        Return bFirstRun
    End Function

    Private Shared Function getCheckStartDatesString() As String
        Dim sStartDate As String = String.Empty
        Dim sStartDateCheck As String = String.Empty
        Try
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(sRegKey, False)
            If key IsNot Nothing Then
                sStartDate = key.GetValue("startdate")
                sStartDateCheck = key.GetValue("startdatecheck")
                key.Close() '// close the registrykey
            End If
        Catch ex As Exception
            Return String.Empty
        End Try
        If sStartDateCheck <> cEncrypt.GenerateRegisterMD5Hash(sStartDate) Then
            Return String.Empty
        Else
            Return sStartDate
        End If
    End Function

    Public Shared Function writeHashKey(ByVal whichSerial As String) As Boolean
        ' after the executeregistration call we storethe code for fast control
        Dim key As RegistryKey
        Dim sData As String = String.Empty
        sData = whichSerial
        Try
            key = Registry.CurrentUser.CreateSubKey(sRegKey)
            key.SetValue("hash", cEncrypt.GenerateRegisterMD5Hash(sData))
            key.Close()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    Public Shared Function writeStartDayKeys() As Boolean
        ' if it's the first time => create the startdate (once) and a check (always same)
        Dim key As RegistryKey
        Dim sData As String = String.Empty
        Dim sCheckWrite As String = Now.ToString
        sData = sCheckWrite
        Try
            key = Registry.CurrentUser.CreateSubKey(sRegKey)
            key.SetValue("startdate", sData)
            key.SetValue("startdatecheck", cEncrypt.GenerateRegisterMD5Hash(sData))
            key.Close()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    Public Shared Function writeLastUpdatedKey() As Boolean
        Dim key As RegistryKey
        Dim sCheckWrite As String = Now.ToString
        Try
            key = Registry.CurrentUser.CreateSubKey(sRegKey)
            key.SetValue("LastUpdateDate", sCheckWrite)
            key.Close()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    Public Shared Function registerOnline(ByVal _name As String, ByVal _company As String, ByVal _email As String, ByVal _address As String, ByVal _key As String) As String
        Dim sResultString As String
        Try
            ' get the ip addresses of this host and form a string
            Dim strHostName As String = System.Net.Dns.GetHostName()
            Dim strIP As String = ""

            strIP &= "Ip : "
            For Each ipheal As System.Net.IPAddress In System.Net.Dns.GetHostEntry(strHostName).AddressList()
                strIP &= ipheal.ToString() & "_"
            Next

            ' form a string to post to webserver
            Dim sPostString As String = String.Empty
            sPostString &= "name=" & _name & "&&"
            sPostString &= "company=" & _company & "&&"
            sPostString &= "email=" & _email & "&&"
            sPostString &= "address=" & _address & "&&"
            sPostString &= "regkey=" & _key & "&&"
            sPostString &= "ip=" & strIP & "&&"
            sPostString &= "code=" & hwInfo.GetProcessorId & "&&"

            ' start the communication with webserver
            sResultString = start_post(sRegLocation, sPostString)
        Catch ex As Exception
            sResultString = "fail, Fout tijdens online registratie"
        End Try
        Return sResultString
    End Function
    Public Shared Function doSilentRegister() As Object()
        ' Do Silent Online check
        ' Autofill the name, company, email, address ...
        Dim returnValue(1) As Object
        returnValue(0) = True
        returnValue(1) = "<Registration completed, enjoy the program>"
        Dim regkey As String = getRegistrationString()
        If regkey Is Nothing OrElse regkey.Length <= 0 Then
            returnValue(0) = False
            returnValue(1) = "<Invalid registrationkey>"
            Return returnValue
        End If
        ' let's register online

        Dim sReturnString As String = silentRegisterOnline(regkey)
        Dim returnarray() As String = sReturnString.Split(",")
        If returnarray(0) = "fail" Then
            returnValue(0) = False
            returnValue(1) = sReturnString
            Return returnValue
        End If
        Dim silentregister As Boolean = writeHashKey(regkey)
        If silentregister = False Then
            returnValue(0) = False
            returnValue(1) = "<Error occured while writing registration info to registry>"
            Return returnValue
        End If
        Return returnValue


    End Function
    Public Shared Function silentRegisterOnline(ByVal _key As String) As String
        Dim sResultString As String
        Try
            ' get the ip addresses of this host and form a string
            Dim strHostName As String = System.Net.Dns.GetHostName()
            Dim strIP As String = ""

            strIP &= "Ip : "
            For Each ipheal As System.Net.IPAddress In System.Net.Dns.GetHostEntry(strHostName).AddressList()
                strIP &= ipheal.ToString() & "_"
            Next

            ' form a string to post to webserver
            Dim sPostString As String = String.Empty
            sPostString &= "name=" & Environment.UserName & "&&"
            sPostString &= "company=" & Environment.MachineName & "&&"
            sPostString &= "email=someone@mail.example&&"
            sPostString &= "address=nowhere&&"
            sPostString &= "regkey=" & _key & "&&"
            sPostString &= "ip=" & strIP & "&&"
            sPostString &= "code=" & hwInfo.GetProcessorId & "&&"

            ' start the communication with webserver
            sResultString = start_post(sRegLocation, sPostString)
        Catch ex As Exception
            sResultString = "fail, Fout tijdens online registratie"
        End Try
        Return sResultString
    End Function

    Public Shared Function start_post(ByVal strPage As String, ByVal strBuffer As String) As String
        Dim myReader As StreamReader
        Dim newStream As Stream
        Dim postGetStream As Stream
        Dim byteBuffer() As Byte
        Dim strReply As String = String.Empty
        byteBuffer = System.Text.ASCIIEncoding.ASCII.GetBytes(strBuffer)

        Dim myRequest As System.Net.HttpWebRequest
        Dim myResponse As System.Net.HttpWebResponse

        myRequest = DirectCast(WebRequest.Create(strPage), HttpWebRequest)
        myRequest.Method = "POST"
        myRequest.ContentType = "application/x-www-form-urlencoded"
        myRequest.ContentLength = byteBuffer.Length
        newStream = myRequest.GetRequestStream
        newStream.Write(byteBuffer, 0, byteBuffer.Length)
        newStream.Close()

        myResponse = CType(myRequest.GetResponse(), HttpWebResponse)
        postGetStream = myResponse.GetResponseStream()
        myReader = New StreamReader(postGetStream)

        While (myReader.Peek() >= 0)
            strReply += (myReader.ReadToEnd()) + ControlChars.NewLine
        End While
        myReader.Close()
        Return strReply

    End Function

    Public Shared Function checkInternetConnection() As Boolean
        '
        ' check the online server with a ping; if the script
        ' can ping the internet server we know the user is online 
        ' and online calls are possible also.
        '
        Dim pingSender As New Ping()
        Dim options As New PingOptions()
        options.DontFragment = True

        Dim sData As String = "aaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaa"
        Dim buffer As Byte() = System.Text.Encoding.ASCII.GetBytes(sData)
        Dim timeout As Integer = 120
        Try
            Dim reply As PingReply = pingSender.Send(sOnlineServerCheck, timeout, buffer, options)
            If reply.Status = IPStatus.Success Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Shared Function getRemoteDate() As DateTime
        Try
            Dim sntpClient As New SNTPClient("utcnist.colorado.edu")
            sntpClient.Connect(5000, False)
            Return sntpClient.ReferenceTimestamp
        Catch ex As Exception
        End Try
        Return getRemoteDate2()
    End Function
    Private Shared Function getRemoteDate2() As DateTime
        Try
            Dim sntpClient As New SNTPClient("time-nw.nist.gov")
            sntpClient.Connect(5000, False)
            Return sntpClient.ReferenceTimestamp
        Catch ex As Exception
        End Try
        Return Now.Date
    End Function

    Public Shared Sub EmptyFolder(ByVal StartPath As String)
        Dim MyDir As New DirectoryInfo(StartPath)
        Dim Dirs() As DirectoryInfo = MyDir.GetDirectories
        Dim Files() As FileInfo = MyDir.GetFiles

        For Each Dir As DirectoryInfo In Dirs
            EmptyFolder(Dir.FullName)
            Dir.Delete()
        Next

        For Each TmpFile As FileInfo In Files
            TmpFile.Delete()
        Next

    End Sub
    Public Shared Function CountAllFilesInFolder(ByVal wDir As DirectoryInfo, Optional ByRef currentCount As Integer = 0) As Integer

        currentCount += wDir.GetFiles.Length  ' add the total files to the running count

        Try
            For Each di As DirectoryInfo In wDir.GetDirectories
                Try
                    CountAllFilesInFolder(di, currentCount)
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try

        Return currentCount
    End Function
End Class
