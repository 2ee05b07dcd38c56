' Backs up and restores the application's SQL Server database, its per-user settings file and
' folder trees of application files, and checks backup destinations before any backup runs.
' doBackup first calls checkCurrentBackupFolders, then prunes old .bak files, runs a parameterised
' BACKUP command and copies the settings file. The restore methods bring these back: restoreBackup
' runs RESTORE from the master database, and restoreXmlBackupSettings uses the recursive
' completeCopy. completeCopy and errorShow share errFnd and errMsg: completeCopy records files it
' skips, and errorShow must be called afterwards to show them and reset the buffer.
Imports SimplyFact.cGeneral
Imports System.Configuration
Imports System.IO
Imports System.Data.SqlClient
Imports System.Text
Public Class cBackupAndRestore
    ''' <summary>
    ''' Taken from the shared cGeneral instance, so every message shown here goes through the same
    ''' translation table.
    ''' </summary>
    Private mMessages As languageFile
    ''' <summary>
    ''' Reused by doBackup and restoreBackup; each assigns a new command before running it.
    ''' </summary>
    Private cmd As SqlClient.SqlCommand
    Private m_maxItems As Integer
    Private m_maxDayItems As Integer
    Private p_config As Configuration
    ''' <summary>
    ''' Application data target for restoreXmlBackupSettings. checkCurrentBackupFolders rebuilds the
    ''' same path to refuse it as a backup destination.
    ''' </summary>
    Private m_userAppFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SimplyFact"
    Private m_illegalDbBackupLocation As Boolean = False
    Private m_illegalCompleteBackupLocation As Boolean = False
    Private mGeneral As New cGeneral
    ''' <summary>
    ''' Set by completeCopy when a file is skipped. It stays True across recursive calls until
    ''' errorShow clears it.
    ''' </summary>
    Private errFnd As Boolean = False
    Private errMsg As New System.Text.StringBuilder

    ReadOnly Property illegalDbBackupLocation() As Boolean
        Get
            Return m_illegalDbBackupLocation
        End Get
    End Property
    ReadOnly Property illegalCompleteBackupLocation() As Boolean
        Get
            Return m_illegalCompleteBackupLocation
        End Get
    End Property

    ''' <summary>
    ''' The default limits are 10 items in total and 3 per day. The error text starts with a
    ''' translated header, written again after each errorShow, and each skipped file is appended below it.
    ''' </summary>
    Sub New(Optional ByVal maxItems As Integer = 10, Optional ByVal maxDayItems As Integer = 3)
        mMessages = cGeneral.mMessages
        m_maxItems = maxItems
        m_maxDayItems = maxDayItems
        ' The user-level configuration whose FilePath is the settings file that doBackup copies.
        p_config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)
        errMsg.Append(mMessages.translateEntry("<One or more files could not be backupped:>") & vbNewLine)
    End Sub

    ''' <summary>
    ''' Pads to two digits by string concatenation, so 7 gives "07" and 12 gives "12".
    ''' </summary>
    Private Function setUniDate(ByVal whichInt As Integer) As String
        If whichInt < 10 Then
            Return "0" & whichInt
        Else
            Return whichInt
        End If
    End Function

    Public Sub completeCopy(ByVal SourcePath As String, _
                        ByVal DestPath As String, _
                        Optional ByVal Overwrite As Boolean = False)
        ' On a folder that is too long, checkFolderLength shows its own message. The whole
        ' accumulated errMsg is then shown at once, so nothing at or below this folder is copied.
        If checkFolderLength(DestPath) = False Then
            errMsg.Append(mMessages.translateEntry("<Length of folderpath must be less than 248 characters: >") & DestPath & vbNewLine)
            MessageBox.Show(errMsg.ToString)
            Return
        End If

        Dim SourceDir As New DirectoryInfo(SourcePath)
        Dim DestDir As New DirectoryInfo(DestPath)

        If SourceDir.Exists Then
            ' Only the parent must exist. The destination folder itself is created below.
            If Not (DestDir.Parent.Exists) Then
                Throw New DirectoryNotFoundException("Destination directory does not exist: " _
                  & DestDir.Parent.FullName)
            End If

            ' RecursiveDelete removes files but leaves the directory tree. Any failure is
            ' swallowed, so copying goes ahead over whatever remains.
            If (Overwrite) Then
                Try
                    RecursiveDelete(DestPath)
                Catch ex As Exception

                End Try

            End If
            If Not (DestDir.Exists) Then
                DestDir.Create()
            End If

            For Each File As FileInfo In _
              SourceDir.GetFiles()
                ' A file whose destination path is 260 characters or more is skipped. It is listed
                ' in errMsg for errorShow, and checkPathLength also shows its own message box for
                ' it.
                If Not checkPathLength(Path.Combine(DestDir.FullName, _
                  File.Name)) Then
                    errFnd = True
                    errMsg.Append(mMessages.translateEntry("<Length of filepath must be less than 260 characters: >") & Path.Combine(DestDir.FullName, File.Name) & vbNewLine)
                    Continue For
                End If
                If (Overwrite) Then
                    File.CopyTo(Path.Combine(DestDir.FullName, _
                      File.Name), True)
                Else
                    ' Without Overwrite, existing destination files are left untouched and only
                    ' missing files are copied.
                    If Not System.IO.File.Exists(Path.Combine(DestDir.FullName, File.Name)) Then
                        File.CopyTo(Path.Combine(DestDir.FullName, _
                          File.Name), False)
                    End If
                End If

            Next

            ' Each level recurses with the same Overwrite flag. A missing source subfolder cannot
            ' occur here because it was just enumerated.
            For Each SubDir As DirectoryInfo In _
              SourceDir.GetDirectories()
                completeCopy(SubDir.FullName, _
                  Path.Combine(DestDir.FullName, SubDir.Name), Overwrite)
            Next

        Else
            Throw New DirectoryNotFoundException("Source directory does not exist: " _
              & SourceDir.FullName)
        End If

    End Sub
    ''' <summary>
    ''' Call after one or more completeCopy runs. The message box appears only if a file was
    ''' skipped. The buffer is then cleared and the header rewritten, so the next run starts fresh.
    ''' </summary>
    Public Sub errorShow()
        If errFnd Then
            MessageBox.Show(errMsg.ToString)
        End If
        errFnd = False
        errMsg.Length = 0
        errMsg.Append(mMessages.translateEntry("<One or more files could not be backupped:>") & vbNewLine)
    End Sub
    ''' <summary>
    ''' Works depth first, clearing subfolders before this folder's files. Each failure is only
    ''' written to the debug output, so one locked file does not stop the rest.
    ''' </summary>
    Private Sub RecursiveDelete(ByVal Path As String)
        For Each Directory As String In IO.Directory.GetDirectories(Path)
            Try
                RecursiveDelete(Directory)
            Catch ex As Exception
                System.Diagnostics.Debug.WriteLine("Cannot Access " & Directory & " : " & ex.Message)
            End Try
        Next
        For Each fName As String In Directory.GetFiles(Path)
            Try
                File.Delete(fName)
            Catch ex As Exception
                System.Diagnostics.Debug.WriteLine("Cannot delete " & fName & " : " & ex.Message)
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Backs the database up to destinationFldr as backupName_NN.bak, NN counting the backups of
    ''' that name: at most m_maxDayItems of one name and m_maxItems .bak files in all are kept, the
    ''' oldest going first. The personal settings file goes to xmlDestinationFolder's UserConfig
    ''' folder, where f_AutoBackupRestore lists it. Both folders must end with a backslash.
    ''' </summary>
    Public Sub doBackup(ByVal destinationFldr As String, ByVal backupName As String, ByVal xmlDestinationFolder As String)
        If checkCurrentBackupFolders(destinationFldr, backupName, xmlDestinationFolder) = False Then
            Return
        End If
        If Not Directory.Exists(destinationFldr) Then
            Directory.CreateDirectory(destinationFldr)
        End If

        ' Names sort correctly by number only because setUniNumber writes at least two digits. For
        ' example, "Daily_03.bak" and "Daily_04.bak" sort in order and give nextNumber 5.
        Dim dayItems As New List(Of String)(Directory.GetFiles(destinationFldr, backupName & "_*.bak"))
        dayItems.Sort()
        Dim nextNumber As Integer = 0
        If dayItems.Count > 0 Then
            ' The text after "backupName_" in the highest name must parse as an integer. A
            ' matching file with a non-numeric suffix makes CInt throw before any backup is made.
            nextNumber = CInt(Path.GetFileNameWithoutExtension(dayItems(dayItems.Count - 1)).Substring(backupName.Length + 1)) + 1
        End If
        ' Deletes from the lowest-numbered end until fewer than m_maxDayItems remain. With the
        ' default 3 and three files present, one is deleted, leaving room for the new file.
        While dayItems.Count > 0 AndAlso dayItems.Count >= m_maxDayItems
            File.Delete(dayItems(0))
            dayItems.RemoveAt(0)
        End While
        ' Re-read after the per-name pruning, so files deleted above are not counted. Sorting by
        ' last write time puts the oldest .bak of any name first for setArrayItems.
        Dim allItems As New List(Of String)(Directory.GetFiles(destinationFldr, "*.bak"))
        allItems.Sort(Function(x, y) File.GetLastWriteTime(x).CompareTo(File.GetLastWriteTime(y)))
        setArrayItems(allItems)

        ' setUniNumber caps the number at 99. From then on every backup of this name reuses "_99",
        ' and WITH INIT overwrites that file.
        Dim backupFile As String = destinationFldr & backupName & "_" & setUniNumber(nextNumber) & ".bak"
        Using conn As New SqlConnection(My.Settings.simplyfactDBConnectionString)
            ' The database name and file path are passed as parameters. The path is opened by the
            ' SQL Server instance, so it must be reachable from the server, not only from this
            ' client.
            cmd = New SqlCommand("BACKUP DATABASE @db TO DISK = @file WITH INIT", conn)
            cmd.Parameters.AddWithValue("@db", conn.Database)
            cmd.Parameters.AddWithValue("@file", backupFile)
            conn.Open()
            cmd.ExecuteNonQuery()
        End Using

        ' The settings file exists only once the user has saved settings. If it is absent, only
        ' the database is backed up.
        If File.Exists(p_config.FilePath) Then
            Directory.CreateDirectory(xmlDestinationFolder & "UserConfig")
            File.Copy(p_config.FilePath, xmlDestinationFolder & "UserConfig\" & backupName & ".config", True)
        End If
    End Sub
    ''' <summary>
    ''' Replaces the database with a .bak file made by doBackup. The restore runs from the master
    ''' database, since the database being replaced must not be in use.
    ''' </summary>
    Public Sub restoreBackup(ByVal backupFile As String)
        Try
            Dim connString As New SqlConnectionStringBuilder(My.Settings.simplyfactDBConnectionString)
            Dim dbName As String = connString.InitialCatalog
            connString.InitialCatalog = "master"
            ' Closes pooled connections to the application database. RESTORE ... WITH REPLACE
            ' fails while any other connection still uses it.
            SqlConnection.ClearAllPools()
            Using conn As New SqlConnection(connString.ConnectionString)
                cmd = New SqlCommand("RESTORE DATABASE @db FROM DISK = @file WITH REPLACE", conn)
                cmd.Parameters.AddWithValue("@db", dbName)
                cmd.Parameters.AddWithValue("@file", backupFile)
                conn.Open()
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            ' Errors are logged and shown, not rethrown, so the caller cannot tell whether the
            ' restore succeeded.
            Main.err.appendError(ex, "Error while restoring backup")
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    Public Sub restoreBackupSettings(ByVal backupFile As String)
        ' Opens a fresh configuration object instead of p_config, only to get the target path. The
        ' chosen file then overwrites it wholesale.
        Dim MyConfig As Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)
        Try
            System.IO.File.Copy(backupFile, MyConfig.FilePath, True)
        Catch ex As Exception
            Main.err.appendError(ex, "Error while restoring backup settings")
            MessageBox.Show(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' backupLocation must end with a separator, because the log folder names are appended to it
    ''' directly.
    ''' </summary>
    Public Sub restoreXmlBackupSettings(ByVal backupLocation As String)
        Try
            ' Only this first copy is guarded. Exceptions from the log-folder copies below go up
            ' to the caller.
            Me.completeCopy(backupLocation, m_userAppFolder, True)
        Catch ex As Exception
            Main.err.appendError(ex, "Error while restoring backup complete folder")
            MessageBox.Show(ex.ToString)
        End Try

        ' Each log folder present in the backup is copied over the location currently set for it.
        ' Absent folders are skipped without a message.
        If Directory.Exists(backupLocation & "Invoices_log") Then
            completeCopy(backupLocation & "Invoices_log", My.Settings.myInvoiceLogLocation, True)
        End If
        If Directory.Exists(backupLocation & "Orders_log") Then
            completeCopy(backupLocation & "Orders_log", My.Settings.myOrderLogLocation, True)
        End If
        If Directory.Exists(backupLocation & "Offerts_log") Then
            completeCopy(backupLocation & "Offerts_log", My.Settings.myOffertLogLocation, True)
        End If
        If Directory.Exists(backupLocation & "Delnotes_log") Then
            completeCopy(backupLocation & "Delnotes_log", My.Settings.myDelNotesLogLocation, True)
        End If
        If Directory.Exists(backupLocation & "Creditnotes_log") Then
            completeCopy(backupLocation & "Creditnotes_log", My.Settings.myCreditNotesLogLocation, True)
        End If
        If Directory.Exists(backupLocation & "Workfiches_log") Then
            completeCopy(backupLocation & "Workfiches_log", My.Settings.myWorkfichesLogLocation, True)
        End If
        If Directory.Exists(backupLocation & "Emails_log") Then
            completeCopy(backupLocation & "Emails_log", My.Settings.myEmailLogLocation, True)
        End If

    End Sub

    ''' <summary>
    ''' With n files and m_maxItems max, the loop runs from 0 to n - max inclusive and deletes n -
    ''' max + 1 of the oldest files. For example, 10 files with max 10 deletes 1, and the new backup
    ''' brings the count back to 10.
    ''' </summary>
    Private Function setArrayItems(ByVal whichDateStrings As List(Of String)) As List(Of String)
        If whichDateStrings.Count >= m_maxItems Then
            Dim arrAwayIndex As Integer = 0
            Dim removeItems As Integer = 0
            Dim amountToRemove As Integer = whichDateStrings.Count - m_maxItems

            For removeItems = arrAwayIndex To amountToRemove
                File.Delete(whichDateStrings(0))
                whichDateStrings.RemoveAt(0)
            Next
            Return whichDateStrings
        Else
            Return whichDateStrings
        End If
    End Function
    ''' <summary>
    ''' Returns two digits for 0–99 and "99" for anything larger, so file names never reach three
    ''' digits.
    ''' </summary>
    Private Function setUniNumber(ByVal whichInt As Integer) As String
        If whichInt < 10 Then
            Return "0" & whichInt
        ElseIf whichInt > 99 Then
            Return 99
        Else
            Return whichInt
        End If
    End Function

    ''' <summary>
    ''' Runs in three stages: empty paths first, then forbidden locations, then path lengths. Each
    ''' stage returns False as soon as it fails, so its messages are the only ones shown. Both flags
    ''' are reset at entry, so they describe only the latest call.
    ''' </summary>
    Public Function checkCurrentBackupFolders(ByVal destinationFldr As String, ByVal backupName As String, ByVal xmlDestinationFolder As String) As Boolean
        Dim sb As New StringBuilder
        m_illegalDbBackupLocation = False
        m_illegalCompleteBackupLocation = False

        sb.Append(mMessages.translateEntry("<Please correct you backup destinations...>") & vbNewLine)

        If destinationFldr.Length <= 0 Then
            sb.Append(mMessages.translateEntry("<No db backup destination folder set>") & vbNewLine)
            m_illegalDbBackupLocation = True
        End If
        If xmlDestinationFolder.Length <= 0 Then
            sb.Append(mMessages.translateEntry("<No general backup destination folder set>") & vbNewLine)
            m_illegalCompleteBackupLocation = True
        End If
        If m_illegalDbBackupLocation = True Or m_illegalCompleteBackupLocation = True Then
            sb.Append(vbNewLine & mMessages.translateEntry("<Backup has been cancelled until settings are corrected>"))
            MessageBox.Show(sb.ToString)
            Return False
        End If
        ' A plain, case-sensitive substring test. Any destination containing the application data
        ' path, including its subfolders, is refused.
        If xmlDestinationFolder.Contains(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SimplyFact") Then
            sb.Append(mMessages.translateEntry("<Illegal general backup destination folder set. It's not allowed to designate the backup folder in the local application data folder>") & vbNewLine)
            m_illegalCompleteBackupLocation = True
        End If
        If destinationFldr.Contains(getInstallDir) Then
            sb.Append(mMessages.translateEntry("<Illegal db backup destination folder set. It's not allowed to designate the backup folder in the install folder>") & vbNewLine)
            m_illegalDbBackupLocation = True
        End If
        If xmlDestinationFolder.Contains(getInstallDir) Then
            sb.Append(mMessages.translateEntry("<Illegal general backup destination folder set. It's not allowed to designate the backup folder in the install folder>") & vbNewLine)
            m_illegalCompleteBackupLocation = True
        End If
        If m_illegalDbBackupLocation = True Or m_illegalCompleteBackupLocation = True Then
            sb.Append(vbNewLine & mMessages.translateEntry("<Backup has been cancelled until settings are corrected>"))
            MessageBox.Show(sb.ToString)
            Return False
        End If
        ' Measures the folder joined to the bare backup name, without the "_NN.bak" suffix added
        ' later.
        If checkPathLength(destinationFldr & backupName) = False Then
            Return False
        End If
        If checkFolderLength(xmlDestinationFolder) = False Then
            Return False
        End If
        ' The flags are cleared here and at the start of each check. After a failed check they stay True.
        m_illegalDbBackupLocation = False
        m_illegalCompleteBackupLocation = False
        Return True
    End Function
    ''' <summary>
    ''' If the registry key is missing, OpenSubKey returns Nothing and the following call throws.
    ''' The error is logged and the startup folder is used instead, as it also is when the value is
    ''' absent.
    ''' </summary>
    Private Function getInstallDir() As String
        Dim strPath As String = ""
        Dim key As Microsoft.Win32.RegistryKey
        Try
            key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", False)
            strPath = CType(key.GetValue("InstallPath", Application.StartupPath), String)
            key.Close()

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while getting current install path>"))
            Return Application.StartupPath
        End Try
        Return strPath
    End Function
    Public Function checkFolderLength(ByVal whichFolder As String) As Boolean
        ' Paths of 248 characters or more are refused, matching the Windows directory-length
        ' limit. Callers get False after the user has already seen the message.
        If whichFolder.Length >= 248 Then
            MessageBox.Show(mMessages.translateEntry("<Folder path can not contain more then 247 chars>"))
            Return False
        Else
            Return True
        End If
    End Function
    Public Function checkPathLength(ByVal completeName As String) As Boolean
        ' Full file paths of 260 characters or more are refused, matching the classic Windows
        ' MAX_PATH limit. The message box appears on each failing call.
        If completeName.Length >= 260 Then
            MessageBox.Show(mMessages.translateEntry("<File path can not contain more then 259 chars>"))
            Return False
        Else
            Return True
        End If
    End Function

End Class
