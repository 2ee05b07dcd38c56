Partial Class f_ExtendedProduct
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
        Me.components = New System.ComponentModel.Container
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Currency_combo = New System.Windows.Forms.ComboBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tab_general = New System.Windows.Forms.TabPage
        Me.lbl_Code = New System.Windows.Forms.Label
        Me.in_Code = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.in_Ean = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.btn_icecat_ean = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.in_Sku = New System.Windows.Forms.TextBox
        Me.btn_icecat_sku = New System.Windows.Forms.Button
        Me.lbl_Name = New System.Windows.Forms.Label
        Me.in_CompanyName = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.in_Manufacturer = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.in_ProductFamily = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.in_Category = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.NonStock_cb = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.IgnoreProfit_cb = New System.Windows.Forms.CheckBox
        Me.tab_details = New System.Windows.Forms.TabPage
        Me.in_groupbox = New System.Windows.Forms.GroupBox
        Me.in_useNetPrice = New System.Windows.Forms.RadioButton
        Me.nud_in_PricePerPiece = New System.Windows.Forms.NumericUpDown
        Me.in_useEndPrice = New System.Windows.Forms.RadioButton
        Me.nud_in_end_PricePerPiece = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.nud_in_TaxRate = New System.Windows.Forms.NumericUpDown
        Me.out_groupbox = New System.Windows.Forms.GroupBox
        Me.out_useNetPrice = New System.Windows.Forms.RadioButton
        Me.nud_out_PricePerPiece = New System.Windows.Forms.NumericUpDown
        Me.out_useEndPrice = New System.Windows.Forms.RadioButton
        Me.nud_out_end_PricePerPiece = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.nud_out_TaxRate = New System.Windows.Forms.NumericUpDown
        Me.DefaultWarranty_groupbox = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.nud_Years = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.nud_Months = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.nud_Days = New System.Windows.Forms.NumericUpDown
        Me.lbl_Remarks = New System.Windows.Forms.Label
        Me.in_Description = New System.Windows.Forms.TextBox
        Me.tab_available = New System.Windows.Forms.TabPage
        Me.PresentProducts_gb = New System.Windows.Forms.GroupBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.denId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.quantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SoldProducts = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AvailableCreditProducts = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Available = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.net_in_price = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.in_tax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.serial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.remark = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.manual = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.tab_sold = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.compId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InvidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InprodidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.QuantityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutpriceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OuttaxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InProdidDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EancodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NetinpriceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IntaxrateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NetoutpriceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OuttaxrateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WaryearsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WarmonthsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WardaysDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NostockcountDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.InQuantityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SerialDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RemarkDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tab_icecat = New System.Windows.Forms.TabPage
        Me.rtb_icecat_maininfo = New System.Windows.Forms.RichTextBox
        Me.rtb_listview = New System.Windows.Forms.ListView
        Me.Titel = New System.Windows.Forms.ColumnHeader
        Me.Eigenschap = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tab_images = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btn_thumbsUp = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.btn_thumbsDown = New System.Windows.Forms.Button
        Me.Save_Btn = New System.Windows.Forms.Button
        Me.SaveAndClose_btn = New System.Windows.Forms.Button
        Me.Change_Button = New System.Windows.Forms.Button
        Me.btn_printsheet = New System.Windows.Forms.Button
        Me.cb_showPriceExcl = New System.Windows.Forms.CheckBox
        Me.cb_showPriceIncl = New System.Windows.Forms.CheckBox
        Me.cb_useOwnWarranty = New System.Windows.Forms.CheckBox
        Me.ProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ProductsTableAdapter
        Me.CurrenciesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CurrenciesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter
        Me.OutProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Out_ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_ProductsTableAdapter
        Me.OutCompleteProductsViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Out_CompleteProductsViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_CompleteProductsViewTableAdapter
        Me.StockOutViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StockOutViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.StockOutViewTableAdapter
        Me.Subscription_ProductsTableAdapter1 = New ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ProductsTableAdapter
        Me.ExtendedProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ExtendedProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ExtendedProductsTableAdapter
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tab_general.SuspendLayout()
        Me.tab_details.SuspendLayout()
        Me.in_groupbox.SuspendLayout()
        CType(Me.nud_in_PricePerPiece, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_in_end_PricePerPiece, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_in_TaxRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.out_groupbox.SuspendLayout()
        CType(Me.nud_out_PricePerPiece, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_out_end_PricePerPiece, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_out_TaxRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DefaultWarranty_groupbox.SuspendLayout()
        CType(Me.nud_Years, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Months, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Days, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_available.SuspendLayout()
        Me.PresentProducts_gb.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_sold.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_icecat.SuspendLayout()
        Me.tab_images.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutCompleteProductsViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StockOutViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtendedProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<Product>"
        Me.Label1.Text = "Product"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(450, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 17)
        Me.Label9.TabIndex = 1
        Me.Label9.Tag = "<Currency>"
        Me.Label9.Text = "Currency"
        '
        'Currency_combo
        '
        Me.Currency_combo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Currency_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Currency_combo.FormattingEnabled = True
        Me.Currency_combo.Location = New System.Drawing.Point(560, 13)
        Me.Currency_combo.Name = "Currency_combo"
        Me.Currency_combo.Size = New System.Drawing.Size(188, 21)
        Me.Currency_combo.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tab_general)
        Me.TabControl1.Controls.Add(Me.tab_details)
        Me.TabControl1.Controls.Add(Me.tab_available)
        Me.TabControl1.Controls.Add(Me.tab_sold)
        Me.TabControl1.Controls.Add(Me.tab_icecat)
        Me.TabControl1.Controls.Add(Me.tab_images)
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Location = New System.Drawing.Point(12, 45)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(736, 470)
        Me.TabControl1.TabIndex = 3
        Me.TabControl1.Tag = "<Product>"
        Me.TabControl1.SelectedIndex = 0
        '
        'tab_general
        '
        Me.tab_general.Controls.Add(Me.IgnoreProfit_cb)
        Me.tab_general.Controls.Add(Me.Label10)
        Me.tab_general.Controls.Add(Me.NonStock_cb)
        Me.tab_general.Controls.Add(Me.Label8)
        Me.tab_general.Controls.Add(Me.in_Category)
        Me.tab_general.Controls.Add(Me.Label14)
        Me.tab_general.Controls.Add(Me.in_ProductFamily)
        Me.tab_general.Controls.Add(Me.Label13)
        Me.tab_general.Controls.Add(Me.in_Manufacturer)
        Me.tab_general.Controls.Add(Me.Label12)
        Me.tab_general.Controls.Add(Me.in_CompanyName)
        Me.tab_general.Controls.Add(Me.lbl_Name)
        Me.tab_general.Controls.Add(Me.btn_icecat_sku)
        Me.tab_general.Controls.Add(Me.in_Sku)
        Me.tab_general.Controls.Add(Me.Label11)
        Me.tab_general.Controls.Add(Me.btn_icecat_ean)
        Me.tab_general.Controls.Add(Me.Label15)
        Me.tab_general.Controls.Add(Me.in_Ean)
        Me.tab_general.Controls.Add(Me.Label2)
        Me.tab_general.Controls.Add(Me.in_Code)
        Me.tab_general.Controls.Add(Me.lbl_Code)
        Me.tab_general.Location = New System.Drawing.Point(4, 22)
        Me.tab_general.Name = "tab_general"
        Me.tab_general.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_general.Size = New System.Drawing.Size(728, 444)
        Me.tab_general.TabIndex = 0
        Me.tab_general.Tag = "<General>"
        Me.tab_general.Text = "General"
        Me.tab_general.UseVisualStyleBackColor = True
        '
        'lbl_Code
        '
        Me.lbl_Code.AutoSize = True
        Me.lbl_Code.Location = New System.Drawing.Point(12, 15)
        Me.lbl_Code.Name = "lbl_Code"
        Me.lbl_Code.Size = New System.Drawing.Size(100, 17)
        Me.lbl_Code.TabIndex = 0
        Me.lbl_Code.Tag = "<Code>"
        Me.lbl_Code.Text = "Code"
        '
        'in_Code
        '
        Me.in_Code.MaxLength = 50
        Me.in_Code.Location = New System.Drawing.Point(130, 12)
        Me.in_Code.Name = "in_Code"
        Me.in_Code.Size = New System.Drawing.Size(200, 20)
        Me.in_Code.TabIndex = 1
        Me.in_Code.Tag = "<ignore>"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Tag = "<EAN>"
        Me.Label2.Text = "EAN"
        '
        'in_Ean
        '
        Me.in_Ean.MaxLength = 50
        Me.in_Ean.Location = New System.Drawing.Point(130, 42)
        Me.in_Ean.Name = "in_Ean"
        Me.in_Ean.Size = New System.Drawing.Size(200, 20)
        Me.in_Ean.TabIndex = 3
        Me.in_Ean.Tag = "<ignore>"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(340, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 17)
        Me.Label15.TabIndex = 4
        Me.Label15.Tag = "<IceCat>"
        Me.Label15.Text = "IceCat"
        '
        'btn_icecat_ean
        '
        Me.btn_icecat_ean.Location = New System.Drawing.Point(340, 38)
        Me.btn_icecat_ean.Name = "btn_icecat_ean"
        Me.btn_icecat_ean.Size = New System.Drawing.Size(130, 28)
        Me.btn_icecat_ean.TabIndex = 5
        Me.btn_icecat_ean.Tag = "<Search EAN>"
        Me.btn_icecat_ean.Text = "Search EAN"
        Me.btn_icecat_ean.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 17)
        Me.Label11.TabIndex = 6
        Me.Label11.Tag = "<SKU>"
        Me.Label11.Text = "SKU"
        '
        'in_Sku
        '
        Me.in_Sku.MaxLength = 50
        Me.in_Sku.Location = New System.Drawing.Point(130, 72)
        Me.in_Sku.Name = "in_Sku"
        Me.in_Sku.Size = New System.Drawing.Size(200, 20)
        Me.in_Sku.TabIndex = 7
        Me.in_Sku.Tag = "<ignore>"
        '
        'btn_icecat_sku
        '
        Me.btn_icecat_sku.Location = New System.Drawing.Point(340, 68)
        Me.btn_icecat_sku.Name = "btn_icecat_sku"
        Me.btn_icecat_sku.Size = New System.Drawing.Size(130, 28)
        Me.btn_icecat_sku.TabIndex = 8
        Me.btn_icecat_sku.Tag = "<Search SKU>"
        Me.btn_icecat_sku.Text = "Search SKU"
        Me.btn_icecat_sku.UseVisualStyleBackColor = True
        '
        'lbl_Name
        '
        Me.lbl_Name.AutoSize = True
        Me.lbl_Name.Location = New System.Drawing.Point(12, 105)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(100, 17)
        Me.lbl_Name.TabIndex = 9
        Me.lbl_Name.Tag = "<Name>"
        Me.lbl_Name.Text = "Name"
        '
        'in_CompanyName
        '
        Me.in_CompanyName.MaxLength = 50
        Me.in_CompanyName.Location = New System.Drawing.Point(130, 102)
        Me.in_CompanyName.Name = "in_CompanyName"
        Me.in_CompanyName.Size = New System.Drawing.Size(340, 20)
        Me.in_CompanyName.TabIndex = 10
        Me.in_CompanyName.Tag = "<ignore>"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 135)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 17)
        Me.Label12.TabIndex = 11
        Me.Label12.Tag = "<Manufacturer>"
        Me.Label12.Text = "Manufacturer"
        '
        'in_Manufacturer
        '
        Me.in_Manufacturer.MaxLength = 50
        Me.in_Manufacturer.Location = New System.Drawing.Point(130, 132)
        Me.in_Manufacturer.Name = "in_Manufacturer"
        Me.in_Manufacturer.Size = New System.Drawing.Size(340, 20)
        Me.in_Manufacturer.TabIndex = 12
        Me.in_Manufacturer.Tag = "<ignore>"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 165)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 17)
        Me.Label13.TabIndex = 13
        Me.Label13.Tag = "<Product family>"
        Me.Label13.Text = "Product family"
        '
        'in_ProductFamily
        '
        Me.in_ProductFamily.MaxLength = 50
        Me.in_ProductFamily.Location = New System.Drawing.Point(130, 162)
        Me.in_ProductFamily.Name = "in_ProductFamily"
        Me.in_ProductFamily.Size = New System.Drawing.Size(340, 20)
        Me.in_ProductFamily.TabIndex = 14
        Me.in_ProductFamily.Tag = "<ignore>"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 195)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 17)
        Me.Label14.TabIndex = 15
        Me.Label14.Tag = "<Category>"
        Me.Label14.Text = "Category"
        '
        'in_Category
        '
        Me.in_Category.MaxLength = 50
        Me.in_Category.Location = New System.Drawing.Point(130, 192)
        Me.in_Category.Name = "in_Category"
        Me.in_Category.Size = New System.Drawing.Size(340, 20)
        Me.in_Category.TabIndex = 16
        Me.in_Category.Tag = "<ignore>"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 226)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 17)
        Me.Label8.TabIndex = 17
        Me.Label8.Tag = "<Stock>"
        Me.Label8.Text = "Stock"
        '
        'NonStock_cb
        '
        Me.NonStock_cb.AutoSize = True
        Me.NonStock_cb.Location = New System.Drawing.Point(130, 225)
        Me.NonStock_cb.Name = "NonStock_cb"
        Me.NonStock_cb.Size = New System.Drawing.Size(150, 17)
        Me.NonStock_cb.TabIndex = 18
        Me.NonStock_cb.Tag = "<No stock count>"
        Me.NonStock_cb.Text = "No stock count"
        Me.NonStock_cb.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 256)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 17)
        Me.Label10.TabIndex = 19
        Me.Label10.Tag = "<Profit>"
        Me.Label10.Text = "Profit"
        '
        'IgnoreProfit_cb
        '
        Me.IgnoreProfit_cb.AutoSize = True
        Me.IgnoreProfit_cb.Location = New System.Drawing.Point(130, 255)
        Me.IgnoreProfit_cb.Name = "IgnoreProfit_cb"
        Me.IgnoreProfit_cb.Size = New System.Drawing.Size(150, 17)
        Me.IgnoreProfit_cb.TabIndex = 20
        Me.IgnoreProfit_cb.Tag = "<Ignore fixed profit>"
        Me.IgnoreProfit_cb.Text = "Ignore fixed profit"
        Me.IgnoreProfit_cb.UseVisualStyleBackColor = True
        '
        'tab_details
        '
        Me.tab_details.Controls.Add(Me.in_Description)
        Me.tab_details.Controls.Add(Me.lbl_Remarks)
        Me.tab_details.Controls.Add(Me.DefaultWarranty_groupbox)
        Me.tab_details.Controls.Add(Me.out_groupbox)
        Me.tab_details.Controls.Add(Me.in_groupbox)
        Me.tab_details.Location = New System.Drawing.Point(4, 22)
        Me.tab_details.Name = "tab_details"
        Me.tab_details.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_details.Size = New System.Drawing.Size(728, 444)
        Me.tab_details.TabIndex = 1
        Me.tab_details.Tag = "<Details>"
        Me.tab_details.Text = "Details"
        Me.tab_details.UseVisualStyleBackColor = True
        '
        'in_groupbox
        '
        Me.in_groupbox.Controls.Add(Me.nud_in_TaxRate)
        Me.in_groupbox.Controls.Add(Me.Label3)
        Me.in_groupbox.Controls.Add(Me.nud_in_end_PricePerPiece)
        Me.in_groupbox.Controls.Add(Me.in_useEndPrice)
        Me.in_groupbox.Controls.Add(Me.nud_in_PricePerPiece)
        Me.in_groupbox.Controls.Add(Me.in_useNetPrice)
        Me.in_groupbox.Location = New System.Drawing.Point(10, 10)
        Me.in_groupbox.Name = "in_groupbox"
        Me.in_groupbox.Size = New System.Drawing.Size(350, 120)
        Me.in_groupbox.TabIndex = 0
        Me.in_groupbox.Tag = "<Purchase price>"
        Me.in_groupbox.Text = "Purchase price"
        Me.in_groupbox.TabStop = False
        '
        'in_useNetPrice
        '
        Me.in_useNetPrice.Checked = True
        Me.in_useNetPrice.AutoSize = True
        Me.in_useNetPrice.Location = New System.Drawing.Point(10, 22)
        Me.in_useNetPrice.Name = "in_useNetPrice"
        Me.in_useNetPrice.Size = New System.Drawing.Size(110, 17)
        Me.in_useNetPrice.TabIndex = 0
        Me.in_useNetPrice.Tag = "<Net price>"
        Me.in_useNetPrice.Text = "Net price"
        Me.in_useNetPrice.UseVisualStyleBackColor = True
        '
        'nud_in_PricePerPiece
        '
        Me.nud_in_PricePerPiece.DecimalPlaces = 4
        Me.nud_in_PricePerPiece.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.nud_in_PricePerPiece.Location = New System.Drawing.Point(150, 20)
        Me.nud_in_PricePerPiece.Name = "nud_in_PricePerPiece"
        Me.nud_in_PricePerPiece.Size = New System.Drawing.Size(150, 20)
        Me.nud_in_PricePerPiece.TabIndex = 1
        Me.nud_in_PricePerPiece.Tag = "<ignore>"
        Me.nud_in_PricePerPiece.ThousandsSeparator = True
        '
        'in_useEndPrice
        '
        Me.in_useEndPrice.AutoSize = True
        Me.in_useEndPrice.Location = New System.Drawing.Point(10, 52)
        Me.in_useEndPrice.Name = "in_useEndPrice"
        Me.in_useEndPrice.Size = New System.Drawing.Size(110, 17)
        Me.in_useEndPrice.TabIndex = 2
        Me.in_useEndPrice.Tag = "<End price>"
        Me.in_useEndPrice.Text = "End price"
        Me.in_useEndPrice.UseVisualStyleBackColor = True
        '
        'nud_in_end_PricePerPiece
        '
        Me.nud_in_end_PricePerPiece.DecimalPlaces = 4
        Me.nud_in_end_PricePerPiece.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.nud_in_end_PricePerPiece.Location = New System.Drawing.Point(150, 50)
        Me.nud_in_end_PricePerPiece.Name = "nud_in_end_PricePerPiece"
        Me.nud_in_end_PricePerPiece.Size = New System.Drawing.Size(150, 20)
        Me.nud_in_end_PricePerPiece.TabIndex = 3
        Me.nud_in_end_PricePerPiece.Tag = "<ignore>"
        Me.nud_in_end_PricePerPiece.ThousandsSeparator = True
        Me.nud_in_end_PricePerPiece.Enabled = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Tag = "<VAT %>"
        Me.Label3.Text = "VAT %"
        '
        'nud_in_TaxRate
        '
        Me.nud_in_TaxRate.DecimalPlaces = 2
        Me.nud_in_TaxRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nud_in_TaxRate.Location = New System.Drawing.Point(150, 82)
        Me.nud_in_TaxRate.Name = "nud_in_TaxRate"
        Me.nud_in_TaxRate.Size = New System.Drawing.Size(80, 20)
        Me.nud_in_TaxRate.TabIndex = 5
        Me.nud_in_TaxRate.Tag = "<ignore>"
        Me.nud_in_TaxRate.ThousandsSeparator = True
        '
        'out_groupbox
        '
        Me.out_groupbox.Controls.Add(Me.nud_out_TaxRate)
        Me.out_groupbox.Controls.Add(Me.Label4)
        Me.out_groupbox.Controls.Add(Me.nud_out_end_PricePerPiece)
        Me.out_groupbox.Controls.Add(Me.out_useEndPrice)
        Me.out_groupbox.Controls.Add(Me.nud_out_PricePerPiece)
        Me.out_groupbox.Controls.Add(Me.out_useNetPrice)
        Me.out_groupbox.Location = New System.Drawing.Point(370, 10)
        Me.out_groupbox.Name = "out_groupbox"
        Me.out_groupbox.Size = New System.Drawing.Size(350, 120)
        Me.out_groupbox.TabIndex = 1
        Me.out_groupbox.Tag = "<Selling price>"
        Me.out_groupbox.Text = "Selling price"
        Me.out_groupbox.TabStop = False
        '
        'out_useNetPrice
        '
        Me.out_useNetPrice.Checked = True
        Me.out_useNetPrice.AutoSize = True
        Me.out_useNetPrice.Location = New System.Drawing.Point(10, 22)
        Me.out_useNetPrice.Name = "out_useNetPrice"
        Me.out_useNetPrice.Size = New System.Drawing.Size(110, 17)
        Me.out_useNetPrice.TabIndex = 0
        Me.out_useNetPrice.Tag = "<Net price>"
        Me.out_useNetPrice.Text = "Net price"
        Me.out_useNetPrice.UseVisualStyleBackColor = True
        '
        'nud_out_PricePerPiece
        '
        Me.nud_out_PricePerPiece.DecimalPlaces = 4
        Me.nud_out_PricePerPiece.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.nud_out_PricePerPiece.Location = New System.Drawing.Point(150, 20)
        Me.nud_out_PricePerPiece.Name = "nud_out_PricePerPiece"
        Me.nud_out_PricePerPiece.Size = New System.Drawing.Size(150, 20)
        Me.nud_out_PricePerPiece.TabIndex = 1
        Me.nud_out_PricePerPiece.Tag = "<ignore>"
        Me.nud_out_PricePerPiece.ThousandsSeparator = True
        '
        'out_useEndPrice
        '
        Me.out_useEndPrice.AutoSize = True
        Me.out_useEndPrice.Location = New System.Drawing.Point(10, 52)
        Me.out_useEndPrice.Name = "out_useEndPrice"
        Me.out_useEndPrice.Size = New System.Drawing.Size(110, 17)
        Me.out_useEndPrice.TabIndex = 2
        Me.out_useEndPrice.Tag = "<End price>"
        Me.out_useEndPrice.Text = "End price"
        Me.out_useEndPrice.UseVisualStyleBackColor = True
        '
        'nud_out_end_PricePerPiece
        '
        Me.nud_out_end_PricePerPiece.DecimalPlaces = 4
        Me.nud_out_end_PricePerPiece.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.nud_out_end_PricePerPiece.Location = New System.Drawing.Point(150, 50)
        Me.nud_out_end_PricePerPiece.Name = "nud_out_end_PricePerPiece"
        Me.nud_out_end_PricePerPiece.Size = New System.Drawing.Size(150, 20)
        Me.nud_out_end_PricePerPiece.TabIndex = 3
        Me.nud_out_end_PricePerPiece.Tag = "<ignore>"
        Me.nud_out_end_PricePerPiece.ThousandsSeparator = True
        Me.nud_out_end_PricePerPiece.Enabled = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 17)
        Me.Label4.TabIndex = 4
        Me.Label4.Tag = "<VAT %>"
        Me.Label4.Text = "VAT %"
        '
        'nud_out_TaxRate
        '
        Me.nud_out_TaxRate.DecimalPlaces = 2
        Me.nud_out_TaxRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nud_out_TaxRate.Location = New System.Drawing.Point(150, 82)
        Me.nud_out_TaxRate.Name = "nud_out_TaxRate"
        Me.nud_out_TaxRate.Size = New System.Drawing.Size(80, 20)
        Me.nud_out_TaxRate.TabIndex = 5
        Me.nud_out_TaxRate.Tag = "<ignore>"
        Me.nud_out_TaxRate.ThousandsSeparator = True
        '
        'DefaultWarranty_groupbox
        '
        Me.DefaultWarranty_groupbox.Controls.Add(Me.nud_Days)
        Me.DefaultWarranty_groupbox.Controls.Add(Me.Label7)
        Me.DefaultWarranty_groupbox.Controls.Add(Me.nud_Months)
        Me.DefaultWarranty_groupbox.Controls.Add(Me.Label6)
        Me.DefaultWarranty_groupbox.Controls.Add(Me.nud_Years)
        Me.DefaultWarranty_groupbox.Controls.Add(Me.Label5)
        Me.DefaultWarranty_groupbox.Location = New System.Drawing.Point(10, 140)
        Me.DefaultWarranty_groupbox.Name = "DefaultWarranty_groupbox"
        Me.DefaultWarranty_groupbox.Size = New System.Drawing.Size(350, 110)
        Me.DefaultWarranty_groupbox.TabIndex = 2
        Me.DefaultWarranty_groupbox.Tag = "<Warranty>"
        Me.DefaultWarranty_groupbox.Text = "Warranty"
        Me.DefaultWarranty_groupbox.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Tag = "<Years>"
        Me.Label5.Text = "Years"
        '
        'nud_Years
        '
        Me.nud_Years.DecimalPlaces = 0
        Me.nud_Years.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nud_Years.Location = New System.Drawing.Point(150, 22)
        Me.nud_Years.Name = "nud_Years"
        Me.nud_Years.Size = New System.Drawing.Size(80, 20)
        Me.nud_Years.TabIndex = 1
        Me.nud_Years.Tag = "<ignore>"
        Me.nud_Years.ThousandsSeparator = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 17)
        Me.Label6.TabIndex = 2
        Me.Label6.Tag = "<Months>"
        Me.Label6.Text = "Months"
        '
        'nud_Months
        '
        Me.nud_Months.DecimalPlaces = 0
        Me.nud_Months.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nud_Months.Location = New System.Drawing.Point(150, 50)
        Me.nud_Months.Name = "nud_Months"
        Me.nud_Months.Size = New System.Drawing.Size(80, 20)
        Me.nud_Months.TabIndex = 3
        Me.nud_Months.Tag = "<ignore>"
        Me.nud_Months.ThousandsSeparator = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 17)
        Me.Label7.TabIndex = 4
        Me.Label7.Tag = "<Days>"
        Me.Label7.Text = "Days"
        '
        'nud_Days
        '
        Me.nud_Days.DecimalPlaces = 0
        Me.nud_Days.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nud_Days.Location = New System.Drawing.Point(150, 78)
        Me.nud_Days.Name = "nud_Days"
        Me.nud_Days.Size = New System.Drawing.Size(80, 20)
        Me.nud_Days.TabIndex = 5
        Me.nud_Days.Tag = "<ignore>"
        Me.nud_Days.ThousandsSeparator = True
        '
        'lbl_Remarks
        '
        Me.lbl_Remarks.AutoSize = True
        Me.lbl_Remarks.Location = New System.Drawing.Point(370, 140)
        Me.lbl_Remarks.Name = "lbl_Remarks"
        Me.lbl_Remarks.Size = New System.Drawing.Size(100, 17)
        Me.lbl_Remarks.TabIndex = 3
        Me.lbl_Remarks.Tag = "<Description>"
        Me.lbl_Remarks.Text = "Description"
        '
        'in_Description
        '
        Me.in_Description.Multiline = True
        Me.in_Description.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.in_Description.Location = New System.Drawing.Point(370, 160)
        Me.in_Description.Name = "in_Description"
        Me.in_Description.Size = New System.Drawing.Size(350, 220)
        Me.in_Description.TabIndex = 4
        Me.in_Description.Tag = "<ignore>"
        '
        'tab_available
        '
        Me.tab_available.Controls.Add(Me.PresentProducts_gb)
        Me.tab_available.Location = New System.Drawing.Point(4, 22)
        Me.tab_available.Name = "tab_available"
        Me.tab_available.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_available.Size = New System.Drawing.Size(728, 444)
        Me.tab_available.TabIndex = 2
        Me.tab_available.Tag = "<Available>"
        Me.tab_available.Text = "Available"
        Me.tab_available.UseVisualStyleBackColor = True
        '
        'PresentProducts_gb
        '
        Me.PresentProducts_gb.Controls.Add(Me.DataGridView1)
        Me.PresentProducts_gb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PresentProducts_gb.Name = "PresentProducts_gb"
        Me.PresentProducts_gb.TabIndex = 0
        Me.PresentProducts_gb.TabStop = False
        Me.PresentProducts_gb.Tag = "<Available products>"
        Me.PresentProducts_gb.Text = "Available products"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.denId, Me.quantity, Me.SoldProducts, Me.AvailableCreditProducts, Me.Available, Me.net_in_price, Me.in_tax, Me.serial, Me.remark, Me.manual, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewCheckBoxColumn1})
        Me.DataGridView1.DataSource = Me.StockOutViewBindingSource
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.TabIndex = 0
        '
        'denId
        '
        Me.denId.DataPropertyName = "id"
        Me.denId.HeaderText = "id"
        Me.denId.Name = "denId"
        Me.denId.ReadOnly = True
        '
        'quantity
        '
        Me.quantity.DataPropertyName = "quantity"
        Me.quantity.HeaderText = "Quantity"
        Me.quantity.Name = "quantity"
        Me.quantity.ReadOnly = True
        '
        'SoldProducts
        '
        Me.SoldProducts.DataPropertyName = "SoldProducts"
        Me.SoldProducts.HeaderText = "Sold"
        Me.SoldProducts.Name = "SoldProducts"
        Me.SoldProducts.ReadOnly = True
        '
        'AvailableCreditProducts
        '
        Me.AvailableCreditProducts.DataPropertyName = "CreditProductsQuantity"
        Me.AvailableCreditProducts.HeaderText = "Credited"
        Me.AvailableCreditProducts.Name = "AvailableCreditProducts"
        Me.AvailableCreditProducts.ReadOnly = True
        '
        'Available
        '
        Me.Available.DataPropertyName = "AvailableQuantity"
        Me.Available.HeaderText = "Available"
        Me.Available.Name = "Available"
        Me.Available.ReadOnly = True
        '
        'net_in_price
        '
        Me.net_in_price.DataPropertyName = "net_in_price"
        Me.net_in_price.HeaderText = "Net in price"
        Me.net_in_price.Name = "net_in_price"
        Me.net_in_price.ReadOnly = True
        '
        'in_tax
        '
        Me.in_tax.DataPropertyName = "in_tax"
        Me.in_tax.HeaderText = "In tax"
        Me.in_tax.Name = "in_tax"
        Me.in_tax.ReadOnly = True
        '
        'serial
        '
        Me.serial.DataPropertyName = "serial"
        Me.serial.HeaderText = "Serial"
        Me.serial.Name = "serial"
        Me.serial.ReadOnly = True
        '
        'remark
        '
        Me.remark.DataPropertyName = "remark"
        Me.remark.HeaderText = "Remark"
        Me.remark.Name = "remark"
        Me.remark.ReadOnly = True
        '
        'manual
        '
        Me.manual.DataPropertyName = "manual"
        Me.manual.HeaderText = "Manual"
        Me.manual.Name = "manual"
        Me.manual.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "code"
        Me.DataGridViewTextBoxColumn1.HeaderText = "code"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "eancode"
        Me.DataGridViewTextBoxColumn2.HeaderText = "eancode"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "name"
        Me.DataGridViewTextBoxColumn3.HeaderText = "name"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "description"
        Me.DataGridViewTextBoxColumn4.HeaderText = "description"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "nostockcount"
        Me.DataGridViewCheckBoxColumn1.HeaderText = "nostockcount"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.ReadOnly = True
        Me.DataGridViewCheckBoxColumn1.Visible = False
        '
        'tab_sold
        '
        Me.tab_sold.Controls.Add(Me.GroupBox1)
        Me.tab_sold.Location = New System.Drawing.Point(4, 22)
        Me.tab_sold.Name = "tab_sold"
        Me.tab_sold.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_sold.Size = New System.Drawing.Size(728, 444)
        Me.tab_sold.TabIndex = 3
        Me.tab_sold.Tag = "<Sold>"
        Me.tab_sold.Text = "Sold"
        Me.tab_sold.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DataGridView2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Sold products>"
        Me.GroupBox1.Text = "Sold products"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.compId, Me.InvidDataGridViewTextBoxColumn, Me.InprodidDataGridViewTextBoxColumn, Me.QuantityDataGridViewTextBoxColumn, Me.OutpriceDataGridViewTextBoxColumn, Me.OuttaxDataGridViewTextBoxColumn, Me.InProdidDataGridViewTextBoxColumn1, Me.ProdidDataGridViewTextBoxColumn, Me.CodeDataGridViewTextBoxColumn, Me.EancodeDataGridViewTextBoxColumn, Me.NameDataGridViewTextBoxColumn, Me.DescriptionDataGridViewTextBoxColumn, Me.NetinpriceDataGridViewTextBoxColumn, Me.IntaxrateDataGridViewTextBoxColumn, Me.NetoutpriceDataGridViewTextBoxColumn, Me.OuttaxrateDataGridViewTextBoxColumn, Me.WaryearsDataGridViewTextBoxColumn, Me.WarmonthsDataGridViewTextBoxColumn, Me.WardaysDataGridViewTextBoxColumn, Me.NostockcountDataGridViewCheckBoxColumn, Me.InQuantityDataGridViewTextBoxColumn, Me.SerialDataGridViewTextBoxColumn, Me.RemarkDataGridViewTextBoxColumn})
        Me.DataGridView2.DataSource = Me.OutCompleteProductsViewBindingSource
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.TabIndex = 0
        '
        'compId
        '
        Me.compId.DataPropertyName = "id"
        Me.compId.HeaderText = "id"
        Me.compId.Name = "compId"
        Me.compId.ReadOnly = True
        '
        'InvidDataGridViewTextBoxColumn
        '
        Me.InvidDataGridViewTextBoxColumn.DataPropertyName = "inv_id"
        Me.InvidDataGridViewTextBoxColumn.HeaderText = "Invoice"
        Me.InvidDataGridViewTextBoxColumn.Name = "InvidDataGridViewTextBoxColumn"
        Me.InvidDataGridViewTextBoxColumn.ReadOnly = True
        '
        'InprodidDataGridViewTextBoxColumn
        '
        Me.InprodidDataGridViewTextBoxColumn.DataPropertyName = "in_prod_id"
        Me.InprodidDataGridViewTextBoxColumn.HeaderText = "in_prod_id"
        Me.InprodidDataGridViewTextBoxColumn.Name = "InprodidDataGridViewTextBoxColumn"
        Me.InprodidDataGridViewTextBoxColumn.ReadOnly = True
        Me.InprodidDataGridViewTextBoxColumn.Visible = False
        '
        'QuantityDataGridViewTextBoxColumn
        '
        Me.QuantityDataGridViewTextBoxColumn.DataPropertyName = "quantity"
        Me.QuantityDataGridViewTextBoxColumn.HeaderText = "Quantity"
        Me.QuantityDataGridViewTextBoxColumn.Name = "QuantityDataGridViewTextBoxColumn"
        Me.QuantityDataGridViewTextBoxColumn.ReadOnly = True
        '
        'OutpriceDataGridViewTextBoxColumn
        '
        Me.OutpriceDataGridViewTextBoxColumn.DataPropertyName = "out_price"
        Me.OutpriceDataGridViewTextBoxColumn.HeaderText = "Out price"
        Me.OutpriceDataGridViewTextBoxColumn.Name = "OutpriceDataGridViewTextBoxColumn"
        Me.OutpriceDataGridViewTextBoxColumn.ReadOnly = True
        '
        'OuttaxDataGridViewTextBoxColumn
        '
        Me.OuttaxDataGridViewTextBoxColumn.DataPropertyName = "out_tax"
        Me.OuttaxDataGridViewTextBoxColumn.HeaderText = "Out tax"
        Me.OuttaxDataGridViewTextBoxColumn.Name = "OuttaxDataGridViewTextBoxColumn"
        Me.OuttaxDataGridViewTextBoxColumn.ReadOnly = True
        '
        'InProdidDataGridViewTextBoxColumn1
        '
        Me.InProdidDataGridViewTextBoxColumn1.DataPropertyName = "InProd_id"
        Me.InProdidDataGridViewTextBoxColumn1.HeaderText = "InProd_id"
        Me.InProdidDataGridViewTextBoxColumn1.Name = "InProdidDataGridViewTextBoxColumn1"
        Me.InProdidDataGridViewTextBoxColumn1.ReadOnly = True
        Me.InProdidDataGridViewTextBoxColumn1.Visible = False
        '
        'ProdidDataGridViewTextBoxColumn
        '
        Me.ProdidDataGridViewTextBoxColumn.DataPropertyName = "Prod_id"
        Me.ProdidDataGridViewTextBoxColumn.HeaderText = "Prod_id"
        Me.ProdidDataGridViewTextBoxColumn.Name = "ProdidDataGridViewTextBoxColumn"
        Me.ProdidDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdidDataGridViewTextBoxColumn.Visible = False
        '
        'CodeDataGridViewTextBoxColumn
        '
        Me.CodeDataGridViewTextBoxColumn.DataPropertyName = "code"
        Me.CodeDataGridViewTextBoxColumn.HeaderText = "code"
        Me.CodeDataGridViewTextBoxColumn.Name = "CodeDataGridViewTextBoxColumn"
        Me.CodeDataGridViewTextBoxColumn.ReadOnly = True
        Me.CodeDataGridViewTextBoxColumn.Visible = False
        '
        'EancodeDataGridViewTextBoxColumn
        '
        Me.EancodeDataGridViewTextBoxColumn.DataPropertyName = "eancode"
        Me.EancodeDataGridViewTextBoxColumn.HeaderText = "eancode"
        Me.EancodeDataGridViewTextBoxColumn.Name = "EancodeDataGridViewTextBoxColumn"
        Me.EancodeDataGridViewTextBoxColumn.ReadOnly = True
        Me.EancodeDataGridViewTextBoxColumn.Visible = False
        '
        'NameDataGridViewTextBoxColumn
        '
        Me.NameDataGridViewTextBoxColumn.DataPropertyName = "name"
        Me.NameDataGridViewTextBoxColumn.HeaderText = "name"
        Me.NameDataGridViewTextBoxColumn.Name = "NameDataGridViewTextBoxColumn"
        Me.NameDataGridViewTextBoxColumn.ReadOnly = True
        Me.NameDataGridViewTextBoxColumn.Visible = False
        '
        'DescriptionDataGridViewTextBoxColumn
        '
        Me.DescriptionDataGridViewTextBoxColumn.DataPropertyName = "description"
        Me.DescriptionDataGridViewTextBoxColumn.HeaderText = "description"
        Me.DescriptionDataGridViewTextBoxColumn.Name = "DescriptionDataGridViewTextBoxColumn"
        Me.DescriptionDataGridViewTextBoxColumn.ReadOnly = True
        Me.DescriptionDataGridViewTextBoxColumn.Visible = False
        '
        'NetinpriceDataGridViewTextBoxColumn
        '
        Me.NetinpriceDataGridViewTextBoxColumn.DataPropertyName = "netinprice"
        Me.NetinpriceDataGridViewTextBoxColumn.HeaderText = "netinprice"
        Me.NetinpriceDataGridViewTextBoxColumn.Name = "NetinpriceDataGridViewTextBoxColumn"
        Me.NetinpriceDataGridViewTextBoxColumn.ReadOnly = True
        Me.NetinpriceDataGridViewTextBoxColumn.Visible = False
        '
        'IntaxrateDataGridViewTextBoxColumn
        '
        Me.IntaxrateDataGridViewTextBoxColumn.DataPropertyName = "intaxrate"
        Me.IntaxrateDataGridViewTextBoxColumn.HeaderText = "intaxrate"
        Me.IntaxrateDataGridViewTextBoxColumn.Name = "IntaxrateDataGridViewTextBoxColumn"
        Me.IntaxrateDataGridViewTextBoxColumn.ReadOnly = True
        Me.IntaxrateDataGridViewTextBoxColumn.Visible = False
        '
        'NetoutpriceDataGridViewTextBoxColumn
        '
        Me.NetoutpriceDataGridViewTextBoxColumn.DataPropertyName = "netoutprice"
        Me.NetoutpriceDataGridViewTextBoxColumn.HeaderText = "netoutprice"
        Me.NetoutpriceDataGridViewTextBoxColumn.Name = "NetoutpriceDataGridViewTextBoxColumn"
        Me.NetoutpriceDataGridViewTextBoxColumn.ReadOnly = True
        Me.NetoutpriceDataGridViewTextBoxColumn.Visible = False
        '
        'OuttaxrateDataGridViewTextBoxColumn
        '
        Me.OuttaxrateDataGridViewTextBoxColumn.DataPropertyName = "outtaxrate"
        Me.OuttaxrateDataGridViewTextBoxColumn.HeaderText = "outtaxrate"
        Me.OuttaxrateDataGridViewTextBoxColumn.Name = "OuttaxrateDataGridViewTextBoxColumn"
        Me.OuttaxrateDataGridViewTextBoxColumn.ReadOnly = True
        Me.OuttaxrateDataGridViewTextBoxColumn.Visible = False
        '
        'WaryearsDataGridViewTextBoxColumn
        '
        Me.WaryearsDataGridViewTextBoxColumn.DataPropertyName = "war_years"
        Me.WaryearsDataGridViewTextBoxColumn.HeaderText = "war_years"
        Me.WaryearsDataGridViewTextBoxColumn.Name = "WaryearsDataGridViewTextBoxColumn"
        Me.WaryearsDataGridViewTextBoxColumn.ReadOnly = True
        Me.WaryearsDataGridViewTextBoxColumn.Visible = False
        '
        'WarmonthsDataGridViewTextBoxColumn
        '
        Me.WarmonthsDataGridViewTextBoxColumn.DataPropertyName = "war_months"
        Me.WarmonthsDataGridViewTextBoxColumn.HeaderText = "war_months"
        Me.WarmonthsDataGridViewTextBoxColumn.Name = "WarmonthsDataGridViewTextBoxColumn"
        Me.WarmonthsDataGridViewTextBoxColumn.ReadOnly = True
        Me.WarmonthsDataGridViewTextBoxColumn.Visible = False
        '
        'WardaysDataGridViewTextBoxColumn
        '
        Me.WardaysDataGridViewTextBoxColumn.DataPropertyName = "war_days"
        Me.WardaysDataGridViewTextBoxColumn.HeaderText = "war_days"
        Me.WardaysDataGridViewTextBoxColumn.Name = "WardaysDataGridViewTextBoxColumn"
        Me.WardaysDataGridViewTextBoxColumn.ReadOnly = True
        Me.WardaysDataGridViewTextBoxColumn.Visible = False
        '
        'NostockcountDataGridViewCheckBoxColumn
        '
        Me.NostockcountDataGridViewCheckBoxColumn.DataPropertyName = "nostockcount"
        Me.NostockcountDataGridViewCheckBoxColumn.HeaderText = "nostockcount"
        Me.NostockcountDataGridViewCheckBoxColumn.Name = "NostockcountDataGridViewCheckBoxColumn"
        Me.NostockcountDataGridViewCheckBoxColumn.ReadOnly = True
        Me.NostockcountDataGridViewCheckBoxColumn.Visible = False
        '
        'InQuantityDataGridViewTextBoxColumn
        '
        Me.InQuantityDataGridViewTextBoxColumn.DataPropertyName = "In_Quantity"
        Me.InQuantityDataGridViewTextBoxColumn.HeaderText = "In quantity"
        Me.InQuantityDataGridViewTextBoxColumn.Name = "InQuantityDataGridViewTextBoxColumn"
        Me.InQuantityDataGridViewTextBoxColumn.ReadOnly = True
        Me.InQuantityDataGridViewTextBoxColumn.Visible = False
        '
        'SerialDataGridViewTextBoxColumn
        '
        Me.SerialDataGridViewTextBoxColumn.DataPropertyName = "serial"
        Me.SerialDataGridViewTextBoxColumn.HeaderText = "Serial"
        Me.SerialDataGridViewTextBoxColumn.Name = "SerialDataGridViewTextBoxColumn"
        Me.SerialDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RemarkDataGridViewTextBoxColumn
        '
        Me.RemarkDataGridViewTextBoxColumn.DataPropertyName = "remark"
        Me.RemarkDataGridViewTextBoxColumn.HeaderText = "Remark"
        Me.RemarkDataGridViewTextBoxColumn.Name = "RemarkDataGridViewTextBoxColumn"
        Me.RemarkDataGridViewTextBoxColumn.ReadOnly = True
        '
        'tab_icecat
        '
        Me.tab_icecat.Controls.Add(Me.rtb_listview)
        Me.tab_icecat.Controls.Add(Me.rtb_icecat_maininfo)
        Me.tab_icecat.Location = New System.Drawing.Point(4, 22)
        Me.tab_icecat.Name = "tab_icecat"
        Me.tab_icecat.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_icecat.Size = New System.Drawing.Size(728, 444)
        Me.tab_icecat.TabIndex = 4
        Me.tab_icecat.Tag = "<IceCat>"
        Me.tab_icecat.Text = "IceCat"
        Me.tab_icecat.UseVisualStyleBackColor = True
        '
        'rtb_icecat_maininfo
        '
        Me.rtb_icecat_maininfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtb_icecat_maininfo.ReadOnly = True
        Me.rtb_icecat_maininfo.Location = New System.Drawing.Point(6, 6)
        Me.rtb_icecat_maininfo.Name = "rtb_icecat_maininfo"
        Me.rtb_icecat_maininfo.Size = New System.Drawing.Size(716, 150)
        Me.rtb_icecat_maininfo.TabIndex = 0
        Me.rtb_icecat_maininfo.Tag = "<ignore>"
        '
        'rtb_listview
        '
        Me.rtb_listview.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtb_listview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Titel, Me.Eigenschap})
        Me.rtb_listview.FullRowSelect = True
        Me.rtb_listview.Location = New System.Drawing.Point(6, 162)
        Me.rtb_listview.Name = "rtb_listview"
        Me.rtb_listview.Size = New System.Drawing.Size(716, 276)
        Me.rtb_listview.TabIndex = 1
        Me.rtb_listview.Tag = "<ignore>"
        Me.rtb_listview.SmallImageList = Me.ImageList1
        Me.rtb_listview.UseCompatibleStateImageBehavior = False
        Me.rtb_listview.View = System.Windows.Forms.View.Details
        '
        'Titel
        '
        Me.Titel.Text = "Title"
        Me.Titel.Width = 300
        '
        'Eigenschap
        '
        Me.Eigenschap.Text = "Property"
        Me.Eigenschap.Width = 300
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'tab_images
        '
        Me.tab_images.Controls.Add(Me.SplitContainer1)
        Me.tab_images.Location = New System.Drawing.Point(4, 22)
        Me.tab_images.Name = "tab_images"
        Me.tab_images.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_images.Size = New System.Drawing.Size(728, 444)
        Me.tab_images.TabIndex = 5
        Me.tab_images.Tag = "<Images>"
        Me.tab_images.Text = "Images"
        Me.tab_images.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.PictureBox1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Size = New System.Drawing.Size(722, 438)
        Me.SplitContainer1.SplitterDistance = 520
        Me.SplitContainer1.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btn_thumbsDown)
        Me.Panel1.Controls.Add(Me.PictureBox4)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.btn_thumbsUp)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.TabIndex = 0
        '
        'btn_thumbsUp
        '
        Me.btn_thumbsUp.Location = New System.Drawing.Point(5, 5)
        Me.btn_thumbsUp.Name = "btn_thumbsUp"
        Me.btn_thumbsUp.Size = New System.Drawing.Size(185, 28)
        Me.btn_thumbsUp.TabIndex = 0
        Me.btn_thumbsUp.Tag = "<Up>"
        Me.btn_thumbsUp.Text = "Up"
        Me.btn_thumbsUp.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Location = New System.Drawing.Point(5, 38)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(185, 110)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Location = New System.Drawing.Point(5, 153)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(185, 110)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Location = New System.Drawing.Point(5, 268)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(185, 110)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 4
        Me.PictureBox4.TabStop = False
        '
        'btn_thumbsDown
        '
        Me.btn_thumbsDown.Location = New System.Drawing.Point(5, 383)
        Me.btn_thumbsDown.Name = "btn_thumbsDown"
        Me.btn_thumbsDown.Size = New System.Drawing.Size(185, 28)
        Me.btn_thumbsDown.TabIndex = 5
        Me.btn_thumbsDown.Tag = "<Down>"
        Me.btn_thumbsDown.Text = "Down"
        Me.btn_thumbsDown.UseVisualStyleBackColor = True
        '
        'Save_Btn
        '
        Me.Save_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Save_Btn.Location = New System.Drawing.Point(12, 525)
        Me.Save_Btn.Name = "Save_Btn"
        Me.Save_Btn.Size = New System.Drawing.Size(120, 28)
        Me.Save_Btn.TabIndex = 4
        Me.Save_Btn.Tag = "<Save>"
        Me.Save_Btn.Text = "Save"
        Me.Save_Btn.UseVisualStyleBackColor = True
        '
        'SaveAndClose_btn
        '
        Me.SaveAndClose_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveAndClose_btn.Location = New System.Drawing.Point(140, 525)
        Me.SaveAndClose_btn.Name = "SaveAndClose_btn"
        Me.SaveAndClose_btn.Size = New System.Drawing.Size(150, 28)
        Me.SaveAndClose_btn.TabIndex = 5
        Me.SaveAndClose_btn.Tag = "<Save and close>"
        Me.SaveAndClose_btn.Text = "Save and close"
        Me.SaveAndClose_btn.UseVisualStyleBackColor = True
        '
        'Change_Button
        '
        Me.Change_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Change_Button.Visible = False
        Me.Change_Button.Location = New System.Drawing.Point(298, 525)
        Me.Change_Button.Name = "Change_Button"
        Me.Change_Button.Size = New System.Drawing.Size(120, 28)
        Me.Change_Button.TabIndex = 6
        Me.Change_Button.Tag = "<Change>"
        Me.Change_Button.Text = "Change"
        Me.Change_Button.UseVisualStyleBackColor = True
        '
        'btn_printsheet
        '
        Me.btn_printsheet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_printsheet.Enabled = False
        Me.btn_printsheet.Location = New System.Drawing.Point(426, 525)
        Me.btn_printsheet.Name = "btn_printsheet"
        Me.btn_printsheet.Size = New System.Drawing.Size(150, 28)
        Me.btn_printsheet.TabIndex = 7
        Me.btn_printsheet.Tag = "<Print product sheet>"
        Me.btn_printsheet.Text = "Print product sheet"
        Me.btn_printsheet.UseVisualStyleBackColor = True
        '
        'cb_showPriceExcl
        '
        Me.cb_showPriceExcl.AutoSize = True
        Me.cb_showPriceExcl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cb_showPriceExcl.Location = New System.Drawing.Point(584, 521)
        Me.cb_showPriceExcl.Name = "cb_showPriceExcl"
        Me.cb_showPriceExcl.Size = New System.Drawing.Size(150, 17)
        Me.cb_showPriceExcl.TabIndex = 8
        Me.cb_showPriceExcl.Tag = "<Price excl. VAT>"
        Me.cb_showPriceExcl.Text = "Price excl. VAT"
        Me.cb_showPriceExcl.UseVisualStyleBackColor = True
        '
        'cb_showPriceIncl
        '
        Me.cb_showPriceIncl.AutoSize = True
        Me.cb_showPriceIncl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cb_showPriceIncl.Location = New System.Drawing.Point(584, 541)
        Me.cb_showPriceIncl.Name = "cb_showPriceIncl"
        Me.cb_showPriceIncl.Size = New System.Drawing.Size(150, 17)
        Me.cb_showPriceIncl.TabIndex = 9
        Me.cb_showPriceIncl.Tag = "<Price incl. VAT>"
        Me.cb_showPriceIncl.Text = "Price incl. VAT"
        Me.cb_showPriceIncl.UseVisualStyleBackColor = True
        '
        'cb_useOwnWarranty
        '
        Me.cb_useOwnWarranty.AutoSize = True
        Me.cb_useOwnWarranty.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cb_useOwnWarranty.Location = New System.Drawing.Point(584, 561)
        Me.cb_useOwnWarranty.Name = "cb_useOwnWarranty"
        Me.cb_useOwnWarranty.Size = New System.Drawing.Size(150, 17)
        Me.cb_useOwnWarranty.TabIndex = 10
        Me.cb_useOwnWarranty.Tag = "<Own warranty>"
        Me.cb_useOwnWarranty.Text = "Own warranty"
        Me.cb_useOwnWarranty.UseVisualStyleBackColor = True
        '
        'ProductsBindingSource
        '
        Me.ProductsBindingSource.DataMember = "Products"
        Me.ProductsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'ProductsTableAdapter
        '
        Me.ProductsTableAdapter.ClearBeforeFill = True
        '
        'CurrenciesBindingSource
        '
        Me.CurrenciesBindingSource.DataMember = "Currencies"
        Me.CurrenciesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'CurrenciesTableAdapter
        '
        Me.CurrenciesTableAdapter.ClearBeforeFill = True
        '
        'OutProductsBindingSource
        '
        Me.OutProductsBindingSource.DataMember = "Out_Products"
        Me.OutProductsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Out_ProductsTableAdapter
        '
        Me.Out_ProductsTableAdapter.ClearBeforeFill = True
        '
        'OutCompleteProductsViewBindingSource
        '
        Me.OutCompleteProductsViewBindingSource.DataMember = "Out_CompleteProductsView"
        Me.OutCompleteProductsViewBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Out_CompleteProductsViewTableAdapter
        '
        Me.Out_CompleteProductsViewTableAdapter.ClearBeforeFill = True
        '
        'StockOutViewBindingSource
        '
        Me.StockOutViewBindingSource.DataMember = "StockOutView"
        Me.StockOutViewBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'StockOutViewTableAdapter
        '
        Me.StockOutViewTableAdapter.ClearBeforeFill = True
        '
        'Subscription_ProductsTableAdapter1
        '
        Me.Subscription_ProductsTableAdapter1.ClearBeforeFill = True
        '
        'ExtendedProductsBindingSource
        '
        Me.ExtendedProductsBindingSource.DataMember = "ExtendedProducts"
        Me.ExtendedProductsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'ExtendedProductsTableAdapter
        '
        Me.ExtendedProductsTableAdapter.ClearBeforeFill = True
        '
        'f_ExtendedProduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 590)
        Me.Name = "f_ExtendedProduct"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<Product>"
        Me.Text = "Product"
        Me.Controls.Add(Me.cb_useOwnWarranty)
        Me.Controls.Add(Me.cb_showPriceIncl)
        Me.Controls.Add(Me.cb_showPriceExcl)
        Me.Controls.Add(Me.btn_printsheet)
        Me.Controls.Add(Me.Change_Button)
        Me.Controls.Add(Me.SaveAndClose_btn)
        Me.Controls.Add(Me.Save_Btn)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Currency_combo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label1)
        CType(Me.ExtendedProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StockOutViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutCompleteProductsViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.tab_images.ResumeLayout(False)
        Me.tab_images.PerformLayout()
        Me.tab_icecat.ResumeLayout(False)
        Me.tab_icecat.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tab_sold.ResumeLayout(False)
        Me.tab_sold.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PresentProducts_gb.ResumeLayout(False)
        Me.PresentProducts_gb.PerformLayout()
        Me.tab_available.ResumeLayout(False)
        Me.tab_available.PerformLayout()
        CType(Me.nud_Days, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Months, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Years, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DefaultWarranty_groupbox.ResumeLayout(False)
        Me.DefaultWarranty_groupbox.PerformLayout()
        CType(Me.nud_out_TaxRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_out_end_PricePerPiece, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_out_PricePerPiece, System.ComponentModel.ISupportInitialize).EndInit()
        Me.out_groupbox.ResumeLayout(False)
        Me.out_groupbox.PerformLayout()
        CType(Me.nud_in_TaxRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_in_end_PricePerPiece, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_in_PricePerPiece, System.ComponentModel.ISupportInitialize).EndInit()
        Me.in_groupbox.ResumeLayout(False)
        Me.in_groupbox.PerformLayout()
        Me.tab_details.ResumeLayout(False)
        Me.tab_details.PerformLayout()
        Me.tab_general.ResumeLayout(False)
        Me.tab_general.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tab_general As System.Windows.Forms.TabPage
    Friend WithEvents tab_details As System.Windows.Forms.TabPage
    Friend WithEvents Save_Btn As System.Windows.Forms.Button
    Friend WithEvents Change_Button As System.Windows.Forms.Button
    Friend WithEvents in_Ean As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents in_Code As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Code As System.Windows.Forms.Label
    Friend WithEvents in_CompanyName As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Name As System.Windows.Forms.Label
    Friend WithEvents in_Description As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Remarks As System.Windows.Forms.Label
    Friend WithEvents out_groupbox As System.Windows.Forms.GroupBox
    Friend WithEvents nud_out_TaxRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nud_out_PricePerPiece As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_out_end_PricePerPiece As System.Windows.Forms.NumericUpDown
    Friend WithEvents out_useEndPrice As System.Windows.Forms.RadioButton
    Friend WithEvents out_useNetPrice As System.Windows.Forms.RadioButton
    Friend WithEvents in_groupbox As System.Windows.Forms.GroupBox
    Friend WithEvents in_useEndPrice As System.Windows.Forms.RadioButton
    Friend WithEvents nud_in_end_PricePerPiece As System.Windows.Forms.NumericUpDown
    Friend WithEvents in_useNetPrice As System.Windows.Forms.RadioButton
    Friend WithEvents nud_in_TaxRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nud_in_PricePerPiece As System.Windows.Forms.NumericUpDown
    Friend WithEvents DefaultWarranty_groupbox As System.Windows.Forms.GroupBox
    Friend WithEvents nud_Days As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_Months As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_Years As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents ProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ProductsTableAdapter
    Friend WithEvents SaveAndClose_btn As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Currency_combo As System.Windows.Forms.ComboBox
    Friend WithEvents CurrenciesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CurrenciesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter
    Friend WithEvents NonStock_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tab_available As System.Windows.Forms.TabPage
    Friend WithEvents tab_sold As System.Windows.Forms.TabPage
    Friend WithEvents PresentProducts_gb As System.Windows.Forms.GroupBox
    Friend WithEvents OutProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Out_ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_ProductsTableAdapter
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents OutCompleteProductsViewBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Out_CompleteProductsViewTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_CompleteProductsViewTableAdapter
    Friend WithEvents compId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvidDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
