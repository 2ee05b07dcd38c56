Imports System.Net
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core

Public Class Form1
    Dim myRegKey As String
    Dim myCpuId As String

    ''' <summary>
    ''' Install folder. File names are appended to it with no separator in between, so the value is
    ''' expected to end with a path separator.
    ''' </summary>
    Dim rootPath As String = RegisterClass.getInstallPath
    ''' <summary>
    ''' Base URL for the server scripts. "simplyregister/..." is appended directly, so the value
    ''' must end with "/".
    ''' </summary>
    Dim updatePath As String = RegisterClass.getUpdateServerPath()

    ''' <summary>
    ''' The download goes into the install folder. Unzip deletes this file after it has been
    ''' extracted.
    ''' </summary>
    Dim updateZipFile As String = rootPath & "SimplyFact.zip"

    ''' <summary>
    ''' Error flag shared by the three background workers. Worker threads set it, and each
    ''' RunWorkerCompleted handler reads it on the UI thread to decide whether the next stage starts
    ''' or the updater exits.
    ''' </summary>
    Private _errorOccured As Boolean = False
    Private _errorMessage As String = String.Empty

    Private downloadPackageSize As Int64 = 0
    ''' <summary>
    ''' bg_unzipper_DoWork chooses this extraction folder, and copyUpdateFiles later reads it as the
    ''' source of the new files.
    ''' </summary>
    Private tempFolderPath As String = String.Empty

    ''' <summary>
    ''' Started once on every final outcome. Its Tick handler stops it, relaunches the main program
    ''' and closes the form, so the last status stays visible for the 3000 ms set in the
    ''' constructor.
    ''' </summary>
    Private WithEvents delayExitTimer As New System.Windows.Forms.Timer

    ''' <summary>
    ''' These delegates wrap the label setters so that worker threads can update controls through
    ''' Me.Invoke, which runs them on the UI thread.
    ''' </summary>
    Public Delegate Sub setAverageSpeedStatusCallback(ByVal speedList As List(Of Double), ByVal totalsOfTheSpeeds As Double)
    Public Delegate Sub setFilesizeStatusCallback(ByVal filesize As Double)
    Public Delegate Sub setSpeedStatusCallback(ByVal speedText As Double)
    Public Delegate Sub setStatusTextCallback(ByVal statusText As String)

    Sub New()
        ' This call is required by the designer
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        delayExitTimer.Interval = 3000
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' startargs:
        startMe(Environment.GetCommandLineArgs())


    End Sub


    ''' <summary>
    ''' Any argument exactly equal to "true" (case-sensitive) skips the server date check and the
    ''' Yes/No prompt; otherwise preCheck must return True. The stages chain through completion
    ''' handlers: BackgroundWorker1 downloads, then bg_unzipper extracts, then bg_copynewfiles
    ''' copies, and every ending starts delayExitTimer.
    ''' </summary>
    Private Sub startMe(ByVal args As String())
        Dim bForceUpdateFromServer As Boolean = False
        For Each arg As String In args
            If arg = "true" Then
                bForceUpdateFromServer = True
                Exit For
            End If
        Next

        If bForceUpdateFromServer OrElse preCheck() Then
            ' Running instances are stopped before the download so that their files can be
            ' overwritten in the copy stage.
            checkAndKillRunningSimplyFact()
            Me.Invoke(New setStatusTextCallback(AddressOf setStatusText), "Checking for download")
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the server reports a newer date and the user answers Yes. When the
    ''' check fails or there is no update, it relaunches the program and closes the form itself, so
    ''' the caller just stops.
    ''' </summary>
    Private Function preCheck() As Boolean
        Dim updateAvailable As Boolean
        Try
            updateAvailable = checkIfUpdateAvailable()
        Catch ex As Exception
            MessageBox.Show("Unable to check for updates, reason: " & ex.Message)
            closeUpdater()
            Return False
        End Try
        If Not updateAvailable Then
            MessageBox.Show("No new update available")
            closeUpdater()
            Return False
        Else
            Return True
        End If
    End Function

#Region "exit"
    Private Sub delayTimer_elapsed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delayExitTimer.Tick
        delayExitTimer.Stop()

        closeUpdater()
    End Sub

    ''' <summary>
    ''' A launch failure is shown, but the form still closes.
    ''' </summary>
    Private Sub closeUpdater()
        ' launch simplyfact
        Try
            Process.Start(IO.Path.GetFullPath(rootPath & "SimplyFact.exe"))
        Catch ex As Exception
            MessageBox.Show("Unable to launch SimplyFact, reason: " & ex.Message)
        End Try

        Me.Close()
    End Sub
#End Region

#Region "smallupdate"

    ' smallupdate: updaten met 1 bestand
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' This runs on a pool thread. Exceptions that escape startUpdateDownload reach the
        ' completion handler as e.Error.
        startUpdateDownload()
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' update progress
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Two failure sources meet here: exceptions that escaped DoWork (e.Error), and failures
    ''' startUpdateDownload recorded itself in _errorOccured and _errorMessage, such as a response
    ''' without a Content-Length.
    ''' </summary>
    Private Sub BackgroundWorker1_Completed(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            _errorOccured = True
            _errorMessage = "Error while downloading update: " & e.Error.Message
        End If
        If _errorOccured Then
            MessageBox.Show(_errorMessage)
            delayExitTimer.Start()
        Else
            ' we can generate the folder to unzip the downloaded file to and start the zipper thread
            bg_unzipper.RunWorkerAsync()
        End If
    End Sub

    Private Sub bg_unzipper_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg_unzipper.DoWork
        ' GetTempFileName creates a new empty file with a ".tmp" extension. Deleting it and
        ' cutting the last four characters gives a folder name based on a fresh temp name, e.g.
        ' "...\tmp1A2B.tmp" becomes "...\tmp1A2B".
        Dim tempFile As String = System.IO.Path.GetTempFileName
        System.IO.File.Delete(tempFile)
        ' remove last 4 chars:
        tempFile = tempFile.Substring(0, tempFile.Length - 4)
        tempFolderPath = tempFile

        ' If a folder with that name already exists, it is recreated empty so old files cannot mix
        ' with the package. Unzip checks and empties the folder again.
        If System.IO.Directory.Exists(tempFile) Then
            ' empty the folder:
            Try
                System.IO.Directory.Delete(tempFile, True)
                System.IO.Directory.CreateDirectory(tempFile)
            Catch ex As Exception
                MessageBox.Show("directory error: " & ex.Message)
            End Try
        Else
            ' folder doesn't exist -> create it
            System.IO.Directory.CreateDirectory(tempFile)
        End If
        ' Unzip reports failures through _errorOccured, which bg_unzipper_Completed checks
        ' together with e.Error.
        Unzip(updateZipFile, tempFile)
    End Sub

    Private Sub bg_unzipper_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bg_unzipper.ProgressChanged
        ' update progress
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub bg_unzipper_Completed(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg_unzipper.RunWorkerCompleted
        If _errorOccured OrElse e.Error IsNot Nothing Then
            MessageBox.Show("Error while unzipping, exiting")
            delayExitTimer.Start()
        Else
            ' we can start copying the files from the temp map to the update map
            bg_copynewfiles.RunWorkerAsync()
        End If
    End Sub

    Private Sub bg_copynewfiles_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg_copynewfiles.DoWork
        ' Backs up the install folder first, then copies the extracted files over it.
        copyUpdateFiles()
    End Sub

    Private Sub bg_copynewfiles_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bg_copynewfiles.ProgressChanged
        ' update progress
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Only _errorOccured is examined here. On success the last-update key is written, and any
    ''' failure while writing it is ignored so the exit still proceeds.
    ''' </summary>
    Private Sub bg_copynewfiles_Completed(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg_copynewfiles.RunWorkerCompleted
        If _errorOccured Then
            MessageBox.Show("Error while copying update files, exiting")
            delayExitTimer.Start()
        Else
            Try
                RegisterClass.writeLastUpdatedKey()
            Catch ex As Exception

            End Try
            delayExitTimer.Start()
        End If
    End Sub

#Region "prechecks"

    ' check if we can update, updating is only possible when the last edition isn't any longer the latest known local
    Private Function checkIfUpdateAvailable() As Boolean
        Dim lastLocalUpdateDate As Date = RegisterClass.getLastUpdate()
        Dim lastModifiedDateFromServer As Date = getLastModifiedDate()
        ' The comparison is strict, so equal dates mean no update. When getLastModifiedDate cannot
        ' parse the reply it returns the current time, which compares as newer than any earlier
        ' recorded update.
        If lastModifiedDateFromServer > lastLocalUpdateDate Then
            If MessageBox.Show("New update available: " & lastModifiedDateFromServer.ToString & ". Update now?", "New update available", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) = DialogResult.Yes Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function
#End Region

    ''' <summary>
    ''' Posts the registration string and processor id, then streams the response body to
    ''' updateZipFile in 4096-byte reads while reporting progress and throughput. Failures are
    ''' recorded in _errorOccured and _errorMessage rather than thrown, except those raised by the
    ''' file and stream calls.
    ''' </summary>
    Private Sub startUpdateDownload()
        ' Register customer
        Dim data As String = String.Empty
        data &= "regkey=" & RegisterClass.getRegistrationString & "&&"
        data &= "code=" & hwInfo.GetProcessorId

        Dim sw As New Stopwatch
        Dim speedtest As Double = -1
        Dim swCount As Integer = 0

        Dim myuri As String = updatePath & "simplyregister/updater.php"

        ' Request posten
        Dim byteData As Byte() = System.Text.Encoding.ASCII.GetBytes(data)
        Dim respPostDownload As HttpWebResponse
        ' GetResponse throws both for connection failures and for HTTP error statuses, so all of
        ' these end in the catch and are reported as no update available.
        Try
            Dim reqPost As System.Net.HttpWebRequest = WebRequest.Create(myuri)
            ' HTTP-parameters instellen 
            reqPost.Method = "POST"
            reqPost.ContentType = "application/x-www-form-urlencoded"
            reqPost.ContentLength = byteData.Length
            ' data in de stream plaatsen
            Dim pstreamData As Stream = reqPost.GetRequestStream
            pstreamData.Write(byteData, 0, byteData.Length)
            pstreamData.Close()
            ' download uitvoeren naar local stream
            respPostDownload = reqPost.GetResponse
        Catch ex As Exception
            _errorOccured = True
            _errorMessage = "No update available"
            Me.Invoke(New setStatusTextCallback(AddressOf setStatusText), "No update available")

            Exit Sub
        End Try

        Dim speedlist As New List(Of Double)
        Dim totalSpeedsTogether As Double = 0

        ' ContentLength is -1 when the response has no Content-Length header. That case is treated
        ' as the server sending an error text instead of a package, and the text becomes
        ' _errorMessage.
        downloadPackageSize = respPostDownload.ContentLength

        If downloadPackageSize = -1 Then
            Me.Invoke(New setStatusTextCallback(AddressOf setStatusText), "Error occured")

            _errorOccured = True
            'errors gevonden, toon deze in een bericht
            Dim sText As String = String.Empty

            Dim objStream As System.IO.Stream
            Dim objReader As System.IO.StreamReader
            objStream = respPostDownload.GetResponseStream
            objReader = New System.IO.StreamReader(objStream)
            ' ReadToEnd consumes the whole body on the first pass, so this loop body runs at most
            ' once.
            Do While objReader.Peek >= 0
                sText &= objReader.ReadToEnd() + vbNewLine
            Loop
            objReader.Close()
            _errorMessage = sText
        Else

            ' The size is shown in KB (bytes / 1024), e.g. 409600 bytes shows as 400.
            Me.Invoke(New setFilesizeStatusCallback(AddressOf setFilesizeStatus), downloadPackageSize / 1024)
            Me.Invoke(New setStatusTextCallback(AddressOf setStatusText), "Downloading update")

            Dim downloadStream As Stream = respPostDownload.GetResponseStream

            Dim downloadedPackage As Byte()
            ' This array only seeds bytesLeft, because the data goes straight to disk. The loop
            ' ends when bytesLeft drops to zero or when Read returns 0 at the end of the stream.
            ReDim downloadedPackage(CInt(downloadPackageSize))
            Const count As Integer = 4096
            Dim readbuffer(count - 1) As Byte
            Dim bytesLeft As Integer = downloadedPackage.Length
            Dim totalRead As Integer = 0

            ' Buffer write
            Dim fStreamZip As New System.IO.FileStream(updateZipFile, IO.FileMode.Create, IO.FileAccess.Write)
            Try
            Do Until bytesLeft <= 0
                sw.Start()

                Dim read As Integer = downloadStream.Read(readbuffer, 0, count)
                If read = 0 Then
                    Exit Do
                End If

                fStreamZip.Write(readbuffer, 0, read)
                totalRead += read
                bytesLeft -= read

                Try
                    ' Percentage of bytes received, e.g. 8192 of 409600 bytes gives Math.Round(2)
                    ' = 2. Any failure while reporting is swallowed so the download carries on.
                    Dim progressInt16 As Int16 = Math.Round(totalRead / downloadPackageSize * 100)
                    BackgroundWorker1.ReportProgress(progressInt16)
                Catch ex As Exception

                End Try

                swCount += 1

                sw.Stop()

                ' Every five reads the stopwatch time becomes a speed sample. 20480 is five reads
                ' of 4096 bytes; dividing by the milliseconds and multiplying by 1000 gives
                ' bytes/s, /1024 gives KB/s, and /128 (8 bits over 1024) gives Mbit/s. Example:
                ' 200 ms gives 102400 B/s, then 100 KB/s, then 0.78125.
                If swCount >= 5 Then
                    speedtest = (20480 / sw.ElapsedMilliseconds) * 1000 / 1024 / 128
                    ' Samples of 1000 or more are dropped. An elapsed time of 0 ms gives Infinity
                    ' and is also dropped here.
                    If speedtest < 1000 Then
                        speedlist.Add(speedtest)
                        totalSpeedsTogether += speedtest
                        Me.Invoke(New setSpeedStatusCallback(AddressOf setSpeedStatus), speedtest)
                        Me.Invoke(New setAverageSpeedStatusCallback(AddressOf setAverageSpeedStatus), speedlist, totalSpeedsTogether)
                    End If
                    ' Reset clears the elapsed time so each sample covers only the last five
                    ' reads.
                    sw.Reset()
                    swCount = 0
                    Application.DoEvents()
                End If
            Loop

            Finally
                ' Both streams are closed even if a read or write throws. The exception then
                ' reaches BackgroundWorker1_Completed as e.Error.
                downloadStream.Close()
                fStreamZip.Close()
            End Try
            Me.Invoke(New setStatusTextCallback(AddressOf setStatusText), "Download completed")

        End If

    End Sub

    ''' <summary>
    ''' Asks the server script for its last-modified date. The whole reply is read as text and
    ''' converted with CDate, which follows the current culture's date format.
    ''' </summary>
    Private Function getLastModifiedDate() As Date

        Dim uri As String = updatePath & "simplyregister/lastModified.php"

        ' get servers last update date
        Dim req As System.Net.HttpWebRequest = WebRequest.Create(uri)
        ' HTTP-parameters instellen 
        req.Method = "POST"
        req.ContentType = "application/x-www-form-urlencoded"
        Dim streamdata As Stream = req.GetRequestStream

        Dim bytearr(100000) As Byte
        streamdata.Write(bytearr, 0, bytearr.Length)
        streamdata.Close()
        ' download uitvoeren naar local stream

        Dim resp As System.Net.HttpWebResponse = req.GetResponse
        Dim stream As Stream = resp.GetResponseStream

        ' read server response, discard file, just want the date
        Dim objStream As System.IO.Stream
        Dim objReader As System.IO.StreamReader
        objStream = stream
        objReader = New System.IO.StreamReader(objStream)

        Dim sText As String = String.Empty
        While objReader.Peek >= 0
            sText &= objReader.ReadToEnd() + vbNewLine
        End While

        objReader.Close()
        stream.Close()

        Dim myresultdate As Date
        Try
            ' On a parse failure the current time is used, which makes checkIfUpdateAvailable
            ' offer an update.
            myresultdate = CDate(sText)
        Catch ex As Exception
            ' unable to parse date
            myresultdate = Now
        End Try

        Return myresultdate
    End Function

#End Region


    ' generics
    Private Sub setSpeedStatus(ByVal speedText As Double)
        ' The Double is rounded to two decimals and converted implicitly to the label text.
        lbl_Speed.Text = Math.Round(speedText, 2)
    End Sub

    Private Sub setFilesizeStatus(ByVal filesize As Double)
        lbl_FileSize.Text = Math.Round(filesize, 2)
    End Sub

    ''' <summary>
    ''' The average is the running total divided by the number of accepted samples. With no samples
    ''' it shows 0 instead of dividing by zero.
    ''' </summary>
    Private Sub setAverageSpeedStatus(ByVal speedList As List(Of Double), ByVal totalsOfTheSpeeds As Double)
        If speedList.Count > 0 Then
            lbl_avgSpeed.Text = Math.Round(totalsOfTheSpeeds / speedList.Count, 2)
        Else
            lbl_avgSpeed.Text = 0
        End If
    End Sub

    Private Sub setStatusText(ByVal statusText As String)
        lbl_statustext.Text = statusText
    End Sub

#Region "unzip"

    ''' <summary>
    ''' Extracts every file entry into sInstallPath, after creating or emptying that folder. Entry
    ''' names use "/" and are converted to "\". Every target must resolve inside sInstallPath, or
    ''' the method sets _errorOccured and stops. The zip is deleted at the end, and a failed delete
    ''' is ignored.
    ''' </summary>
    Private Sub Unzip(ByVal sFilePath As String, ByVal sInstallPath As String)
        If sFilePath = "" Then
            _errorOccured = True
            Exit Sub
        End If

        If Not System.IO.Directory.Exists(sInstallPath) Then
            Try
                System.IO.Directory.CreateDirectory(sInstallPath)
            Catch ex As Exception
                MessageBox.Show("Error while creating unpack directory : " & sInstallPath & " Details: " & vbNewLine & ex.Message)
                _errorOccured = True
                Exit Sub
            End Try
        Else
            Try
                RegisterClass.EmptyFolder(sInstallPath)
            Catch ex As Exception
                MessageBox.Show("Error while emptying directory : " & sInstallPath & " Details: " & vbNewLine & ex.Message)
                _errorOccured = True
                Exit Sub
            End Try
        End If

        Me.Invoke(New setStatusTextCallback(AddressOf setStatusText), "Unpacking download...")

        ' The archive stays open until the Close in the Finally block, which also runs when an
        ' entry fails.
        Dim oZipFile As ZipFile = New ZipFile(sFilePath)
        Dim oInputStream As IO.Stream
        Dim oZipEntry As ZipEntry
        Dim sFilePathTemp As String
        Dim progress, totalFiles, totalProcessed As Integer
        Dim nBytesWritten As Long

        'hoeveelheid bestanden lezen
        totalFiles = oZipFile.Count
        totalProcessed = 0

        Try
        For Each oZipEntry In oZipFile
            totalProcessed += 1
            ' Directory entries count toward totalProcessed but are not written. Their folders
            ' come from MakeFolders, which runs for each file path.
            If Not oZipEntry.IsDirectory Then

                'Lezen van bestand aanmaken waarin data van ziobjekt in geplaatst wordt
                oInputStream = oZipFile.GetInputStream(oZipEntry)

                'Bestandspad aanmaken waar bestand straks geplaatst wordt
                sFilePathTemp = sInstallPath & "\" & oZipEntry.Name.ToString.Replace("/", "\")

                Try
                    ' The check runs before any folder or file is created. An entry name whose
                    ' ".." segments lead outside sInstallPath therefore stops the unpack with
                    ' _errorOccured set.
                    If Not IsInsideFolder(sFilePathTemp, sInstallPath) Then
                        Throw New IO.IOException("Invalid entry path: " & oZipEntry.Name)
                    End If
                    MakeFolders(oZipEntry.Name, sInstallPath)
                Catch ex As Exception
                    MessageBox.Show("Error while unpacking.  Details: " & vbNewLine & ex.Message)
                    _errorOccured = True
                    Exit Sub
                End Try

                'Bestand aanmaken
                nBytesWritten = MakeFile(oInputStream, sFilePathTemp)

                'progress berekenen met aantal behandelde bestanden
                progress = totalProcessed * 100 / totalFiles
                ' Progress counts processed entries, e.g. the third of four gives 3 * 100 / 4 =
                ' 75. The Double result is converted to Integer on assignment, so 1 of 3 gives 33.
                bg_unzipper.ReportProgress(progress)
            End If
        Next

        Finally
            'ZipFile sluiten
            oZipFile.Close()
        End Try

        ' cleanup the zip file
        Try
            ' If the zip cannot be deleted it stays in place, and the outcome is unaffected.
            IO.File.Delete(sFilePath)
        Catch ex As Exception

        End Try
        Me.Invoke(New setStatusTextCallback(AddressOf setStatusText), "Unpack completed...")
    End Sub

    ''' <summary>
    ''' Creates each parent folder of a "/"-separated entry name, one level at a time. For
    ''' "a/b/c.txt" it first makes base\a from "a", then base\a\b from "a/b"; the last segment is
    ''' the file name and is not created. Names without "/" return at once.
    ''' </summary>
    Private Sub MakeFolders(ByVal sFilePath As String, ByVal sFolderPath As String)
        Dim nLocation As Integer = sFilePath.IndexOf("/")
        Dim sFolder, sFolderPathTemp As String

        If nLocation = -1 Then
            Exit Sub
        End If

        'Mappen indien nodig aanmaken
        While nLocation <> -1
            'Eerste mapnamn uittrekken
            sFolder = sFilePath.Substring(0, nLocation)

            'Positie van volgende pad zoeken
            nLocation = sFilePath.IndexOf("/", nLocation + 1)

            'Tijdelijk mappad opvullen om te controleren of map al bestaat
            'Mochten er meerdere niveau's van mapppen bestaan dan worden'
            'deze mappen in X aantal keer gemaakt om alle niveau's te vervullen
            sFolderPathTemp = sFolderPath & "\" & sFolder.Replace("/", "\")

            'Controleren of map al bestaat, zoniet map aanmaken.
            'Als map bestaat latere mappen (childs) controleren
            'Als map niet bestaat, geen childs naast staan
            If Not IsInsideFolder(sFolderPathTemp, sFolderPath) Then
                ' Each level is checked against the base before it is created, so a ".." segment
                ' cannot create folders outside it.
                Throw New IO.IOException("Invalid entry path: " & sFilePath)
            End If
            If Not IO.Directory.Exists(sFolderPathTemp) Then
                IO.Directory.CreateDirectory(sFolderPathTemp)
            End If
        End While
    End Sub

    ''' <summary>
    ''' Both paths are made absolute with GetFullPath, which resolves "." and "..". The base gets
    ''' exactly one trailing "\", so a sibling such as "C:\tmpX" does not count as inside "C:\tmp".
    ''' The comparison ignores case, as Windows paths do.
    ''' </summary>
    Private Function IsInsideFolder(ByVal sPath As String, ByVal sBaseFolder As String) As Boolean
        Dim sFullBase As String = IO.Path.GetFullPath(sBaseFolder.TrimEnd("\"c) & "\")
        Return IO.Path.GetFullPath(sPath).StartsWith(sFullBase, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Copies the entry stream to the file in 2048-byte chunks and returns the number of bytes
    ''' written. File.OpenWrite does not truncate an existing file; Unzip empties the target folder
    ''' beforehand, so each file starts empty.
    ''' </summary>
    Private Function MakeFile(ByRef oStream As IO.Stream, ByVal sTempFilePath As String) As Long

        Dim oFileStream As IO.FileStream = IO.File.OpenWrite(sTempFilePath)
        Dim nSize As Integer = 2048
        Dim nReadSize As Integer
        Dim nTotalBytesWritten As Long
        Dim nBuffer(nSize) As Byte

        Do
            'Filestream vullen
            nReadSize = oStream.Read(nBuffer, 0, nSize)
            If nReadSize > 0 Then

                'Buffer schrijven naar filestream
                oFileStream.Write(nBuffer, 0, nReadSize)

                nTotalBytesWritten += nReadSize
            Else
                'No more data, stop
                Exit Do
            End If
        Loop

        'Term the output file
        oFileStream.Close()

        MakeFile = nTotalBytesWritten
    End Function

#End Region

#Region "replace files"

    ''' <summary>
    ''' The backup is tried first and its failures are ignored. Only a failure while copying files
    ''' sets _errorOccured.
    ''' </summary>
    Private Sub copyUpdateFiles()

        ' create a backup, zip it
        Try
            createBackup()
        Catch ex As Exception

        End Try

        ' create new update files
        Me.Invoke(New setStatusTextCallback(AddressOf setStatusText), "Copying new files")

        Try
            MoveFiles(tempFolderPath, rootPath)
        Catch ex As Exception
            MessageBox.Show("Error while copying update files,  Details: " & vbNewLine & ex.Message)
            _errorOccured = True
            Exit Sub
        End Try

        Me.Invoke(New setStatusTextCallback(AddressOf setStatusText), "Update completed")
    End Sub

    ''' <summary>
    ''' The timestamp name is the four-digit year, then the two-digit month and day, "_", then hours
    ''' + "h", minutes + "m", seconds + "s". The zip is written under the temp folder and moved into
    ''' rootPath\backupZips only afterwards, because CompressFolder is walking rootPath while it
    ''' writes; backupZips itself is skipped.
    ''' </summary>
    Private Sub createBackup()
        ' generate backup zip name: date_time
        Dim backupPrefix As String
        Dim dtFields(9) As String
        dtFields(0) = Now.Year
        dtFields(1) = Now.Month.ToString.PadLeft(2, "0")
        dtFields(2) = Now.Day.ToString.PadLeft(2, "0")
        dtFields(3) = "_"
        dtFields(4) = Now.Hour.ToString.PadLeft(2, "0")
        dtFields(5) = "h"
        dtFields(6) = Now.Minute.ToString.PadLeft(2, "0")
        dtFields(7) = "m"
        dtFields(8) = Now.Second.ToString.PadLeft(2, "0")
        dtFields(9) = "s"

        backupPrefix = String.Concat(dtFields)

        ' create backup folder
        Dim sBackupFolder As String = IO.Path.GetTempPath & "SimplyFact_backup_" & backupPrefix
        If Not IO.Directory.Exists(sBackupFolder) Then
            IO.Directory.CreateDirectory(sBackupFolder)
        End If

        Me.Invoke(New setStatusTextCallback(AddressOf setStatusText), "Creating zipped backup")

        Try
            ' If the backup fails, a message is shown and the method returns before the move, so
            ' no zip ends up in backupZips.
            CreateZip(sBackupFolder & "\backup_" & backupPrefix & ".zip", String.Empty, rootPath)
        Catch ex As Exception
            MessageBox.Show("Error while creating backup,  Details: " & vbNewLine & ex.Message)
            Exit Sub
        End Try

        If Not IO.Directory.Exists(rootPath & "backupZips") Then
            IO.Directory.CreateDirectory(rootPath & "backupZips")
        End If
        ' File.Move throws if the destination exists, e.g. for two backups in the same second.
        ' copyUpdateFiles ignores that exception.
        File.Move(sBackupFolder & "\backup_" & backupPrefix & ".zip", rootPath & "backupZips\" & backupPrefix & ".zip")

        Me.Invoke(New setStatusTextCallback(AddressOf setStatusText), "Backup created")
    End Sub

    ''' <summary>
    ''' Zips the contents of folderName recursively into outPathname, with entry names relative to
    ''' folderName.
    ''' </summary>
    Public Sub CreateZip(ByVal outPathname As String, ByVal password As String, ByVal folderName As String)
        Dim fsOut As System.IO.FileStream = System.IO.File.Create(outPathname)
        Dim zipStream As ICSharpCode.SharpZipLib.Zip.ZipOutputStream = New ZipOutputStream(fsOut)
        zipStream.SetLevel(5)             '0-9, 9 being the highest level of compression
        zipStream.Password = password     ' optional. Null is the same as not setting.

        ' This setting will strip the leading part of the folder path in the entries, to
        ' make the entries relative to the starting folder.
        ' To include the full path for each entry up to the drive root, assign folderOffset = 0.
        Dim folderOffset As Integer = folderName.Length + (If(folderName.EndsWith("\"), 0, 1))

        ' folderOffset covers the folder plus one separator: "C:\App\" gives 7, and "C:\App" gives
        ' 6 + 1 = 7. So "C:\App\data\x.dll" becomes the entry "data\x.dll", which CleanName turns
        ' into "data/x.dll".
        Try
            CompressFolder(folderName, zipStream, folderOffset)

            zipStream.IsStreamOwner = True
            ' Makes the Close also Close the underlying stream
            zipStream.Close()
        Finally
            fsOut.Close()
        End Try
    End Sub

    ' Recurses down the folder structure
    Private Sub CompressFolder(ByVal path As String, ByVal zipStream As ZipOutputStream, ByVal folderOffset As Integer)

        ' Files in this folder are written before recursing into subfolders. Every level uses the
        ' same folderOffset, so entry paths stay relative to the top folder.
        Dim files As String() = IO.Directory.GetFiles(path)

        For Each filename As String In files
            Dim fi As New IO.FileInfo(filename)
            Dim entryName As String = filename.Substring(folderOffset)  ' Makes the name in zip based on the folder
            entryName = ZipEntry.CleanName(entryName)       ' Removes drive from name and fixes slash direction
            Dim newEntry As New ZipEntry(entryName)
            newEntry.DateTime = fi.LastWriteTime            ' Note the zip format stores 2 second granularity
            newEntry.Size = fi.Length

            zipStream.PutNextEntry(newEntry)

            ' Zip the file in buffered chunks
            ' the "using" will close the stream even if an exception occurs
            Dim buffer As Byte() = New Byte(4095) {}
            Using streamReader As IO.FileStream = IO.File.OpenRead(filename)
                StreamUtils.Copy(streamReader, zipStream, buffer)
            End Using
            zipStream.CloseEntry()
        Next
        Dim folders As String() = IO.Directory.GetDirectories(path)
        For Each folder As String In folders
            ' skip backup zips folder
            If folder.EndsWith("backupZips") OrElse folder.EndsWith("update") Then
                Continue For
            End If
            CompressFolder(folder, zipStream, folderOffset)
        Next
    End Sub

    ''' <summary>
    ''' Copies everything from the extraction folder over the install folder with overwrite on, then
    ''' empties the extraction folder.
    ''' </summary>
    Private Sub MoveFiles(ByVal sSourcePath As String, ByVal sDestinationPath As String)
        If sDestinationPath.EndsWith("\") Then
            sDestinationPath = sDestinationPath.Substring(0, sDestinationPath.Length - 1)
        End If

        If Not System.IO.Directory.Exists(sDestinationPath) Then
            System.IO.Directory.CreateDirectory(sDestinationPath)
        End If

        Dim di As System.IO.DirectoryInfo = New IO.DirectoryInfo(sSourcePath)
        Dim countIndex As Integer = 0
        ' Total file count across all subfolders, which FolderCopy uses as the divisor for
        ' progress.
        Dim count As Integer = RegisterClass.CountAllFilesInFolder(di, countIndex)
        Dim filesToMove() As String
        filesToMove = System.IO.Directory.GetFiles(sSourcePath)

        FolderCopy(sSourcePath, sDestinationPath, count, True)

        ' remove the update folder
        Try
            ' A failure to empty the folder is shown but not flagged, since the files have already
            ' been copied.
            RegisterClass.EmptyFolder(sSourcePath)
        Catch ex As Exception
            MessageBox.Show("Error while emptying directory : " & sSourcePath & " Details: " & vbNewLine & ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' FilesProcessed is ByRef, so the count continues across recursive calls and the whole tree
    ''' shares one progress scale.
    ''' </summary>
    Public Sub FolderCopy(ByVal SourcePath As String, _
    ByVal DestPath As String, ByVal _totalFiles As Integer, _
       Optional ByVal Overwrite As Boolean = False, _
       Optional ByRef FilesProcessed As Integer = 0)

        ' // This code can be used to recursively copy folders, files, and subfolders
        ' // to different locations.
        ' // SourcePath: The folder whose contents you want to copy.
        ' // DestPath: The folder into which you want to copy the SourcePath folder.
        ' // Overwrite: Whether to overwrite existing files.  Files with the same name
        ' //            are skipped (not copied) if Overwrite is false.
        ' // FilesProcessed: This parameter is internally used to track the number of
        ' //                 files that are copied, including all subfolders.
        ' // It can also be checked by the calling routine to see how many files were processed.

        ' // Create DirectoryInfo objects.
        Dim diSource As IO.DirectoryInfo = New IO.DirectoryInfo(SourcePath)
        Dim diTarget As IO.DirectoryInfo = New IO.DirectoryInfo(DestPath)

        ' // Only execute code if the source directory exists.
        If diSource.Exists Then

            ' // Make sure the parent of the destination path exists.
            If Not diTarget.Parent.Exists Then
                ' Only the top-level call can fail here, because each recursive call's parent is a
                ' target folder that was created just before.
                Throw New System.IO.DirectoryNotFoundException("Destination directory does not exist: " + diTarget.Parent.FullName)
            End If

            ' // Make sure the destination directory exists.
            If Not diTarget.Exists Then
                diTarget.Create()
            End If

            ' // Copy files in root of folder.
            Dim intFiles As Integer = diSource.GetFiles().GetLength(0)
            For Each srcFile As IO.FileInfo In diSource.GetFiles()
                FilesProcessed += 1
                ' With Overwrite False, existing files are skipped but still counted, so progress
                ' still reaches 100.
                If Overwrite Then
                    srcFile.CopyTo(IO.Path.Combine(diTarget.FullName, srcFile.Name), True)
                Else
                    If Not IO.File.Exists(IO.Path.Combine(diTarget.FullName, srcFile.Name)) Then
                        srcFile.CopyTo(IO.Path.Combine(diTarget.FullName, srcFile.Name), False)
                    End If
                End If

                ' E.g. the 10th of 40 files gives 25. The "/" yields a Double, which is converted
                ' to Integer.
                Dim progressToReport As Integer = (FilesProcessed * 100) / _totalFiles
                Me.bg_copynewfiles.ReportProgress(progressToReport)

            Next

            ' // Copy all root-level subfolders to the destination folder using recursion.
            For Each srcDir As IO.DirectoryInfo In diSource.GetDirectories()
                Try
                    ' A failing subfolder is reported and flagged, and the loop goes on with the
                    ' remaining subfolders. Exceptions thrown at this level propagate to the
                    ' caller instead.
                    FolderCopy(srcDir.FullName, IO.Path.Combine(diTarget.FullName, srcDir.Name), _totalFiles, Overwrite, FilesProcessed)
                Catch ex As Exception
                    MessageBox.Show("FolderCopy error: " & ex.Message)
                    _errorOccured = True
                End Try
            Next
        Else
            Throw New System.IO.DirectoryNotFoundException("Source directory does not exist: " + diSource.FullName)
        End If
    End Sub


#End Region


    ''' <summary>
    ''' Compares each process's main module name with the main program's executable name, ignoring
    ''' case. Reading MainModule throws for processes this one cannot inspect; those processes, and
    ''' failed kills, are skipped.
    ''' </summary>
    Private Sub checkAndKillRunningSimplyFact()
        Dim processes() As Process = Process.GetProcesses()

        For Each myprocess As Process In processes
            Try
                If myprocess.MainModule.ModuleName.ToUpper = "SIMPLYFACT.EXE" Then
                    Try
                        ' After each kill the thread waits two seconds before checking the next
                        ' process.
                        myprocess.Kill()
                        ' sleep 2 just to be sure
                        System.Threading.Thread.Sleep(2000)
                    Catch ex1 As Exception
                        Continue For
                    End Try
                End If
            Catch ex As Exception
                Continue For
            End Try

        Next

    End Sub

End Class
