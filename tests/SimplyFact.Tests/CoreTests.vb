Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports SimplyFact
Imports Xunit

''' <summary>
''' What every form of SimplyFact stands on: the language files (read from the install folder the
''' suite's registry key names), the error log behind Main.err, and the automatic database backup.
''' </summary>
<Collection("registry"), KeepsInstallValues>
Public Class CoreTests

    ''' <summary>The program's own settings (My.Settings), set as the Settings form saves them.</summary>
    Private Shared Sub SetSetting(name As String, value As Object)
        ' The settings class is looked up by name in the program's own assembly, and its Default
        ' instance is read with both public and non-public flags, so the test can reach it from
        ' outside the program.
        Dim settingsType As Type = GetType(cGeneral).Assembly.GetType("SimplyFact.My.MySettings")
        Dim settings As ApplicationSettingsBase = CType(settingsType.GetProperty("Default", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), ApplicationSettingsBase)
        ' Only the value held in memory changes, because nothing here calls Save. The new language
        ' therefore lasts for this process, and cGeneral created afterwards reads it.
        settings(name) = value
    End Sub

    ''' <summary>An install folder registered as the installer does, with Dutch captions and messages.</summary>
    Private Shared Function DutchInstall() As String
        Dim dir As String = InstallDir.Create()
        ' Each entry maps a tag, as it stands in a control's Tag, to its Dutch text, with a
        ' semicolon between them. Captions and messages go in two files of the same language
        ' folder.
        InstallDir.WriteLanguageFile(dir, "Nederlands", "Nederlands.txt", "# captions", "<Invoice>;Factuur", "<Save>;Opslaan")
        InstallDir.WriteLanguageFile(dir, "Nederlands", "messages.txt", "<Backup ready>;Reservekopie klaar")
        ' The setting must name the folder the files were written to, "Nederlands", or the Dutch
        ' entries are never read.
        SetSetting("language", "Nederlands")
        Return dir
    End Function

    <Fact>
    Public Sub TranslatesCaptionsAndMessagesFromTheInstallFolderOfTheRegistry()
        DutchInstall()
        ' The object is never used; the test relies on its construction to fill the shared
        ' languagefile and mMessages that are read below.
        Dim general As New cGeneral()

        ' A form tagged "<Invoice>" gets "Factuur" as its Text, and the button tagged "<Save>"
        ' gets "Opslaan", so both the form and its child controls are translated.
        Using frm As New Form() With {.Tag = "<Invoice>"}
            Dim save As New Button() With {.Tag = "<Save>"}
            frm.Controls.Add(save)
            cGeneral.languagefile.LoadCaptions(frm)
            Assert.Equal("Factuur", frm.Text)
            Assert.Equal("Opslaan", save.Text)
        End Using
        Assert.Equal("Reservekopie klaar", cGeneral.mMessages.translateEntry("<Backup ready>"))
    End Sub

    <Fact>
    Public Sub ErrorPathsWriteToTheErrorLog()
        ' The Guid makes the marker unique, so an older entry in the same log file cannot satisfy
        ' the assertion.
        Dim marker As String = "core test " & Guid.NewGuid().ToString("N")
        Main.err.appendError(New InvalidOperationException(marker), "<extra info>")

        ' The log is read from the roaming application data folder, under SimplyFact, where the
        ' error path is expected to append.
        Dim log As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "SimplyFact", "error_log.txt")
        Dim text As String = File.ReadAllText(log)
        Assert.Contains(marker, text)
        Assert.Contains("<extra info>", text)
    End Sub

    <Fact>
    Public Sub DatabaseBackupsAreRotatedAndOneIsRestored()
        DutchInstall()
        Dim general As New cGeneral()
        Using db As New SqlStandIn()
            ' The program's assembly is pointed at this test's own database, so the backups and
            ' the restore below touch nothing shared. The Finally puts it back.
            db.UseFor(GetType(cBackupAndRestore).Assembly)
            Try
                Dim folder As String = Path.Combine(db.Folder, "backups") & Path.DirectorySeparatorChar
                Dim xmlFolder As String = Path.Combine(db.Folder, "complete") & Path.DirectorySeparatorChar
                Directory.CreateDirectory(xmlFolder)
                ' at most 2 backups of one day, 3 in all
                Dim backup As New cBackupAndRestore(3, 2)

                ' Three backups of one day leave two files, _01 and _02. The per-day limit of 2
                ' holds, and the suffix counts from 01.
                For i As Integer = 1 To 3
                    backup.doBackup(folder, "autobackup_2024_01_01", xmlFolder)
                Next
                Assert.Equal({"autobackup_2024_01_01_01.bak", "autobackup_2024_01_01_02.bak"},
                             Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray())
                ' Two backups of the next day make 2 + 2 = 4 files against the overall limit of 3.
                ' The assertions then expect three files to remain, the new day's _01 among them.
                backup.doBackup(folder, "autobackup_2024_01_02", xmlFolder)
                backup.doBackup(folder, "autobackup_2024_01_02", xmlFolder)
                Dim kept As String() = Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).ToArray()
                Assert.Equal(3, kept.Length)
                Assert.Contains("autobackup_2024_01_02_01.bak", kept)

                ' a sector added after the last backup is gone once that backup is restored
                Using conn As New SqlConnection(db.ConnectionString)
                    conn.Open()
                    Using cmd As New SqlCommand("INSERT INTO Sectors (name) VALUES (@name)", conn)
                        cmd.Parameters.AddWithValue("@name", "after the backup")
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
                ' The restore uses the first backup of the second day. The Sectors row inserted
                ' after that backup must be gone afterwards, which shows the whole database was
                ' replaced.
                backup.restoreBackup(folder & "autobackup_2024_01_02_01.bak")
                Using conn As New SqlConnection(db.ConnectionString)
                    conn.Open()
                    Using cmd As New SqlCommand("SELECT COUNT(*) FROM Sectors WHERE name = @name", conn)
                        cmd.Parameters.AddWithValue("@name", "after the backup")
                        Assert.Equal(0, CInt(cmd.ExecuteScalar()))
                    End Using
                End Using
            Finally
                SqlStandIn.Instance.UseFor(GetType(cBackupAndRestore).Assembly)
            End Try
        End Using
    End Sub

End Class
