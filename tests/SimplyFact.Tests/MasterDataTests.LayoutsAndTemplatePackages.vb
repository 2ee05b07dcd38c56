Imports System.Configuration
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' The layout lists, the names in them and the layouts saved, the shipped log locations, and a
' template package's samples.
Partial Public Class MasterDataTests

    ''' <summary>
    ''' Each Fact hands its job to RunJob by name through NameOf, so renaming a job method changes
    ''' the string with it and the test keeps finding its job.
    ''' </summary>
    <Fact> Public Sub SettingsListEachDocumentsLayoutsByName()
        RunJob(NameOf(SettingsLayoutListsJob))
    End Sub

    <Fact> Public Sub SettingsAreSavedWithTheLayoutsShown()
        RunJob(NameOf(SettingsKeptJob))
    End Sub

    <Fact> Public Sub AutomaticBackupAndPdfsWorkWithTheShippedLogLocations()
        RunJob(NameOf(ShippedLogLocationsJob))
    End Sub

    <Fact> Public Sub TemplatePackageIsInstalledWithItsSamples()
        RunJob(NameOf(TemplatePackageJob))
    End Sub

    <Fact> Public Sub TemplatePackageKeepsItsFileNamesWhenTheFolderEndsInASeparator()
        RunJob(NameOf(TemplatePackageFolderWithSeparatorJob))
    End Sub

    Private Shared Sub SettingsLayoutListsJob()
        ' Tools > Settings: each document's layout list holds its layouts; the reminder list names
        ' the installed plug-in as cToPDF loads it
        Dim settings As Form = FromMenu("SettingsToolStripMenuItem", "f_Settings")
        ' All eight layout combo boxes are checked in turn, and the assertion message names the
        ' one found empty.
        For Each list As String In {"in_Template_combo", "out_Template_combo", "out_rem_Template_combo", "offert_Template_combo", "order_Template_combo", "delnote_Template_combo", "creditnote_Template_combo", "workfiche_Template_combo"}
            Assert.True(CType(Ctl(settings, list), ComboBox).Items.Count > 0, list & " is empty")
        Next
        ' Items is a non-generic collection, so it is cast to Object and each item turned into a
        ' string before the exact plug-in name is looked for; this is the same plug-in file the
        ' package job copies from templates\rem_outgoing.
        Assert.Contains("Simplytplpluginoutremtemplate3", CType(Ctl(settings, "out_rem_Template_combo"), ComboBox).Items.Cast(Of Object).Select(Function(item) CStr(item)))
    End Sub

    Private Shared Sub SettingsKeptJob()
        ' Tools > Settings saved: the invoice layouts as shown
        Dim settings As Form = FromMenu("SettingsToolStripMenuItem", "f_Settings")
        ' The entry is added before the click, because the save runs inside Save_Btn's click and
        ' "restart" is what the test answers No to.
        s_AnswerNo.Add("restart")
        Click(settings, "Save_Btn")
        ' Both settings are read back after the save; each has to hold "Default_1".
        Assert.Equal("Default_1", CStr(Setting("myOutInvoiceTemplate")))
        Assert.Equal("Default_1", CStr(Setting("myRemOutInvoiceTemplate")))
    End Sub

    Private Shared Sub ShippedLogLocationsJob()
        ' the document log locations as shipped, in the program folder SimplyFact starts in
        Dim programFolder As String = AppDomain.CurrentDomain.BaseDirectory
        ' The working directory is kept here and put back first in the Finally block, so that
        ' later jobs run in the directory they started in.
        Dim currentDirectory As String = Environment.CurrentDirectory
        ' A log location given relative to the working directory then lands under programFolder,
        ' which is where the PDF is looked for further down.
        Environment.CurrentDirectory = programFolder
        Dim settings As ApplicationSettingsBase = ProgramSettings(s_Program)
        For Each logSetting As String In {"myInvoiceLogLocation", "myOrderLogLocation", "myOffertLogLocation", "myDelNotesLogLocation", "myCreditNotesLogLocation", "myWorkfichesLogLocation", "myEmailLogLocation"}
            ' Each log setting is reset to the default declared on its settings property, which
            ' drops any value an earlier job stored.
            settings(logSetting) = settings.Properties(logSetting).DefaultValue
        Next
        ' saved at the exit and read at the next start
        settings.Save()
        ' Reload re-reads what Save just wrote, as the next start would.
        settings.Reload()
        PointAtStandIn()
        ' The "N" format gives 32 hex digits without hyphens, so each run gets a folder of its
        ' own; it is removed in the Finally block.
        Dim root As String = Path.Combine(Path.GetTempPath(), "sf_shipped_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(root, "db"))
        Directory.CreateDirectory(Path.Combine(root, "files"))
        Try
            ' File > Backup > Auto backup settings: the backup's folders; then the backup made
            Dim backupSettings As Form = FromMenu("AutoBackupSettingsToolStripMenuItem", "f_AutoBackupSettings")
            ' Both backup folders end in the directory separator; the check below expects
            ' CompleteBackup inside the files folder.
            SetText(backupSettings, "BULocationTextBox", Path.Combine(root, "db") & Path.DirectorySeparatorChar)
            SetText(backupSettings, "BU_xml_LocationTextBox", Path.Combine(root, "files") & Path.DirectorySeparatorChar)
            ' The timed auto-save is turned off, so the backup invoked below is the only one and
            ' exactly one autobackup_*.bak is expected.
            CType(Ctl(backupSettings, "AutoSaveMinutes_cb"), CheckBox).Checked = False
            Click(backupSettings, "Save_btn")
            ' My.MyProject and its Application property are Friend members, so NonPublic has to be
            ' among the binding flags; GetValue gets Nothing because the property is Shared.
            Dim application As Object = s_Program.GetType("SimplyFact.My.MyProject").GetProperty("Application", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Nothing)
            Invoke(application, "doBackup")
            ' "rror" catches both "Error" and "error", whichever case the message starts with.
            Assert.DoesNotContain(s_Messages, Function(m) m.Contains("rror") OrElse m.Contains("legal form"))
            Assert.Single(Directory.GetFiles(Path.Combine(root, "db"), "autobackup_*.bak"))
            Assert.True(Directory.Exists(Path.Combine(root, "files", "CompleteBackup", "Invoices_log")), "the invoices' log folder was not copied")

            ' an invoice's PDF, as the invoice lists make it, in the invoices' log folder
            Dim invoice As Long = NewInvoice("MLOG")
            ' typeOfDoc is only reachable through reflection, so "outgoing" is parsed by name; the
            ' invoice id is passed as Decimal to FactObject, and cToPDF is built from that object.
            Dim pdf As Object = Activator.CreateInstance(s_Program.GetType("SimplyFact.cToPDF"), Activator.CreateInstance(s_Program.GetType("SimplyFact.FactObject"), CDec(invoice), [Enum].Parse(s_Program.GetType("SimplyFact.typeOfDoc"), "outgoing")))
            Invoke(pdf, "pdfFunc", False, False, False, False, False, False, False, False)
            ' The file name is out_<inv_nr>_<id>.pdf: an invoice with number 7 and id 42 gives
            ' out_7_42.pdf. Every PDF file starts with "%PDF", so the header alone shows a PDF was
            ' written.
            Assert.StartsWith("%PDF", File.ReadAllText(Path.Combine(programFolder, "Invoices_log", "out", "pdf", "out_" & CStr(Scalar("SELECT inv_nr FROM Out_Invoice WHERE id = @p0", invoice)) & "_" & invoice & ".pdf")))
        Finally
            Environment.CurrentDirectory = currentDirectory
            Directory.Delete(root, True)
            ' Only the out branch of the program folder's Invoices_log is removed; the rest of
            ' that folder is left as it was.
            If Directory.Exists(Path.Combine(programFolder, "Invoices_log", "out")) Then Directory.Delete(Path.Combine(programFolder, "Invoices_log", "out"), True)
        End Try
    End Sub

    ''' <summary>
    ''' A plug-in package is built from a copied shipped reminder plug-in and two samples named
    ''' rem_&lt;name&gt;. It is described with the install generator, zipped, imported through File
    ''' &gt; Import template, and the installed files are then checked.
    ''' </summary>
    Private Shared Sub TemplatePackageJob()
        Dim programFolder As String = AppDomain.CurrentDomain.BaseDirectory
        Dim folder As String = Path.Combine(Path.GetTempPath(), "sf_package_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        ' a reminder plug-in, with its samples (a text and a picture) beside it
        File.Copy(Path.Combine(programFolder, "templates", "rem_outgoing", "Simplytplpluginoutremtemplate3.dll"), Path.Combine(folder, "PackagedReminder.dll"))
        File.WriteAllText(Path.Combine(folder, "rem_PackagedReminder.txt"), "The packaged reminder")
        File.Copy(Path.Combine(programFolder, "logo.bmp"), Path.Combine(folder, "rem_PackagedReminder.png"))
        ' The expected install paths are listed before the Try, so the Finally block can delete
        ' each one whether or not the install got that far.
        Dim installed As String() = {Path.Combine(programFolder, "templates", "rem_outgoing", "PackagedReminder.dll"), Path.Combine(programFolder, "templates", "rem_outgoing", "PackagedReminder.xml"),
                                     Path.Combine(programFolder, "samples", "rem_PackagedReminder.txt"), Path.Combine(programFolder, "samples", "rem_PackagedReminder.png")}
        Try
            ' Admin > Template install generator: the package's description beside its files
            MenuDialog("TemplateInstallGeneratorToolStripMenuItem", "TemplateInstallGenerator", Sub(generator)
                                                                                                     SetText(generator, "Name_tb", "PackagedReminder")
                                                                                                     ' "outgoing" with the reminder box ticked is what
                                                                                                     ' puts the plug-in under templates\rem_outgoing,
                                                                                                     ' where the expected paths look for it.
                                                                                                     CType(Ctl(generator, "Type_combo"), ComboBox).SelectedItem = "outgoing"
                                                                                                     CType(Ctl(generator, "IsReminder_cb"), CheckBox).Checked = True
                                                                                                     SetText(generator, "Folder_tb", folder)
                                                                                                     ' install.xml is written into the package folder, so
                                                                                                     ' the zip built afterwards contains it.
                                                                                                     SetText(generator, "TargetDir_tb", Path.Combine(folder, "install.xml"))
                                                                                                     Click(generator, "Continue_btn")
                                                                                                     generator.Close()
                                                                                                 End Sub)
            WaitFor(Function() s_Messages.Contains("Installer generated"), "no installer was generated")
            ' The archive is written beside the folder, not inside it, so it does not take in
            ' itself.
            Dim package As String = UpdateServer.UpdateServer.ZipBuild(folder, folder & ".zip")

            ' File > Import template: the package chosen, unpacked, then installed
            MenuDialog("ImportTemplateToolStripMenuItem", "f_TemplateInstaller_ds", Sub(installer)
                                                                                        ' The package path is queued before the click that
                                                                                        ' asks for a file.
                                                                                        s_Files.Enqueue(package)
                                                                                        Click(installer, "SelectTarget_btn")
                                                                                        Click(installer, "User_btn11")
                                                                                        Click(installer, "User_btn11")
                                                                                        installer.Close()
                                                                                    End Sub)
            WaitFor(Function() File.Exists(installed(0)), "the plug-in was not installed")
            Assert.DoesNotContain(s_Messages, Function(m) m.Contains("Exception"))
            ' The text has to match exactly, which shows the sample's own content was installed
            ' under its name.
            Assert.Equal("The packaged reminder", File.ReadAllText(installed(2)))
            Assert.True(File.Exists(installed(3)), "the picture was not installed")
        Finally
            ' The loop variable named file hides the File class (names are case-insensitive),
            ' hence IO.File inside the loop.
            For Each file As String In installed
                If IO.File.Exists(file) Then IO.File.Delete(file)
            Next
            Directory.Delete(folder, True)
            ' The zip lies outside the folder, so it has to be deleted on its own.
            If IO.File.Exists(folder & ".zip") Then IO.File.Delete(folder & ".zip")
        End Try
    End Sub

    Private Shared Sub TemplatePackageFolderWithSeparatorJob()
        ' the folder as a folder dialog gives a drive's root: with its separator at the end
        Dim folder As String = Path.Combine(Path.GetTempPath(), "sf_package_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "rem_PackagedReminder.txt"), "The packaged reminder")
        Try
            ' Admin > Template install generator: the package's description names its files
            MenuDialog("TemplateInstallGeneratorToolStripMenuItem", "TemplateInstallGenerator", Sub(generator)
                                                                                                     SetText(generator, "Name_tb", "PackagedReminder")
                                                                                                     CType(Ctl(generator, "Type_combo"), ComboBox).SelectedItem = "outgoing"
                                                                                                     ' With the separator appended, the folder text ends
                                                                                                     ' the way a drive root's does.
                                                                                                     SetText(generator, "Folder_tb", folder & Path.DirectorySeparatorChar)
                                                                                                     SetText(generator, "TargetDir_tb", Path.Combine(folder, "install.xml"))
                                                                                                     Click(generator, "Continue_btn")
                                                                                                     generator.Close()
                                                                                                 End Sub)
            WaitFor(Function() s_Messages.Contains("Installer generated"), "no installer was generated")
            ' The markers require an element whose text is exactly the bare file name, with no
            ' part of the folder or a separator before it.
            Assert.Contains(">rem_PackagedReminder.txt<", File.ReadAllText(Path.Combine(folder, "install.xml")))
        Finally
            ' install.xml sits inside the folder, so this one delete removes it too.
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
