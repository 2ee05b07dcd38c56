Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit

''' <summary>
''' SimplyFact's start: the program runs as My.Application runs it (its own entry point, in an
''' application domain of its own with the program's config file), the installer's registry values
''' in place and the SQL Server stand-in behind the connection string.
''' </summary>
<Collection("registry")>
Public Class StartTests

    <Fact>
    Public Sub StartsTheMainFormWithItsStartPanelInTrialMode()
        WriteInstallValues(firstRun:=True)
        Dim seen As Dictionary(Of String, String) = RunSimplyFact()

        Assert.Equal("Main", seen("form"))
        Assert.Equal("StartPanel", seen("panel1"))
        Assert.Equal("&File", seen("FileMenu"))
        Assert.Contains("Demo verloopt binnen 14 dagen.", seen("messages"))
        Assert.Equal("True", seen("RegisterToolStripMenuItem"))
        Assert.Equal("False", seen("CheckForUpdatesToolStripMenuItem"))
    End Sub

    <Fact>
    Public Sub ClosesWhenTheInstallerLeftNoFirstRun()
        WriteInstallValues(firstRun:=False)
        Dim seen As Dictionary(Of String, String) = RunSimplyFact()

        Assert.Contains("Demo verlopen, programma wordt afgesloten", seen("messages"))
        Assert.False(seen.ContainsKey("form"), "the main form stayed open")
    End Sub

    ''' <summary>What the installer left: the program folder, the language and (or not) firstrun.</summary>
    Private Shared Sub WriteInstallValues(ByVal firstRun As Boolean)
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(InstallDir.Key)
            key.SetValue("InstallPath", AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar)
            key.SetValue("Language", "Nederlands")
            For Each name As String In {"firstrun", "startdate", "startdatecheck", "installKey", "hash", "installedVersion"}
                key.DeleteValue(name, False)
            Next
            If firstRun Then key.SetValue("firstrun", "1")
        End Using
    End Sub

    ''' <summary>
    ''' Runs SimplyFact.exe's entry point in its own application domain and answers what the start
    ''' asks; returns what the main window showed once it stood with its start panel, and the texts
    ''' of the message boxes.
    ''' </summary>
    Private Shared Function RunSimplyFact() As Dictionary(Of String, String)
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        ' Mono reads a setting's connection string from the applicationSettings section, not from
        ' connectionStrings: the program's config with the stand-in's there
        Dim connection As String = "<setting name=""simplyfactDBConnectionString"" serializeAs=""String""><value>Data Source=" & SqlStandIn.DataSource & ";Initial Catalog=simplyfactDB;User ID=sa;Password=simplyfact</value></setting>"
        Dim section As String = "type=""System.Configuration.ClientSettingsSection, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"" requirePermission=""false"" />"
        Dim config As String = Path.Combine(Path.GetTempPath(), "sf_start_" & Guid.NewGuid().ToString("N") & ".config")
        File.WriteAllText(config, File.ReadAllText(Path.Combine(dir, "SimplyFact.exe.config")) _
            .Replace("</configSections>", "<sectionGroup name=""applicationSettings"" type=""System.Configuration.ApplicationSettingsGroup, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"">" &
                     "<section name=""SimplyFact.My.MySettings"" " & section & "<section name=""ZensaTo.My.MySettings"" " & section & "</sectionGroup></configSections>") _
            .Replace("</configuration>", "<applicationSettings><SimplyFact.My.MySettings>" & connection & "</SimplyFact.My.MySettings>" &
                     "<ZensaTo.My.MySettings>" & connection & "</ZensaTo.My.MySettings></applicationSettings></configuration>"))
        Dim setup As New AppDomainSetup() With {.ApplicationBase = dir, .ConfigurationFile = config}
        Dim domain As AppDomain = AppDomain.CreateDomain("SimplyFact", Nothing, setup)
        Dim failure As Exception = Nothing
        Dim runner As New Thread(Sub()
                                     Try
                                         domain.DoCallBack(AddressOf StartAnswering)
                                         domain.ExecuteAssembly(Path.Combine(dir, "SimplyFact.exe"))
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                 End Sub)
        runner.SetApartmentState(ApartmentState.STA)
        runner.Start()
        Assert.True(runner.Join(120000), "SimplyFact did not close; messages: " & CStr(domain.GetData("messages")))
        If failure IsNot Nothing Then Throw New Exception("SimplyFact failed", failure)
        Dim seen As New Dictionary(Of String, String)
        For Each name As String In {"form", "panel1", "FileMenu", "RegisterToolStripMenuItem", "CheckForUpdatesToolStripMenuItem", "messages"}
            If domain.GetData(name) IsNot Nothing Then seen(name) = CStr(domain.GetData(name))
        Next
        AppDomain.Unload(domain)
        File.Delete(config)
        Return seen
    End Function

    ' Runs in SimplyFact's domain: every 200 ms answers the dialogs of the start and, once the main
    ' window stands with its start panel and the registration mode is set, notes it and closes it.
    Private Shared m_Answering As System.Threading.Timer
    Private Shared m_Answered As New HashSet(Of Form)

    Private Shared Sub StartAnswering()
        AppDomain.CurrentDomain.SetData("messages", "")
        m_Answering = New System.Threading.Timer(AddressOf Answer, Nothing, 500, Timeout.Infinite)
    End Sub

    ' one round at a time: the next is set when this one ends
    Private Shared Sub Answer(ByVal state As Object)
        Try
            AnswerOnce()
        Finally
            m_Answering.Change(200, Timeout.Infinite)
        End Try
    End Sub

    Private Shared Sub AnswerOnce()
        Dim forms As List(Of Form)
        Try
            forms = Application.OpenForms.Cast(Of Form).ToList()
        Catch
            Exit Sub
        End Try
        For Each open As Form In forms
            If m_Answered.Contains(open) OrElse Not open.IsHandleCreated OrElse Not open.Visible Then Continue For
            Dim frm As Form = open
            Select Case frm.GetType().Name
                Case "MessageBoxForm"
                    m_Answered.Add(frm)
                    Dim field As FieldInfo = frm.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                    AppDomain.CurrentDomain.SetData("messages", CStr(AppDomain.CurrentDomain.GetData("messages")) & If(field Is Nothing, frm.Text, CStr(field.GetValue(frm))) & " | ")
                    frm.BeginInvoke(New MethodInvoker(Sub() frm.DialogResult = DialogResult.No))
                Case "LoginForm"
                    ' the empty password, as the database is delivered
                    m_Answered.Add(frm)
                    Dim ok As Button = CType(Member(frm, "OK_btn"), Button)
                    frm.BeginInvoke(New MethodInvoker(Sub() ok.PerformClick()))
                Case "p_VersionUpdate", "f_Registration_ds"
                    m_Answered.Add(frm)
                    frm.BeginInvoke(New MethodInvoker(Sub() frm.Close()))
                Case "Main"
                    If forms.Count > 1 Then Continue For
                    Dim register As ToolStripMenuItem = CType(Member(frm, "RegisterToolStripMenuItem"), ToolStripMenuItem)
                    Dim panel1 As Panel = CType(Member(frm, "Panel1"), Panel)
                    ' the registration mode is set once the trial message has been answered
                    If Not CStr(AppDomain.CurrentDomain.GetData("messages")).Contains("Demo verloopt binnen") Then Continue For
                    If Not register.Enabled OrElse panel1.Controls.Count = 0 Then Continue For
                    m_Answered.Add(frm)
                    Dim domain As AppDomain = AppDomain.CurrentDomain
                    domain.SetData("form", frm.GetType().Name)
                    domain.SetData("panel1", panel1.Controls(0).GetType().Name)
                    domain.SetData("FileMenu", CType(Member(frm, "FileMenu"), ToolStripMenuItem).Text)
                    domain.SetData("RegisterToolStripMenuItem", register.Enabled.ToString())
                    domain.SetData("CheckForUpdatesToolStripMenuItem", CType(Member(frm, "CheckForUpdatesToolStripMenuItem"), ToolStripMenuItem).Enabled.ToString())
                    frm.BeginInvoke(New MethodInvoker(Sub() frm.Close()))
            End Select
        Next
    End Sub

    Private Shared Function Member(ByVal frm As Form, ByVal name As String) As Object
        Return frm.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(frm)
    End Function

End Class
