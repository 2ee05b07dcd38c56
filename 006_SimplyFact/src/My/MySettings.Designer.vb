Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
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
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=localhost\SQLEXPRESS;Initial Catalog=simplyfactDB;User ID=sa;Password=simplyfact")>  _
        Public ReadOnly Property simplyfactDBConnectionString() As String
            Get
                Return CType(Me("simplyfactDBConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nederlands")>  _
        Public Property language() As String
            Get
                Return CType(Me("language"),String)
            End Get
            Set
                Me("language") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property defaultCurrency() As Long
            Get
                Return CType(Me("defaultCurrency"),Long)
            End Get
            Set
                Me("defaultCurrency") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("My Company")>  _
        Public Property myCompanyName() As String
            Get
                Return CType(Me("myCompanyName"),String)
            End Get
            Set
                Me("myCompanyName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0000000000")>  _
        Public Property myVat() As String
            Get
                Return CType(Me("myVat"),String)
            End Get
            Set
                Me("myVat") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0000000000")>  _
        Public Property myLocationId() As String
            Get
                Return CType(Me("myLocationId"),String)
            End Get
            Set
                Me("myLocationId") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Street")>  _
        Public Property myStreet() As String
            Get
                Return CType(Me("myStreet"),String)
            End Get
            Set
                Me("myStreet") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Zip")>  _
        Public Property myZip() As String
            Get
                Return CType(Me("myZip"),String)
            End Get
            Set
                Me("myZip") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("City")>  _
        Public Property myCity() As String
            Get
                Return CType(Me("myCity"),String)
            End Get
            Set
                Me("myCity") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("000-0000000-00")>  _
        Public Property myAccount() As String
            Get
                Return CType(Me("myAccount"),String)
            End Get
            Set
                Me("myAccount") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0000000000")>  _
        Public Property myIban() As String
            Get
                Return CType(Me("myIban"),String)
            End Get
            Set
                Me("myIban") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property myBank() As Long
            Get
                Return CType(Me("myBank"),Long)
            End Get
            Set
                Me("myBank") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("my@email.me")>  _
        Public Property myEmail() As String
            Get
                Return CType(Me("myEmail"),String)
            End Get
            Set
                Me("myEmail") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("+00 000 000000")>  _
        Public Property myPhone() As String
            Get
                Return CType(Me("myPhone"),String)
            End Get
            Set
                Me("myPhone") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("+00 000 000000")>  _
        Public Property myFax() As String
            Get
                Return CType(Me("myFax"),String)
            End Get
            Set
                Me("myFax") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("www.mywebsite.me")>  _
        Public Property myWebsite() As String
            Get
                Return CType(Me("myWebsite"),String)
            End Get
            Set
                Me("myWebsite") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Free Text")>  _
        Public Property myFreeText() As String
            Get
                Return CType(Me("myFreeText"),String)
            End Get
            Set
                Me("myFreeText") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myNumFixCount() As Long
            Get
                Return CType(Me("myNumFixCount"),Long)
            End Get
            Set
                Me("myNumFixCount") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myNumCustomPrefix() As Long
            Get
                Return CType(Me("myNumCustomPrefix"),Long)
            End Get
            Set
                Me("myNumCustomPrefix") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property myNumBookYear() As Long
            Get
                Return CType(Me("myNumBookYear"),Long)
            End Get
            Set
                Me("myNumBookYear") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Default_1")>  _
        Public Property myInvoiceTemplate() As String
            Get
                Return CType(Me("myInvoiceTemplate"),String)
            End Get
            Set
                Me("myInvoiceTemplate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property myAutoCreateBookyear() As Boolean
            Get
                Return CType(Me("myAutoCreateBookyear"),Boolean)
            End Get
            Set
                Me("myAutoCreateBookyear") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Invoices_log")>  _
        Public Property myInvoiceLogLocation() As String
            Get
                Return CType(Me("myInvoiceLogLocation"),String)
            End Get
            Set
                Me("myInvoiceLogLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myInvoiceSaveAsPdf() As Boolean
            Get
                Return CType(Me("myInvoiceSaveAsPdf"),Boolean)
            End Get
            Set
                Me("myInvoiceSaveAsPdf") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myInvoiceSaveAsData() As Boolean
            Get
                Return CType(Me("myInvoiceSaveAsData"),Boolean)
            End Get
            Set
                Me("myInvoiceSaveAsData") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myInvoiceSaveAsTxt() As Boolean
            Get
                Return CType(Me("myInvoiceSaveAsTxt"),Boolean)
            End Get
            Set
                Me("myInvoiceSaveAsTxt") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Disclaimer")>  _
        Public Property myInvoiceDisclaimer() As String
            Get
                Return CType(Me("myInvoiceDisclaimer"),String)
            End Get
            Set
                Me("myInvoiceDisclaimer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property myEmailUseBuiltinEmail() As Boolean
            Get
                Return CType(Me("myEmailUseBuiltinEmail"),Boolean)
            End Get
            Set
                Me("myEmailUseBuiltinEmail") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("out.host.com")>  _
        Public Property myEmailSmtpOut() As String
            Get
                Return CType(Me("myEmailSmtpOut"),String)
            End Get
            Set
                Me("myEmailSmtpOut") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("email@from.me")>  _
        Public Property myEmailFrom() As String
            Get
                Return CType(Me("myEmailFrom"),String)
            End Get
            Set
                Me("myEmailFrom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("my name")>  _
        Public Property myEmailSendersName() As String
            Get
                Return CType(Me("myEmailSendersName"),String)
            End Get
            Set
                Me("myEmailSendersName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("replyto@email.me")>  _
        Public Property myEmailReplyTo() As String
            Get
                Return CType(Me("myEmailReplyTo"),String)
            End Get
            Set
                Me("myEmailReplyTo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("my organisation")>  _
        Public Property myEmailOrganisation() As String
            Get
                Return CType(Me("myEmailOrganisation"),String)
            End Get
            Set
                Me("myEmailOrganisation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Emails_log")>  _
        Public Property myEmailLogLocation() As String
            Get
                Return CType(Me("myEmailLogLocation"),String)
            End Get
            Set
                Me("myEmailLogLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myEmailSaveAsPdf() As Boolean
            Get
                Return CType(Me("myEmailSaveAsPdf"),Boolean)
            End Get
            Set
                Me("myEmailSaveAsPdf") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myEmailSaveAsData() As Boolean
            Get
                Return CType(Me("myEmailSaveAsData"),Boolean)
            End Get
            Set
                Me("myEmailSaveAsData") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myEmailSaveAsTxt() As Boolean
            Get
                Return CType(Me("myEmailSaveAsTxt"),Boolean)
            End Get
            Set
                Me("myEmailSaveAsTxt") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myNumUseFixCount() As Boolean
            Get
                Return CType(Me("myNumUseFixCount"),Boolean)
            End Get
            Set
                Me("myNumUseFixCount") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myNumUseCustomPrefix() As Boolean
            Get
                Return CType(Me("myNumUseCustomPrefix"),Boolean)
            End Get
            Set
                Me("myNumUseCustomPrefix") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property myNumUseDatePrefix() As Boolean
            Get
                Return CType(Me("myNumUseDatePrefix"),Boolean)
            End Get
            Set
                Me("myNumUseDatePrefix") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property myNumDateUseYears() As Boolean
            Get
                Return CType(Me("myNumDateUseYears"),Boolean)
            End Get
            Set
                Me("myNumDateUseYears") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property myNumDateUseMonths() As Boolean
            Get
                Return CType(Me("myNumDateUseMonths"),Boolean)
            End Get
            Set
                Me("myNumDateUseMonths") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myNumDateUseDays() As Boolean
            Get
                Return CType(Me("myNumDateUseDays"),Boolean)
            End Get
            Set
                Me("myNumDateUseDays") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("BE")>  _
        Public Property myCountry() As String
            Get
                Return CType(Me("myCountry"),String)
            End Get
            Set
                Me("myCountry") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property myNumYearType() As Long
            Get
                Return CType(Me("myNumYearType"),Long)
            End Get
            Set
                Me("myNumYearType") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Times New Roman")>  _
        Public Property InvoicesStylesFont() As String
            Get
                Return CType(Me("InvoicesStylesFont"),String)
            End Get
            Set
                Me("InvoicesStylesFont") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property disclaimerBackside() As Boolean
            Get
                Return CType(Me("disclaimerBackside"),Boolean)
            End Get
            Set
                Me("disclaimerBackside") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property isOnline() As Boolean
            Get
                Return CType(Me("isOnline"),Boolean)
            End Get
            Set
                Me("isOnline") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("www.google.com")>  _
        Public Property testServerLocation1() As String
            Get
                Return CType(Me("testServerLocation1"),String)
            End Get
            Set
                Me("testServerLocation1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("www.vendor-site.example")>  _
        Public Property testServerLocation2() As String
            Get
                Return CType(Me("testServerLocation2"),String)
            End Get
            Set
                Me("testServerLocation2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("www.msn.be")>  _
        Public Property testServerLocation3() As String
            Get
                Return CType(Me("testServerLocation3"),String)
            End Get
            Set
                Me("testServerLocation3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("www.microsoft.com")>  _
        Public Property testServerLocation4() As String
            Get
                Return CType(Me("testServerLocation4"),String)
            End Get
            Set
                Me("testServerLocation4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property server1Online() As Boolean
            Get
                Return CType(Me("server1Online"),Boolean)
            End Get
            Set
                Me("server1Online") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property server2Online() As Boolean
            Get
                Return CType(Me("server2Online"),Boolean)
            End Get
            Set
                Me("server2Online") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property server3Online() As Boolean
            Get
                Return CType(Me("server3Online"),Boolean)
            End Get
            Set
                Me("server3Online") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property server4Online() As Boolean
            Get
                Return CType(Me("server4Online"),Boolean)
            End Get
            Set
                Me("server4Online") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property isFirstStart() As Boolean
            Get
                Return CType(Me("isFirstStart"),Boolean)
            End Get
            Set
                Me("isFirstStart") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastCheckedForUpdates() As Date
            Get
                Return CType(Me("LastCheckedForUpdates"),Date)
            End Get
            Set
                Me("LastCheckedForUpdates") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastBackupDate() As Date
            Get
                Return CType(Me("LastBackupDate"),Date)
            End Get
            Set
                Me("LastBackupDate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property AutoSaveBackupLocation() As String
            Get
                Return CType(Me("AutoSaveBackupLocation"),String)
            End Get
            Set
                Me("AutoSaveBackupLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property BackupOnStartup() As Boolean
            Get
                Return CType(Me("BackupOnStartup"),Boolean)
            End Get
            Set
                Me("BackupOnStartup") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property BackupOnExit() As Boolean
            Get
                Return CType(Me("BackupOnExit"),Boolean)
            End Get
            Set
                Me("BackupOnExit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MaxBackups() As Integer
            Get
                Return CType(Me("MaxBackups"),Integer)
            End Get
            Set
                Me("MaxBackups") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property MaxDailyBackups() As Integer
            Get
                Return CType(Me("MaxDailyBackups"),Integer)
            End Get
            Set
                Me("MaxDailyBackups") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property doAutoSave() As Boolean
            Get
                Return CType(Me("doAutoSave"),Boolean)
            End Get
            Set
                Me("doAutoSave") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property AutoSaveMinutes() As Integer
            Get
                Return CType(Me("AutoSaveMinutes"),Integer)
            End Get
            Set
                Me("AutoSaveMinutes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property myDefaultEmailType() As Long
            Get
                Return CType(Me("myDefaultEmailType"),Long)
            End Get
            Set
                Me("myDefaultEmailType") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MyEmailTemplate_InInv() As String
            Get
                Return CType(Me("MyEmailTemplate_InInv"),String)
            End Get
            Set
                Me("MyEmailTemplate_InInv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MyEmailTemplate_OutInv() As String
            Get
                Return CType(Me("MyEmailTemplate_OutInv"),String)
            End Get
            Set
                Me("MyEmailTemplate_OutInv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MyEmailTemplate_Offert() As String
            Get
                Return CType(Me("MyEmailTemplate_Offert"),String)
            End Get
            Set
                Me("MyEmailTemplate_Offert") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MyEmailTemplate_Order() As String
            Get
                Return CType(Me("MyEmailTemplate_Order"),String)
            End Get
            Set
                Me("MyEmailTemplate_Order") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MyEmailTemplate_Workfiche() As String
            Get
                Return CType(Me("MyEmailTemplate_Workfiche"),String)
            End Get
            Set
                Me("MyEmailTemplate_Workfiche") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MyEmailTemplate_Creditnote() As String
            Get
                Return CType(Me("MyEmailTemplate_Creditnote"),String)
            End Get
            Set
                Me("MyEmailTemplate_Creditnote") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MyEmailTemplate_Delnote() As String
            Get
                Return CType(Me("MyEmailTemplate_Delnote"),String)
            End Get
            Set
                Me("MyEmailTemplate_Delnote") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Times New Roman")>  _
        Public Property myStyleFontOffert() As String
            Get
                Return CType(Me("myStyleFontOffert"),String)
            End Get
            Set
                Me("myStyleFontOffert") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Times New Roman")>  _
        Public Property myStyleFontOrder() As String
            Get
                Return CType(Me("myStyleFontOrder"),String)
            End Get
            Set
                Me("myStyleFontOrder") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Times New Roman")>  _
        Public Property myStyleFontDelNote() As String
            Get
                Return CType(Me("myStyleFontDelNote"),String)
            End Get
            Set
                Me("myStyleFontDelNote") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Times New Roman")>  _
        Public Property myStyleFontCreditNote() As String
            Get
                Return CType(Me("myStyleFontCreditNote"),String)
            End Get
            Set
                Me("myStyleFontCreditNote") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Times New Roman")>  _
        Public Property myStyleFontWorkfiche() As String
            Get
                Return CType(Me("myStyleFontWorkfiche"),String)
            End Get
            Set
                Me("myStyleFontWorkfiche") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Default_1")>  _
        Public Property myOffertTemplate() As String
            Get
                Return CType(Me("myOffertTemplate"),String)
            End Get
            Set
                Me("myOffertTemplate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Template_3")>  _
        Public Property myOrderTemplate() As String
            Get
                Return CType(Me("myOrderTemplate"),String)
            End Get
            Set
                Me("myOrderTemplate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Template_1")>  _
        Public Property myDelNoteTemplate() As String
            Get
                Return CType(Me("myDelNoteTemplate"),String)
            End Get
            Set
                Me("myDelNoteTemplate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Default_1")>  _
        Public Property myCreditNoteTemplate() As String
            Get
                Return CType(Me("myCreditNoteTemplate"),String)
            End Get
            Set
                Me("myCreditNoteTemplate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Template_1")>  _
        Public Property myWorkficheTemplate() As String
            Get
                Return CType(Me("myWorkficheTemplate"),String)
            End Get
            Set
                Me("myWorkficheTemplate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Offerts_log")>  _
        Public Property myOffertLogLocation() As String
            Get
                Return CType(Me("myOffertLogLocation"),String)
            End Get
            Set
                Me("myOffertLogLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Orders_log")>  _
        Public Property myOrderLogLocation() As String
            Get
                Return CType(Me("myOrderLogLocation"),String)
            End Get
            Set
                Me("myOrderLogLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Delnotes_log")>  _
        Public Property myDelNotesLogLocation() As String
            Get
                Return CType(Me("myDelNotesLogLocation"),String)
            End Get
            Set
                Me("myDelNotesLogLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Creditnotes_log")>  _
        Public Property myCreditNotesLogLocation() As String
            Get
                Return CType(Me("myCreditNotesLogLocation"),String)
            End Get
            Set
                Me("myCreditNotesLogLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Workfiches_log")>  _
        Public Property myWorkfichesLogLocation() As String
            Get
                Return CType(Me("myWorkfichesLogLocation"),String)
            End Get
            Set
                Me("myWorkfichesLogLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property myOffertSaveAsPdf() As Boolean
            Get
                Return CType(Me("myOffertSaveAsPdf"),Boolean)
            End Get
            Set
                Me("myOffertSaveAsPdf") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myOffertSaveAsData() As Boolean
            Get
                Return CType(Me("myOffertSaveAsData"),Boolean)
            End Get
            Set
                Me("myOffertSaveAsData") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myOffertSaveAsText() As Boolean
            Get
                Return CType(Me("myOffertSaveAsText"),Boolean)
            End Get
            Set
                Me("myOffertSaveAsText") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property myOrderSaveAsPdf() As Boolean
            Get
                Return CType(Me("myOrderSaveAsPdf"),Boolean)
            End Get
            Set
                Me("myOrderSaveAsPdf") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myOrderSaveAsData() As Boolean
            Get
                Return CType(Me("myOrderSaveAsData"),Boolean)
            End Get
            Set
                Me("myOrderSaveAsData") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myOrderSaveAsText() As Boolean
            Get
                Return CType(Me("myOrderSaveAsText"),Boolean)
            End Get
            Set
                Me("myOrderSaveAsText") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property myDelNoteSaveAsPdf() As Boolean
            Get
                Return CType(Me("myDelNoteSaveAsPdf"),Boolean)
            End Get
            Set
                Me("myDelNoteSaveAsPdf") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myDelNoteSaveAsData() As Boolean
            Get
                Return CType(Me("myDelNoteSaveAsData"),Boolean)
            End Get
            Set
                Me("myDelNoteSaveAsData") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myDelNoteSaveAsText() As Boolean
            Get
                Return CType(Me("myDelNoteSaveAsText"),Boolean)
            End Get
            Set
                Me("myDelNoteSaveAsText") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property myCreditNoteSaveAsPdf() As Boolean
            Get
                Return CType(Me("myCreditNoteSaveAsPdf"),Boolean)
            End Get
            Set
                Me("myCreditNoteSaveAsPdf") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myCreditNoteSaveAsData() As Boolean
            Get
                Return CType(Me("myCreditNoteSaveAsData"),Boolean)
            End Get
            Set
                Me("myCreditNoteSaveAsData") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myCreditNoteSaveAsText() As Boolean
            Get
                Return CType(Me("myCreditNoteSaveAsText"),Boolean)
            End Get
            Set
                Me("myCreditNoteSaveAsText") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property myWorkficheSaveAsPdf() As Boolean
            Get
                Return CType(Me("myWorkficheSaveAsPdf"),Boolean)
            End Get
            Set
                Me("myWorkficheSaveAsPdf") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myWorkficheSaveAsData() As Boolean
            Get
                Return CType(Me("myWorkficheSaveAsData"),Boolean)
            End Get
            Set
                Me("myWorkficheSaveAsData") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myWorkficheSaveAsText() As Boolean
            Get
                Return CType(Me("myWorkficheSaveAsText"),Boolean)
            End Get
            Set
                Me("myWorkficheSaveAsText") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property myOffertDisclaimer() As String
            Get
                Return CType(Me("myOffertDisclaimer"),String)
            End Get
            Set
                Me("myOffertDisclaimer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property myOrderDisclaimer() As String
            Get
                Return CType(Me("myOrderDisclaimer"),String)
            End Get
            Set
                Me("myOrderDisclaimer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property myDelNoteDisclaimer() As String
            Get
                Return CType(Me("myDelNoteDisclaimer"),String)
            End Get
            Set
                Me("myDelNoteDisclaimer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property myCreditNoteDisclaimer() As String
            Get
                Return CType(Me("myCreditNoteDisclaimer"),String)
            End Get
            Set
                Me("myCreditNoteDisclaimer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property myWorkficheDisclaimer() As String
            Get
                Return CType(Me("myWorkficheDisclaimer"),String)
            End Get
            Set
                Me("myWorkficheDisclaimer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2008-01-01")>  _
        Public Property lastSubscriptionCheck() As Date
            Get
                Return CType(Me("lastSubscriptionCheck"),Date)
            End Get
            Set
                Me("lastSubscriptionCheck") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("BTW te voldoen door medecontractant volgens KB1 art. 20")>  _
        Public Property taxFreeText() As String
            Get
                Return CType(Me("taxFreeText"),String)
            End Get
            Set
                Me("taxFreeText") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property defaultUseEuroForm() As Boolean
            Get
                Return CType(Me("defaultUseEuroForm"),Boolean)
            End Get
            Set
                Me("defaultUseEuroForm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property defaultUseNewEuroForm() As Boolean
            Get
                Return CType(Me("defaultUseNewEuroForm"),Boolean)
            End Get
            Set
                Me("defaultUseNewEuroForm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property customerAutoDutyCheck() As Boolean
            Get
                Return CType(Me("customerAutoDutyCheck"),Boolean)
            End Get
            Set
                Me("customerAutoDutyCheck") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property myInv_New_UseCustDefaults() As Boolean
            Get
                Return CType(Me("myInv_New_UseCustDefaults"),Boolean)
            End Get
            Set
                Me("myInv_New_UseCustDefaults") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myInv_Change_UseCustDefaults() As Boolean
            Get
                Return CType(Me("myInv_Change_UseCustDefaults"),Boolean)
            End Get
            Set
                Me("myInv_Change_UseCustDefaults") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property checkSubscriptionsOnStartup() As Boolean
            Get
                Return CType(Me("checkSubscriptionsOnStartup"),Boolean)
            End Get
            Set
                Me("checkSubscriptionsOnStartup") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myUseFixedProfit() As Boolean
            Get
                Return CType(Me("myUseFixedProfit"),Boolean)
            End Get
            Set
                Me("myUseFixedProfit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myFixedProfit() As Integer
            Get
                Return CType(Me("myFixedProfit"),Integer)
            End Get
            Set
                Me("myFixedProfit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myEuroFormVerticalOffset() As Integer
            Get
                Return CType(Me("myEuroFormVerticalOffset"),Integer)
            End Get
            Set
                Me("myEuroFormVerticalOffset") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property checkBookyearsOnStartup() As Boolean
            Get
                Return CType(Me("checkBookyearsOnStartup"),Boolean)
            End Get
            Set
                Me("checkBookyearsOnStartup") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myEuroFormLeftMargin() As Integer
            Get
                Return CType(Me("myEuroFormLeftMargin"),Integer)
            End Get
            Set
                Me("myEuroFormLeftMargin") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myEuroFormRightMargin() As Integer
            Get
                Return CType(Me("myEuroFormRightMargin"),Integer)
            End Get
            Set
                Me("myEuroFormRightMargin") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SortOrderQueryOutgoingInvoices() As String
            Get
                Return CType(Me("SortOrderQueryOutgoingInvoices"),String)
            End Get
            Set
                Me("SortOrderQueryOutgoingInvoices") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property AutoSaveXmlBackupLocation() As String
            Get
                Return CType(Me("AutoSaveXmlBackupLocation"),String)
            End Get
            Set
                Me("AutoSaveXmlBackupLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Search_FilterDirect() As Boolean
            Get
                Return CType(Me("Search_FilterDirect"),Boolean)
            End Get
            Set
                Me("Search_FilterDirect") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property myInvoiceMentionRpr() As Boolean
            Get
                Return CType(Me("myInvoiceMentionRpr"),Boolean)
            End Get
            Set
                Me("myInvoiceMentionRpr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
        Public Property defaultPaymentType() As Long
            Get
                Return CType(Me("defaultPaymentType"),Long)
            End Get
            Set
                Me("defaultPaymentType") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
        Public Property default_dec_quantities() As Integer
            Get
                Return CType(Me("default_dec_quantities"),Integer)
            End Get
            Set
                Me("default_dec_quantities") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property default_dec_price() As Integer
            Get
                Return CType(Me("default_dec_price"),Integer)
            End Get
            Set
                Me("default_dec_price") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property order_use_signature() As Boolean
            Get
                Return CType(Me("order_use_signature"),Boolean)
            End Get
            Set
                Me("order_use_signature") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property order_show_signaturetext() As Boolean
            Get
                Return CType(Me("order_show_signaturetext"),Boolean)
            End Get
            Set
                Me("order_show_signaturetext") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property order_signature_text() As String
            Get
                Return CType(Me("order_signature_text"),String)
            End Get
            Set
                Me("order_signature_text") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property checkForUpdatesOnStartup() As Boolean
            Get
                Return CType(Me("checkForUpdatesOnStartup"),Boolean)
            End Get
            Set
                Me("checkForUpdatesOnStartup") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("6")>  _
        Public Property UpdateMinInterval() As String
            Get
                Return CType(Me("UpdateMinInterval"),String)
            End Get
            Set
                Me("UpdateMinInterval") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property shouldUpgradeSettings() As Boolean
            Get
                Return CType(Me("shouldUpgradeSettings"),Boolean)
            End Get
            Set
                Me("shouldUpgradeSettings") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AskForReportViewerInstall() As Boolean
            Get
                Return CType(Me("AskForReportViewerInstall"),Boolean)
            End Get
            Set
                Me("AskForReportViewerInstall") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ReportEnabledOverrule() As Boolean
            Get
                Return CType(Me("ReportEnabledOverrule"),Boolean)
            End Get
            Set
                Me("ReportEnabledOverrule") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myEmailPref_Priority() As Integer
            Get
                Return CType(Me("myEmailPref_Priority"),Integer)
            End Get
            Set
                Me("myEmailPref_Priority") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myEmailPref_Method() As Boolean
            Get
                Return CType(Me("myEmailPref_Method"),Boolean)
            End Get
            Set
                Me("myEmailPref_Method") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myEmailPref_Style() As Boolean
            Get
                Return CType(Me("myEmailPref_Style"),Boolean)
            End Get
            Set
                Me("myEmailPref_Style") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myEmailPref_Receipt() As Boolean
            Get
                Return CType(Me("myEmailPref_Receipt"),Boolean)
            End Get
            Set
                Me("myEmailPref_Receipt") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myEmailPref_Owncopy() As Boolean
            Get
                Return CType(Me("myEmailPref_Owncopy"),Boolean)
            End Get
            Set
                Me("myEmailPref_Owncopy") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myEuroFormSetIdAsRemark() As Boolean
            Get
                Return CType(Me("myEuroFormSetIdAsRemark"),Boolean)
            End Get
            Set
                Me("myEuroFormSetIdAsRemark") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Default_1")>  _
        Public Property myOutInvoiceTemplate() As String
            Get
                Return CType(Me("myOutInvoiceTemplate"),String)
            End Get
            Set
                Me("myOutInvoiceTemplate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Default_1")>  _
        Public Property myRemOutInvoiceTemplate() As String
            Get
                Return CType(Me("myRemOutInvoiceTemplate"),String)
            End Get
            Set
                Me("myRemOutInvoiceTemplate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myBankAcc_2_active() As Boolean
            Get
                Return CType(Me("myBankAcc_2_active"),Boolean)
            End Get
            Set
                Me("myBankAcc_2_active") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myBankAcc_3_active() As Boolean
            Get
                Return CType(Me("myBankAcc_3_active"),Boolean)
            End Get
            Set
                Me("myBankAcc_3_active") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myBankAcc_4_active() As Boolean
            Get
                Return CType(Me("myBankAcc_4_active"),Boolean)
            End Get
            Set
                Me("myBankAcc_4_active") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property myBankAcc_5_active() As Boolean
            Get
                Return CType(Me("myBankAcc_5_active"),Boolean)
            End Get
            Set
                Me("myBankAcc_5_active") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myBankAcc_2_account() As String
            Get
                Return CType(Me("myBankAcc_2_account"),String)
            End Get
            Set
                Me("myBankAcc_2_account") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myBankAcc_3_account() As String
            Get
                Return CType(Me("myBankAcc_3_account"),String)
            End Get
            Set
                Me("myBankAcc_3_account") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myBankAcc_4_account() As String
            Get
                Return CType(Me("myBankAcc_4_account"),String)
            End Get
            Set
                Me("myBankAcc_4_account") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myBankAcc_5_account() As String
            Get
                Return CType(Me("myBankAcc_5_account"),String)
            End Get
            Set
                Me("myBankAcc_5_account") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myBankAcc_2_iban() As String
            Get
                Return CType(Me("myBankAcc_2_iban"),String)
            End Get
            Set
                Me("myBankAcc_2_iban") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myBankAcc_3_iban() As String
            Get
                Return CType(Me("myBankAcc_3_iban"),String)
            End Get
            Set
                Me("myBankAcc_3_iban") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myBankAcc_4_iban() As String
            Get
                Return CType(Me("myBankAcc_4_iban"),String)
            End Get
            Set
                Me("myBankAcc_4_iban") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myBankAcc_5_iban() As String
            Get
                Return CType(Me("myBankAcc_5_iban"),String)
            End Get
            Set
                Me("myBankAcc_5_iban") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myBankAcc_2_bank() As Long
            Get
                Return CType(Me("myBankAcc_2_bank"),Long)
            End Get
            Set
                Me("myBankAcc_2_bank") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myBankAcc_3_bank() As Long
            Get
                Return CType(Me("myBankAcc_3_bank"),Long)
            End Get
            Set
                Me("myBankAcc_3_bank") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myBankAcc_4_bank() As Long
            Get
                Return CType(Me("myBankAcc_4_bank"),Long)
            End Get
            Set
                Me("myBankAcc_4_bank") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property myBankAcc_5_bank() As Long
            Get
                Return CType(Me("myBankAcc_5_bank"),Long)
            End Get
            Set
                Me("myBankAcc_5_bank") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("RPR region")>  _
        Public Property myRPR() As String
            Get
                Return CType(Me("myRPR"),String)
            End Get
            Set
                Me("myRPR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("+00 000 000000")>  _
        Public Property myMobile() As String
            Get
                Return CType(Me("myMobile"),String)
            End Get
            Set
                Me("myMobile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MyEmailTemplate_Out_Reminder() As String
            Get
                Return CType(Me("MyEmailTemplate_Out_Reminder"),String)
            End Get
            Set
                Me("MyEmailTemplate_Out_Reminder") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MyEmailSignatureLogoLocation() As String
            Get
                Return CType(Me("MyEmailSignatureLogoLocation"),String)
            End Get
            Set
                Me("MyEmailSignatureLogoLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MyEmailUseSignature() As Boolean
            Get
                Return CType(Me("MyEmailUseSignature"),Boolean)
            End Get
            Set
                Me("MyEmailUseSignature") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MyEmailTemplate_Signature() As String
            Get
                Return CType(Me("MyEmailTemplate_Signature"),String)
            End Get
            Set
                Me("MyEmailTemplate_Signature") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property defaultVat() As Integer
            Get
                Return CType(Me("defaultVat"),Integer)
            End Get
            Set
                Me("defaultVat") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MyCreditnotesFollowInvoices() As Boolean
            Get
                Return CType(Me("MyCreditnotesFollowInvoices"),Boolean)
            End Get
            Set
                Me("MyCreditnotesFollowInvoices") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MySMTP_require_auth() As Boolean
            Get
                Return CType(Me("MySMTP_require_auth"),Boolean)
            End Get
            Set
                Me("MySMTP_require_auth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MySMTP_cred_user() As String
            Get
                Return CType(Me("MySMTP_cred_user"),String)
            End Get
            Set
                Me("MySMTP_cred_user") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MySMTP_cred_password() As String
            Get
                Return CType(Me("MySMTP_cred_password"),String)
            End Get
            Set
                Me("MySMTP_cred_password") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MySMTP_req_spa() As Boolean
            Get
                Return CType(Me("MySMTP_req_spa"),Boolean)
            End Get
            Set
                Me("MySMTP_req_spa") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Basic")>  _
        Public Property MySMTP_auth_type() As String
            Get
                Return CType(Me("MySMTP_auth_type"),String)
            End Get
            Set
                Me("MySMTP_auth_type") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("25")>  _
        Public Property MySMTP_port() As Integer
            Get
                Return CType(Me("MySMTP_port"),Integer)
            End Get
            Set
                Me("MySMTP_port") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MySMTP_ssl() As Boolean
            Get
                Return CType(Me("MySMTP_ssl"),Boolean)
            End Get
            Set
                Me("MySMTP_ssl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MyEmail_LogSendInvoices() As Boolean
            Get
                Return CType(Me("MyEmail_LogSendInvoices"),Boolean)
            End Get
            Set
                Me("MyEmail_LogSendInvoices") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100000")>  _
        Public Property mySMTP_timeout() As Integer
            Get
                Return CType(Me("mySMTP_timeout"),Integer)
            End Get
            Set
                Me("mySMTP_timeout") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property IC_useIcecat() As Boolean
            Get
                Return CType(Me("IC_useIcecat"),Boolean)
            End Get
            Set
                Me("IC_useIcecat") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("NL")>  _
        Public Property IC_language() As String
            Get
                Return CType(Me("IC_language"),String)
            End Get
            Set
                Me("IC_language") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property IC_version() As Boolean
            Get
                Return CType(Me("IC_version"),Boolean)
            End Get
            Set
                Me("IC_version") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property IC_username() As String
            Get
                Return CType(Me("IC_username"),String)
            End Get
            Set
                Me("IC_username") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property IC_password() As String
            Get
                Return CType(Me("IC_password"),String)
            End Get
            Set
                Me("IC_password") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property IC_productImageLocation() As String
            Get
                Return CType(Me("IC_productImageLocation"),String)
            End Get
            Set
                Me("IC_productImageLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property IC_prodsheetlocation() As String
            Get
                Return CType(Me("IC_prodsheetlocation"),String)
            End Get
            Set
                Me("IC_prodsheetlocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IC_saveimages() As Boolean
            Get
                Return CType(Me("IC_saveimages"),Boolean)
            End Get
            Set
                Me("IC_saveimages") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property IC_usedescription() As Boolean
            Get
                Return CType(Me("IC_usedescription"),Boolean)
            End Get
            Set
                Me("IC_usedescription") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property IC_descriptionpreference() As Integer
            Get
                Return CType(Me("IC_descriptionpreference"),Integer)
            End Get
            Set
                Me("IC_descriptionpreference") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property IC_ProductDisclaimer() As String
            Get
                Return CType(Me("IC_ProductDisclaimer"),String)
            End Get
            Set
                Me("IC_ProductDisclaimer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property IC_showProductDisclaimer() As Boolean
            Get
                Return CType(Me("IC_showProductDisclaimer"),Boolean)
            End Get
            Set
                Me("IC_showProductDisclaimer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastUsedDirectory() As String
            Get
                Return CType(Me("LastUsedDirectory"),String)
            End Get
            Set
                Me("LastUsedDirectory") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property usingNetworkVersion() As Boolean
            Get
                Return CType(Me("usingNetworkVersion"),Boolean)
            End Get
            Set
                Me("usingNetworkVersion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property mySMS_useMobileProvider() As Boolean
            Get
                Return CType(Me("mySMS_useMobileProvider"),Boolean)
            End Get
            Set
                Me("mySMS_useMobileProvider") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property mySMS_provider() As String
            Get
                Return CType(Me("mySMS_provider"),String)
            End Get
            Set
                Me("mySMS_provider") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property mySMS_username() As String
            Get
                Return CType(Me("mySMS_username"),String)
            End Get
            Set
                Me("mySMS_username") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property mySMS_password() As String
            Get
                Return CType(Me("mySMS_password"),String)
            End Get
            Set
                Me("mySMS_password") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property mySMS_API_ID() As String
            Get
                Return CType(Me("mySMS_API_ID"),String)
            End Get
            Set
                Me("mySMS_API_ID") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property mySMS_Sender_ID() As String
            Get
                Return CType(Me("mySMS_Sender_ID"),String)
            End Get
            Set
                Me("mySMS_Sender_ID") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property mySMS_Default_Contact_Type() As Integer
            Get
                Return CType(Me("mySMS_Default_Contact_Type"),Integer)
            End Get
            Set
                Me("mySMS_Default_Contact_Type") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property mySMS_Text_Invoicereminder() As String
            Get
                Return CType(Me("mySMS_Text_Invoicereminder"),String)
            End Get
            Set
                Me("mySMS_Text_Invoicereminder") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property accountant_name() As String
            Get
                Return CType(Me("accountant_name"),String)
            End Get
            Set
                Me("accountant_name") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property accountant_email() As String
            Get
                Return CType(Me("accountant_email"),String)
            End Get
            Set
                Me("accountant_email") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property accountant_merge_pdf() As Boolean
            Get
                Return CType(Me("accountant_merge_pdf"),Boolean)
            End Get
            Set
                Me("accountant_merge_pdf") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property accountant_email_title() As String
            Get
                Return CType(Me("accountant_email_title"),String)
            End Get
            Set
                Me("accountant_email_title") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property accountant_email_body() As String
            Get
                Return CType(Me("accountant_email_body"),String)
            End Get
            Set
                Me("accountant_email_body") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property accountant_barcode() As String
            Get
                Return CType(Me("accountant_barcode"),String)
            End Get
            Set
                Me("accountant_barcode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("300")>  _
        Public Property accountant_barcode_width() As String
            Get
                Return CType(Me("accountant_barcode_width"),String)
            End Get
            Set
                Me("accountant_barcode_width") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property accountant_barcode_height() As String
            Get
                Return CType(Me("accountant_barcode_height"),String)
            End Get
            Set
                Me("accountant_barcode_height") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("BTW terug te storten aan de Staat in de mate waarin ze oorspronkelijk in aftrek we"& _ 
            "rd gebracht")>  _
        Public Property myCreditnote_Legalnotice() As String
            Get
                Return CType(Me("myCreditnote_Legalnotice"),String)
            End Get
            Set
                Me("myCreditnote_Legalnotice") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FREE_FACT() As Boolean
            Get
                Return CType(Me("FREE_FACT"),Boolean)
            End Get
            Set
                Me("FREE_FACT") = value
            End Set
        End Property
        
        'Upgrade reloads the settings, so the next access raises SettingsLoaded again while upgrading
        Private Shared m_upgrading As Boolean

        Public Sub loadedSettings() Handles Me.SettingsLoaded
            If m_upgrading Then Exit Sub
            If My.Settings.shouldUpgradeSettings Then
                m_upgrading = True
                My.Settings.Upgrade()
                My.Settings.shouldUpgradeSettings = False
                My.Settings.Save()
                m_upgrading = False
            End If
            'the shipped document log locations name folders of the program folder, the current directory
            'SimplyFact starts in: they are held as full paths (Mono maps "\" in full paths only)
            For Each logLocation As String In {"myInvoiceLogLocation", "myOrderLogLocation", "myOffertLogLocation", "myDelNotesLogLocation", "myCreditNotesLogLocation", "myWorkfichesLogLocation", "myEmailLogLocation"}
                If CStr(Me(logLocation)) <> "" AndAlso Not Global.System.IO.Path.IsPathRooted(CStr(Me(logLocation))) Then Me(logLocation) = Global.System.IO.Path.GetFullPath(CStr(Me(logLocation)))
            Next
        End Sub

        'Mono writes a text setting that was read and still holds its default as empty; assigned, it is written
        Private Sub savingSettings(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As Global.System.Configuration.SettingsPropertyValue In Me.PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.SimplyFact.My.MySettings
            Get
                Return Global.SimplyFact.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
