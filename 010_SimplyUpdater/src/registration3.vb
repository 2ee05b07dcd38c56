Imports Microsoft.Win32
Imports System.IO
Imports SimplyUpdater.InternetTime
Imports System.Management
Imports System.Net.NetworkInformation
Imports System.Net
Imports System.Text
Imports System.Threading

Public Enum registrationStatus
    registered
    unregistered
    invalidkey
    invalidhash
    illegal
    expired
End Enum


Public Class RegisterClass
    'includes the application name
    Const sRegKey As String = "SOFTWARE\Bumper.be\SimplyFact"

    'the location of the registration page
    Const sRegLocation As String = "http://www.registration.example/register/registration.php"

    'the online server
    Const sOnlineServerCheck As String = "www.registration.example"

    Shared Function checkRegistrationAlgorithm(ByVal whichKey As String) As Boolean
        'DEPENDANCY ON LICENCEAUTOGEN!
        '-simple algorithm for checking common serial code
        Dim serialTotal As Integer
        serialTotal = 0

        'returns false if keyword != 20!
        If Not whichKey.Length = 20 Then
            Return False
        End If

        'only indexes 0,3,4,7,8,11,12,15,16,19 are counted
        'ronde 20 cijfers
        For ikte As Integer = 0 To 19
            If ikte = 0 Or ikte = 3 Or ikte = 4 Or ikte = 7 Or ikte = 8 Or ikte = 11 Or ikte = 12 Or ikte = 15 Or ikte = 16 Or ikte = 19 Then
                If Not IsNumeric(whichKey(ikte)) Then
                    '-not numeric? then return false!
                    Return False
                End If

                '-convert it to numeric value and add it to the total
                serialTotal += Char.GetNumericValue(whichKey(ikte))
            End If
        Next

        '-divided by 7 -> approved, working!
        If serialTotal Mod 7 = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Shared Function getActiveDays() As Integer
        If getFirstRunKey() Then
            Call writeStartDayKeys()
            Return 0
        End If


        'datum gecontroleerd?
        Dim sCheckStartdate As String
        sCheckStartdate = getCheckStartDatesString()
        If sCheckStartdate = String.Empty Then
            'startdate empty or not same! -> Fail!
            Return 15
        End If

        '-get registry entry in date format
        Dim remoteTimeStamp As DateTime = getRemoteDate()
        Dim checkDate As DateTime = Convert.ToDateTime(sCheckStartdate)

        '-substract
        Dim differenceDate As TimeSpan = remoteTimeStamp.Date.Subtract(checkDate.Date)
        Dim daysDifference As Integer = differenceDate.Days
        If daysDifference < 0 Then
            Return 0
        Else
            Return daysDifference
        End If
    End Function

    Shared Function checkRegistrationStatus() As registrationStatus
        '-get registration key from non-secure location

        Dim sRegString As String = getRegistrationString()
        If sRegString = String.Empty Then Return registrationStatus.invalidkey

        '-check for correct key
        If Not checkRegistrationAlgorithm(sRegString) Then Return registrationStatus.invalidkey

        '-check if encrypted hash and unencrypted code correspond
        Dim sCheckHash As String = getCheckString()
        If sCheckHash = String.Empty Then Return registrationStatus.unregistered

        Dim sTemp As String = EncryptClass.GenerateRegisterMD5Hash(sRegString)
        If sCheckHash = EncryptClass.GenerateRegisterMD5Hash(sRegString) Then
            'correct
            Return registrationStatus.registered
        Else
            'incorrect -> not found or hash invalid -> invalid hash
            Return registrationStatus.invalidhash
        End If
    End Function

    Shared Function getRegistrationString() As String
        Dim registrationString As String = String.Empty

        Try
            'get registration key from non-secure location
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(sRegKey, False)
            If Not key Is Nothing Then
                registrationString = CStr(key.GetValue("installKey"))
            End If
        Catch ex As Exception
            'nothing happens, string stays empty
        End Try

        Return registrationString
    End Function

    Shared Function getLastUpdate() As DateTime
        'if failed: return 1900
        Dim checkDate As DateTime = New DateTime(1900, 1, 1)

        Try
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(sRegKey, False)

            If Not key Is Nothing Then
                Dim sDate As String = CStr(key.GetValue("LastUpdateDate"))
                If sDate = String.Empty OrElse sDate.Length <= 0 Then
                    Return checkDate
                Else
                    checkDate = CDate(sDate)
                End If
            End If
        Catch ex As Exception
            Return checkDate
        End Try

        Return checkDate
    End Function

    Shared Function getInstallPath() As String
        Dim installPath As String = String.Empty

        Try
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(sRegKey, False)
            If Not key Is Nothing Then
                installPath = CStr(key.GetValue("InstallPath", String.Empty))
            End If
        Catch ex As Exception
        End Try

        If Not installPath.EndsWith("\") Then installPath += "\"
        Return installPath
    End Function

    Shared Function getUpdateServerPath() As String
        Dim updatePath As String = String.Empty

        Try
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(sRegKey, False)
            If Not key Is Nothing Then
                updatePath = CStr(key.GetValue("DownloadUrl", String.Empty))
            End If
        Catch ex As Exception
        End Try

        If Not updatePath.EndsWith("/") Then updatePath += "/"
        Return updatePath
    End Function

    Private Shared Function getCheckString() As String
        Dim checkHashString As String = String.Empty

        Try
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(sRegKey, False)
            If Not key Is Nothing Then
                checkHashString = CStr(key.GetValue("RegistrationHash"))
            End If
        Catch ex As Exception
        End Try

        Return checkHashString
    End Function

    Private Shared Function getFirstRunKey() As Boolean
        Dim checkString As Boolean = False

        Try

            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(sRegKey, True)
            If Not key Is Nothing Then
                Dim sContent As String = CStr(key.GetValue("firstrun"))
                If sContent Is Nothing Then
                    Return False
                Else
                    key.DeleteValue("firstrun")
                    Return True
                End If
            End If
        Catch ex As Exception
            Return False
        End Try

        Return False
    End Function

    Private Shared Function getCheckStartDatesString() As String
        Dim checkDateString As String = String.Empty
        Dim checkHashString As String = String.Empty

        Try
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(sRegKey, False)
            If Not key Is Nothing Then
                checkDateString = CStr(key.GetValue("startdate"))
                checkHashString = CStr(key.GetValue("startdatecheck"))
            End If
        Catch ex As Exception
            Return String.Empty
        End Try

        If Not checkHashString = EncryptClass.GenerateRegisterMD5Hash(checkDateString) Then
            Return String.Empty
        Else
            Return checkDateString
        End If
    End Function

    Shared Function writeHashKey(ByVal whichSerial As String) As Boolean
        Dim serialHash As String = String.Empty
        serialHash = whichSerial

        Try
            Dim RegKey As RegistryKey = Registry.CurrentUser.CreateSubKey(sRegKey)
            RegKey.SetValue("RegistrationKey", whichSerial)
            RegKey.SetValue("RegistrationHash", EncryptClass.GenerateRegisterMD5Hash(serialHash))
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function
    Shared Function writeStartDayKeys() As Boolean
        Dim startDateHash As String = String.Empty
        startDateHash = Now.ToString()

        Try
            Dim RegKey As RegistryKey = Registry.CurrentUser.CreateSubKey(sRegKey)
            RegKey.SetValue("startdate", startDateHash)
            RegKey.SetValue("startdatecheck", EncryptClass.GenerateRegisterMD5Hash(startDateHash))
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function
    Shared Function writeLastUpdatedKey() As Boolean
        Dim startDateString As String = Now.ToString()

        Try
            Dim RegKey As RegistryKey = Registry.CurrentUser.CreateSubKey(sRegKey)
            RegKey.SetValue("LastUpdateDate", startDateString)
            RegKey.Close()

        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    Shared Function registerOnline(ByVal _name As String, ByVal _company As String, ByVal _email As String, ByVal _key As String) As String
        'join all creditials into one post
        '-name
        '-company
        '-email
        '-key
        '-iplocationsserver
        Dim registerString As String = String.Empty
        Try


            Dim strHostName As String = System.Net.Dns.GetHostName()
            Dim strHostIpAddresses As String = ""
            strHostIpAddresses += "Ip : "
            Dim ip As System.Net.IPAddress
            For Each ip In System.Net.Dns.GetHostEntry(strHostName).AddressList()
                strHostIpAddresses += ip.ToString & "_"
            Next

            registerString = String.Empty
            registerString += "name" & "=" & _name & "&&"
            registerString += "company" & "=" & _company & "&&"
            registerString += "email" & "=" & _email & "&&"
            registerString += "regkey" & "=" & _key & "&&"
            registerString += "ip" & "=" & strHostIpAddresses & "&&"
            registerString += "code" & "=" & hwInfo.GetProcessorId() & "&&"

            Dim sRegistrationReply As String = start_post(sRegLocation, registerString)

            'onderstaande kan enkel maar als de registratie is gelukt!!!
            Return sRegistrationReply
        Catch ex As Exception
            Return "fail, Fout tijdens online registratie"
        End Try
    End Function

    Private Shared Function start_post(ByVal strPage As String, ByVal strBuffer As String) As String
        'start post here to the registration module
        Dim strReply As String = String.Empty

        Dim PostDate As System.Text.Encoding 'this encoding engine is to be used for converting the strings to bytes that get posted onto the page.
        PostDate = System.Text.Encoding.ASCII
        Dim PostBuffer() As Byte = PostDate.GetBytes(strBuffer)

        'Now That we have a reference object to our webpage, let’s finally PostDate it. I start by declaring both a reference object and response object.
        Dim WReq As HttpWebRequest = WebRequest.Create(strPage)
        Dim PostMode As System.IO.Stream 'this object reference variable lets up determine what data to PostDate.



        WReq.Method = "POST" ' tell the web server we are posting by declaring the method name post.
        WReq.ContentType = "application/x-www-form-urlencoded" 'this line of code denotes what type of information the buffer variable (strBuffer) will contain.
        WReq.ContentLength = PostBuffer.Length 'this let’s the PostDater know how many characters are being posted.

        PostMode = WReq.GetRequestStream 'now it’s time to give a value to the PostMode object variable.

        PostMode.Write(PostBuffer, 0, PostBuffer.Length)

        PostMode.Close() 'close the postmode object.

        Dim webResponse As HttpWebResponse = WReq.GetResponse()

        'this is where we fill our return variable called strReply with a string filled by a Web-Response object.
        Dim objStream As Stream = webResponse.GetResponseStream()
        Dim objReader As New StreamReader(objStream)

        'This loop keeps running until all data is taken into strReply from WebResponse.

        Do While objReader.Peek() >= 0
            strReply &= objReader.ReadToEnd & vbCrLf
        Loop

        'one more cleanup on the streamreader.
        objReader.Close()

        'finally just incase the user may use the return value(not allowedatm)
        Return strReply
    End Function

    Shared Function checkInternetConnection() As Boolean
        Dim pingSender As Ping = New Ping()
        Dim options As PingOptions = New PingOptions()

        ' Use the default Ttl value which is 128, 
        ' but change the fragmentation behavior.
        options.DontFragment = True

        ' Create a buffer of 32 bytes of data to be transmitted.
        Dim data As String = "aaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaa"
        Dim buffer As Byte() = Encoding.ASCII.GetBytes(data)
        Dim timeout As Integer = 120
        Dim reply As PingReply
        Try
            reply = pingSender.Send(sOnlineServerCheck, timeout, buffer, options)
        Catch ex As Exception
            Return False
        End Try
        If reply.Status = IPStatus.Success Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Shared Function getRemoteDate() As DateTime
        Try
            Dim client As SNTPClient = New SNTPClient("utcnist.colorado.edu")
            '-connect with timeout, debug off
            client.Connect(5000, False)
            Return client.ReferenceTimestamp
        Catch ex As Exception
            'wrong server or some other error, try again
            Return getRemoteDate2()
        End Try
    End Function

    Private Shared Function getRemoteDate2() As DateTime
        Try
            Dim client As SNTPClient = New SNTPClient("time-nw.nist.gov")
            '-connect with timeout, debug off
            client.Connect(5000, False)

            Return client.ReferenceTimestamp
        Catch ex As Exception
            Return Now.Date
        End Try
    End Function
    'clear a complete folder
    Shared Sub EmptyFolder(ByVal StartPath As String)
        'recursive
        Dim dir As New DirectoryInfo(StartPath)
        Dim di() As DirectoryInfo = dir.GetDirectories
        Dim fi() As FileInfo = dir.GetFiles
        Dim d As DirectoryInfo
        Dim f As FileInfo
        For Each d In di

            EmptyFolder(d.FullName) 'recursief!
            d.Delete()
        Next
        For Each f In fi
            f.Delete()
        Next
    End Sub
    Shared Function CountAllFilesInFolder(ByVal wDir As DirectoryInfo, Optional ByRef currentCount As Integer = 0) As Integer
        currentCount += wDir.GetFiles().GetLength(0)
        Try
            For Each d As DirectoryInfo In wDir.GetDirectories()
                Try
                    CountAllFilesInFolder(d, currentCount)
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception

        End Try
        Return currentCount

    End Function

End Class
