<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the MDI Form Designer
    'It can be modified using the MDI Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.BookyearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewBookyearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentBookyearsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.InToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OffertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeliveryNoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvoiceToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorkficheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreditnoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubscriptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToAccountantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeUpdateServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportTemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.BackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoBackupSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecoverAutoBackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.new_CustomersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.current_CustomersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CountriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SectorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BanksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContactTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetLogoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrenciesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HolidaysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangePasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendSMSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvoicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvoicesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentIncomingInvoices_tsmi = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutgoingInvoicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentOutgoingInvoices_tsmi = New System.Windows.Forms.ToolStripMenuItem()
        Me.OffertsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentOfferts_tsmi = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrdersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentOrders_tsmi = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConvertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SingleOrderToInvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MultipleOrdersToInvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeliveryNotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentDeliveryNotes_tsmi = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorkfichesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentWorkfiches_tsmi = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreditNotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentCreditNotes_tsmi = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubscriptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LastCheckDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckNowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllSubscriptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectSubscriptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PausedSubscriptionProductsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DirectDebitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddEmployeeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlEmployeesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupplierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.new_ProductsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.current_ProductsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.stock_ProductsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewStockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InputStockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockQuantityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockOnDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FromXlsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DirectDebitsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportDirectDebitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreditNrsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvoicesToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutgoingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MailCenter = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewMailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdressBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewAdressBookMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportAdressBookMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubmitBugRequestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TmpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrangeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdminToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomersFromExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductsFromExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataViewInOutProductsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupCenterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeSubscriptionPaymentDaysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CleanUpOldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockViewInTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreditproductsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteAllDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TemplateInstallGeneratorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowUserConfigLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtendedProductToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartDateFixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewCPUIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OnlineLabel = New System.Windows.Forms.ToolStripLabel()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.UpdateBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.ModeBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TmpClearBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.DBUpdateBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.SimplyfactDBDataSet1 = New ZensaTo.simplyfactDBDataSet()
        Me.InProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.In_ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.In_ProductsTableAdapter()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BookyearsTableAdapter1 = New ZensaTo.simplyfactDBDataSetTableAdapters.BookyearsTableAdapter()
        Me.DbBackupSPTableAdapter1 = New ZensaTo.simplyfactDBDataSetTableAdapters.DbBackupSPTableAdapter()
        Me.SubscriptionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SubscriptionsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionsTableAdapter()
        Me.CustomersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CustomersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter()
        Me.IllegalStockViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.IllegalStockViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.IllegalStockViewTableAdapter()
        Me.ProtectionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProtectionTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.protectionTableAdapter()
        Me.ImportGeoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Start_btn = New System.Windows.Forms.ToolStripButton()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.SimplyfactDBDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubscriptionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IllegalStockViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProtectionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.CustomersToolStripMenuItem1, Me.ToolsMenu, Me.InvoicesToolStripMenuItem, Me.SupplierToolStripMenuItem, Me.ProductsToolStripMenuItem, Me.ReportsToolStripMenuItem, Me.MailCenter, Me.HelpMenu, Me.WindowsMenu, Me.ViewMenu, Me.AdminToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(789, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Tag = "<Main>"
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator5, Me.BookyearToolStripMenuItem, Me.ToolStripSeparator3, Me.InToolStripMenuItem, Me.CreateToolStripMenuItem, Me.ExportToAccountantToolStripMenuItem, Me.ToolStripSeparator4, Me.UpdateToolStripMenuItem, Me.ImportTemplateToolStripMenuItem, Me.ImportGeoToolStripMenuItem, Me.ToolStripSeparator9, Me.BackupToolStripMenuItem, Me.ToolStripSeparator10, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Tag = "<&File>"
        Me.FileMenu.Text = "&File"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(181, 6)
        Me.ToolStripSeparator5.Tag = "<separator>"
        '
        'BookyearToolStripMenuItem
        '
        Me.BookyearToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewBookyearToolStripMenuItem, Me.CurrentBookyearsToolStripMenuItem})
        Me.BookyearToolStripMenuItem.Name = "BookyearToolStripMenuItem"
        Me.BookyearToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.BookyearToolStripMenuItem.Tag = "<&Bookyear>"
        Me.BookyearToolStripMenuItem.Text = "&Bookyear"
        '
        'NewBookyearToolStripMenuItem
        '
        Me.NewBookyearToolStripMenuItem.Name = "NewBookyearToolStripMenuItem"
        Me.NewBookyearToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.NewBookyearToolStripMenuItem.Tag = "<&New bookyear>"
        Me.NewBookyearToolStripMenuItem.Text = "&New bookyear"
        '
        'CurrentBookyearsToolStripMenuItem
        '
        Me.CurrentBookyearsToolStripMenuItem.Name = "CurrentBookyearsToolStripMenuItem"
        Me.CurrentBookyearsToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.CurrentBookyearsToolStripMenuItem.Tag = "<&Current bookyears>"
        Me.CurrentBookyearsToolStripMenuItem.Text = "&Current bookyears"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(181, 6)
        Me.ToolStripSeparator3.Tag = "<separator>"
        '
        'InToolStripMenuItem
        '
        Me.InToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InvoiceToolStripMenuItem})
        Me.InToolStripMenuItem.Name = "InToolStripMenuItem"
        Me.InToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.InToolStripMenuItem.Tag = "<&Input>"
        Me.InToolStripMenuItem.Text = "&Input"
        '
        'InvoiceToolStripMenuItem
        '
        Me.InvoiceToolStripMenuItem.Name = "InvoiceToolStripMenuItem"
        Me.InvoiceToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.InvoiceToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.InvoiceToolStripMenuItem.Tag = "<&Invoice>"
        Me.InvoiceToolStripMenuItem.Text = "&Invoice"
        '
        'CreateToolStripMenuItem
        '
        Me.CreateToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OffertToolStripMenuItem, Me.OrderToolStripMenuItem, Me.DeliveryNoteToolStripMenuItem, Me.InvoiceToolStripMenuItem1, Me.WorkficheToolStripMenuItem, Me.CreditnoteToolStripMenuItem, Me.SubscriptionToolStripMenuItem})
        Me.CreateToolStripMenuItem.Name = "CreateToolStripMenuItem"
        Me.CreateToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.CreateToolStripMenuItem.Tag = "<&Create>"
        Me.CreateToolStripMenuItem.Text = "&Create"
        '
        'OffertToolStripMenuItem
        '
        Me.OffertToolStripMenuItem.Name = "OffertToolStripMenuItem"
        Me.OffertToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.OffertToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.OffertToolStripMenuItem.Tag = "<&Offert>"
        Me.OffertToolStripMenuItem.Text = "&Offert"
        '
        'OrderToolStripMenuItem
        '
        Me.OrderToolStripMenuItem.Name = "OrderToolStripMenuItem"
        Me.OrderToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.OrderToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.OrderToolStripMenuItem.Tag = "<O&rder>"
        Me.OrderToolStripMenuItem.Text = "O&rder"
        '
        'DeliveryNoteToolStripMenuItem
        '
        Me.DeliveryNoteToolStripMenuItem.Name = "DeliveryNoteToolStripMenuItem"
        Me.DeliveryNoteToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.DeliveryNoteToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.DeliveryNoteToolStripMenuItem.Tag = "<D&elivery note>"
        Me.DeliveryNoteToolStripMenuItem.Text = "&Delivery note"
        Me.DeliveryNoteToolStripMenuItem.Visible = False
        '
        'InvoiceToolStripMenuItem1
        '
        Me.InvoiceToolStripMenuItem1.Name = "InvoiceToolStripMenuItem1"
        Me.InvoiceToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.InvoiceToolStripMenuItem1.Size = New System.Drawing.Size(165, 22)
        Me.InvoiceToolStripMenuItem1.Tag = "<&Invoice>"
        Me.InvoiceToolStripMenuItem1.Text = "&Invoice"
        '
        'WorkficheToolStripMenuItem
        '
        Me.WorkficheToolStripMenuItem.Enabled = False
        Me.WorkficheToolStripMenuItem.Name = "WorkficheToolStripMenuItem"
        Me.WorkficheToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.WorkficheToolStripMenuItem.Tag = "<&Workfiche>"
        Me.WorkficheToolStripMenuItem.Text = "&Workfiche"
        '
        'CreditnoteToolStripMenuItem
        '
        Me.CreditnoteToolStripMenuItem.Name = "CreditnoteToolStripMenuItem"
        Me.CreditnoteToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.CreditnoteToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.CreditnoteToolStripMenuItem.Tag = "<&Credit note>"
        Me.CreditnoteToolStripMenuItem.Text = "&Credit note"
        '
        'SubscriptionToolStripMenuItem
        '
        Me.SubscriptionToolStripMenuItem.Name = "SubscriptionToolStripMenuItem"
        Me.SubscriptionToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.SubscriptionToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.SubscriptionToolStripMenuItem.Tag = "<&Subscription>"
        Me.SubscriptionToolStripMenuItem.Text = "&Subscription"
        '
        'ExportToAccountantToolStripMenuItem
        '
        Me.ExportToAccountantToolStripMenuItem.Name = "ExportToAccountantToolStripMenuItem"
        Me.ExportToAccountantToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ExportToAccountantToolStripMenuItem.Tag = "<Export to accountant>"
        Me.ExportToAccountantToolStripMenuItem.Text = "Export to accountant"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(181, 6)
        Me.ToolStripSeparator4.Tag = "<separator>"
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CheckForUpdatesToolStripMenuItem, Me.ChangeUpdateServerToolStripMenuItem})
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.UpdateToolStripMenuItem.Tag = "<&Update>"
        Me.UpdateToolStripMenuItem.Text = "Update"
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.CheckForUpdatesToolStripMenuItem.Tag = "<&Check for updates>"
        Me.CheckForUpdatesToolStripMenuItem.Text = "&Check for updates"
        '
        'ChangeUpdateServerToolStripMenuItem
        '
        Me.ChangeUpdateServerToolStripMenuItem.Name = "ChangeUpdateServerToolStripMenuItem"
        Me.ChangeUpdateServerToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ChangeUpdateServerToolStripMenuItem.Tag = "<C&hange update server>"
        Me.ChangeUpdateServerToolStripMenuItem.Text = "C&hange update server"
        '
        'ImportTemplateToolStripMenuItem
        '
        Me.ImportTemplateToolStripMenuItem.Name = "ImportTemplateToolStripMenuItem"
        Me.ImportTemplateToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ImportTemplateToolStripMenuItem.Tag = "<I&mport template>"
        Me.ImportTemplateToolStripMenuItem.Text = "Import template"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(181, 6)
        Me.ToolStripSeparator9.Tag = "<separator>"
        '
        'BackupToolStripMenuItem
        '
        Me.BackupToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoBackupSettingsToolStripMenuItem, Me.RecoverAutoBackupToolStripMenuItem})
        Me.BackupToolStripMenuItem.Name = "BackupToolStripMenuItem"
        Me.BackupToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.BackupToolStripMenuItem.Tag = "<&Backup>"
        Me.BackupToolStripMenuItem.Text = "Backup"
        '
        'AutoBackupSettingsToolStripMenuItem
        '
        Me.AutoBackupSettingsToolStripMenuItem.Name = "AutoBackupSettingsToolStripMenuItem"
        Me.AutoBackupSettingsToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.AutoBackupSettingsToolStripMenuItem.Tag = "<&Auto backup settings>"
        Me.AutoBackupSettingsToolStripMenuItem.Text = "Auto backup settings"
        '
        'RecoverAutoBackupToolStripMenuItem
        '
        Me.RecoverAutoBackupToolStripMenuItem.Name = "RecoverAutoBackupToolStripMenuItem"
        Me.RecoverAutoBackupToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.RecoverAutoBackupToolStripMenuItem.Tag = "<&Recover auto backup>"
        Me.RecoverAutoBackupToolStripMenuItem.Text = "Recover auto backup"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(181, 6)
        Me.ToolStripSeparator10.Tag = "<separator>"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ExitToolStripMenuItem.Tag = "<E&xit>"
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ToolStripSeparator6, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator7, Me.SelectAllToolStripMenuItem})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(39, 20)
        Me.EditMenu.Tag = "<Edit>"
        Me.EditMenu.Text = "&Edit"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(161, 6)
        Me.ToolStripSeparator6.Tag = "<separator>"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(161, 6)
        Me.ToolStripSeparator7.Tag = "<separator>"
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SelectAllToolStripMenuItem.Tag = "<Select &all>"
        Me.SelectAllToolStripMenuItem.Text = "Select &All"
        '
        'CustomersToolStripMenuItem1
        '
        Me.CustomersToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.new_CustomersToolStripMenuItem1, Me.current_CustomersToolStripMenuItem1})
        Me.CustomersToolStripMenuItem1.Name = "CustomersToolStripMenuItem1"
        Me.CustomersToolStripMenuItem1.Size = New System.Drawing.Size(76, 20)
        Me.CustomersToolStripMenuItem1.Tag = "<&Customers>"
        Me.CustomersToolStripMenuItem1.Text = "&Customers"
        '
        'new_CustomersToolStripMenuItem1
        '
        Me.new_CustomersToolStripMenuItem1.Name = "new_CustomersToolStripMenuItem1"
        Me.new_CustomersToolStripMenuItem1.Size = New System.Drawing.Size(114, 22)
        Me.new_CustomersToolStripMenuItem1.Tag = "<&New>"
        Me.new_CustomersToolStripMenuItem1.Text = "&New"
        '
        'current_CustomersToolStripMenuItem1
        '
        Me.current_CustomersToolStripMenuItem1.Name = "current_CustomersToolStripMenuItem1"
        Me.current_CustomersToolStripMenuItem1.Size = New System.Drawing.Size(114, 22)
        Me.current_CustomersToolStripMenuItem1.Tag = "<&Current>"
        Me.current_CustomersToolStripMenuItem1.Text = "&Current"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.CountriesToolStripMenuItem, Me.SectorsToolStripMenuItem, Me.BanksToolStripMenuItem, Me.PaymentTypesToolStripMenuItem, Me.ContactTypesToolStripMenuItem, Me.SetLogoToolStripMenuItem, Me.CurrenciesToolStripMenuItem, Me.CalculatorToolStripMenuItem, Me.HolidaysToolStripMenuItem, Me.ChangePasswordToolStripMenuItem, Me.SendSMSToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(48, 20)
        Me.ToolsMenu.Tag = "<&Tools>"
        Me.ToolsMenu.Text = "&Tools"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SettingsToolStripMenuItem.Tag = "<&Settings>"
        Me.SettingsToolStripMenuItem.Text = "&Settings"
        '
        'CountriesToolStripMenuItem
        '
        Me.CountriesToolStripMenuItem.Name = "CountriesToolStripMenuItem"
        Me.CountriesToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.CountriesToolStripMenuItem.Tag = "<&Countries>"
        Me.CountriesToolStripMenuItem.Text = "&Countries"
        '
        'SectorsToolStripMenuItem
        '
        Me.SectorsToolStripMenuItem.Name = "SectorsToolStripMenuItem"
        Me.SectorsToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SectorsToolStripMenuItem.Tag = "<Sec&tors>"
        Me.SectorsToolStripMenuItem.Text = "&Sectors"
        '
        'BanksToolStripMenuItem
        '
        Me.BanksToolStripMenuItem.Name = "BanksToolStripMenuItem"
        Me.BanksToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.BanksToolStripMenuItem.Tag = "<&Banks>"
        Me.BanksToolStripMenuItem.Text = "&Banks"
        '
        'PaymentTypesToolStripMenuItem
        '
        Me.PaymentTypesToolStripMenuItem.Name = "PaymentTypesToolStripMenuItem"
        Me.PaymentTypesToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.PaymentTypesToolStripMenuItem.Tag = "<&Payment types>"
        Me.PaymentTypesToolStripMenuItem.Text = "&Payment Types"
        '
        'ContactTypesToolStripMenuItem
        '
        Me.ContactTypesToolStripMenuItem.Name = "ContactTypesToolStripMenuItem"
        Me.ContactTypesToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ContactTypesToolStripMenuItem.Tag = "<C&ontact types>"
        Me.ContactTypesToolStripMenuItem.Text = "C&ontact Types"
        '
        'SetLogoToolStripMenuItem
        '
        Me.SetLogoToolStripMenuItem.Name = "SetLogoToolStripMenuItem"
        Me.SetLogoToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SetLogoToolStripMenuItem.Tag = "<Set &logo>"
        Me.SetLogoToolStripMenuItem.Text = "Set &Logo"
        '
        'CurrenciesToolStripMenuItem
        '
        Me.CurrenciesToolStripMenuItem.Name = "CurrenciesToolStripMenuItem"
        Me.CurrenciesToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.CurrenciesToolStripMenuItem.Tag = "<Cu&rrencies>"
        Me.CurrenciesToolStripMenuItem.Text = "C&urrencies"
        '
        'CalculatorToolStripMenuItem
        '
        Me.CalculatorToolStripMenuItem.Name = "CalculatorToolStripMenuItem"
        Me.CalculatorToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.CalculatorToolStripMenuItem.Tag = "<Ca&lculator>"
        Me.CalculatorToolStripMenuItem.Text = "Calculato&r"
        '
        'HolidaysToolStripMenuItem
        '
        Me.HolidaysToolStripMenuItem.Name = "HolidaysToolStripMenuItem"
        Me.HolidaysToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.HolidaysToolStripMenuItem.Tag = "<&Holidays>"
        Me.HolidaysToolStripMenuItem.Text = "&Holidays"
        '
        'ChangePasswordToolStripMenuItem
        '
        Me.ChangePasswordToolStripMenuItem.Name = "ChangePasswordToolStripMenuItem"
        Me.ChangePasswordToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ChangePasswordToolStripMenuItem.Tag = "<C&hange password>"
        Me.ChangePasswordToolStripMenuItem.Text = "C&hange password"
        '
        'SendSMSToolStripMenuItem
        '
        Me.SendSMSToolStripMenuItem.Name = "SendSMSToolStripMenuItem"
        Me.SendSMSToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SendSMSToolStripMenuItem.Tag = "<Send S&MS>"
        Me.SendSMSToolStripMenuItem.Text = "Send S&MS"
        '
        'InvoicesToolStripMenuItem
        '
        Me.InvoicesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InvoicesToolStripMenuItem1, Me.OutgoingInvoicesToolStripMenuItem, Me.OffertsToolStripMenuItem, Me.OrdersToolStripMenuItem, Me.DeliveryNotesToolStripMenuItem, Me.WorkfichesToolStripMenuItem, Me.CreditNotesToolStripMenuItem, Me.SubscriptionsToolStripMenuItem, Me.DirectDebitsToolStripMenuItem, Me.EmployeesToolStripMenuItem})
        Me.InvoicesToolStripMenuItem.Name = "InvoicesToolStripMenuItem"
        Me.InvoicesToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.InvoicesToolStripMenuItem.Tag = "<Co&ntrol>"
        Me.InvoicesToolStripMenuItem.Text = "Co&ntrol"
        '
        'InvoicesToolStripMenuItem1
        '
        Me.InvoicesToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurrentIncomingInvoices_tsmi})
        Me.InvoicesToolStripMenuItem1.Name = "InvoicesToolStripMenuItem1"
        Me.InvoicesToolStripMenuItem1.Size = New System.Drawing.Size(171, 22)
        Me.InvoicesToolStripMenuItem1.Tag = "<&Incoming invoices>"
        Me.InvoicesToolStripMenuItem1.Text = "Incoming invoices"
        '
        'CurrentIncomingInvoices_tsmi
        '
        Me.CurrentIncomingInvoices_tsmi.Name = "CurrentIncomingInvoices_tsmi"
        Me.CurrentIncomingInvoices_tsmi.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.CurrentIncomingInvoices_tsmi.Size = New System.Drawing.Size(160, 22)
        Me.CurrentIncomingInvoices_tsmi.Tag = "<&Current>"
        Me.CurrentIncomingInvoices_tsmi.Text = "Current"
        '
        'OutgoingInvoicesToolStripMenuItem
        '
        Me.OutgoingInvoicesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurrentOutgoingInvoices_tsmi})
        Me.OutgoingInvoicesToolStripMenuItem.Name = "OutgoingInvoicesToolStripMenuItem"
        Me.OutgoingInvoicesToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.OutgoingInvoicesToolStripMenuItem.Tag = "<&Outgoing invoices>"
        Me.OutgoingInvoicesToolStripMenuItem.Text = "Outgoing invoices"
        '
        'CurrentOutgoingInvoices_tsmi
        '
        Me.CurrentOutgoingInvoices_tsmi.Name = "CurrentOutgoingInvoices_tsmi"
        Me.CurrentOutgoingInvoices_tsmi.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
        Me.CurrentOutgoingInvoices_tsmi.Size = New System.Drawing.Size(160, 22)
        Me.CurrentOutgoingInvoices_tsmi.Tag = "<&Current>"
        Me.CurrentOutgoingInvoices_tsmi.Text = "Current"
        '
        'OffertsToolStripMenuItem
        '
        Me.OffertsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurrentOfferts_tsmi})
        Me.OffertsToolStripMenuItem.Name = "OffertsToolStripMenuItem"
        Me.OffertsToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.OffertsToolStripMenuItem.Tag = "<O&fferts>"
        Me.OffertsToolStripMenuItem.Text = "Offerts"
        '
        'CurrentOfferts_tsmi
        '
        Me.CurrentOfferts_tsmi.Name = "CurrentOfferts_tsmi"
        Me.CurrentOfferts_tsmi.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.CurrentOfferts_tsmi.Size = New System.Drawing.Size(160, 22)
        Me.CurrentOfferts_tsmi.Tag = "<&Current>"
        Me.CurrentOfferts_tsmi.Text = "Current"
        '
        'OrdersToolStripMenuItem
        '
        Me.OrdersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurrentOrders_tsmi, Me.ConvertToolStripMenuItem})
        Me.OrdersToolStripMenuItem.Name = "OrdersToolStripMenuItem"
        Me.OrdersToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.OrdersToolStripMenuItem.Tag = "<O&rders>"
        Me.OrdersToolStripMenuItem.Text = "Orders"
        '
        'CurrentOrders_tsmi
        '
        Me.CurrentOrders_tsmi.Name = "CurrentOrders_tsmi"
        Me.CurrentOrders_tsmi.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
        Me.CurrentOrders_tsmi.Size = New System.Drawing.Size(160, 22)
        Me.CurrentOrders_tsmi.Tag = "<&Current>"
        Me.CurrentOrders_tsmi.Text = "&Current"
        '
        'ConvertToolStripMenuItem
        '
        Me.ConvertToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SingleOrderToInvoiceToolStripMenuItem, Me.MultipleOrdersToInvoiceToolStripMenuItem})
        Me.ConvertToolStripMenuItem.Name = "ConvertToolStripMenuItem"
        Me.ConvertToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ConvertToolStripMenuItem.Tag = "<Conver&t>"
        Me.ConvertToolStripMenuItem.Text = "Conver&t"
        '
        'SingleOrderToInvoiceToolStripMenuItem
        '
        Me.SingleOrderToInvoiceToolStripMenuItem.Name = "SingleOrderToInvoiceToolStripMenuItem"
        Me.SingleOrderToInvoiceToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.SingleOrderToInvoiceToolStripMenuItem.Tag = "<&Single order to invoice>"
        Me.SingleOrderToInvoiceToolStripMenuItem.Text = "&Single order to invoice"
        '
        'MultipleOrdersToInvoiceToolStripMenuItem
        '
        Me.MultipleOrdersToInvoiceToolStripMenuItem.Name = "MultipleOrdersToInvoiceToolStripMenuItem"
        Me.MultipleOrdersToInvoiceToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.MultipleOrdersToInvoiceToolStripMenuItem.Tag = "<&Multiple orders to invoice>"
        Me.MultipleOrdersToInvoiceToolStripMenuItem.Text = "&Multiple orders to invoice"
        '
        'DeliveryNotesToolStripMenuItem
        '
        Me.DeliveryNotesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurrentDeliveryNotes_tsmi})
        Me.DeliveryNotesToolStripMenuItem.Name = "DeliveryNotesToolStripMenuItem"
        Me.DeliveryNotesToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.DeliveryNotesToolStripMenuItem.Tag = "<&Delivery notes>"
        Me.DeliveryNotesToolStripMenuItem.Text = "Delivery notes"
        Me.DeliveryNotesToolStripMenuItem.Visible = False
        '
        'CurrentDeliveryNotes_tsmi
        '
        Me.CurrentDeliveryNotes_tsmi.Name = "CurrentDeliveryNotes_tsmi"
        Me.CurrentDeliveryNotes_tsmi.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys)
        Me.CurrentDeliveryNotes_tsmi.Size = New System.Drawing.Size(160, 22)
        Me.CurrentDeliveryNotes_tsmi.Tag = "<&Current>"
        Me.CurrentDeliveryNotes_tsmi.Text = "Current"
        '
        'WorkfichesToolStripMenuItem
        '
        Me.WorkfichesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurrentWorkfiches_tsmi})
        Me.WorkfichesToolStripMenuItem.Name = "WorkfichesToolStripMenuItem"
        Me.WorkfichesToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.WorkfichesToolStripMenuItem.Tag = "<&Workfiches>"
        Me.WorkfichesToolStripMenuItem.Text = "Workfiches"
        Me.WorkfichesToolStripMenuItem.Visible = False
        '
        'CurrentWorkfiches_tsmi
        '
        Me.CurrentWorkfiches_tsmi.Name = "CurrentWorkfiches_tsmi"
        Me.CurrentWorkfiches_tsmi.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F10), System.Windows.Forms.Keys)
        Me.CurrentWorkfiches_tsmi.Size = New System.Drawing.Size(166, 22)
        Me.CurrentWorkfiches_tsmi.Tag = "<&Current>"
        Me.CurrentWorkfiches_tsmi.Text = "Current"
        '
        'CreditNotesToolStripMenuItem
        '
        Me.CreditNotesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurrentCreditNotes_tsmi})
        Me.CreditNotesToolStripMenuItem.Name = "CreditNotesToolStripMenuItem"
        Me.CreditNotesToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.CreditNotesToolStripMenuItem.Tag = "<&Credit notes>"
        Me.CreditNotesToolStripMenuItem.Text = "Credit notes"
        '
        'CurrentCreditNotes_tsmi
        '
        Me.CurrentCreditNotes_tsmi.Name = "CurrentCreditNotes_tsmi"
        Me.CurrentCreditNotes_tsmi.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys)
        Me.CurrentCreditNotes_tsmi.Size = New System.Drawing.Size(166, 22)
        Me.CurrentCreditNotes_tsmi.Tag = "<&Current>"
        Me.CurrentCreditNotes_tsmi.Text = "Current"
        '
        'SubscriptionsToolStripMenuItem
        '
        Me.SubscriptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurrentToolStripMenuItem1, Me.LastCheckDateToolStripMenuItem, Me.CheckNowToolStripMenuItem, Me.PausedSubscriptionProductsToolStripMenuItem})
        Me.SubscriptionsToolStripMenuItem.Name = "SubscriptionsToolStripMenuItem"
        Me.SubscriptionsToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.SubscriptionsToolStripMenuItem.Tag = "<&Subscriptions>"
        Me.SubscriptionsToolStripMenuItem.Text = "&Subscriptions"
        '
        'CurrentToolStripMenuItem1
        '
        Me.CurrentToolStripMenuItem1.Name = "CurrentToolStripMenuItem1"
        Me.CurrentToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys)
        Me.CurrentToolStripMenuItem1.Size = New System.Drawing.Size(230, 22)
        Me.CurrentToolStripMenuItem1.Tag = "<&Current>"
        Me.CurrentToolStripMenuItem1.Text = "&Current"
        '
        'LastCheckDateToolStripMenuItem
        '
        Me.LastCheckDateToolStripMenuItem.Name = "LastCheckDateToolStripMenuItem"
        Me.LastCheckDateToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.LastCheckDateToolStripMenuItem.Tag = "<&Last check date>"
        Me.LastCheckDateToolStripMenuItem.Text = "&Last check date"
        '
        'CheckNowToolStripMenuItem
        '
        Me.CheckNowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllSubscriptionsToolStripMenuItem, Me.SelectSubscriptionsToolStripMenuItem, Me.ProductReportToolStripMenuItem})
        Me.CheckNowToolStripMenuItem.Name = "CheckNowToolStripMenuItem"
        Me.CheckNowToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.CheckNowToolStripMenuItem.Tag = "<&Check now>"
        Me.CheckNowToolStripMenuItem.Text = "&Check now"
        '
        'AllSubscriptionsToolStripMenuItem
        '
        Me.AllSubscriptionsToolStripMenuItem.Name = "AllSubscriptionsToolStripMenuItem"
        Me.AllSubscriptionsToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.AllSubscriptionsToolStripMenuItem.Tag = "<&All subscriptions>"
        Me.AllSubscriptionsToolStripMenuItem.Text = "&All subscriptions"
        Me.AllSubscriptionsToolStripMenuItem.Visible = False
        '
        'SelectSubscriptionsToolStripMenuItem
        '
        Me.SelectSubscriptionsToolStripMenuItem.Name = "SelectSubscriptionsToolStripMenuItem"
        Me.SelectSubscriptionsToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SelectSubscriptionsToolStripMenuItem.Tag = "<&Select subscriptions>"
        Me.SelectSubscriptionsToolStripMenuItem.Text = "&Select subscriptions"
        '
        'ProductReportToolStripMenuItem
        '
        Me.ProductReportToolStripMenuItem.Name = "ProductReportToolStripMenuItem"
        Me.ProductReportToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.ProductReportToolStripMenuItem.Tag = "<&Product report>"
        Me.ProductReportToolStripMenuItem.Text = "&Product report"
        '
        'PausedSubscriptionProductsToolStripMenuItem
        '
        Me.PausedSubscriptionProductsToolStripMenuItem.Name = "PausedSubscriptionProductsToolStripMenuItem"
        Me.PausedSubscriptionProductsToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.PausedSubscriptionProductsToolStripMenuItem.Tag = "<&Paused subscription products>"
        Me.PausedSubscriptionProductsToolStripMenuItem.Text = "&Paused subscription products"
        '
        'DirectDebitsToolStripMenuItem
        '
        Me.DirectDebitsToolStripMenuItem.Name = "DirectDebitsToolStripMenuItem"
        Me.DirectDebitsToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.DirectDebitsToolStripMenuItem.Tag = "<Direct debits>"
        Me.DirectDebitsToolStripMenuItem.Text = "Direct debits"
        '
        'EmployeesToolStripMenuItem
        '
        Me.EmployeesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddEmployeeMenuItem, Me.ControlEmployeesMenuItem})
        Me.EmployeesToolStripMenuItem.Name = "EmployeesToolStripMenuItem"
        Me.EmployeesToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.EmployeesToolStripMenuItem.Tag = "<Employees>"
        Me.EmployeesToolStripMenuItem.Text = "Employees"
        '
        'AddEmployeeMenuItem
        '
        Me.AddEmployeeMenuItem.Name = "AddEmployeeMenuItem"
        Me.AddEmployeeMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.AddEmployeeMenuItem.Tag = "<Add>"
        Me.AddEmployeeMenuItem.Text = "Add"
        '
        'ControlEmployeesMenuItem
        '
        Me.ControlEmployeesMenuItem.Name = "ControlEmployeesMenuItem"
        Me.ControlEmployeesMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.ControlEmployeesMenuItem.Tag = "<Control>"
        Me.ControlEmployeesMenuItem.Text = "Control"
        '
        'SupplierToolStripMenuItem
        '
        Me.SupplierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem1, Me.CurrentToolStripMenuItem})
        Me.SupplierToolStripMenuItem.Name = "SupplierToolStripMenuItem"
        Me.SupplierToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.SupplierToolStripMenuItem.Tag = "<&Suppliers>"
        Me.SupplierToolStripMenuItem.Text = "&Suppliers"
        '
        'NewToolStripMenuItem1
        '
        Me.NewToolStripMenuItem1.Name = "NewToolStripMenuItem1"
        Me.NewToolStripMenuItem1.Size = New System.Drawing.Size(114, 22)
        Me.NewToolStripMenuItem1.Tag = "<&New>"
        Me.NewToolStripMenuItem1.Text = "&New"
        '
        'CurrentToolStripMenuItem
        '
        Me.CurrentToolStripMenuItem.Name = "CurrentToolStripMenuItem"
        Me.CurrentToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.CurrentToolStripMenuItem.Tag = "<&Current>"
        Me.CurrentToolStripMenuItem.Text = "&Current"
        '
        'ProductsToolStripMenuItem
        '
        Me.ProductsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.new_ProductsToolStripMenuItem, Me.current_ProductsToolStripMenuItem, Me.stock_ProductsToolStripMenuItem, Me.ImportToolStripMenuItem1})
        Me.ProductsToolStripMenuItem.Name = "ProductsToolStripMenuItem"
        Me.ProductsToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.ProductsToolStripMenuItem.Tag = "<&Products>"
        Me.ProductsToolStripMenuItem.Text = "Products"
        '
        'new_ProductsToolStripMenuItem
        '
        Me.new_ProductsToolStripMenuItem.Name = "new_ProductsToolStripMenuItem"
        Me.new_ProductsToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.new_ProductsToolStripMenuItem.Tag = "<&New>"
        Me.new_ProductsToolStripMenuItem.Text = "&New"
        '
        'current_ProductsToolStripMenuItem
        '
        Me.current_ProductsToolStripMenuItem.Name = "current_ProductsToolStripMenuItem"
        Me.current_ProductsToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.current_ProductsToolStripMenuItem.Tag = "<&Current>"
        Me.current_ProductsToolStripMenuItem.Text = "&Current"
        '
        'stock_ProductsToolStripMenuItem
        '
        Me.stock_ProductsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewStockToolStripMenuItem, Me.InputStockToolStripMenuItem, Me.StockQuantityToolStripMenuItem, Me.StockOnDateToolStripMenuItem})
        Me.stock_ProductsToolStripMenuItem.Name = "stock_ProductsToolStripMenuItem"
        Me.stock_ProductsToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.stock_ProductsToolStripMenuItem.Tag = "<&Stock>"
        Me.stock_ProductsToolStripMenuItem.Text = "&Stock"
        '
        'ViewStockToolStripMenuItem
        '
        Me.ViewStockToolStripMenuItem.Name = "ViewStockToolStripMenuItem"
        Me.ViewStockToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ViewStockToolStripMenuItem.Tag = "<&View stock>"
        Me.ViewStockToolStripMenuItem.Text = "View complete stock"
        '
        'InputStockToolStripMenuItem
        '
        Me.InputStockToolStripMenuItem.Name = "InputStockToolStripMenuItem"
        Me.InputStockToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.InputStockToolStripMenuItem.Tag = "<&Input>"
        Me.InputStockToolStripMenuItem.Text = "Input"
        '
        'StockQuantityToolStripMenuItem
        '
        Me.StockQuantityToolStripMenuItem.Name = "StockQuantityToolStripMenuItem"
        Me.StockQuantityToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.StockQuantityToolStripMenuItem.Tag = "<View sold items between>"
        Me.StockQuantityToolStripMenuItem.Text = "View sold items between"
        '
        'StockOnDateToolStripMenuItem
        '
        Me.StockOnDateToolStripMenuItem.Name = "StockOnDateToolStripMenuItem"
        Me.StockOnDateToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.StockOnDateToolStripMenuItem.Tag = "<View in stock on date>"
        Me.StockOnDateToolStripMenuItem.Text = "View in stock on date"
        '
        'ImportToolStripMenuItem1
        '
        Me.ImportToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FromXlsToolStripMenuItem})
        Me.ImportToolStripMenuItem1.Name = "ImportToolStripMenuItem1"
        Me.ImportToolStripMenuItem1.Size = New System.Drawing.Size(114, 22)
        Me.ImportToolStripMenuItem1.Tag = "<&Import>"
        Me.ImportToolStripMenuItem1.Text = "&Import"
        '
        'FromXlsToolStripMenuItem
        '
        Me.FromXlsToolStripMenuItem.Name = "FromXlsToolStripMenuItem"
        Me.FromXlsToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.FromXlsToolStripMenuItem.Tag = "<&From xls>"
        Me.FromXlsToolStripMenuItem.Text = "&From xls"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DirectDebitsToolStripMenuItem1, Me.InvoicesToolStripMenuItem2})
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.ReportsToolStripMenuItem.Tag = "<&Reports>"
        Me.ReportsToolStripMenuItem.Text = "Reports"
        '
        'DirectDebitsToolStripMenuItem1
        '
        Me.DirectDebitsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportDirectDebitsToolStripMenuItem, Me.CreditNrsToolStripMenuItem})
        Me.DirectDebitsToolStripMenuItem1.Name = "DirectDebitsToolStripMenuItem1"
        Me.DirectDebitsToolStripMenuItem1.Size = New System.Drawing.Size(140, 22)
        Me.DirectDebitsToolStripMenuItem1.Tag = "<&Direct debits>"
        Me.DirectDebitsToolStripMenuItem1.Text = "Direct debits"
        '
        'ExportDirectDebitsToolStripMenuItem
        '
        Me.ExportDirectDebitsToolStripMenuItem.Name = "ExportDirectDebitsToolStripMenuItem"
        Me.ExportDirectDebitsToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.ExportDirectDebitsToolStripMenuItem.Tag = "<&Export>"
        Me.ExportDirectDebitsToolStripMenuItem.Text = "Export"
        '
        'CreditNrsToolStripMenuItem
        '
        Me.CreditNrsToolStripMenuItem.Name = "CreditNrsToolStripMenuItem"
        Me.CreditNrsToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.CreditNrsToolStripMenuItem.Tag = "<&Credit nrs>"
        Me.CreditNrsToolStripMenuItem.Text = "Credit nrs"
        '
        'InvoicesToolStripMenuItem2
        '
        Me.InvoicesToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OutgoingToolStripMenuItem})
        Me.InvoicesToolStripMenuItem2.Name = "InvoicesToolStripMenuItem2"
        Me.InvoicesToolStripMenuItem2.Size = New System.Drawing.Size(140, 22)
        Me.InvoicesToolStripMenuItem2.Tag = "<&Invoices>"
        Me.InvoicesToolStripMenuItem2.Text = "&Invoices"
        '
        'OutgoingToolStripMenuItem
        '
        Me.OutgoingToolStripMenuItem.Name = "OutgoingToolStripMenuItem"
        Me.OutgoingToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.OutgoingToolStripMenuItem.Tag = "<&Outgoing>"
        Me.OutgoingToolStripMenuItem.Text = "&Outgoing"
        '
        'MailCenter
        '
        Me.MailCenter.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewMailToolStripMenuItem, Me.AdressBookToolStripMenuItem})
        Me.MailCenter.Name = "MailCenter"
        Me.MailCenter.Size = New System.Drawing.Size(77, 20)
        Me.MailCenter.Tag = "<&MailCenter>"
        Me.MailCenter.Text = "MailCenter"
        '
        'NewMailToolStripMenuItem
        '
        Me.NewMailToolStripMenuItem.Name = "NewMailToolStripMenuItem"
        Me.NewMailToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.NewMailToolStripMenuItem.Tag = "<&New mail>"
        Me.NewMailToolStripMenuItem.Text = "New mail"
        '
        'AdressBookToolStripMenuItem
        '
        Me.AdressBookToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewAdressBookMenuItem, Me.ImportAdressBookMenuItem})
        Me.AdressBookToolStripMenuItem.Name = "AdressBookToolStripMenuItem"
        Me.AdressBookToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.AdressBookToolStripMenuItem.Tag = "<&Adressbook>"
        Me.AdressBookToolStripMenuItem.Text = "Adressbook"
        '
        'ViewAdressBookMenuItem
        '
        Me.ViewAdressBookMenuItem.Name = "ViewAdressBookMenuItem"
        Me.ViewAdressBookMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.ViewAdressBookMenuItem.Tag = "<&View>"
        Me.ViewAdressBookMenuItem.Text = "View"
        '
        'ImportAdressBookMenuItem
        '
        Me.ImportAdressBookMenuItem.Name = "ImportAdressBookMenuItem"
        Me.ImportAdressBookMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.ImportAdressBookMenuItem.Tag = "<I&mport>"
        Me.ImportAdressBookMenuItem.Text = "Import"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IndexToolStripMenuItem, Me.SearchToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem, Me.ToolStripSeparator2, Me.RegisterToolStripMenuItem, Me.SubmitBugRequestToolStripMenuItem, Me.TestToolStripMenuItem, Me.TmpToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenu.Tag = "<&Help>"
        Me.HelpMenu.Text = "&Help"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(183, 6)
        Me.ToolStripSeparator8.Tag = "<separator>"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.AboutToolStripMenuItem.Tag = "<&About>"
        Me.AboutToolStripMenuItem.Text = "&About ..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(183, 6)
        Me.ToolStripSeparator2.Tag = "<separator>"
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.RegisterToolStripMenuItem.Tag = "<&Register>"
        Me.RegisterToolStripMenuItem.Text = "Register"
        '
        'SubmitBugRequestToolStripMenuItem
        '
        Me.SubmitBugRequestToolStripMenuItem.Name = "SubmitBugRequestToolStripMenuItem"
        Me.SubmitBugRequestToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.SubmitBugRequestToolStripMenuItem.Tag = "<Submit bug / request>"
        Me.SubmitBugRequestToolStripMenuItem.Text = "Submit bug / request"
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.TestToolStripMenuItem.Tag = "<test>"
        Me.TestToolStripMenuItem.Text = "test"
        Me.TestToolStripMenuItem.Visible = False
        '
        'TmpToolStripMenuItem
        '
        Me.TmpToolStripMenuItem.Enabled = False
        Me.TmpToolStripMenuItem.Name = "TmpToolStripMenuItem"
        Me.TmpToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.TmpToolStripMenuItem.Tag = "<hashviewer>"
        Me.TmpToolStripMenuItem.Text = "HashViewer"
        Me.TmpToolStripMenuItem.Visible = False
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewWindowToolStripMenuItem, Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem, Me.ArrangeIconsToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(68, 20)
        Me.WindowsMenu.Tag = "<&Windows>"
        Me.WindowsMenu.Text = "&Windows"
        '
        'NewWindowToolStripMenuItem
        '
        Me.NewWindowToolStripMenuItem.Name = "NewWindowToolStripMenuItem"
        Me.NewWindowToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.NewWindowToolStripMenuItem.Tag = "<&New window>"
        Me.NewWindowToolStripMenuItem.Text = "&New Window"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CascadeToolStripMenuItem.Tag = "<&Cascade>"
        Me.CascadeToolStripMenuItem.Text = "&Cascade"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileVerticalToolStripMenuItem.Tag = "<Tile &vertical>"
        Me.TileVerticalToolStripMenuItem.Text = "Tile &Vertical"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileHorizontalToolStripMenuItem.Tag = "<Tile &horizontal>"
        Me.TileHorizontalToolStripMenuItem.Text = "Tile &Horizontal"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CloseAllToolStripMenuItem.Tag = "<&Close all>"
        Me.CloseAllToolStripMenuItem.Text = "C&lose All"
        '
        'ArrangeIconsToolStripMenuItem
        '
        Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
        Me.ArrangeIconsToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ArrangeIconsToolStripMenuItem.Tag = "<&Arrange icons>"
        Me.ArrangeIconsToolStripMenuItem.Text = "&Arrange Icons"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(44, 20)
        Me.ViewMenu.Tag = "<&View>"
        Me.ViewMenu.Text = "&View"
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ToolBarToolStripMenuItem.Tag = "<&Toolbar>"
        Me.ToolBarToolStripMenuItem.Text = "&Toolbar"
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.StatusBarToolStripMenuItem.Tag = "<&Status bar>"
        Me.StatusBarToolStripMenuItem.Text = "&Status Bar"
        '
        'AdminToolStripMenuItem
        '
        Me.AdminToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdminToolStripMenuItem1, Me.ImportToolStripMenuItem, Me.DataViewInOutProductsToolStripMenuItem, Me.BackupCenterToolStripMenuItem, Me.LogoutToolStripMenuItem, Me.ChangeToolStripMenuItem, Me.CreditproductsToolStripMenuItem, Me.DeleteAllDataToolStripMenuItem, Me.TemplateInstallGeneratorToolStripMenuItem, Me.EnableToolStripMenuItem, Me.ShowUserConfigLocationToolStripMenuItem, Me.ExtendedProductToolStripMenuItem, Me.StartDateFixToolStripMenuItem, Me.ViewCPUIDToolStripMenuItem})
        Me.AdminToolStripMenuItem.Name = "AdminToolStripMenuItem"
        Me.AdminToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.AdminToolStripMenuItem.Tag = "<&Admin>"
        Me.AdminToolStripMenuItem.Text = "Admin"
        Me.AdminToolStripMenuItem.Visible = False
        '
        'AdminToolStripMenuItem1
        '
        Me.AdminToolStripMenuItem1.Name = "AdminToolStripMenuItem1"
        Me.AdminToolStripMenuItem1.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.AdminToolStripMenuItem1.Size = New System.Drawing.Size(249, 22)
        Me.AdminToolStripMenuItem1.Tag = "<&Admin>"
        Me.AdminToolStripMenuItem1.Text = "&Admin"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomersFromExcelToolStripMenuItem, Me.ProductsFromExcelToolStripMenuItem})
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ImportToolStripMenuItem.Tag = "<I&mport>"
        Me.ImportToolStripMenuItem.Text = "I&mport"
        '
        'CustomersFromExcelToolStripMenuItem
        '
        Me.CustomersFromExcelToolStripMenuItem.Name = "CustomersFromExcelToolStripMenuItem"
        Me.CustomersFromExcelToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.CustomersFromExcelToolStripMenuItem.Tag = "<Customers from &excel>"
        Me.CustomersFromExcelToolStripMenuItem.Text = "Customers from &excel"
        '
        'ProductsFromExcelToolStripMenuItem
        '
        Me.ProductsFromExcelToolStripMenuItem.Name = "ProductsFromExcelToolStripMenuItem"
        Me.ProductsFromExcelToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ProductsFromExcelToolStripMenuItem.Tag = "<&Products from excel>"
        Me.ProductsFromExcelToolStripMenuItem.Text = "&Products from excel"
        '
        'DataViewInOutProductsToolStripMenuItem
        '
        Me.DataViewInOutProductsToolStripMenuItem.Name = "DataViewInOutProductsToolStripMenuItem"
        Me.DataViewInOutProductsToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.DataViewInOutProductsToolStripMenuItem.Tag = "<DataView In-Out Products>"
        Me.DataViewInOutProductsToolStripMenuItem.Text = "DataView In-Out Products"
        '
        'BackupCenterToolStripMenuItem
        '
        Me.BackupCenterToolStripMenuItem.Name = "BackupCenterToolStripMenuItem"
        Me.BackupCenterToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.BackupCenterToolStripMenuItem.Tag = "<Backup &Center>"
        Me.BackupCenterToolStripMenuItem.Text = "Backup &&Center"
        '
        'LogoutToolStripMenuItem
        '
        Me.LogoutToolStripMenuItem.Name = "LogoutToolStripMenuItem"
        Me.LogoutToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.LogoutToolStripMenuItem.Tag = "<&Logout>"
        Me.LogoutToolStripMenuItem.Text = "&Logout"
        '
        'ChangeToolStripMenuItem
        '
        Me.ChangeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeSubscriptionPaymentDaysToolStripMenuItem, Me.CleanUpOldToolStripMenuItem, Me.StockViewInTimeToolStripMenuItem})
        Me.ChangeToolStripMenuItem.Name = "ChangeToolStripMenuItem"
        Me.ChangeToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ChangeToolStripMenuItem.Tag = "<&Custom queries>"
        Me.ChangeToolStripMenuItem.Text = "&Custom queries"
        '
        'ChangeSubscriptionPaymentDaysToolStripMenuItem
        '
        Me.ChangeSubscriptionPaymentDaysToolStripMenuItem.Name = "ChangeSubscriptionPaymentDaysToolStripMenuItem"
        Me.ChangeSubscriptionPaymentDaysToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.ChangeSubscriptionPaymentDaysToolStripMenuItem.Tag = "<Change subscription &payment days>"
        Me.ChangeSubscriptionPaymentDaysToolStripMenuItem.Text = "Change subscription &payment days"
        '
        'CleanUpOldToolStripMenuItem
        '
        Me.CleanUpOldToolStripMenuItem.Name = "CleanUpOldToolStripMenuItem"
        Me.CleanUpOldToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.CleanUpOldToolStripMenuItem.Tag = "<Clean up old subscription data>"
        Me.CleanUpOldToolStripMenuItem.Text = "Clean up old subscription data"
        '
        'StockViewInTimeToolStripMenuItem
        '
        Me.StockViewInTimeToolStripMenuItem.Name = "StockViewInTimeToolStripMenuItem"
        Me.StockViewInTimeToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.StockViewInTimeToolStripMenuItem.Tag = "<StockView in time>"
        Me.StockViewInTimeToolStripMenuItem.Text = "StockView in time"
        '
        'CreditproductsToolStripMenuItem
        '
        Me.CreditproductsToolStripMenuItem.Name = "CreditproductsToolStripMenuItem"
        Me.CreditproductsToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.CreditproductsToolStripMenuItem.Tag = "<Creditproducts>"
        Me.CreditproductsToolStripMenuItem.Text = "Creditproducts"
        '
        'DeleteAllDataToolStripMenuItem
        '
        Me.DeleteAllDataToolStripMenuItem.Name = "DeleteAllDataToolStripMenuItem"
        Me.DeleteAllDataToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.DeleteAllDataToolStripMenuItem.Tag = "<Delete all data>"
        Me.DeleteAllDataToolStripMenuItem.Text = "Delete all data"
        '
        'TemplateInstallGeneratorToolStripMenuItem
        '
        Me.TemplateInstallGeneratorToolStripMenuItem.Name = "TemplateInstallGeneratorToolStripMenuItem"
        Me.TemplateInstallGeneratorToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.TemplateInstallGeneratorToolStripMenuItem.Tag = "<Template Install Generator>"
        Me.TemplateInstallGeneratorToolStripMenuItem.Text = "Template Install Generator"
        '
        'EnableToolStripMenuItem
        '
        Me.EnableToolStripMenuItem.CheckOnClick = True
        Me.EnableToolStripMenuItem.Name = "EnableToolStripMenuItem"
        Me.EnableToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.EnableToolStripMenuItem.Tag = "<En(Dis)able Language debugging>"
        Me.EnableToolStripMenuItem.Text = "En(Dis)able Language debugging"
        '
        'ShowUserConfigLocationToolStripMenuItem
        '
        Me.ShowUserConfigLocationToolStripMenuItem.Name = "ShowUserConfigLocationToolStripMenuItem"
        Me.ShowUserConfigLocationToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ShowUserConfigLocationToolStripMenuItem.Tag = "<Show user config location>"
        Me.ShowUserConfigLocationToolStripMenuItem.Text = "Show user config location"
        '
        'ExtendedProductToolStripMenuItem
        '
        Me.ExtendedProductToolStripMenuItem.Name = "ExtendedProductToolStripMenuItem"
        Me.ExtendedProductToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ExtendedProductToolStripMenuItem.Tag = "<ExtendedProduct>"
        Me.ExtendedProductToolStripMenuItem.Text = "ExtendedProduct"
        '
        'StartDateFixToolStripMenuItem
        '
        Me.StartDateFixToolStripMenuItem.Name = "StartDateFixToolStripMenuItem"
        Me.StartDateFixToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.StartDateFixToolStripMenuItem.Tag = "<Start Date Fix>"
        Me.StartDateFixToolStripMenuItem.Text = "Start Date Fix"
        '
        'ViewCPUIDToolStripMenuItem
        '
        Me.ViewCPUIDToolStripMenuItem.Name = "ViewCPUIDToolStripMenuItem"
        Me.ViewCPUIDToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ViewCPUIDToolStripMenuItem.Tag = "<View CPU ID>"
        Me.ViewCPUIDToolStripMenuItem.Text = "View CPU ID"
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Start_btn, Me.HelpToolStripButton, Me.OnlineLabel})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(789, 25)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Tag = "<toolstrip>"
        Me.ToolStrip.Text = "ToolStrip"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'OnlineLabel
        '
        Me.OnlineLabel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.OnlineLabel.Name = "OnlineLabel"
        Me.OnlineLabel.Size = New System.Drawing.Size(87, 22)
        Me.OnlineLabel.Tag = "<ignore>"
        Me.OnlineLabel.Text = "Network Status"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 431)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(789, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Tag = "<status>"
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 16)
        Me.ToolStripProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel.Text = "Status"
        '
        'UpdateBackgroundWorker
        '
        Me.UpdateBackgroundWorker.WorkerSupportsCancellation = True
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 49)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(789, 382)
        Me.Panel1.TabIndex = 9
        '
        'SimplyfactDBDataSet1
        '
        Me.SimplyfactDBDataSet1.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet1.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'InProductsBindingSource
        '
        Me.InProductsBindingSource.DataMember = "In_Products"
        Me.InProductsBindingSource.DataSource = Me.SimplyfactDBDataSet1
        '
        'In_ProductsTableAdapter
        '
        Me.In_ProductsTableAdapter.ClearBeforeFill = True
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "Bookyears"
        Me.BindingSource1.DataSource = Me.SimplyfactDBDataSet1
        '
        'BookyearsTableAdapter1
        '
        Me.BookyearsTableAdapter1.ClearBeforeFill = True
        '
        'SubscriptionsBindingSource
        '
        Me.SubscriptionsBindingSource.DataMember = "Subscriptions"
        Me.SubscriptionsBindingSource.DataSource = Me.SimplyfactDBDataSet1
        '
        'SubscriptionsTableAdapter
        '
        Me.SubscriptionsTableAdapter.ClearBeforeFill = True
        '
        'CustomersBindingSource
        '
        Me.CustomersBindingSource.DataMember = "Customers"
        Me.CustomersBindingSource.DataSource = Me.SimplyfactDBDataSet1
        '
        'CustomersTableAdapter
        '
        Me.CustomersTableAdapter.ClearBeforeFill = True
        '
        'IllegalStockViewBindingSource
        '
        Me.IllegalStockViewBindingSource.DataMember = "IllegalStockView"
        Me.IllegalStockViewBindingSource.DataSource = Me.SimplyfactDBDataSet1
        '
        'IllegalStockViewTableAdapter
        '
        Me.IllegalStockViewTableAdapter.ClearBeforeFill = True
        '
        'ProtectionBindingSource
        '
        Me.ProtectionBindingSource.DataMember = "protection"
        Me.ProtectionBindingSource.DataSource = Me.SimplyfactDBDataSet1
        '
        'ProtectionTableAdapter
        '
        Me.ProtectionTableAdapter.ClearBeforeFill = True
        '
        'ImportGeoToolStripMenuItem
        '
        Me.ImportGeoToolStripMenuItem.Name = "ImportGeoToolStripMenuItem"
        Me.ImportGeoToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ImportGeoToolStripMenuItem.Tag = "<Import Geodata>"
        Me.ImportGeoToolStripMenuItem.Text = "Import Geodata"
        '
        'Start_btn
        '
        Me.Start_btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Start_btn.Image = CType(resources.GetObject("Start_btn.Image"), System.Drawing.Image)
        Me.Start_btn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Start_btn.Name = "Start_btn"
        Me.Start_btn.Size = New System.Drawing.Size(23, 22)
        Me.Start_btn.Text = "Start"
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton.Text = "Help"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Image = CType(resources.GetObject("UndoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UndoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.UndoToolStripMenuItem.Tag = "<&Undo>"
        Me.UndoToolStripMenuItem.Text = "&Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Image = CType(resources.GetObject("RedoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RedoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.RedoToolStripMenuItem.Tag = "<&Redo>"
        Me.RedoToolStripMenuItem.Text = "&Redo"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CutToolStripMenuItem.Tag = "<Cu&t>"
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CopyToolStripMenuItem.Tag = "<&Copy>"
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.PasteToolStripMenuItem.Tag = "<&Paste>"
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Image = CType(resources.GetObject("IndexToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.IndexToolStripMenuItem.Tag = "<&Index>"
        Me.IndexToolStripMenuItem.Text = "&Index"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Image = CType(resources.GetObject("SearchToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SearchToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.SearchToolStripMenuItem.Tag = "<&Search>"
        Me.SearchToolStripMenuItem.Text = "&Search"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(789, 453)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "Main"
        Me.Tag = "<Main>"
        Me.Text = "Main"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.SimplyfactDBDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubscriptionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IllegalStockViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProtectionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArrangeIconsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BanksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContactTypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CountriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomersToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents NewToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaymentTypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SectorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents SupplierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileVerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents current_CustomersToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents current_ProductsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents new_CustomersToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents new_ProductsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stock_ProductsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
