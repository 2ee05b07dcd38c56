Imports System.Configuration
Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Threading.Tasks

''' <summary>The SQL Server stand-in (SqlServerStandIn.exe under mono) on a free port with a fresh database
''' made from the schema script; stopped on Dispose (and when the test run ends).</summary>
Public Class SqlStandIn
    Implements IDisposable

    Private Shared ReadOnly s_Instance As New Lazy(Of SqlStandIn)(Function() New SqlStandIn(), True)
    Private ReadOnly m_Process As Process
    Private m_Disposed As Boolean

    Public ReadOnly Property Folder As String
    Public ReadOnly Property DatabaseFile As String
    Public ReadOnly Property Port As Integer
    Public ReadOnly Property ConnectionString As String

    ''' <summary>One stand-in for the whole test run: the programs read their connection settings once
    ''' per process.</summary>
    Public Shared ReadOnly Property Instance As SqlStandIn
        Get
            Return s_Instance.Value
        End Get
    End Property

    ''' <summary>Host and port of the run's stand-in, for a connection string's Data Source.</summary>
    Public Shared ReadOnly Property DataSource As String
        Get
            Return "127.0.0.1," & Instance.Port
        End Get
    End Property

    Public Sub New()
        Folder = Path.Combine(Path.GetTempPath(), "sfdb_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        DatabaseFile = Path.Combine(Folder, "simplyfactDB.mdf")
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SqlServerStandIn.exe")
        Dim psi As New ProcessStartInfo("mono", """" & exe & """ """ & DatabaseFile & """ --port 0 --no-browser --exit-with-stdin") With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True, .RedirectStandardError = True}
        m_Process = Process.Start(psi)
        Dim errors As Task(Of String) = m_Process.StandardError.ReadToEndAsync()
        Dim line As Task(Of String) = m_Process.StandardOutput.ReadLineAsync()
        If Not line.Wait(TimeSpan.FromSeconds(120)) OrElse line.Result Is Nothing Then
            Dispose()
            Throw New InvalidOperationException("The SQL Server stand-in did not start: " & If(errors.Wait(5000), errors.Result, ""))
        End If
        Port = Integer.Parse(Regex.Match(line.Result, "127\.0\.0\.1:(\d+)").Groups(1).Value)
        ConnectionString = "Data Source=127.0.0.1," & Port & ";Initial Catalog=simplyfactDB;User ID=sa;Password=simplyfact"
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Dispose()
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() Dispose()
    End Sub

    ''' <summary>Points the connection string setting of a program's My.Settings (the assembly's) at this
    ''' stand-in, as its config file or centraldblocation.txt do in the installed layout. One test class
    ''' at a time: Mono's settings load is not safe from two threads.</summary>
    Public Sub UseFor(program As Assembly)
        SyncLock s_Instance
            Dim settingsType As Type = program.GetTypes().First(Function(t) t.Name = "MySettings" AndAlso t.Namespace IsNot Nothing AndAlso t.Namespace.EndsWith("My"))
            Dim settings As ApplicationSettingsBase = CType(settingsType.GetProperty("Default", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), ApplicationSettingsBase)
            settings("simplyfactDBConnectionString") = ConnectionString
        End SyncLock
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If m_Disposed Then Return
        m_Disposed = True
        Try
            If Not m_Process.HasExited Then m_Process.Kill()
            m_Process.WaitForExit(5000)
        Catch ex As InvalidOperationException
        End Try
        Try
            Directory.Delete(Folder, True)
        Catch ex As IOException
        End Try
    End Sub
End Class
