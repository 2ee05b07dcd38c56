<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_Product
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
        Me.lbl_Name = New System.Windows.Forms.Label
        Me.in_CompanyName = New System.Windows.Forms.TextBox
        Me.NonStock_cb = New System.Windows.Forms.CheckBox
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
        Me.Save_Btn = New System.Windows.Forms.Button
        Me.SaveAndClose_btn = New System.Windows.Forms.Button
        Me.Change_Button = New System.Windows.Forms.Button
        Me.ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ProductsTableAdapter
        Me.CurrenciesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter
        Me.Subscription_ProductsTableAdapter1 = New ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ProductsTableAdapter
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
        Me.tab_general.Controls.Add(Me.NonStock_cb)
        Me.tab_general.Controls.Add(Me.in_CompanyName)
        Me.tab_general.Controls.Add(Me.lbl_Name)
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
        'ProductsTableAdapter
        '
        Me.ProductsTableAdapter.ClearBeforeFill = True
        '
        'CurrenciesTableAdapter
        '
        Me.CurrenciesTableAdapter.ClearBeforeFill = True
        '
        'Subscription_ProductsTableAdapter1
        '
        Me.Subscription_ProductsTableAdapter1.ClearBeforeFill = True
        '
        'ExtendedProductsTableAdapter
        '
        Me.ExtendedProductsTableAdapter.ClearBeforeFill = True
        '
        'f_Product
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 560)
        Me.Name = "f_Product"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<Product>"
        Me.Text = "Product"
        Me.Controls.Add(Me.Change_Button)
        Me.Controls.Add(Me.SaveAndClose_btn)
        Me.Controls.Add(Me.Save_Btn)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Currency_combo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label1)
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
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Currency_combo As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tab_general As System.Windows.Forms.TabPage
    Friend WithEvents lbl_Code As System.Windows.Forms.Label
    Friend WithEvents in_Code As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents in_Ean As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Name As System.Windows.Forms.Label
    Friend WithEvents in_CompanyName As System.Windows.Forms.TextBox
    Friend WithEvents NonStock_cb As System.Windows.Forms.CheckBox
    Friend WithEvents IgnoreProfit_cb As System.Windows.Forms.CheckBox
    Friend WithEvents tab_details As System.Windows.Forms.TabPage
    Friend WithEvents in_groupbox As System.Windows.Forms.GroupBox
    Friend WithEvents in_useNetPrice As System.Windows.Forms.RadioButton
    Friend WithEvents nud_in_PricePerPiece As System.Windows.Forms.NumericUpDown
    Friend WithEvents in_useEndPrice As System.Windows.Forms.RadioButton
    Friend WithEvents nud_in_end_PricePerPiece As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nud_in_TaxRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents out_groupbox As System.Windows.Forms.GroupBox
    Friend WithEvents out_useNetPrice As System.Windows.Forms.RadioButton
    Friend WithEvents nud_out_PricePerPiece As System.Windows.Forms.NumericUpDown
    Friend WithEvents out_useEndPrice As System.Windows.Forms.RadioButton
    Friend WithEvents nud_out_end_PricePerPiece As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nud_out_TaxRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents DefaultWarranty_groupbox As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nud_Years As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents nud_Months As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents nud_Days As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_Remarks As System.Windows.Forms.Label
    Friend WithEvents in_Description As System.Windows.Forms.TextBox
    Friend WithEvents Save_Btn As System.Windows.Forms.Button
    Friend WithEvents SaveAndClose_btn As System.Windows.Forms.Button
    Friend WithEvents Change_Button As System.Windows.Forms.Button
    Friend WithEvents ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ProductsTableAdapter
    Friend WithEvents CurrenciesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter
    Friend WithEvents Subscription_ProductsTableAdapter1 As ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ProductsTableAdapter
    Friend WithEvents ExtendedProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ExtendedProductsTableAdapter
End Class
