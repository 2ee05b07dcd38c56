' Handles licence checks and startup maintenance for the main form: it reads registration and
' version values from the current user's registry key, then unlocks or disables paid features. It
' also applies update payloads that were dropped into folders under m_currentDirectory. Each
' payload folder (TempLiveUpdate, LanguageUpdate, geodata, DbLiveUpdate, DoDbCheck) acts as a
' marker: while it exists, its contents are applied on the next check. The folder is removed only
' after the work succeeds, so a failed step is retried later. Errors go through err.appendError
' with texts translated by mMessages, so mMessages must be loaded before any of these checks run.
Imports System.Configuration.ConfigurationManager
Imports CarlosAg.ExcelXmlWriter
Imports ZensaTo.simplyfactDBDataSet
Imports ZensaTo.simplyfactDBDataSetTableAdapters
Imports Microsoft.Reporting.WinForms
Imports System.Management
Imports Microsoft.Office.Interop
Imports SMS_COMAPILib
Imports System.Threading
Imports System.Runtime.Serialization.Formatters.Soap
Imports System.Runtime.Serialization.Formatters.Binary
Imports Microsoft.Win32

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Translator for the error texts passed to err.appendError; every update routine below
    ''' dereferences it on failure.
    ''' </summary>
    Private mMessages As languageFile
    ''' <summary>
    ''' Program folder that the update folder names are appended to directly, so it must end with a
    ''' path separator.
    ''' </summary>
    Private m_currentDirectory As String
    ''' <summary>
    ''' Set by checkVersion whenever the registry version differs from the running assembly's
    ''' version, whether or not handUpdate then succeeds.
    ''' </summary>
    Private flaggedAsJustUpdated As Boolean

#Region "authentication"

    ''' <summary>
    ''' Shared, so it can be called without a form instance. It recomputes the expected hash from
    ''' the machine name and install key and compares it with the stored hash, which ties the
    ''' registration to this computer. If the registry key is missing, OpenSubKey returns Nothing
    ''' and GetValue throws; the Catch turns that into False.
    ''' </summary>
    Public Shared Function checkRegistration() As Boolean
        Dim regKey As Microsoft.Win32.RegistryKey
        Dim tmpInstallKey As String
        Dim tmpHash As String
        Try
            regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", False)
            tmpInstallKey = regKey.GetValue("installKey", "00000-00000-00000-00000")
            tmpHash = regKey.GetValue("hash", "")
        Catch ex As Exception
            Return False
        End Try
        ' An absent or empty hash value is rejected before any cEncrypt is built.
        If tmpHash = "" Then Return False
        If tmpHash = New cEncrypt(System.Environment.MachineName & ";" & tmpInstallKey).ExitPass Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' A silent variant of the status check: only registrationStatus.registered yields True, and no
    ''' dialog is shown for any other status.
    ''' </summary>
    Public Shared Function checkRegInfo() As Boolean
        Dim tmpDays As Integer = RegisterClass.getActiveDays()
        Select Case RegisterClass.checkRegistrationStatus()
            Case registrationStatus.registered
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Every dialog and form change goes through Me.Invoke, so this can run on a worker thread
    ''' while the UI work runs on the form's thread. For the three demo statuses the limit is 14
    ''' days: with tmpDays 10 the message says 4 days remain and the registration form opens, while
    ''' with tmpDays 15 the application is closed. All non-registered paths end in False.
    ''' </summary>
    Public Function extendedCheckRegInfo() As Boolean
        Dim tmpDays As Integer = RegisterClass.getActiveDays()
        Select Case RegisterClass.checkRegistrationStatus()
            Case registrationStatus.registered
                'ok
                Return True
            Case registrationStatus.invalidKey
                If tmpDays > 14 Then
                    Me.Invoke(New ShowMessageBoxCall(AddressOf ShowMessageBox), "Demo verlopen, programma wordt afgesloten")
                    Me.Invoke(New closeGeneralApplicationCall(AddressOf closeGeneralApplication))
                    Return False
                End If
                ' After this message and the registration form, control falls out of the Select to
                ' the final Return False, so the caller treats the session as unregistered.
                Me.Invoke(New ShowMessageBoxCall(AddressOf ShowMessageBox), "Ongeldige registratiesleutel opgegeven. Demo verloopt binnen " & 14 - tmpDays & " dagen.")
                Me.Invoke(New loadTheRegFormCall(AddressOf loadTheRegForm))
            Case registrationStatus.corruptSubkey
                If tmpDays > 14 Then
                    Me.Invoke(New ShowMessageBoxCall(AddressOf ShowMessageBox), "Demo verlopen, programma wordt afgesloten")
                    Me.Invoke(New closeGeneralApplicationCall(AddressOf closeGeneralApplication))
                    Return False
                End If
                Me.Invoke(New ShowMessageBoxCall(AddressOf ShowMessageBox), "Niet geregistreerd : ongeldige hash opgegeven. Demo verloopt binnen " & 14 - tmpDays & " dagen.")
                Me.Invoke(New loadTheRegFormCall(AddressOf loadTheRegForm))
            Case registrationStatus.notActivated
                If tmpDays > 14 Then
                    Me.Invoke(New ShowMessageBoxCall(AddressOf ShowMessageBox), "Demo verlopen, programma wordt afgesloten")
                    Me.Invoke(New closeGeneralApplicationCall(AddressOf closeGeneralApplication))
                    Return False
                End If
                Me.Invoke(New ShowMessageBoxCall(AddressOf ShowMessageBox), "Niet geregistreerd, gelieve te registreren. Demo verloopt binnen " & 14 - tmpDays & " dagen.")
                Me.Invoke(New loadTheRegFormCall(AddressOf loadTheRegForm))
            ' This status ignores the day count and closes the application at once.
            Case registrationStatus.corruptRegistrationError
                MsgBox("Gewijzigde registersleutels aangetroffen, programma wordt beëindigd", MsgBoxStyle.Critical, "Mogelijke corruptie aangetroffen")
                MessageBox.Show("Gewijzigde registersleutels aangetroffen, programma wordt beëindigd")
                Me.Invoke(New closeApplicationCall(AddressOf closeApplication))
                Return False
        End Select
        Return False
    End Function
#End Region

#Region "GeneralLiveUpdate"
    ''' <summary>
    ''' Returns the installedVersion value, or an empty string when the value is absent, which
    ''' checkVersion then treats as a version change.
    ''' </summary>
    Private Function getIndicatedVersion() As String
        Dim VersionInfo As String = ""
        Try
            Dim regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", False)
            VersionInfo = regKey.GetValue("installedVersion", "")
        Catch ex As Exception
            err.appendError(ex, mMessages.translateEntry("<Error while getting current installed version>"))
            Return False
        End Try
        Return VersionInfo
    End Function

    ''' <summary>
    ''' Falls back to Application.StartupPath when InstallPath is not stored in the registry.
    ''' </summary>
    Private Function getInstallDir() As String
        Dim returnVal As String = ""
        Try
            Dim regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", False)
            returnVal = regKey.GetValue("InstallPath", Application.StartupPath)
        Catch ex As Exception
            err.appendError(ex, mMessages.translateEntry("<Error while getting current install path>"))
            Return False
        End Try
        Return returnVal
    End Function

    Private Sub checkVersion()
        Dim tmpOverVersion As String = getIndicatedVersion()

        Dim currentVersion As String = My.Application.Info.Version.ToString
        Dim currentVersionArray As String() = currentVersion.Split(".")
        currentVersion = currentVersionArray(0) & "." & currentVersionArray(1) & "." & currentVersionArray(3)
        If tmpOverVersion = currentVersion Then
            Exit Sub
        End If
        flaggedAsJustUpdated = True
        If handUpdate(tmpOverVersion, currentVersion) Then
            setNewVersionInfo(currentVersion)
        End If
    End Sub

    ''' <summary>
    ''' Applies files staged in TempLiveUpdate to the program folder. Running updater processes are
    ''' killed first, because files in use cannot be overwritten.
    ''' </summary>
    Private Sub checkLiveUpdate()
        'check updater should be available because of liveupdater!
        If IO.Directory.Exists(m_currentDirectory & "TempLiveUpdate\") Then
            For Each tmpProcess As Process In Process.GetProcesses
                ' MainModule can throw for processes this user may not inspect; the empty Catch
                ' skips them so the scan continues.
                Try
                    If tmpProcess.MainModule.ModuleName.ToUpper = "SIMPLYFACTUPDATER.EXE" Then
                        tmpProcess.Kill()
                        ' Gives the killed process time to exit and release its files before they
                        ' are overwritten.
                        System.Threading.Thread.Sleep(5000)
                    End If
                Catch
                End Try
            Next
            ' m_currentDirectory is joined without a separator, so it must end with its separator.
            For Each tmpFilePath As String In IO.Directory.GetFiles(m_currentDirectory & "TempLiveUpdate\")
                Try
                    ' Overwrites the file in the program folder with the staged file of the same
                    ' name.
                    IO.File.Copy(tmpFilePath, m_currentDirectory & System.IO.Path.GetFileName(tmpFilePath), True)
                Catch ex As Exception
                    err.appendError(ex, mMessages.translateEntry("<Error while trying to update LiveUpdate, make sure you have sufficient rights on the program folder>"))
                Finally
                    ' The staged file is deleted in Finally even when the copy failed, so a failed
                    ' file is not retried on the next start.
                    IO.File.Delete(tmpFilePath)
                End Try
            Next
            Try
                ' A non-recursive delete, so this fails and is logged if TempLiveUpdate still
                ' holds subfolders.
                IO.Directory.Delete(m_currentDirectory & "TempLiveUpdate\")
            Catch ex As Exception
                err.appendError(Nothing, mMessages.translateEntry("<Error while trying to delete TempLiveUpdate folder, make sure you have sufficient rights on the program folder>"))
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs only when the user answers Yes. If the copy throws, the method exits before any delete,
    ''' so LanguageUpdate stays in place and the prompt appears again next time.
    ''' </summary>
    Private Sub checkLanguageFilesUpdate()
        If IO.Directory.Exists(m_currentDirectory & "LanguageUpdate\") Then
            Select Case MsgBox(mMessages.translateEntry("<Language update has been found, do you wish to install them now?>"), MsgBoxStyle.YesNo, mMessages.translateEntry("<Language update available>"))
                Case MsgBoxResult.Yes
                    Try
                        ' Copies recursively with overwrite, so updated files replace existing
                        ' language files of the same relative path.
                        LanguageUpdateCopy(m_currentDirectory & "LanguageUpdate", m_currentDirectory & "languages", True)
                    Catch ex As Exception
                        err.appendError(Nothing, mMessages.translateEntry("<Error while updating language files, make sure you have sufficient rights on the program folder \ languages>"))
                        Exit Sub
                    End Try
                    Try
                        RecursiveDelete(m_currentDirectory & "LanguageUpdate", True)
                    Catch ex As Exception
                        err.appendError(ex, mMessages.translateEntry("<Error while trying to delete files/folders in LanguageUpdate folder, make sure you have sufficient rights on the program folder>"))
                    End Try
                    Try
                        IO.Directory.Delete(m_currentDirectory & "LanguageUpdate")
                    Catch ex As Exception
                        err.appendError(ex, mMessages.translateEntry("<Error while trying to delete LanguageUpdate folder, make sure you have sufficient rights on the program folder>"))
                    End Try
                Case Else
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Same prompt-copy-delete pattern as the language update, but the payload is imported into the
    ''' database by GeoBulkImport. An import failure keeps the geodata folder for a later retry.
    ''' </summary>
    Private Sub checkGeodataFilesUpdate()
        If IO.Directory.Exists(m_currentDirectory & "geodata\") Then
            Select Case MsgBox(mMessages.translateEntry("<New GeoData has been found, do you wish to install them now?>"), MsgBoxStyle.YesNo, mMessages.translateEntry("<Language update available>"))
                Case MsgBoxResult.Yes
                    Try
                        GeoBulkImport(m_currentDirectory & "geodata")
                    Catch ex As Exception
                        err.appendError(Nothing, mMessages.translateEntry("<Error while importing new GeoData, make sure you have sufficient rights on all folders>"))
                        Exit Sub
                    End Try
                    Try
                        RecursiveDelete(m_currentDirectory & "geodata", True)
                    Catch ex As Exception
                        err.appendError(ex, mMessages.translateEntry("<Error while trying to delete files/folders in geodata folder, make sure you have sufficient rights on the program folder>"))
                    End Try
                    Try
                        IO.Directory.Delete(m_currentDirectory & "geodata")
                    Catch ex As Exception
                        err.appendError(ex, mMessages.translateEntry("<Error while trying to delete geodata folder, make sure you have sufficient rights on the program folder>"))
                    End Try
                Case Else
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Imports each top-level file of the folder, but not its subfolders, and reports failure by
    ''' throwing rather than by a return value, which the caller relies on to skip the cleanup.
    ''' </summary>
    Public Sub GeoBulkImport(ByVal SourcePath As String)
        Dim sourceDir As New System.IO.DirectoryInfo(SourcePath)
        If sourceDir.Exists Then
            Dim tmpAllImported As Boolean = True
            For Each sourcefile As System.IO.FileInfo In sourceDir.GetFiles
                ' Files that are not .txt are skipped. A failed .txt import or a missing directory
                ' makes the caller keep the geodata folder.
                If Not GeoFileImport(sourcefile) AndAlso sourcefile.Extension = ".txt" Then
                    tmpAllImported = False
                End If
            Next
            If Not tmpAllImported Then
                Throw New System.IO.IOException("Geodata import failed: " & sourceDir.FullName)
            End If
        Else
            Throw New System.IO.DirectoryNotFoundException("Source directory does not exist: " & sourceDir.FullName)
        End If
    End Sub

    ''' <summary>
    ''' The file name is the country code, so a file XX.txt replaces every Geodata row for XX. The
    ''' extension check is case sensitive: XX.TXT returns False here, and GeoBulkImport then ignores
    ''' it as a non-text file.
    ''' </summary>
    Public Function GeoFileImport(ByVal geoFile As System.IO.FileInfo) As Boolean
        'fully replaces data adhering to the same countrycode in the geodata table

        If geoFile.Extension <> ".txt" Then
            Return False
        End If
        Dim tmpCountryCode As String = System.IO.Path.GetFileNameWithoutExtension(geoFile.FullName)

        'delete current data for country (if present)
        Try
            ' A fresh adapter replaces the form's GeodataTableAdapter field on every call.
            Me.GeodataTableAdapter = New GeodataTableAdapter
        Catch
            Return False
        End Try
        Try
            ' A failed delete is only logged and the insert still runs, so old and new rows for
            ' the country can end up together.
            Me.GeodataTableAdapter.DeleteByCountryCode(tmpCountryCode)
        Catch ex As Exception
            err.appendError(ex, mMessages.translateEntry("<Error while trying to delete current Geodata data for country>") & " " & tmpCountryCode)
            'continue anyhow
        End Try

        ' BULK INSERT reads the file on the SQL Server machine, so the path must be reachable from
        ' the server. Single quotes are doubled to keep the path inside the SQL string literal:
        ' for example, C:\O'Data\XX.txt becomes C:\O''Data\XX.txt. Columns are tab separated and
        ' rows end at a line feed.
        Dim sqlQuery As String = _
            "BULK INSERT Geodata    " _
            & "FROM '" & geoFile.FullName.Replace("'", "''") & "'    " _
            & "WITH    (    " _
            & "FIELDTERMINATOR = '\t',    " _
            & "ROWTERMINATOR = '0x0a'    " _
            & ")"

        'rowterminator newline  : 0x0a
        'rowterminator carriage : 0x0d
        Try
            Dim tmpExecuted As Boolean = doDbQuery(sqlQuery)
            If Not tmpExecuted Then
                err.appendError(Nothing, mMessages.translateEntry("<Error while trying to import Geodata data for country>") & " " & tmpCountryCode)
                Return False
            End If
        Catch ex As Exception
            err.appendError(ex, mMessages.translateEntry("<Error while trying to import Geodata data for country>") & " " & tmpCountryCode)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Deletes depth first, so subfolders are emptied and removed before the folder itself. Nested
    ''' calls use the default includingOwn of True. Each failure is only written to Debug, so the
    ''' caller gets no signal that anything was left behind. GetDirectories on Path itself is
    ''' outside any Try and throws if Path is missing.
    ''' </summary>
    Private Sub RecursiveDelete(ByVal Path As String, Optional ByVal includingOwn As Boolean = True)
        For Each folder As String In System.IO.Directory.GetDirectories(Path)
            Try
                RecursiveDelete(folder)
            Catch ex As Exception
                Debug.WriteLine("Cannot Access " & folder & " : " & ex.Message)
            End Try
        Next

        For Each file As String In System.IO.Directory.GetFiles(Path)
            Try
                System.IO.File.Delete(file)
            Catch ex As Exception
                Debug.WriteLine("Cannot delete " & file & " : " & ex.Message)
            End Try
        Next
        If includingOwn Then
            Try
                System.IO.Directory.Delete(Path)
            Catch ex As Exception
                Debug.WriteLine("Cannot delete " & Path & " : " & ex.Message)

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the source tree into DestPath: for example, LanguageUpdate\sub\a.txt goes to
    ''' languages\sub\a.txt. Only the top destination's parent must exist; missing destination
    ''' folders are created level by level through the recursion.
    ''' </summary>
    Sub LanguageUpdateCopy(ByVal SourcePath As String, ByVal DestPath As String, Optional ByVal Overwrite As Boolean = False)
        Dim sourceDir As New System.IO.DirectoryInfo(SourcePath)
        Dim destDir As New System.IO.DirectoryInfo(DestPath)

        If sourceDir.Exists Then
            If Not destDir.Parent.Exists Then
                Throw New System.IO.DirectoryNotFoundException("Destination directory does not exist: " & destDir.Parent.FullName)
            End If

            If Not destDir.Exists Then
                destDir.Create()
            End If

            For Each file As System.IO.FileInfo In sourceDir.GetFiles
                ' When Overwrite is False, files already present at the destination are left
                ' untouched instead of raising an error.
                If Overwrite Then
                    file.CopyTo(System.IO.Path.Combine(destDir.FullName, file.Name), True)
                Else
                    If Not System.IO.File.Exists(System.IO.Path.Combine(destDir.FullName, file.Name)) Then
                        file.CopyTo(System.IO.Path.Combine(destDir.FullName, file.Name), False)
                    End If
                End If
            Next

            For Each subdir As System.IO.DirectoryInfo In sourceDir.GetDirectories
                LanguageUpdateCopy(subdir.FullName, System.IO.Path.Combine(destDir.FullName, subdir.Name), Overwrite)
            Next
        Else
            Throw New System.IO.DirectoryNotFoundException("Source directory does not exist: " & sourceDir.FullName)
        End If

    End Sub

    ''' <summary>
    ''' Runs each SQL script in DbLiveUpdate once. A script whose name is already in UpdateHistory
    ''' is treated as done and deleted, and a script that succeeds is moved into UpdateHistory. A
    ''' failed script stays in DbLiveUpdate, so the folder delete fails and the script is retried
    ''' next start. Scripts run in the order GetFiles returns them, with no sorting here.
    ''' </summary>
    Private Sub checkDbUpdate()
        If IO.Directory.Exists(m_currentDirectory & "DbLiveUpdate\") Then
            ' GetTempFileName creates an empty file such as tmpAB12.tmp. Cutting the last four
            ' characters gives tmpAB12, which is used as a scratch folder and is recreated empty
            ' if it already exists.
            Dim tmpTempFolderName As String = System.IO.Path.GetTempFileName
            Dim tmpTempFileName As String = tmpTempFolderName
            tmpTempFolderName = tmpTempFolderName.Substring(0, tmpTempFolderName.Length - 4)
            If IO.Directory.Exists(tmpTempFolderName) Then
                IO.Directory.Delete(tmpTempFolderName, True)
                IO.Directory.CreateDirectory(tmpTempFolderName)
            Else
                IO.Directory.CreateDirectory(tmpTempFolderName)
            End If
            If Not IO.Directory.Exists(m_currentDirectory & "UpdateHistory\") Then
                Try
                    IO.Directory.CreateDirectory(m_currentDirectory & "UpdateHistory\")
                Catch ex As Exception
                    err.appendError(ex, mMessages.translateEntry("<Error while trying to create history folder>"))
                End Try
            End If
            Dim tmpHistoryPath As String = m_currentDirectory & "UpdateHistory\"
            For Each tmpFilePath As String In IO.Directory.GetFiles(m_currentDirectory & "DbLiveUpdate\")
                If IO.File.Exists(tmpHistoryPath & System.IO.Path.GetFileName(tmpFilePath)) Then
                    Try
                        IO.File.Delete(tmpFilePath)
                    Catch ex As Exception
                        err.appendError(ex, mMessages.translateEntry("<Error while trying to delete already performed db update file>"))
                    End Try
                Else
                    Try
                        Dim duplicatePath As String = tmpTempFolderName & "\" & System.IO.Path.GetFileName(tmpFilePath)
                        Dim destinationPath As String = tmpHistoryPath & System.IO.Path.GetFileName(tmpFilePath)
                        ' The script runs from a copy in the scratch folder, and the original file
                        ' is moved into the history only after a successful run.
                        System.IO.File.Copy(tmpFilePath, duplicatePath, True)
                        Dim ExecutedSuccesFully As Boolean = doDbUpdate(duplicatePath)
                        If ExecutedSuccesFully Then
                            System.IO.File.Move(tmpFilePath, destinationPath)
                        End If
                    Catch ex As Exception
                        err.appendError(Nothing, mMessages.translateEntry("<Error while trying to update Database, make sure you have sufficient rights on the program folder>"))
                    Finally
                    End Try

                End If
            Next
            Try
                ' A non-recursive delete, so it succeeds only when every script has been deleted
                ' or moved.
                IO.Directory.Delete(m_currentDirectory & "DbLiveUpdate\")
            Catch ex As Exception
                err.appendError(Nothing, mMessages.translateEntry("<Error while trying to delete DbLiveUpdate folder, make sure you have sufficient rights on the program folder>"))
            End Try
            Try
                ' Removes the empty file that GetTempFileName created; the scratch folder is
                ' removed afterwards.
                IO.File.Delete(tmpTempFileName)
            Catch
            End Try
            RecursiveDelete(tmpTempFolderName, True)
        End If
        ' These two checks run on every call, whether or not DbLiveUpdate existed, and always
        ' after the scripts.
        Try
            checkDbCheckFile()
        Catch
        End Try
        checkGeodataFilesUpdate()
    End Sub

    ''' <summary>
    ''' DoDbCheck is a marker folder: db_pre_check runs while it exists, and the folder is removed
    ''' only after the check succeeds, so a failing check is retried next start. The delete is
    ''' non-recursive, so the folder must be empty.
    ''' </summary>
    Private Sub checkDbCheckFile()
        If IO.Directory.Exists(m_currentDirectory & "DoDbCheck\") Then
            Try
                db_pre_check()
            Catch ex As Exception
                err.appendError(Nothing, mMessages.translateEntry("<Error while trying to perform db integrity check>"))
                Exit Sub
            End Try
            Try
                IO.Directory.Delete(m_currentDirectory & "DoDbCheck\")
            Catch ex As Exception
                err.appendError(Nothing, mMessages.translateEntry("<Error while trying to delete DoDbCheck folder, make sure you have sufficient rights on the program folder>"))
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sends the whole file as one command text, so batch separators that SQL tools interpret are
    ''' not handled here. Open sits outside the Try, so a connection failure throws to the caller,
    ''' which checkDbUpdate catches per file.
    ''' </summary>
    Private Function doDbUpdate(ByVal whichSqlFile As String) As Boolean
        Dim myConnectionString As String = My.Settings.simplyfactDBConnectionString
        Dim SQLConnection1 As New SqlClient.SqlConnection(myConnectionString)
        SQLConnection1.Open()
        Try
            Dim MySqlCommand As New SqlClient.SqlCommand(System.IO.File.ReadAllText(whichSqlFile), SQLConnection1)
            MySqlCommand.ExecuteNonQuery()
        Catch exSql As SqlClient.SqlException
            ' A SqlException counts as failure. The caller then keeps the script in DbLiveUpdate.
            SQLConnection1.Close()
            Return False
        Catch ex As Exception
            err.appendError(Nothing, mMessages.translateEntry("<Error while trying to execute custom sql>"))
            SQLConnection1.Close()
            Return False
        End Try
        SQLConnection1.Close()
        Return True
    End Function

    ''' <summary>
    ''' Same pattern as doDbUpdate for inline SQL. A SqlException returns False without logging, so
    ''' callers such as GeoFileImport do the logging.
    ''' </summary>
    Private Function doDbQuery(ByVal whichSql As String) As Boolean
        Dim myConnectionString As String = My.Settings.simplyfactDBConnectionString
        Dim SQLConnection1 As New SqlClient.SqlConnection(myConnectionString)
        SQLConnection1.Open()
        Try
            Dim MySqlCommand As New SqlClient.SqlCommand(whichSql, SQLConnection1)
            MySqlCommand.ExecuteNonQuery()
        Catch exSql As SqlClient.SqlException
            SQLConnection1.Close()
            Return False
        Catch ex As Exception
            err.appendError(Nothing, mMessages.translateEntry("<Error while trying to execute direct query sql>"))
            SQLConnection1.Close()
            Return False
        End Try
        SQLConnection1.Close()
        Return True
    End Function
#End Region

#Region "del later"
    ''' <summary>
    ''' Drops one fixed foreign key and shows the database name and any exception in message boxes.
    ''' A SqlException counts as success only when its ErrorCode equals the literal tested below.
    ''' </summary>
    Private Function clearDbConstraint() As Boolean
        Dim myConnectionString As String = My.Settings.simplyfactDBConnectionString
        Dim SQLConnection1 As New SqlClient.SqlConnection(myConnectionString)
        SQLConnection1.Open()
        MessageBox.Show(SQLConnection1.Database)
        Try
            Dim MySqlCommand As New SqlClient.SqlCommand("ALTER TABLE dbo.InvoiceReminders DROP CONSTRAINT FK_InvoiceReminders_InvoiceReminders", SQLConnection1)
            MySqlCommand.ExecuteNonQuery()
        Catch exSql As SqlClient.SqlException
            If exSql.ErrorCode = -2146232060 Then
                MessageBox.Show(exSql.ToString)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            err.appendError(Nothing, mMessages.translateEntry("<Error while trying to execute fixed sql>"))
            MessageBox.Show(ex.ToString)
            SQLConnection1.Close()
            Return False
        End Try
        SQLConnection1.Close()
        Return True
    End Function
#End Region

#Region "registration"
    ''' <summary>
    ''' When the local hash matches, it writes the start-day keys and runs a silent registration.
    ''' The result array holds a success flag at index 0 and details at index 1. Otherwise the full
    ''' status check decides. An unregistered result disables update checks, startup and exit
    ''' backups and auto-save, and stops the running auto-save through the UI thread.
    ''' </summary>
    Private Sub newSetMode()
        Dim registered As Boolean = False
        If (checkRegistration) Then 'should not be necessary...
            registered = True
            RegisterClass.writeStartDayKeys()
            Dim returnInfo() As Object = RegisterClass.doSilentRegister()
            If Not CBool(returnInfo(0)) Then
                Me.Invoke(New bringMeToFrontCall(AddressOf bringMeToFront))
                MessageBox.Show("Error during silent registration: please contact support!" & vbCrLf & "Details: " & CStr(returnInfo(1)))
            Else
                Me.Invoke(New bringMeToFrontCall(AddressOf bringMeToFront))
                MessageBox.Show("Silent registration completed")
            End If
        End If

        If registered Then
            ' The menus are unlocked after a hash match even when the silent registration reported
            ' an error.
            setAsRegistered(True)
        Else
            Dim tmpOk As Boolean = False
            tmpOk = extendedCheckRegInfo()
            If tmpOk Then
                setAsRegistered(True)
            Else
                setAsRegistered(False)
                My.Settings.checkForUpdatesOnStartup = False
                ' My.Application is one per thread: the autosave timer runs on the UI thread's
                Me.Invoke(New MethodInvoker(Sub() My.Application.stopAutoSave()))
                My.Settings.BackupOnStartup = False
                My.Settings.BackupOnExit = False
                My.Settings.doAutoSave = False
            End If
        End If
    End Sub
#End Region

#Region "unilanguage"
    ''' <summary>
    ''' Pads to two digits for date strings: 7 gives 07 and 12 gives 12. Any value below 10,
    ''' including a negative one, gets the leading zero.
    ''' </summary>
    Private Function setUniDate(ByVal whichInt As Integer) As String
        If whichInt < 10 Then
            Return "0" & whichInt
        Else
            Return whichInt
        End If
    End Function

#End Region

#Region "appearance"
    ''' <summary>
    ''' Enables the update, backup, logo and template menu items for registered use and enables the
    ''' register item only when unregistered, so exactly one of these two groups is active.
    ''' </summary>
    Private Sub setAsRegistered(ByVal isRegistered As Boolean)
        UpdateToolStripMenuItem.Enabled = isRegistered
        CheckForUpdatesToolStripMenuItem.Enabled = isRegistered
        ChangeUpdateServerToolStripMenuItem.Enabled = isRegistered
        BackupToolStripMenuItem.Enabled = isRegistered
        AutoBackupSettingsToolStripMenuItem.Enabled = isRegistered
        RecoverAutoBackupToolStripMenuItem.Enabled = isRegistered
        SetLogoToolStripMenuItem.Enabled = isRegistered
        ImportTemplateToolStripMenuItem.Enabled = isRegistered
        RegisterToolStripMenuItem.Enabled = Not isRegistered
    End Sub
#End Region


End Class
