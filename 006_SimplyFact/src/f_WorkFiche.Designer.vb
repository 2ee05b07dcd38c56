<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_WorkFiche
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.General_gb = New System.Windows.Forms.GroupBox()
        Me.isSigned_cb = New System.Windows.Forms.CheckBox()
        Me.isExecuted_cb = New System.Windows.Forms.CheckBox()
        Me.CustomerCode_tb = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.RegistrationDate_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_Supplier = New System.Windows.Forms.Label()
        Me.Customer_combo = New System.Windows.Forms.ComboBox()
        Me.CustomersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.EndTime_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.StartTime_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.InterventionDateTime_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Employee_combo = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ProblemDescription_tb = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ProvidedSolution_tb = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DeleteItem_btn = New System.Windows.Forms.Button()
        Me.AddExistingItem_btn = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.theName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.eancode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.net_out_price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.out_tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.prod_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.in_prod_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.workfiche_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.inv_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InProductsQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.serial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.net_in_price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.in_tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InProductsRemark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.manual = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ProductNetInPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductInTaxRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductNetOutPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductOutTaxRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.war_years = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.war_months = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.war_days = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nostockcount = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.WorkficheCompleteProductsViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Change_Button = New System.Windows.Forms.Button()
        Me.Save_btn = New System.Windows.Forms.Button()
        Me.Cancel_btn = New System.Windows.Forms.Button()
        Me.CustomersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter()
        Me.Workfiche_CompleteProductsViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Workfiche_CompleteProductsViewTableAdapter()
        Me.WorkficheProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Workfiche_ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Workfiche_ProductsTableAdapter()
        Me.WorkficheBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.WorkficheTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.WorkficheTableAdapter()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.General = New System.Windows.Forms.TabPage()
        Me.Intervention = New System.Windows.Forms.TabPage()
        Me.Description_tp = New System.Windows.Forms.TabPage()
        Me.Solution_tp = New System.Windows.Forms.TabPage()
        Me.General_gb.SuspendLayout()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorkficheCompleteProductsViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorkficheProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorkficheBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.General.SuspendLayout()
        Me.Intervention.SuspendLayout()
        Me.Description_tp.SuspendLayout()
        Me.Solution_tp.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Tag = "<Create / control a workfiche>"
        Me.Label1.Text = "Create / control a workfiche"
        '
        'General_gb
        '
        Me.General_gb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.General_gb.Controls.Add(Me.isSigned_cb)
        Me.General_gb.Controls.Add(Me.isExecuted_cb)
        Me.General_gb.Controls.Add(Me.CustomerCode_tb)
        Me.General_gb.Controls.Add(Me.Label14)
        Me.General_gb.Controls.Add(Me.Label13)
        Me.General_gb.Controls.Add(Me.RegistrationDate_dtp)
        Me.General_gb.Controls.Add(Me.Label2)
        Me.General_gb.Controls.Add(Me.lbl_Supplier)
        Me.General_gb.Controls.Add(Me.Customer_combo)
        Me.General_gb.Location = New System.Drawing.Point(3, 6)
        Me.General_gb.Name = "General_gb"
        Me.General_gb.Size = New System.Drawing.Size(742, 92)
        Me.General_gb.TabIndex = 45
        Me.General_gb.TabStop = False
        Me.General_gb.Tag = "<General>"
        Me.General_gb.Text = "General"
        '
        'isSigned_cb
        '
        Me.isSigned_cb.AutoSize = True
        Me.isSigned_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.isSigned_cb.Location = New System.Drawing.Point(539, 53)
        Me.isSigned_cb.Name = "isSigned_cb"
        Me.isSigned_cb.Size = New System.Drawing.Size(71, 21)
        Me.isSigned_cb.TabIndex = 37
        Me.isSigned_cb.Tag = "<Signed>"
        Me.isSigned_cb.Text = "Signed"
        Me.isSigned_cb.UseVisualStyleBackColor = True
        '
        'isExecuted_cb
        '
        Me.isExecuted_cb.AutoSize = True
        Me.isExecuted_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.isExecuted_cb.Location = New System.Drawing.Point(408, 52)
        Me.isExecuted_cb.Name = "isExecuted_cb"
        Me.isExecuted_cb.Size = New System.Drawing.Size(85, 21)
        Me.isExecuted_cb.TabIndex = 36
        Me.isExecuted_cb.Tag = "<Executed>"
        Me.isExecuted_cb.Text = "Executed"
        Me.isExecuted_cb.UseVisualStyleBackColor = True
        '
        'CustomerCode_tb
        '
        Me.CustomerCode_tb.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CustomerCode_tb.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CustomerCode_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomerCode_tb.Location = New System.Drawing.Point(151, 51)
        Me.CustomerCode_tb.Name = "CustomerCode_tb"
        Me.CustomerCode_tb.Size = New System.Drawing.Size(211, 23)
        Me.CustomerCode_tb.TabIndex = 15
        Me.CustomerCode_tb.Tag = "<ignore>"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(19, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 13)
        Me.Label14.TabIndex = 14
        Me.Label14.Tag = "<or>"
        Me.Label14.Text = "or"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 53)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(116, 17)
        Me.Label13.TabIndex = 13
        Me.Label13.Tag = "<Customer code>"
        Me.Label13.Text = "Customer code"
        '
        'RegistrationDate_dtp
        '
        Me.RegistrationDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RegistrationDate_dtp.Location = New System.Drawing.Point(539, 21)
        Me.RegistrationDate_dtp.Name = "RegistrationDate_dtp"
        Me.RegistrationDate_dtp.Size = New System.Drawing.Size(215, 23)
        Me.RegistrationDate_dtp.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(385, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 17)
        Me.Label2.TabIndex = 8
        Me.Label2.Tag = "<Registration date>"
        Me.Label2.Text = "Registration date"
        '
        'lbl_Supplier
        '
        Me.lbl_Supplier.AutoSize = True
        Me.lbl_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Supplier.Location = New System.Drawing.Point(6, 23)
        Me.lbl_Supplier.Name = "lbl_Supplier"
        Me.lbl_Supplier.Size = New System.Drawing.Size(124, 17)
        Me.lbl_Supplier.TabIndex = 7
        Me.lbl_Supplier.Tag = "<Select customer>"
        Me.lbl_Supplier.Text = "Select customer"
        '
        'Customer_combo
        '
        Me.Customer_combo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Customer_combo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Customer_combo.DataSource = Me.CustomersBindingSource
        Me.Customer_combo.DisplayMember = "name"
        Me.Customer_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Customer_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Customer_combo.FormattingEnabled = True
        Me.Customer_combo.Location = New System.Drawing.Point(151, 19)
        Me.Customer_combo.Name = "Customer_combo"
        Me.Customer_combo.Size = New System.Drawing.Size(211, 24)
        Me.Customer_combo.TabIndex = 0
        Me.Customer_combo.Tag = "<ignore>"
        Me.Customer_combo.ValueMember = "id"
        '
        'CustomersBindingSource
        '
        Me.CustomersBindingSource.DataMember = "Customers"
        Me.CustomersBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.EndTime_dtp)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.StartTime_dtp)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.InterventionDateTime_dtp)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Employee_combo)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(741, 92)
        Me.GroupBox1.TabIndex = 46
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Intervention>"
        Me.GroupBox1.Text = "Intervention"
        '
        'EndTime_dtp
        '
        Me.EndTime_dtp.CustomFormat = "dd MMMM yyyy    HH:mm"
        Me.EndTime_dtp.Enabled = False
        Me.EndTime_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndTime_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.EndTime_dtp.Location = New System.Drawing.Point(539, 51)
        Me.EndTime_dtp.Name = "EndTime_dtp"
        Me.EndTime_dtp.Size = New System.Drawing.Size(196, 23)
        Me.EndTime_dtp.TabIndex = 18
        Me.EndTime_dtp.Value = New Date(2009, 12, 13, 0, 0, 0, 0)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(385, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 17)
        Me.Label6.TabIndex = 17
        Me.Label6.Tag = "<End>"
        Me.Label6.Text = "End"
        '
        'StartTime_dtp
        '
        Me.StartTime_dtp.CustomFormat = "dd MMMM yyyy    HH:mm:ss"
        Me.StartTime_dtp.Enabled = False
        Me.StartTime_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartTime_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.StartTime_dtp.Location = New System.Drawing.Point(151, 51)
        Me.StartTime_dtp.Name = "StartTime_dtp"
        Me.StartTime_dtp.Size = New System.Drawing.Size(210, 23)
        Me.StartTime_dtp.TabIndex = 16
        Me.StartTime_dtp.Value = New Date(2009, 12, 13, 0, 0, 0, 0)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 17)
        Me.Label4.TabIndex = 15
        Me.Label4.Tag = "<Start>"
        Me.Label4.Text = "Start"
        '
        'InterventionDateTime_dtp
        '
        Me.InterventionDateTime_dtp.CustomFormat = "dd MMMM yyyy    HH:mm"
        Me.InterventionDateTime_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InterventionDateTime_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.InterventionDateTime_dtp.Location = New System.Drawing.Point(539, 20)
        Me.InterventionDateTime_dtp.Name = "InterventionDateTime_dtp"
        Me.InterventionDateTime_dtp.Size = New System.Drawing.Size(196, 23)
        Me.InterventionDateTime_dtp.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(385, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 17)
        Me.Label5.TabIndex = 13
        Me.Label5.Tag = "<Planned date / time>"
        Me.Label5.Text = "Planned date / time"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 17)
        Me.Label3.TabIndex = 9
        Me.Label3.Tag = "<By employee>"
        Me.Label3.Text = "By employee"
        '
        'Employee_combo
        '
        Me.Employee_combo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Employee_combo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Employee_combo.DisplayMember = "name"
        Me.Employee_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Employee_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Employee_combo.FormattingEnabled = True
        Me.Employee_combo.Location = New System.Drawing.Point(150, 19)
        Me.Employee_combo.Name = "Employee_combo"
        Me.Employee_combo.Size = New System.Drawing.Size(211, 24)
        Me.Employee_combo.TabIndex = 8
        Me.Employee_combo.Tag = "<ignore>"
        Me.Employee_combo.ValueMember = "id"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.ProblemDescription_tb)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(742, 92)
        Me.GroupBox2.TabIndex = 47
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<Problem description>"
        Me.GroupBox2.Text = "Problem description"
        '
        'ProblemDescription_tb
        '
        Me.ProblemDescription_tb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProblemDescription_tb.Location = New System.Drawing.Point(6, 19)
        Me.ProblemDescription_tb.Multiline = True
        Me.ProblemDescription_tb.Name = "ProblemDescription_tb"
        Me.ProblemDescription_tb.Size = New System.Drawing.Size(730, 67)
        Me.ProblemDescription_tb.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.ProvidedSolution_tb)
        Me.GroupBox3.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(742, 92)
        Me.GroupBox3.TabIndex = 48
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = "<Provided solution>"
        Me.GroupBox3.Text = "Provided solution"
        '
        'ProvidedSolution_tb
        '
        Me.ProvidedSolution_tb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProvidedSolution_tb.Location = New System.Drawing.Point(6, 19)
        Me.ProvidedSolution_tb.Multiline = True
        Me.ProvidedSolution_tb.Name = "ProvidedSolution_tb"
        Me.ProvidedSolution_tb.Size = New System.Drawing.Size(730, 67)
        Me.ProvidedSolution_tb.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.DeleteItem_btn)
        Me.GroupBox4.Controls.Add(Me.AddExistingItem_btn)
        Me.GroupBox4.Controls.Add(Me.DataGridView1)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 166)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(760, 355)
        Me.GroupBox4.TabIndex = 49
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Products used / replaced"
        '
        'DeleteItem_btn
        '
        Me.DeleteItem_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteItem_btn.Image = My.Resources.Resources.ErrorCircle
        Me.DeleteItem_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DeleteItem_btn.Location = New System.Drawing.Point(6, 19)
        Me.DeleteItem_btn.Name = "DeleteItem_btn"
        Me.DeleteItem_btn.Size = New System.Drawing.Size(150, 31)
        Me.DeleteItem_btn.TabIndex = 45
        Me.DeleteItem_btn.Tag = "<Remove>"
        Me.DeleteItem_btn.Text = "Remove"
        Me.DeleteItem_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DeleteItem_btn.UseVisualStyleBackColor = True
        '
        'AddExistingItem_btn
        '
        Me.AddExistingItem_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddExistingItem_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddExistingItem_btn.Image = My.Resources.Resources.Search
        Me.AddExistingItem_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddExistingItem_btn.Location = New System.Drawing.Point(501, 19)
        Me.AddExistingItem_btn.Name = "AddExistingItem_btn"
        Me.AddExistingItem_btn.Size = New System.Drawing.Size(250, 31)
        Me.AddExistingItem_btn.TabIndex = 44
        Me.AddExistingItem_btn.Tag = "<Add existing product>"
        Me.AddExistingItem_btn.Text = "Add existing product"
        Me.AddExistingItem_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AddExistingItem_btn.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.theName, Me.code, Me.eancode, Me.description, Me.quantity, Me.net_out_price, Me.out_tax, Me.remark, Me.id, Me.prod_id, Me.in_prod_id, Me.workfiche_id, Me.inv_id, Me.InProductsQuantity, Me.serial, Me.net_in_price, Me.in_tax, Me.InProductsRemark, Me.manual, Me.ProductNetInPrice, Me.ProductInTaxRate, Me.ProductNetOutPrice, Me.ProductOutTaxRate, Me.war_years, Me.war_months, Me.war_days, Me.nostockcount})
        Me.DataGridView1.DataSource = Me.WorkficheCompleteProductsViewBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(6, 52)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(745, 297)
        Me.DataGridView1.TabIndex = 0
        '
        'theName
        '
        Me.theName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.theName.DataPropertyName = "name"
        Me.theName.FillWeight = 60.0!
        Me.theName.HeaderText = "name"
        Me.theName.Name = "theName"
        Me.theName.ReadOnly = True
        '
        'code
        '
        Me.code.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.code.DataPropertyName = "code"
        Me.code.FillWeight = 60.0!
        Me.code.HeaderText = "product code"
        Me.code.Name = "code"
        Me.code.ReadOnly = True
        '
        'eancode
        '
        Me.eancode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.eancode.DataPropertyName = "eancode"
        Me.eancode.FillWeight = 60.0!
        Me.eancode.HeaderText = "ean code"
        Me.eancode.Name = "eancode"
        Me.eancode.ReadOnly = True
        '
        'description
        '
        Me.description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.description.DataPropertyName = "description"
        Me.description.HeaderText = "description"
        Me.description.Name = "description"
        Me.description.ReadOnly = True
        '
        'quantity
        '
        Me.quantity.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.quantity.DataPropertyName = "quantity"
        Me.quantity.FillWeight = 30.0!
        Me.quantity.HeaderText = "quantity"
        Me.quantity.Name = "quantity"
        Me.quantity.ReadOnly = True
        '
        'net_out_price
        '
        Me.net_out_price.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.net_out_price.DataPropertyName = "net_out_price"
        Me.net_out_price.FillWeight = 40.0!
        Me.net_out_price.HeaderText = "net_out_price"
        Me.net_out_price.Name = "net_out_price"
        Me.net_out_price.ReadOnly = True
        '
        'out_tax
        '
        Me.out_tax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.out_tax.DataPropertyName = "out_tax"
        Me.out_tax.FillWeight = 40.0!
        Me.out_tax.HeaderText = "out_tax"
        Me.out_tax.Name = "out_tax"
        Me.out_tax.ReadOnly = True
        '
        'remark
        '
        Me.remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.remark.DataPropertyName = "remark"
        Me.remark.HeaderText = "remark"
        Me.remark.Name = "remark"
        Me.remark.ReadOnly = True
        '
        'id
        '
        Me.id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.id.DataPropertyName = "id"
        Me.id.FillWeight = 30.0!
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Visible = False
        '
        'prod_id
        '
        Me.prod_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.prod_id.DataPropertyName = "prod_id"
        Me.prod_id.FillWeight = 30.0!
        Me.prod_id.HeaderText = "prod_id"
        Me.prod_id.Name = "prod_id"
        Me.prod_id.ReadOnly = True
        Me.prod_id.Visible = False
        '
        'in_prod_id
        '
        Me.in_prod_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.in_prod_id.DataPropertyName = "in_prod_id"
        Me.in_prod_id.FillWeight = 30.0!
        Me.in_prod_id.HeaderText = "in_prod_id"
        Me.in_prod_id.Name = "in_prod_id"
        Me.in_prod_id.ReadOnly = True
        Me.in_prod_id.Visible = False
        '
        'workfiche_id
        '
        Me.workfiche_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.workfiche_id.DataPropertyName = "workfiche_id"
        Me.workfiche_id.FillWeight = 30.0!
        Me.workfiche_id.HeaderText = "workfiche_id"
        Me.workfiche_id.Name = "workfiche_id"
        Me.workfiche_id.ReadOnly = True
        Me.workfiche_id.Visible = False
        '
        'inv_id
        '
        Me.inv_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.inv_id.DataPropertyName = "inv_id"
        Me.inv_id.FillWeight = 30.0!
        Me.inv_id.HeaderText = "inv_id"
        Me.inv_id.Name = "inv_id"
        Me.inv_id.ReadOnly = True
        Me.inv_id.Visible = False
        '
        'InProductsQuantity
        '
        Me.InProductsQuantity.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.InProductsQuantity.DataPropertyName = "InProductsQuantity"
        Me.InProductsQuantity.FillWeight = 30.0!
        Me.InProductsQuantity.HeaderText = "InProductsQuantity"
        Me.InProductsQuantity.Name = "InProductsQuantity"
        Me.InProductsQuantity.ReadOnly = True
        Me.InProductsQuantity.Visible = False
        '
        'serial
        '
        Me.serial.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.serial.DataPropertyName = "serial"
        Me.serial.FillWeight = 60.0!
        Me.serial.HeaderText = "serial"
        Me.serial.Name = "serial"
        Me.serial.ReadOnly = True
        Me.serial.Visible = False
        '
        'net_in_price
        '
        Me.net_in_price.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.net_in_price.DataPropertyName = "net_in_price"
        Me.net_in_price.FillWeight = 40.0!
        Me.net_in_price.HeaderText = "net_in_price"
        Me.net_in_price.Name = "net_in_price"
        Me.net_in_price.ReadOnly = True
        Me.net_in_price.Visible = False
        '
        'in_tax
        '
        Me.in_tax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.in_tax.DataPropertyName = "in_tax"
        Me.in_tax.FillWeight = 40.0!
        Me.in_tax.HeaderText = "in_tax"
        Me.in_tax.Name = "in_tax"
        Me.in_tax.ReadOnly = True
        Me.in_tax.Visible = False
        '
        'InProductsRemark
        '
        Me.InProductsRemark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.InProductsRemark.DataPropertyName = "InProductsRemark"
        Me.InProductsRemark.HeaderText = "InProductsRemark"
        Me.InProductsRemark.Name = "InProductsRemark"
        Me.InProductsRemark.ReadOnly = True
        Me.InProductsRemark.Visible = False
        '
        'manual
        '
        Me.manual.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.manual.DataPropertyName = "manual"
        Me.manual.FillWeight = 30.0!
        Me.manual.HeaderText = "manual"
        Me.manual.Name = "manual"
        Me.manual.ReadOnly = True
        Me.manual.Visible = False
        '
        'ProductNetInPrice
        '
        Me.ProductNetInPrice.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ProductNetInPrice.DataPropertyName = "ProductNetInPrice"
        Me.ProductNetInPrice.FillWeight = 40.0!
        Me.ProductNetInPrice.HeaderText = "ProductNetInPrice"
        Me.ProductNetInPrice.Name = "ProductNetInPrice"
        Me.ProductNetInPrice.ReadOnly = True
        Me.ProductNetInPrice.Visible = False
        '
        'ProductInTaxRate
        '
        Me.ProductInTaxRate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ProductInTaxRate.DataPropertyName = "ProductInTaxRate"
        Me.ProductInTaxRate.FillWeight = 40.0!
        Me.ProductInTaxRate.HeaderText = "ProductInTaxRate"
        Me.ProductInTaxRate.Name = "ProductInTaxRate"
        Me.ProductInTaxRate.ReadOnly = True
        Me.ProductInTaxRate.Visible = False
        '
        'ProductNetOutPrice
        '
        Me.ProductNetOutPrice.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ProductNetOutPrice.DataPropertyName = "ProductNetOutPrice"
        Me.ProductNetOutPrice.FillWeight = 40.0!
        Me.ProductNetOutPrice.HeaderText = "ProductNetOutPrice"
        Me.ProductNetOutPrice.Name = "ProductNetOutPrice"
        Me.ProductNetOutPrice.ReadOnly = True
        Me.ProductNetOutPrice.Visible = False
        '
        'ProductOutTaxRate
        '
        Me.ProductOutTaxRate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ProductOutTaxRate.DataPropertyName = "ProductOutTaxRate"
        Me.ProductOutTaxRate.FillWeight = 40.0!
        Me.ProductOutTaxRate.HeaderText = "ProductOutTaxRate"
        Me.ProductOutTaxRate.Name = "ProductOutTaxRate"
        Me.ProductOutTaxRate.ReadOnly = True
        Me.ProductOutTaxRate.Visible = False
        '
        'war_years
        '
        Me.war_years.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.war_years.DataPropertyName = "war_years"
        Me.war_years.FillWeight = 30.0!
        Me.war_years.HeaderText = "war_years"
        Me.war_years.Name = "war_years"
        Me.war_years.ReadOnly = True
        Me.war_years.Visible = False
        '
        'war_months
        '
        Me.war_months.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.war_months.DataPropertyName = "war_months"
        Me.war_months.FillWeight = 30.0!
        Me.war_months.HeaderText = "war_months"
        Me.war_months.Name = "war_months"
        Me.war_months.ReadOnly = True
        Me.war_months.Visible = False
        '
        'war_days
        '
        Me.war_days.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.war_days.DataPropertyName = "war_days"
        Me.war_days.FillWeight = 30.0!
        Me.war_days.HeaderText = "war_days"
        Me.war_days.Name = "war_days"
        Me.war_days.ReadOnly = True
        Me.war_days.Visible = False
        '
        'nostockcount
        '
        Me.nostockcount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.nostockcount.DataPropertyName = "nostockcount"
        Me.nostockcount.FillWeight = 30.0!
        Me.nostockcount.HeaderText = "nostockcount"
        Me.nostockcount.Name = "nostockcount"
        Me.nostockcount.ReadOnly = True
        Me.nostockcount.Visible = False
        '
        'WorkficheCompleteProductsViewBindingSource
        '
        Me.WorkficheCompleteProductsViewBindingSource.DataMember = "Workfiche_CompleteProductsView"
        Me.WorkficheCompleteProductsViewBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Change_Button
        '
        Me.Change_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Change_Button.Enabled = False
        Me.Change_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Change_Button.Image = My.Resources.Resources.APP11V
        Me.Change_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Change_Button.Location = New System.Drawing.Point(457, 527)
        Me.Change_Button.Name = "Change_Button"
        Me.Change_Button.Size = New System.Drawing.Size(150, 31)
        Me.Change_Button.TabIndex = 166
        Me.Change_Button.Tag = "<Change>"
        Me.Change_Button.Text = "Change"
        Me.Change_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Change_Button.UseVisualStyleBackColor = True
        Me.Change_Button.Visible = False
        '
        'Save_btn
        '
        Me.Save_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_btn.Image = My.Resources.Resources.OKShield
        Me.Save_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Save_btn.Location = New System.Drawing.Point(613, 527)
        Me.Save_btn.Name = "Save_btn"
        Me.Save_btn.Size = New System.Drawing.Size(150, 31)
        Me.Save_btn.TabIndex = 165
        Me.Save_btn.Tag = "<Save>"
        Me.Save_btn.Text = "Save"
        Me.Save_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Save_btn.UseVisualStyleBackColor = True
        '
        'Cancel_btn
        '
        Me.Cancel_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cancel_btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_btn.Image = My.Resources.Resources.ErrorCircle
        Me.Cancel_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_btn.Location = New System.Drawing.Point(20, 527)
        Me.Cancel_btn.Name = "Cancel_btn"
        Me.Cancel_btn.Size = New System.Drawing.Size(150, 31)
        Me.Cancel_btn.TabIndex = 167
        Me.Cancel_btn.Tag = "<Cancel>"
        Me.Cancel_btn.Text = "Cancel"
        Me.Cancel_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_btn.UseVisualStyleBackColor = True
        '
        'CustomersTableAdapter
        '
        Me.CustomersTableAdapter.ClearBeforeFill = True
        '
        'Workfiche_CompleteProductsViewTableAdapter
        '
        Me.Workfiche_CompleteProductsViewTableAdapter.ClearBeforeFill = True
        '
        'WorkficheProductsBindingSource
        '
        Me.WorkficheProductsBindingSource.DataMember = "Workfiche_Products"
        Me.WorkficheProductsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Workfiche_ProductsTableAdapter
        '
        Me.Workfiche_ProductsTableAdapter.ClearBeforeFill = True
        '
        'WorkficheBindingSource
        '
        Me.WorkficheBindingSource.DataMember = "Workfiche"
        Me.WorkficheBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'WorkficheTableAdapter
        '
        Me.WorkficheTableAdapter.ClearBeforeFill = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.General)
        Me.TabControl1.Controls.Add(Me.Intervention)
        Me.TabControl1.Controls.Add(Me.Description_tp)
        Me.TabControl1.Controls.Add(Me.Solution_tp)
        Me.TabControl1.Location = New System.Drawing.Point(12, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(760, 130)
        Me.TabControl1.TabIndex = 168
        Me.TabControl1.Tag = "<tabcontrol>"
        '
        'General
        '
        Me.General.Controls.Add(Me.General_gb)
        Me.General.Location = New System.Drawing.Point(4, 22)
        Me.General.Name = "General"
        Me.General.Padding = New System.Windows.Forms.Padding(3)
        Me.General.Size = New System.Drawing.Size(752, 104)
        Me.General.TabIndex = 0
        Me.General.Tag = "<General>"
        Me.General.Text = "General"
        Me.General.UseVisualStyleBackColor = True
        '
        'Intervention
        '
        Me.Intervention.Controls.Add(Me.GroupBox1)
        Me.Intervention.Location = New System.Drawing.Point(4, 22)
        Me.Intervention.Name = "Intervention"
        Me.Intervention.Padding = New System.Windows.Forms.Padding(3)
        Me.Intervention.Size = New System.Drawing.Size(752, 104)
        Me.Intervention.TabIndex = 1
        Me.Intervention.Tag = "<Intervention>"
        Me.Intervention.Text = "Intervention"
        Me.Intervention.UseVisualStyleBackColor = True
        '
        'Description_tp
        '
        Me.Description_tp.Controls.Add(Me.GroupBox2)
        Me.Description_tp.Location = New System.Drawing.Point(4, 22)
        Me.Description_tp.Name = "Description_tp"
        Me.Description_tp.Padding = New System.Windows.Forms.Padding(3)
        Me.Description_tp.Size = New System.Drawing.Size(752, 104)
        Me.Description_tp.TabIndex = 2
        Me.Description_tp.Tag = "<Description>"
        Me.Description_tp.Text = "Description"
        Me.Description_tp.UseVisualStyleBackColor = True
        '
        'Solution_tp
        '
        Me.Solution_tp.Controls.Add(Me.GroupBox3)
        Me.Solution_tp.Location = New System.Drawing.Point(4, 22)
        Me.Solution_tp.Name = "Solution_tp"
        Me.Solution_tp.Padding = New System.Windows.Forms.Padding(3)
        Me.Solution_tp.Size = New System.Drawing.Size(752, 104)
        Me.Solution_tp.TabIndex = 3
        Me.Solution_tp.Tag = "<Solution>"
        Me.Solution_tp.Text = "Solution"
        Me.Solution_tp.UseVisualStyleBackColor = True
        '
        'f_WorkFiche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Cancel_btn)
        Me.Controls.Add(Me.Change_Button)
        Me.Controls.Add(Me.Save_btn)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label1)
        Me.Name = "f_WorkFiche"
        Me.Tag = "<Workfiche>"
        Me.Text = "Workfiche"
        Me.General_gb.ResumeLayout(False)
        Me.General_gb.PerformLayout()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WorkficheCompleteProductsViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WorkficheProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WorkficheBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.General.ResumeLayout(False)
        Me.Intervention.ResumeLayout(False)
        Me.Description_tp.ResumeLayout(False)
        Me.Solution_tp.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents General_gb As System.Windows.Forms.GroupBox
    Friend WithEvents isExecuted_cb As System.Windows.Forms.CheckBox
    Friend WithEvents CustomerCode_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents RegistrationDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Supplier As System.Windows.Forms.Label
    Friend WithEvents Customer_combo As System.Windows.Forms.ComboBox
    Friend WithEvents isSigned_cb As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Employee_combo As System.Windows.Forms.ComboBox
    Friend WithEvents InterventionDateTime_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ProblemDescription_tb As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ProvidedSolution_tb As System.Windows.Forms.TextBox
    Friend WithEvents StartTime_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EndTime_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Change_Button As System.Windows.Forms.Button
    Friend WithEvents Save_btn As System.Windows.Forms.Button
    Friend WithEvents Cancel_btn As System.Windows.Forms.Button
    Friend WithEvents DeleteItem_btn As System.Windows.Forms.Button
    Friend WithEvents AddExistingItem_btn As System.Windows.Forms.Button
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents CustomersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CustomersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
    Friend WithEvents WorkficheCompleteProductsViewBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Workfiche_CompleteProductsViewTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Workfiche_CompleteProductsViewTableAdapter
    Friend WithEvents theName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents eancode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents net_out_price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents out_tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents prod_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents in_prod_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents workfiche_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents inv_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InProductsQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents serial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents net_in_price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents in_tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InProductsRemark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents manual As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ProductNetInPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductInTaxRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductNetOutPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductOutTaxRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents war_years As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents war_months As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents war_days As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nostockcount As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents WorkficheProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Workfiche_ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Workfiche_ProductsTableAdapter
    Friend WithEvents WorkficheBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents WorkficheTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.WorkficheTableAdapter
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents General As System.Windows.Forms.TabPage
    Friend WithEvents Intervention As System.Windows.Forms.TabPage
    Friend WithEvents Description_tp As System.Windows.Forms.TabPage
    Friend WithEvents Solution_tp As System.Windows.Forms.TabPage
End Class
