Imports System.Threading
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Windows.Forms

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents CreditproductsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CleanUpOldToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteAllDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TemplateInstallGeneratorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportTemplateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PausedSubscriptionProductsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' DoWork runs on a pool thread; update controls only through ReportProgress or
    ''' RunWorkerCompleted.
    ''' </summary>
    Friend WithEvents UpdateBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents EmployeesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddEmployeeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControlEmployeesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProtectionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProtectionTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.protectionTableAdapter
    Friend WithEvents ChangePasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockViewInTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockQuantityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowUserConfigLocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModeBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents ExtendedProductToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendSMSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockOnDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Start_btn As System.Windows.Forms.ToolStripButton
    Friend WithEvents StartDateFixToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TmpClearBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents ExportToAccountantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DBUpdateBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents TmpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewCPUIDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportGeoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread unless SynchronizingObject is
    ''' set, so form controls must not be touched directly from that handler.
    ''' </summary>
    Private WithEvents myStatusTimer As System.Timers.Timer
    Friend WithEvents paymentTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.PaymentTypesTableAdapter
    Friend WithEvents outinvTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_InvoiceTableAdapter
    Friend WithEvents ddTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.directdebitsTableAdapter
    Friend WithEvents creditTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CreditnrsTableAdapter
    Friend WithEvents outInvoiceWithRemindersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.OutInvoiceWithRemindersTableAdapter
    Friend WithEvents GeodataTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.GeodataTableAdapter

    ''' <summary>
    ''' Shared handler with the UnhandledExceptionEventHandler signature. It may run on any thread,
    ''' so it cannot count on a working UI. Any failure inside, including a failed cast of
    ''' ExceptionObject to Exception, falls to the Catch below.
    ''' </summary>
    Private Shared Sub CurrentDomain_UnhandledException( _
      ByVal sender As Object, _
      ByVal e As System.UnhandledExceptionEventArgs)


        'This handler is called only when the common language runtime stops. 
        'catch the error object and convert it to an error object that can be displayed 
        Try
            ' Log the exception and display it to the user now, 
            ' because you will not be able to display the error later.
            Dim ex As Exception = _
                CType(e.ExceptionObject, Exception)
            ' Create an event source if one does not already exist.   
            Dim exMsg As String = "An application error occurred. " & _
           "Please contact the adminstrator with the following " & _
           "information:" & vbLf & vbLf

            ' Creating an event source needs administrative rights. Without them this throws, and
            ' neither the event log entry nor the error log entry below is written.
            If Not EventLog.SourceExists("SimplyFact") = True Then
                'The first time you call EventLog.WriteEntry with a new source 
                'identifier, the system uses the 
                'registry to register the event source with the Application event log.
                ' This may take from 5 seconds to a few minutes to complete. 
                EventLog.CreateEventSource("SimplyFact", "Application")
            End If
            ' Write an event to the event log.  
            Dim myEventLog As New EventLog
            ' This must match the source name checked and registered above.
            myEventLog.Source = "SimplyFact"
            ' The stack trace follows the message. A Nothing StackTrace concatenates as an empty
            ' string.
            myEventLog.WriteEntry(exMsg & _
   ex.Message & vbLf & vbLf & "Stack Trace:" & vbLf & _
                                   ex.StackTrace)


            ' This runs only after the event log write succeeds. The local err is a new handler,
            ' not the shared err property.
            Dim err As New cErrorHandler
            err.appendError(ex, "CRITICAL ERROR")
        Catch exc As Exception
            ' The Event Log can't be written to. Alert the user. 
            Try
                ' Reached only when logging failed. Application.Exit in the Finally runs on this
                ' path only; a successful log does not exit here.
                MessageBox.Show("Fatal Non-UI Error", "Fatal Non-UI Error. Could not write the error to the event log. Reason: " & exc.Message, MessageBoxButtons.OK, MessageBoxIcon.Stop)


            Finally
                ' Exit the program.
                Application.Exit()
            End Try
        End Try
    End Sub

    'used for referent user when logged in
    Public ReadOnly Property GeneralProps As cGeneral
        Get
            Return mGeneral
        End Get
    End Property

    Public ReadOnly Property currentDirectory As String
        Get
            Return m_currentDirectory
        End Get
    End Property

    ''' <summary>
    ''' The setter swaps the reference. Code still holding the previous list keeps seeing the old
    ''' contents.
    ''' </summary>
    Public Property CurrentCustomers As List(Of cTinyCustomer)
        Get
            Return m_CurrentCustomers
        End Get
        Set(value As List(Of cTinyCustomer))
            m_CurrentCustomers = value
        End Set
    End Property

    ''' <summary>
    ''' Replacing the collection does not rebind text boxes already using the old one as their
    ''' AutoCompleteCustomSource.
    ''' </summary>
    Public Property customerCodeList As System.Windows.Forms.AutoCompleteStringCollection
        Get
            Return m_customerCodeList
        End Get
        Set(value As System.Windows.Forms.AutoCompleteStringCollection)
            m_customerCodeList = value
        End Set
    End Property

    Private Shared m_err As New cErrorHandler
    Private mGeneral As cGeneral

    ''' <summary>
    ''' Settable from outside, so callers may see a different handler instance over time.
    ''' </summary>
    Public Shared Property err As cErrorHandler
        Get
            Return m_err
        End Get
        Set(value As cErrorHandler)
            m_err = value
        End Set
    End Property

End Class
