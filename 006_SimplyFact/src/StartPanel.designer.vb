<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StartPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.StackParentPanel = New System.Windows.Forms.Panel
        Me.HideShowStack_btn = New System.Windows.Forms.Button
        Me.StackFlowPanel = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btn_make_out_invoice = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btn_make_in_invoice = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btn_new_product = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btn_all_products = New System.Windows.Forms.Button
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.btn_settings = New System.Windows.Forms.Button
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btn_all_out_invoices = New System.Windows.Forms.Button
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.btn_all_in_invoices = New System.Windows.Forms.Button
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.btn_make_order = New System.Windows.Forms.Button
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.btn_make_quote = New System.Windows.Forms.Button
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.btn_make_deliverynote = New System.Windows.Forms.Button
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.btn_make_creditnote = New System.Windows.Forms.Button
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.btn_create_subscription = New System.Windows.Forms.Button
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.btn_all_subscriptions = New System.Windows.Forms.Button
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.btn_new_customer = New System.Windows.Forms.Button
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.btn_all_customers = New System.Windows.Forms.Button
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.btn_create_supplier = New System.Windows.Forms.Button
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.btn_all_suppliers = New System.Windows.Forms.Button
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.btn_complete_stock = New System.Windows.Forms.Button
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.btn_stock_from_till = New System.Windows.Forms.Button
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.btn_stock_on_moment = New System.Windows.Forms.Button
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.btn_check_for_updates = New System.Windows.Forms.Button
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.btn_backup_settings = New System.Windows.Forms.Button
        Me.TrashPanel = New System.Windows.Forms.Panel
        Me.StackParentPanel.SuspendLayout()
        Me.StackFlowPanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AllowDrop = True
        Me.FlowLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(565, 694)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'StackParentPanel
        '
        Me.StackParentPanel.AutoScroll = True
        Me.StackParentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.StackParentPanel.Controls.Add(Me.HideShowStack_btn)
        Me.StackParentPanel.Controls.Add(Me.StackFlowPanel)
        Me.StackParentPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackParentPanel.Location = New System.Drawing.Point(576, 0)
        Me.StackParentPanel.Name = "StackParentPanel"
        Me.StackParentPanel.Size = New System.Drawing.Size(118, 751)
        Me.StackParentPanel.TabIndex = 1
        '
        'HideShowStack_btn
        '
        Me.HideShowStack_btn.Location = New System.Drawing.Point(3, 3)
        Me.HideShowStack_btn.Name = "HideShowStack_btn"
        Me.HideShowStack_btn.Size = New System.Drawing.Size(10, 23)
        Me.HideShowStack_btn.TabIndex = 0
        Me.HideShowStack_btn.Text = "<"
        Me.HideShowStack_btn.UseVisualStyleBackColor = True
        '
        'StackFlowPanel
        '
        Me.StackFlowPanel.AllowDrop = True
        Me.StackFlowPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StackFlowPanel.AutoScroll = True
        Me.StackFlowPanel.BackColor = System.Drawing.Color.Gray
        Me.StackFlowPanel.Controls.Add(Me.Panel1)
        Me.StackFlowPanel.Controls.Add(Me.Panel2)
        Me.StackFlowPanel.Controls.Add(Me.Panel3)
        Me.StackFlowPanel.Controls.Add(Me.Panel4)
        Me.StackFlowPanel.Controls.Add(Me.Panel5)
        Me.StackFlowPanel.Controls.Add(Me.Panel6)
        Me.StackFlowPanel.Controls.Add(Me.Panel7)
        Me.StackFlowPanel.Controls.Add(Me.Panel8)
        Me.StackFlowPanel.Controls.Add(Me.Panel9)
        Me.StackFlowPanel.Controls.Add(Me.Panel10)
        Me.StackFlowPanel.Controls.Add(Me.Panel11)
        Me.StackFlowPanel.Controls.Add(Me.Panel12)
        Me.StackFlowPanel.Controls.Add(Me.Panel13)
        Me.StackFlowPanel.Controls.Add(Me.Panel14)
        Me.StackFlowPanel.Controls.Add(Me.Panel15)
        Me.StackFlowPanel.Controls.Add(Me.Panel16)
        Me.StackFlowPanel.Controls.Add(Me.Panel17)
        Me.StackFlowPanel.Controls.Add(Me.Panel18)
        Me.StackFlowPanel.Controls.Add(Me.Panel19)
        Me.StackFlowPanel.Controls.Add(Me.Panel20)
        Me.StackFlowPanel.Controls.Add(Me.Panel21)
        Me.StackFlowPanel.Controls.Add(Me.Panel22)
        Me.StackFlowPanel.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.StackFlowPanel.Location = New System.Drawing.Point(15, 0)
        Me.StackFlowPanel.Name = "StackFlowPanel"
        Me.StackFlowPanel.Size = New System.Drawing.Size(103, 751)
        Me.StackFlowPanel.TabIndex = 0
        Me.StackFlowPanel.WrapContents = False
        '
        'Panel1
        '
        Me.Panel1.AllowDrop = True
        Me.Panel1.Controls.Add(Me.btn_make_out_invoice)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(80, 80)
        Me.Panel1.TabIndex = 3
        '
        'btn_make_out_invoice
        '
        Me.btn_make_out_invoice.AllowDrop = True
        Me.btn_make_out_invoice.AutoSize = True
        Me.btn_make_out_invoice.BackColor = System.Drawing.Color.White
        Me.btn_make_out_invoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_make_out_invoice.Location = New System.Drawing.Point(0, 0)
        Me.btn_make_out_invoice.Name = "btn_make_out_invoice"
        Me.btn_make_out_invoice.Size = New System.Drawing.Size(80, 80)
        Me.btn_make_out_invoice.TabIndex = 4
        Me.btn_make_out_invoice.Text = "VERKOOP FACTUUR AANMAKEN"
        Me.btn_make_out_invoice.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.AllowDrop = True
        Me.Panel2.Controls.Add(Me.btn_make_in_invoice)
        Me.Panel2.Location = New System.Drawing.Point(3, 89)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(80, 80)
        Me.Panel2.TabIndex = 5
        '
        'btn_make_in_invoice
        '
        Me.btn_make_in_invoice.AllowDrop = True
        Me.btn_make_in_invoice.AutoSize = True
        Me.btn_make_in_invoice.BackColor = System.Drawing.Color.White
        Me.btn_make_in_invoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_make_in_invoice.Location = New System.Drawing.Point(0, 0)
        Me.btn_make_in_invoice.Name = "btn_make_in_invoice"
        Me.btn_make_in_invoice.Size = New System.Drawing.Size(80, 80)
        Me.btn_make_in_invoice.TabIndex = 5
        Me.btn_make_in_invoice.Text = "INKOOP FACTUUR AANMAKEN"
        Me.btn_make_in_invoice.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.AllowDrop = True
        Me.Panel3.Controls.Add(Me.btn_new_product)
        Me.Panel3.Location = New System.Drawing.Point(3, 175)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(80, 80)
        Me.Panel3.TabIndex = 6
        '
        'btn_new_product
        '
        Me.btn_new_product.AllowDrop = True
        Me.btn_new_product.AutoSize = True
        Me.btn_new_product.BackColor = System.Drawing.Color.White
        Me.btn_new_product.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_new_product.Location = New System.Drawing.Point(0, 0)
        Me.btn_new_product.Name = "btn_new_product"
        Me.btn_new_product.Size = New System.Drawing.Size(80, 80)
        Me.btn_new_product.TabIndex = 5
        Me.btn_new_product.Text = "NIEUW PRODUKT AANMAKEN"
        Me.btn_new_product.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.AllowDrop = True
        Me.Panel4.Controls.Add(Me.btn_all_products)
        Me.Panel4.Location = New System.Drawing.Point(3, 261)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(80, 80)
        Me.Panel4.TabIndex = 7
        '
        'btn_all_products
        '
        Me.btn_all_products.AllowDrop = True
        Me.btn_all_products.AutoSize = True
        Me.btn_all_products.BackColor = System.Drawing.Color.White
        Me.btn_all_products.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_all_products.Location = New System.Drawing.Point(0, 0)
        Me.btn_all_products.Name = "btn_all_products"
        Me.btn_all_products.Size = New System.Drawing.Size(80, 80)
        Me.btn_all_products.TabIndex = 6
        Me.btn_all_products.Text = "OVERZICHT PRODUKTEN"
        Me.btn_all_products.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.AllowDrop = True
        Me.Panel5.Controls.Add(Me.btn_settings)
        Me.Panel5.Location = New System.Drawing.Point(3, 347)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(80, 80)
        Me.Panel5.TabIndex = 8
        '
        'btn_settings
        '
        Me.btn_settings.AllowDrop = True
        Me.btn_settings.AutoSize = True
        Me.btn_settings.BackColor = System.Drawing.Color.White
        Me.btn_settings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_settings.Location = New System.Drawing.Point(0, 0)
        Me.btn_settings.Name = "btn_settings"
        Me.btn_settings.Size = New System.Drawing.Size(80, 80)
        Me.btn_settings.TabIndex = 6
        Me.btn_settings.Text = "INSTELLINGEN"
        Me.btn_settings.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.AllowDrop = True
        Me.Panel6.Controls.Add(Me.btn_all_out_invoices)
        Me.Panel6.Location = New System.Drawing.Point(3, 433)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(80, 80)
        Me.Panel6.TabIndex = 9
        '
        'btn_all_out_invoices
        '
        Me.btn_all_out_invoices.AllowDrop = True
        Me.btn_all_out_invoices.AutoSize = True
        Me.btn_all_out_invoices.BackColor = System.Drawing.Color.White
        Me.btn_all_out_invoices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_all_out_invoices.Location = New System.Drawing.Point(0, 0)
        Me.btn_all_out_invoices.Name = "btn_all_out_invoices"
        Me.btn_all_out_invoices.Size = New System.Drawing.Size(80, 80)
        Me.btn_all_out_invoices.TabIndex = 6
        Me.btn_all_out_invoices.Text = "OVERZICHT VERKOOPS FACTUREN"
        Me.btn_all_out_invoices.UseVisualStyleBackColor = False
        '
        'Panel7
        '
        Me.Panel7.AllowDrop = True
        Me.Panel7.Controls.Add(Me.btn_all_in_invoices)
        Me.Panel7.Location = New System.Drawing.Point(3, 519)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(80, 80)
        Me.Panel7.TabIndex = 10
        '
        'btn_all_in_invoices
        '
        Me.btn_all_in_invoices.AllowDrop = True
        Me.btn_all_in_invoices.AutoSize = True
        Me.btn_all_in_invoices.BackColor = System.Drawing.Color.White
        Me.btn_all_in_invoices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_all_in_invoices.Location = New System.Drawing.Point(0, 0)
        Me.btn_all_in_invoices.Name = "btn_all_in_invoices"
        Me.btn_all_in_invoices.Size = New System.Drawing.Size(80, 80)
        Me.btn_all_in_invoices.TabIndex = 6
        Me.btn_all_in_invoices.Text = "OVERZICHT INKOOP FACTUREN"
        Me.btn_all_in_invoices.UseVisualStyleBackColor = False
        '
        'Panel8
        '
        Me.Panel8.AllowDrop = True
        Me.Panel8.Controls.Add(Me.btn_make_order)
        Me.Panel8.Location = New System.Drawing.Point(3, 605)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(80, 80)
        Me.Panel8.TabIndex = 12
        '
        'btn_make_order
        '
        Me.btn_make_order.AllowDrop = True
        Me.btn_make_order.AutoSize = True
        Me.btn_make_order.BackColor = System.Drawing.Color.White
        Me.btn_make_order.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_make_order.Location = New System.Drawing.Point(0, 0)
        Me.btn_make_order.Name = "btn_make_order"
        Me.btn_make_order.Size = New System.Drawing.Size(80, 80)
        Me.btn_make_order.TabIndex = 6
        Me.btn_make_order.Text = "BESTELLING AANMAKEN"
        Me.btn_make_order.UseVisualStyleBackColor = False
        '
        'Panel9
        '
        Me.Panel9.AllowDrop = True
        Me.Panel9.Controls.Add(Me.btn_make_quote)
        Me.Panel9.Location = New System.Drawing.Point(3, 691)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(80, 80)
        Me.Panel9.TabIndex = 13
        '
        'btn_make_quote
        '
        Me.btn_make_quote.AllowDrop = True
        Me.btn_make_quote.AutoSize = True
        Me.btn_make_quote.BackColor = System.Drawing.Color.White
        Me.btn_make_quote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_make_quote.Location = New System.Drawing.Point(0, 0)
        Me.btn_make_quote.Name = "btn_make_quote"
        Me.btn_make_quote.Size = New System.Drawing.Size(80, 80)
        Me.btn_make_quote.TabIndex = 6
        Me.btn_make_quote.Text = "OFFERTE AANMAKEN"
        Me.btn_make_quote.UseVisualStyleBackColor = False
        '
        'Panel10
        '
        Me.Panel10.AllowDrop = True
        Me.Panel10.Controls.Add(Me.btn_make_deliverynote)
        Me.Panel10.Location = New System.Drawing.Point(3, 777)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(80, 80)
        Me.Panel10.TabIndex = 14
        '
        'btn_make_deliverynote
        '
        Me.btn_make_deliverynote.AllowDrop = True
        Me.btn_make_deliverynote.AutoSize = True
        Me.btn_make_deliverynote.BackColor = System.Drawing.Color.White
        Me.btn_make_deliverynote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_make_deliverynote.Location = New System.Drawing.Point(0, 0)
        Me.btn_make_deliverynote.Name = "btn_make_deliverynote"
        Me.btn_make_deliverynote.Size = New System.Drawing.Size(80, 80)
        Me.btn_make_deliverynote.TabIndex = 6
        Me.btn_make_deliverynote.Text = "LEVERINGSNOTA AANMAKEN"
        Me.btn_make_deliverynote.UseVisualStyleBackColor = False
        '
        'Panel11
        '
        Me.Panel11.AllowDrop = True
        Me.Panel11.Controls.Add(Me.btn_make_creditnote)
        Me.Panel11.Location = New System.Drawing.Point(3, 863)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(80, 80)
        Me.Panel11.TabIndex = 16
        '
        'btn_make_creditnote
        '
        Me.btn_make_creditnote.AllowDrop = True
        Me.btn_make_creditnote.AutoSize = True
        Me.btn_make_creditnote.BackColor = System.Drawing.Color.White
        Me.btn_make_creditnote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_make_creditnote.Location = New System.Drawing.Point(0, 0)
        Me.btn_make_creditnote.Name = "btn_make_creditnote"
        Me.btn_make_creditnote.Size = New System.Drawing.Size(80, 80)
        Me.btn_make_creditnote.TabIndex = 6
        Me.btn_make_creditnote.Text = "KREDIETNOTA AANMAKEN"
        Me.btn_make_creditnote.UseVisualStyleBackColor = False
        '
        'Panel12
        '
        Me.Panel12.AllowDrop = True
        Me.Panel12.Controls.Add(Me.btn_create_subscription)
        Me.Panel12.Location = New System.Drawing.Point(3, 949)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(80, 80)
        Me.Panel12.TabIndex = 17
        '
        'btn_create_subscription
        '
        Me.btn_create_subscription.AllowDrop = True
        Me.btn_create_subscription.AutoSize = True
        Me.btn_create_subscription.BackColor = System.Drawing.Color.White
        Me.btn_create_subscription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_create_subscription.Location = New System.Drawing.Point(0, 0)
        Me.btn_create_subscription.Name = "btn_create_subscription"
        Me.btn_create_subscription.Size = New System.Drawing.Size(80, 80)
        Me.btn_create_subscription.TabIndex = 6
        Me.btn_create_subscription.Text = "ABONNEMENT AANMAKEN"
        Me.btn_create_subscription.UseVisualStyleBackColor = False
        '
        'Panel13
        '
        Me.Panel13.AllowDrop = True
        Me.Panel13.Controls.Add(Me.btn_all_subscriptions)
        Me.Panel13.Location = New System.Drawing.Point(3, 1035)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(80, 80)
        Me.Panel13.TabIndex = 18
        '
        'btn_all_subscriptions
        '
        Me.btn_all_subscriptions.AllowDrop = True
        Me.btn_all_subscriptions.AutoSize = True
        Me.btn_all_subscriptions.BackColor = System.Drawing.Color.White
        Me.btn_all_subscriptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_all_subscriptions.Location = New System.Drawing.Point(0, 0)
        Me.btn_all_subscriptions.Name = "btn_all_subscriptions"
        Me.btn_all_subscriptions.Size = New System.Drawing.Size(80, 80)
        Me.btn_all_subscriptions.TabIndex = 6
        Me.btn_all_subscriptions.Text = "OVERZICHT ABONNEMENTEN"
        Me.btn_all_subscriptions.UseVisualStyleBackColor = False
        '
        'Panel14
        '
        Me.Panel14.AllowDrop = True
        Me.Panel14.Controls.Add(Me.btn_new_customer)
        Me.Panel14.Location = New System.Drawing.Point(3, 1121)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(80, 80)
        Me.Panel14.TabIndex = 19
        '
        'btn_new_customer
        '
        Me.btn_new_customer.AllowDrop = True
        Me.btn_new_customer.AutoSize = True
        Me.btn_new_customer.BackColor = System.Drawing.Color.White
        Me.btn_new_customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_new_customer.Location = New System.Drawing.Point(0, 0)
        Me.btn_new_customer.Name = "btn_new_customer"
        Me.btn_new_customer.Size = New System.Drawing.Size(80, 80)
        Me.btn_new_customer.TabIndex = 6
        Me.btn_new_customer.Text = "NIEUWE KLANT AANMAKEN"
        Me.btn_new_customer.UseVisualStyleBackColor = False
        '
        'Panel15
        '
        Me.Panel15.AllowDrop = True
        Me.Panel15.Controls.Add(Me.btn_all_customers)
        Me.Panel15.Location = New System.Drawing.Point(3, 1207)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(80, 80)
        Me.Panel15.TabIndex = 20
        '
        'btn_all_customers
        '
        Me.btn_all_customers.AllowDrop = True
        Me.btn_all_customers.AutoSize = True
        Me.btn_all_customers.BackColor = System.Drawing.Color.White
        Me.btn_all_customers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_all_customers.Location = New System.Drawing.Point(0, 0)
        Me.btn_all_customers.Name = "btn_all_customers"
        Me.btn_all_customers.Size = New System.Drawing.Size(80, 80)
        Me.btn_all_customers.TabIndex = 6
        Me.btn_all_customers.Text = "OVERZICHT KLANTEN"
        Me.btn_all_customers.UseVisualStyleBackColor = False
        '
        'Panel16
        '
        Me.Panel16.AllowDrop = True
        Me.Panel16.Controls.Add(Me.btn_create_supplier)
        Me.Panel16.Location = New System.Drawing.Point(3, 1293)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(80, 80)
        Me.Panel16.TabIndex = 21
        '
        'btn_create_supplier
        '
        Me.btn_create_supplier.AllowDrop = True
        Me.btn_create_supplier.AutoSize = True
        Me.btn_create_supplier.BackColor = System.Drawing.Color.White
        Me.btn_create_supplier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_create_supplier.Location = New System.Drawing.Point(0, 0)
        Me.btn_create_supplier.Name = "btn_create_supplier"
        Me.btn_create_supplier.Size = New System.Drawing.Size(80, 80)
        Me.btn_create_supplier.TabIndex = 6
        Me.btn_create_supplier.Text = "NIEUWE LEVERANCIER AANMAKEN"
        Me.btn_create_supplier.UseVisualStyleBackColor = False
        '
        'Panel17
        '
        Me.Panel17.AllowDrop = True
        Me.Panel17.Controls.Add(Me.btn_all_suppliers)
        Me.Panel17.Location = New System.Drawing.Point(3, 1379)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(80, 80)
        Me.Panel17.TabIndex = 22
        '
        'btn_all_suppliers
        '
        Me.btn_all_suppliers.AllowDrop = True
        Me.btn_all_suppliers.AutoSize = True
        Me.btn_all_suppliers.BackColor = System.Drawing.Color.White
        Me.btn_all_suppliers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_all_suppliers.Location = New System.Drawing.Point(0, 0)
        Me.btn_all_suppliers.Name = "btn_all_suppliers"
        Me.btn_all_suppliers.Size = New System.Drawing.Size(80, 80)
        Me.btn_all_suppliers.TabIndex = 6
        Me.btn_all_suppliers.Text = "OVERZICHT LEVERANCIERS"
        Me.btn_all_suppliers.UseVisualStyleBackColor = False
        '
        'Panel18
        '
        Me.Panel18.AllowDrop = True
        Me.Panel18.Controls.Add(Me.btn_complete_stock)
        Me.Panel18.Location = New System.Drawing.Point(3, 1465)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(80, 80)
        Me.Panel18.TabIndex = 23
        '
        'btn_complete_stock
        '
        Me.btn_complete_stock.AllowDrop = True
        Me.btn_complete_stock.AutoSize = True
        Me.btn_complete_stock.BackColor = System.Drawing.Color.White
        Me.btn_complete_stock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_complete_stock.Location = New System.Drawing.Point(0, 0)
        Me.btn_complete_stock.Name = "btn_complete_stock"
        Me.btn_complete_stock.Size = New System.Drawing.Size(80, 80)
        Me.btn_complete_stock.TabIndex = 6
        Me.btn_complete_stock.Text = "BEKIJK STOCK VOLLEDIG"
        Me.btn_complete_stock.UseVisualStyleBackColor = False
        '
        'Panel19
        '
        Me.Panel19.AllowDrop = True
        Me.Panel19.Controls.Add(Me.btn_stock_from_till)
        Me.Panel19.Location = New System.Drawing.Point(3, 1551)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(80, 80)
        Me.Panel19.TabIndex = 24
        '
        'btn_stock_from_till
        '
        Me.btn_stock_from_till.AllowDrop = True
        Me.btn_stock_from_till.AutoSize = True
        Me.btn_stock_from_till.BackColor = System.Drawing.Color.White
        Me.btn_stock_from_till.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_stock_from_till.Location = New System.Drawing.Point(0, 0)
        Me.btn_stock_from_till.Name = "btn_stock_from_till"
        Me.btn_stock_from_till.Size = New System.Drawing.Size(80, 80)
        Me.btn_stock_from_till.TabIndex = 6
        Me.btn_stock_from_till.Text = "BEKIJK INKOMENDE STOCK VAN...TOT"
        Me.btn_stock_from_till.UseVisualStyleBackColor = False
        '
        'Panel20
        '
        Me.Panel20.AllowDrop = True
        Me.Panel20.Controls.Add(Me.btn_stock_on_moment)
        Me.Panel20.Location = New System.Drawing.Point(3, 1637)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(80, 80)
        Me.Panel20.TabIndex = 25
        '
        'btn_stock_on_moment
        '
        Me.btn_stock_on_moment.AllowDrop = True
        Me.btn_stock_on_moment.AutoSize = True
        Me.btn_stock_on_moment.BackColor = System.Drawing.Color.White
        Me.btn_stock_on_moment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_stock_on_moment.Location = New System.Drawing.Point(0, 0)
        Me.btn_stock_on_moment.Name = "btn_stock_on_moment"
        Me.btn_stock_on_moment.Size = New System.Drawing.Size(80, 80)
        Me.btn_stock_on_moment.TabIndex = 6
        Me.btn_stock_on_moment.Text = "BEKIJK OP STOCK OP..."
        Me.btn_stock_on_moment.UseVisualStyleBackColor = False
        '
        'Panel21
        '
        Me.Panel21.AllowDrop = True
        Me.Panel21.Controls.Add(Me.btn_check_for_updates)
        Me.Panel21.Location = New System.Drawing.Point(3, 1723)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(80, 80)
        Me.Panel21.TabIndex = 26
        '
        'btn_check_for_updates
        '
        Me.btn_check_for_updates.AllowDrop = True
        Me.btn_check_for_updates.AutoSize = True
        Me.btn_check_for_updates.BackColor = System.Drawing.Color.White
        Me.btn_check_for_updates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_check_for_updates.Location = New System.Drawing.Point(0, 0)
        Me.btn_check_for_updates.Name = "btn_check_for_updates"
        Me.btn_check_for_updates.Size = New System.Drawing.Size(80, 80)
        Me.btn_check_for_updates.TabIndex = 6
        Me.btn_check_for_updates.Text = "CONTROLEER OP UPDATES"
        Me.btn_check_for_updates.UseVisualStyleBackColor = False
        '
        'Panel22
        '
        Me.Panel22.AllowDrop = True
        Me.Panel22.Controls.Add(Me.btn_backup_settings)
        Me.Panel22.Location = New System.Drawing.Point(3, 1809)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(80, 80)
        Me.Panel22.TabIndex = 27
        '
        'btn_backup_settings
        '
        Me.btn_backup_settings.AllowDrop = True
        Me.btn_backup_settings.AutoSize = True
        Me.btn_backup_settings.BackColor = System.Drawing.Color.White
        Me.btn_backup_settings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_backup_settings.Location = New System.Drawing.Point(0, 0)
        Me.btn_backup_settings.Name = "btn_backup_settings"
        Me.btn_backup_settings.Size = New System.Drawing.Size(80, 80)
        Me.btn_backup_settings.TabIndex = 6
        Me.btn_backup_settings.Text = "BACKUP INSTELLINGEN"
        Me.btn_backup_settings.UseVisualStyleBackColor = False
        '
        'TrashPanel
        '
        Me.TrashPanel.AllowDrop = True
        Me.TrashPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrashPanel.BackgroundImage = My.Resources.Resources._0143
        Me.TrashPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TrashPanel.Location = New System.Drawing.Point(505, 686)
        Me.TrashPanel.Name = "TrashPanel"
        Me.TrashPanel.Size = New System.Drawing.Size(60, 60)
        Me.TrashPanel.TabIndex = 2
        '
        'StartPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.TrashPanel)
        Me.Controls.Add(Me.StackParentPanel)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "StartPanel"
        Me.Size = New System.Drawing.Size(694, 751)
        Me.StackParentPanel.ResumeLayout(False)
        Me.StackFlowPanel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents StackParentPanel As System.Windows.Forms.Panel
    Friend WithEvents StackFlowPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents HideShowStack_btn As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_make_out_invoice As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_make_in_invoice As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btn_new_product As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn_all_products As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btn_settings As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btn_all_out_invoices As System.Windows.Forms.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btn_all_in_invoices As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btn_make_order As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents btn_make_quote As System.Windows.Forms.Button
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents btn_make_deliverynote As System.Windows.Forms.Button
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents btn_make_creditnote As System.Windows.Forms.Button
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents btn_create_subscription As System.Windows.Forms.Button
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents btn_all_subscriptions As System.Windows.Forms.Button
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents btn_new_customer As System.Windows.Forms.Button
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents btn_all_customers As System.Windows.Forms.Button
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents btn_create_supplier As System.Windows.Forms.Button
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents btn_all_suppliers As System.Windows.Forms.Button
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents btn_complete_stock As System.Windows.Forms.Button
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents btn_stock_from_till As System.Windows.Forms.Button
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents btn_stock_on_moment As System.Windows.Forms.Button
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents btn_check_for_updates As System.Windows.Forms.Button
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents btn_backup_settings As System.Windows.Forms.Button
    Friend WithEvents TrashPanel As System.Windows.Forms.Panel

End Class
