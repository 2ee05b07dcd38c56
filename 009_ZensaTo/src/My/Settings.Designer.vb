Option Strict On
Option Explicit On


Namespace My
   
   <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), _
    Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
   Partial Friend NotInheritable Class MySettings
      Inherits Global.System.Configuration.ApplicationSettingsBase
      
      Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)
      
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
      Private Shared addedHandler As Boolean

      Private Shared addedHandlerLockObject As New Object

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
      Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
         If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
         End If
      End Sub
#End If
#End Region
      
      Public Shared ReadOnly Property [Default]() As MySettings
         Get
            
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
            Return defaultInstance
         End Get
      End Property
      
      <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
       Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
       Global.System.Configuration.DefaultSettingValueAttribute("Data Source=localhost\SQLEXPRESS;Initial Catalog=simplyfactDB;User ID=sa;Password=simplyfact"), _
       Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString)> _
      Public ReadOnly Property simplyfactDBConnectionString() As String
         Get
            Return CType(Me("simplyfactDBConnectionString"),String)
         End Get
      End Property
      
      <Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), _
       Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
       Global.System.Configuration.ApplicationScopedSettingAttribute(), _
       Global.System.Configuration.DefaultSettingValueAttribute("Data Source=.\SQLEXPRESS;AttachDbFilename=""D:\SimplyFact\Staging\to_version 2.0\x3"& _
          "2\SimplyFact\SimplyFact\connection\simplyfactDB.mdf"";Integrated Security=True;Mul"& _
          "tipleActiveResultSets=True;User Instance=True")> _
      Public ReadOnly Property simplyfactDBConnectionString1() As String
         Get
            Return CType(Me("simplyfactDBConnectionString1"),String)
         End Get
      End Property
   End Class
   
   <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
   Friend Module MySettingsProperty
      
      <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
      Friend ReadOnly Property Settings() As Global.ZensaTo.My.MySettings
         Get
            Return Global.ZensaTo.My.MySettings.Default
         End Get
      End Property
   End Module
End Namespace

Namespace My
    
    Partial Class MySettings
        
        Private Sub MySettings_SettingsLoaded(ByVal sender As Object, ByVal e As System.Configuration.SettingsLoadedEventArgs) Handles Me.SettingsLoaded
            'we can use the app.config database (next line), but we want to overwrite that with the existence of a text file
            '  in the user folder. this folder will contain information about where the database is located.
            
            'process connection file to find out where the database is located:
            Dim fileName As String = System.Environment.CurrentDirectory & "\centraldblocation.txt"

            If (System.IO.File.Exists(fileName)) Then

                Dim sr As New System.IO.StreamReader(fileName)

                sr.Close()
                sr = System.IO.File.OpenText(fileName)

                Dim tekst As String = Nothing
                tekst = sr.ReadToEnd()
                sr.Close()

                Settings("simplyfactDBConnectionString") = tekst

            End If
            
      End Sub
      
   End Class
   
End Namespace
