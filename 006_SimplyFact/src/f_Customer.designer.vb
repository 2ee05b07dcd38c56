Partial Class f_Customer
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

    'NOTE: THE FOLLOWING PROCEDURE IS REQUIRED BY THE WINDOWS FORM DESIGNER
    'IT CAN BE MODIFIED USING THE WINDOWS FORM DESIGNER.  
    'DO NOT MODIFY IT USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_Customer))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tab_general = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.in_del_City_cb = New System.Windows.Forms.ComboBox
        Me.gmapAdress2_btn = New System.Windows.Forms.Button
        Me.SetSameAsAbove = New System.Windows.Forms.Button
        Me.in_del_Adress_street = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.combolist_del_Country = New System.Windows.Forms.ComboBox
        Me.CountriesBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.in_del_Zipcode = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.FactAdresGroupBox = New System.Windows.Forms.GroupBox
        Me.in_city_cb = New System.Windows.Forms.ComboBox
        Me.gmapAdress1_btn = New System.Windows.Forms.Button
        Me.in_Adress_street = New System.Windows.Forms.TextBox
        Me.lbl_adress_street = New System.Windows.Forms.Label
        Me.lbl_zipcode = New System.Windows.Forms.Label
        Me.combolist_Country = New System.Windows.Forms.ComboBox
        Me.CountriesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.in_Zipcode = New System.Windows.Forms.TextBox
        Me.lbl_country = New System.Windows.Forms.Label
        Me.lbl_city = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.VatWarning_label = New System.Windows.Forms.Label
        Me.in_VAT = New System.Windows.Forms.TextBox
        Me.lbl_VAT = New System.Windows.Forms.Label
        Me.in_Contactperson = New System.Windows.Forms.TextBox
        Me.lbl_Contactperson = New System.Windows.Forms.Label
        Me.check_isCompany = New System.Windows.Forms.CheckBox
        Me.in_CompanyName = New System.Windows.Forms.TextBox
        Me.lbl_Name = New System.Windows.Forms.Label
        Me.in_Code = New System.Windows.Forms.TextBox
        Me.lbl_Code = New System.Windows.Forms.Label
        Me.tab_details = New System.Windows.Forms.TabPage
        Me.in_Remarks = New System.Windows.Forms.TextBox
        Me.lbl_Remarks = New System.Windows.Forms.Label
        Me.combolist_Sector = New System.Windows.Forms.ComboBox
        Me.SectorsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lbl_sector = New System.Windows.Forms.Label
        Me.date_CustomerSince = New System.Windows.Forms.DateTimePicker
        Me.lbl_customer_since = New System.Windows.Forms.Label
        Me.tab_finance = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lbl_percent_copy1 = New System.Windows.Forms.Label
        Me.nud_Discount = New System.Windows.Forms.NumericUpDown
        Me.lbl_Discount = New System.Windows.Forms.Label
        Me.lbl_percent = New System.Windows.Forms.Label
        Me.nud_taxrate = New System.Windows.Forms.NumericUpDown
        Me.lbl_taxrate = New System.Windows.Forms.Label
        Me.lbl_days = New System.Windows.Forms.Label
        Me.nud_paymentterm = New System.Windows.Forms.NumericUpDown
        Me.selectlist_Paymentmethod = New System.Windows.Forms.ComboBox
        Me.PaymentTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lbl_payment_method = New System.Windows.Forms.Label
        Me.lbl_payment_term = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.combolist_bank = New System.Windows.Forms.ComboBox
        Me.BanksBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lbl_bank = New System.Windows.Forms.Label
        Me.in_Iban = New System.Windows.Forms.TextBox
        Me.in_AccountNr = New System.Windows.Forms.TextBox
        Me.lbl_iban = New System.Windows.Forms.Label
        Me.lbl_accountnr = New System.Windows.Forms.Label
        Me.tab_contact = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CopyEntry_btn = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Remove_Btn = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Add_Btn = New System.Windows.Forms.Button
        Me.selectlist_contacttype = New System.Windows.Forms.ComboBox
        Me.ContactTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.in_nr = New System.Windows.Forms.TextBox
        Me.tab_holidays = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.AnnualEnd_dtp = New System.Windows.Forms.DateTimePicker
        Me.AnnualStart_dtp = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.Comment_tb = New System.Windows.Forms.TextBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.addAnnualHol_btn = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.theId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.theDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.remark = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomerHolidaysBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DeleteFixed_btn = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.fixedComment_tb = New System.Windows.Forms.TextBox
        Me.AddDate_btn = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.EndDate_dtp = New System.Windows.Forms.DateTimePicker
        Me.StartDate_dtp = New System.Windows.Forms.DateTimePicker
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Christmas_cb = New System.Windows.Forms.CheckBox
        Me.Armistice_cb = New System.Windows.Forms.CheckBox
        Me.Allsaints_cb = New System.Windows.Forms.CheckBox
        Me.Assumption_cb = New System.Windows.Forms.CheckBox
        Me.Nationalholiday_cb = New System.Windows.Forms.CheckBox
        Me.Whitmonday_cb = New System.Windows.Forms.CheckBox
        Me.Ascensionday_cb = New System.Windows.Forms.CheckBox
        Me.Labourday_cb = New System.Windows.Forms.CheckBox
        Me.Eastermonday_cb = New System.Windows.Forms.CheckBox
        Me.Newyearsday_cb = New System.Windows.Forms.CheckBox
        Me.tab_outinvoices = New System.Windows.Forms.TabPage
        Me.TotalAmount_Payed_tb = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TotalAmount_Overdue_tb = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TotalAmount_Unpayed_tb = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TotalAmount_tb = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.DataGridView3 = New System.Windows.Forms.DataGridView
        Me.denId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.inv_nr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.inv_date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.exp_date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.payed = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.PayeddateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PaytypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PercentdiscountDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AmountdiscountDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TaxfreeDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UseremarkDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.RemarkDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrepaidDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.PrepaiddateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrepaidamountDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrepaidpaytypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SubTotalNet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SubTotalVat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SubTotalComplete = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SoldViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.btn_check_vat = New System.Windows.Forms.Button
        Me.checkIfEnabled = New System.Windows.Forms.CheckBox
        Me.CountriesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CountriesTableAdapter
        Me.SectorsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SectorsTableAdapter
        Me.BanksTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.BanksTableAdapter
        Me.PaymentTypesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.PaymentTypesTableAdapter
        Me.ContactTypesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ContactTypesTableAdapter
        Me.Save_Btn = New System.Windows.Forms.Button
        Me.Change_Button = New System.Windows.Forms.Button
        Me.CustomersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CustomersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CustomersTableAdapter
        Me.SimplyfactDBDataSet1 = New ZensaTo.simplyfactDBDataSet
        Me.ContactsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ContactsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ContactsTableAdapter
        Me.Customer_HolidaysTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Customer_HolidaysTableAdapter
        Me.SoldViewTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SoldViewTableAdapter
        Me.GeoDataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GeoDataTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.GeodataTableAdapter
        Me.TabControl1.SuspendLayout()
        Me.tab_general.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.CountriesBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FactAdresGroupBox.SuspendLayout()
        CType(Me.CountriesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.tab_details.SuspendLayout()
        CType(Me.SectorsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_finance.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.nud_Discount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_taxrate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_paymentterm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.BanksBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_contact.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.ContactTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_holidays.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerHolidaysBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.tab_outinvoices.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SoldViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeoDataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<Create a new customer>"
        Me.Label1.Text = "Create a new customer"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tab_general)
        Me.TabControl1.Controls.Add(Me.tab_details)
        Me.TabControl1.Controls.Add(Me.tab_finance)
        Me.TabControl1.Controls.Add(Me.tab_contact)
        Me.TabControl1.Controls.Add(Me.tab_holidays)
        Me.TabControl1.Controls.Add(Me.tab_outinvoices)
        Me.TabControl1.Location = New System.Drawing.Point(13, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(590, 447)
        Me.TabControl1.TabIndex = 1
        Me.TabControl1.Tag = "<Tabcontrol>"
        '
        'tab_general
        '
        Me.tab_general.Controls.Add(Me.GroupBox6)
        Me.tab_general.Controls.Add(Me.FactAdresGroupBox)
        Me.tab_general.Controls.Add(Me.GroupBox1)
        Me.tab_general.Controls.Add(Me.check_isCompany)
        Me.tab_general.Controls.Add(Me.in_CompanyName)
        Me.tab_general.Controls.Add(Me.lbl_Name)
        Me.tab_general.Controls.Add(Me.in_Code)
        Me.tab_general.Controls.Add(Me.lbl_Code)
        Me.tab_general.Location = New System.Drawing.Point(4, 22)
        Me.tab_general.Name = "tab_general"
        Me.tab_general.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_general.Size = New System.Drawing.Size(582, 421)
        Me.tab_general.TabIndex = 0
        Me.tab_general.Tag = "<General>"
        Me.tab_general.Text = "General"
        Me.tab_general.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.in_del_City_cb)
        Me.GroupBox6.Controls.Add(Me.gmapAdress2_btn)
        Me.GroupBox6.Controls.Add(Me.SetSameAsAbove)
        Me.GroupBox6.Controls.Add(Me.in_del_Adress_street)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.combolist_del_Country)
        Me.GroupBox6.Controls.Add(Me.in_del_Zipcode)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Location = New System.Drawing.Point(9, 269)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(564, 146)
        Me.GroupBox6.TabIndex = 23
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Tag = "<Delivery address>"
        Me.GroupBox6.Text = "Delivery address"
        '
        'in_del_City_cb
        '
        Me.in_del_City_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.in_del_City_cb.FormattingEnabled = True
        Me.in_del_City_cb.Location = New System.Drawing.Point(300, 77)
        Me.in_del_City_cb.MaxLength = 50
        Me.in_del_City_cb.Name = "in_del_City_cb"
        Me.in_del_City_cb.Size = New System.Drawing.Size(258, 24)
        Me.in_del_City_cb.TabIndex = 50
        '
        'gmapAdress2_btn
        '
        Me.gmapAdress2_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gmapAdress2_btn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gmapAdress2_btn.Image = My.Resources.Resources.googlemaps_icon
        Me.gmapAdress2_btn.Location = New System.Drawing.Point(527, 104)
        Me.gmapAdress2_btn.Name = "gmapAdress2_btn"
        Me.gmapAdress2_btn.Size = New System.Drawing.Size(31, 32)
        Me.gmapAdress2_btn.TabIndex = 56
        Me.gmapAdress2_btn.Tag = "<ignore>"
        Me.gmapAdress2_btn.UseVisualStyleBackColor = True
        '
        'SetSameAsAbove
        '
        Me.SetSameAsAbove.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetSameAsAbove.Location = New System.Drawing.Point(134, 10)
        Me.SetSameAsAbove.Name = "SetSameAsAbove"
        Me.SetSameAsAbove.Size = New System.Drawing.Size(186, 32)
        Me.SetSameAsAbove.TabIndex = 35
        Me.SetSameAsAbove.Tag = "<Set same as above>"
        Me.SetSameAsAbove.Text = "Set same as above"
        Me.SetSameAsAbove.UseVisualStyleBackColor = True
        '
        'in_del_Adress_street
        '
        Me.in_del_Adress_street.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_del_Adress_street.Location = New System.Drawing.Point(134, 48)
        Me.in_del_Adress_street.MaxLength = 50
        Me.in_del_Adress_street.Name = "in_del_Adress_street"
        Me.in_del_Adress_street.Size = New System.Drawing.Size(424, 23)
        Me.in_del_Adress_street.TabIndex = 40
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 17)
        Me.Label2.TabIndex = 8
        Me.Label2.Tag = "<Adress-street>"
        Me.Label2.Text = "Adress - street"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 17)
        Me.Label3.TabIndex = 10
        Me.Label3.Tag = "<Zipcode>"
        Me.Label3.Text = "Zipcode"
        '
        'combolist_del_Country
        '
        Me.combolist_del_Country.DataSource = Me.CountriesBindingSource1
        Me.combolist_del_Country.DisplayMember = "name"
        Me.combolist_del_Country.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combolist_del_Country.FormattingEnabled = True
        Me.combolist_del_Country.Location = New System.Drawing.Point(134, 109)
        Me.combolist_del_Country.Name = "combolist_del_Country"
        Me.combolist_del_Country.Size = New System.Drawing.Size(387, 21)
        Me.combolist_del_Country.TabIndex = 55
        Me.combolist_del_Country.ValueMember = "code"
        '
        'CountriesBindingSource1
        '
        Me.CountriesBindingSource1.DataMember = "Countries"
        Me.CountriesBindingSource1.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'in_del_Zipcode
        '
        Me.in_del_Zipcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_del_Zipcode.Location = New System.Drawing.Point(134, 77)
        Me.in_del_Zipcode.MaxLength = 10
        Me.in_del_Zipcode.Name = "in_del_Zipcode"
        Me.in_del_Zipcode.Size = New System.Drawing.Size(78, 23)
        Me.in_del_Zipcode.TabIndex = 45
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 17)
        Me.Label4.TabIndex = 14
        Me.Label4.Tag = "<Country>"
        Me.Label4.Text = "Country"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(254, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 17)
        Me.Label5.TabIndex = 12
        Me.Label5.Tag = "<City>"
        Me.Label5.Text = "City"
        '
        'FactAdresGroupBox
        '
        Me.FactAdresGroupBox.Controls.Add(Me.in_city_cb)
        Me.FactAdresGroupBox.Controls.Add(Me.gmapAdress1_btn)
        Me.FactAdresGroupBox.Controls.Add(Me.in_Adress_street)
        Me.FactAdresGroupBox.Controls.Add(Me.lbl_adress_street)
        Me.FactAdresGroupBox.Controls.Add(Me.lbl_zipcode)
        Me.FactAdresGroupBox.Controls.Add(Me.combolist_Country)
        Me.FactAdresGroupBox.Controls.Add(Me.in_Zipcode)
        Me.FactAdresGroupBox.Controls.Add(Me.lbl_country)
        Me.FactAdresGroupBox.Controls.Add(Me.lbl_city)
        Me.FactAdresGroupBox.Location = New System.Drawing.Point(9, 152)
        Me.FactAdresGroupBox.Name = "FactAdresGroupBox"
        Me.FactAdresGroupBox.Size = New System.Drawing.Size(564, 111)
        Me.FactAdresGroupBox.TabIndex = 22
        Me.FactAdresGroupBox.TabStop = False
        Me.FactAdresGroupBox.Tag = "<Facturation address>"
        Me.FactAdresGroupBox.Text = "Facturation address"
        '
        'in_city_cb
        '
        Me.in_city_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.in_city_cb.FormattingEnabled = True
        Me.in_city_cb.Location = New System.Drawing.Point(300, 48)
        Me.in_city_cb.MaxLength = 50
        Me.in_city_cb.Name = "in_city_cb"
        Me.in_city_cb.Size = New System.Drawing.Size(258, 24)
        Me.in_city_cb.TabIndex = 25
        '
        'gmapAdress1_btn
        '
        Me.gmapAdress1_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gmapAdress1_btn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gmapAdress1_btn.Image = My.Resources.Resources.googlemaps_icon
        Me.gmapAdress1_btn.Location = New System.Drawing.Point(527, 74)
        Me.gmapAdress1_btn.Name = "gmapAdress1_btn"
        Me.gmapAdress1_btn.Size = New System.Drawing.Size(31, 32)
        Me.gmapAdress1_btn.TabIndex = 31
        Me.gmapAdress1_btn.Tag = "<ignore>"
        Me.gmapAdress1_btn.UseVisualStyleBackColor = True
        '
        'in_Adress_street
        '
        Me.in_Adress_street.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Adress_street.Location = New System.Drawing.Point(134, 19)
        Me.in_Adress_street.MaxLength = 50
        Me.in_Adress_street.Name = "in_Adress_street"
        Me.in_Adress_street.Size = New System.Drawing.Size(424, 23)
        Me.in_Adress_street.TabIndex = 15
        '
        'lbl_adress_street
        '
        Me.lbl_adress_street.AutoSize = True
        Me.lbl_adress_street.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_adress_street.Location = New System.Drawing.Point(6, 22)
        Me.lbl_adress_street.Name = "lbl_adress_street"
        Me.lbl_adress_street.Size = New System.Drawing.Size(101, 17)
        Me.lbl_adress_street.TabIndex = 8
        Me.lbl_adress_street.Tag = "<Adress-street>"
        Me.lbl_adress_street.Text = "Adress - street"
        '
        'lbl_zipcode
        '
        Me.lbl_zipcode.AutoSize = True
        Me.lbl_zipcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_zipcode.Location = New System.Drawing.Point(6, 51)
        Me.lbl_zipcode.Name = "lbl_zipcode"
        Me.lbl_zipcode.Size = New System.Drawing.Size(59, 17)
        Me.lbl_zipcode.TabIndex = 10
        Me.lbl_zipcode.Tag = "<Zipcode>"
        Me.lbl_zipcode.Text = "Zipcode"
        '
        'combolist_Country
        '
        Me.combolist_Country.DataSource = Me.CountriesBindingSource
        Me.combolist_Country.DisplayMember = "name"
        Me.combolist_Country.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combolist_Country.FormattingEnabled = True
        Me.combolist_Country.Location = New System.Drawing.Point(134, 80)
        Me.combolist_Country.Name = "combolist_Country"
        Me.combolist_Country.Size = New System.Drawing.Size(387, 21)
        Me.combolist_Country.TabIndex = 30
        Me.combolist_Country.ValueMember = "code"
        '
        'CountriesBindingSource
        '
        Me.CountriesBindingSource.DataMember = "Countries"
        Me.CountriesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'in_Zipcode
        '
        Me.in_Zipcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Zipcode.Location = New System.Drawing.Point(134, 48)
        Me.in_Zipcode.MaxLength = 10
        Me.in_Zipcode.Name = "in_Zipcode"
        Me.in_Zipcode.Size = New System.Drawing.Size(78, 23)
        Me.in_Zipcode.TabIndex = 20
        '
        'lbl_country
        '
        Me.lbl_country.AutoSize = True
        Me.lbl_country.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_country.Location = New System.Drawing.Point(6, 81)
        Me.lbl_country.Name = "lbl_country"
        Me.lbl_country.Size = New System.Drawing.Size(57, 17)
        Me.lbl_country.TabIndex = 14
        Me.lbl_country.Tag = "<Country>"
        Me.lbl_country.Text = "Country"
        '
        'lbl_city
        '
        Me.lbl_city.AutoSize = True
        Me.lbl_city.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_city.Location = New System.Drawing.Point(254, 51)
        Me.lbl_city.Name = "lbl_city"
        Me.lbl_city.Size = New System.Drawing.Size(31, 17)
        Me.lbl_city.TabIndex = 12
        Me.lbl_city.Tag = "<City>"
        Me.lbl_city.Text = "City"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.VatWarning_label)
        Me.GroupBox1.Controls.Add(Me.in_VAT)
        Me.GroupBox1.Controls.Add(Me.lbl_VAT)
        Me.GroupBox1.Controls.Add(Me.in_Contactperson)
        Me.GroupBox1.Controls.Add(Me.lbl_Contactperson)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 67)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(567, 79)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Company>"
        Me.GroupBox1.Text = "Company"
        '
        'VatWarning_label
        '
        Me.VatWarning_label.AutoSize = True
        Me.VatWarning_label.ForeColor = System.Drawing.Color.Red
        Me.VatWarning_label.Location = New System.Drawing.Point(330, 54)
        Me.VatWarning_label.Name = "VatWarning_label"
        Me.VatWarning_label.Size = New System.Drawing.Size(73, 13)
        Me.VatWarning_label.TabIndex = 12
        Me.VatWarning_label.Text = "VatWarning"
        '
        'in_VAT
        '
        Me.in_VAT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.in_VAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_VAT.Location = New System.Drawing.Point(144, 49)
        Me.in_VAT.MaxLength = 50
        Me.in_VAT.Name = "in_VAT"
        Me.in_VAT.Size = New System.Drawing.Size(179, 23)
        Me.in_VAT.TabIndex = 11
        '
        'lbl_VAT
        '
        Me.lbl_VAT.AutoSize = True
        Me.lbl_VAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_VAT.Location = New System.Drawing.Point(7, 52)
        Me.lbl_VAT.Name = "lbl_VAT"
        Me.lbl_VAT.Size = New System.Drawing.Size(35, 17)
        Me.lbl_VAT.TabIndex = 10
        Me.lbl_VAT.Tag = "<VAT>"
        Me.lbl_VAT.Text = "VAT"
        '
        'in_Contactperson
        '
        Me.in_Contactperson.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Contactperson.Location = New System.Drawing.Point(144, 20)
        Me.in_Contactperson.MaxLength = 50
        Me.in_Contactperson.Name = "in_Contactperson"
        Me.in_Contactperson.Size = New System.Drawing.Size(417, 23)
        Me.in_Contactperson.TabIndex = 9
        '
        'lbl_Contactperson
        '
        Me.lbl_Contactperson.AutoSize = True
        Me.lbl_Contactperson.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Contactperson.Location = New System.Drawing.Point(6, 23)
        Me.lbl_Contactperson.Name = "lbl_Contactperson"
        Me.lbl_Contactperson.Size = New System.Drawing.Size(100, 17)
        Me.lbl_Contactperson.TabIndex = 8
        Me.lbl_Contactperson.Tag = "<Contactperson>"
        Me.lbl_Contactperson.Text = "Contactperson"
        '
        'check_isCompany
        '
        Me.check_isCompany.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.check_isCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.check_isCompany.Location = New System.Drawing.Point(460, 40)
        Me.check_isCompany.Name = "check_isCompany"
        Me.check_isCompany.Size = New System.Drawing.Size(110, 21)
        Me.check_isCompany.TabIndex = 20
        Me.check_isCompany.Tag = "<Dutable>"
        Me.check_isCompany.Text = "Dutable          "
        Me.check_isCompany.UseVisualStyleBackColor = True
        '
        'in_CompanyName
        '
        Me.in_CompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_CompanyName.Location = New System.Drawing.Point(152, 38)
        Me.in_CompanyName.MaxLength = 50
        Me.in_CompanyName.Name = "in_CompanyName"
        Me.in_CompanyName.Size = New System.Drawing.Size(295, 23)
        Me.in_CompanyName.TabIndex = 3
        '
        'lbl_Name
        '
        Me.lbl_Name.AutoSize = True
        Me.lbl_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Name.Location = New System.Drawing.Point(6, 41)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(49, 17)
        Me.lbl_Name.TabIndex = 2
        Me.lbl_Name.Tag = "<Name>"
        Me.lbl_Name.Text = "Name"
        '
        'in_Code
        '
        Me.in_Code.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.in_Code.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Code.Location = New System.Drawing.Point(152, 9)
        Me.in_Code.MaxLength = 50
        Me.in_Code.Name = "in_Code"
        Me.in_Code.Size = New System.Drawing.Size(295, 23)
        Me.in_Code.TabIndex = 1
        '
        'lbl_Code
        '
        Me.lbl_Code.AutoSize = True
        Me.lbl_Code.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Code.Location = New System.Drawing.Point(6, 12)
        Me.lbl_Code.Name = "lbl_Code"
        Me.lbl_Code.Size = New System.Drawing.Size(41, 17)
        Me.lbl_Code.TabIndex = 0
        Me.lbl_Code.Tag = "<Code>"
        Me.lbl_Code.Text = "Code"
        '
        'tab_details
        '
        Me.tab_details.Controls.Add(Me.in_Remarks)
        Me.tab_details.Controls.Add(Me.lbl_Remarks)
        Me.tab_details.Controls.Add(Me.combolist_Sector)
        Me.tab_details.Controls.Add(Me.lbl_sector)
        Me.tab_details.Controls.Add(Me.date_CustomerSince)
        Me.tab_details.Controls.Add(Me.lbl_customer_since)
        Me.tab_details.Location = New System.Drawing.Point(4, 22)
        Me.tab_details.Name = "tab_details"
        Me.tab_details.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_details.Size = New System.Drawing.Size(582, 421)
        Me.tab_details.TabIndex = 1
        Me.tab_details.Tag = "<Details>"
        Me.tab_details.Text = "Details"
        Me.tab_details.UseVisualStyleBackColor = True
        '
        'in_Remarks
        '
        Me.in_Remarks.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.in_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Remarks.Location = New System.Drawing.Point(148, 70)
        Me.in_Remarks.Multiline = True
        Me.in_Remarks.Name = "in_Remarks"
        Me.in_Remarks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.in_Remarks.Size = New System.Drawing.Size(428, 320)
        Me.in_Remarks.TabIndex = 70
        '
        'lbl_Remarks
        '
        Me.lbl_Remarks.AutoSize = True
        Me.lbl_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Remarks.Location = New System.Drawing.Point(6, 70)
        Me.lbl_Remarks.Name = "lbl_Remarks"
        Me.lbl_Remarks.Size = New System.Drawing.Size(64, 17)
        Me.lbl_Remarks.TabIndex = 23
        Me.lbl_Remarks.Tag = "<Remarks>"
        Me.lbl_Remarks.Text = "Remarks"
        '
        'combolist_Sector
        '
        Me.combolist_Sector.DataSource = Me.SectorsBindingSource
        Me.combolist_Sector.DisplayMember = "name"
        Me.combolist_Sector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combolist_Sector.FormattingEnabled = True
        Me.combolist_Sector.Location = New System.Drawing.Point(148, 41)
        Me.combolist_Sector.Name = "combolist_Sector"
        Me.combolist_Sector.Size = New System.Drawing.Size(428, 21)
        Me.combolist_Sector.TabIndex = 65
        Me.combolist_Sector.ValueMember = "id"
        '
        'SectorsBindingSource
        '
        Me.SectorsBindingSource.DataMember = "Sectors"
        Me.SectorsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'lbl_sector
        '
        Me.lbl_sector.AutoSize = True
        Me.lbl_sector.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_sector.Location = New System.Drawing.Point(6, 42)
        Me.lbl_sector.Name = "lbl_sector"
        Me.lbl_sector.Size = New System.Drawing.Size(49, 17)
        Me.lbl_sector.TabIndex = 21
        Me.lbl_sector.Tag = "<Sector>"
        Me.lbl_sector.Text = "Sector"
        '
        'date_CustomerSince
        '
        Me.date_CustomerSince.AccessibleName = ""
        Me.date_CustomerSince.CausesValidation = False
        Me.date_CustomerSince.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.date_CustomerSince.Location = New System.Drawing.Point(148, 13)
        Me.date_CustomerSince.Name = "date_CustomerSince"
        Me.date_CustomerSince.Size = New System.Drawing.Size(428, 23)
        Me.date_CustomerSince.TabIndex = 60
        Me.date_CustomerSince.Tag = "<ignore>"
        '
        'lbl_customer_since
        '
        Me.lbl_customer_since.AutoSize = True
        Me.lbl_customer_since.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_customer_since.Location = New System.Drawing.Point(6, 13)
        Me.lbl_customer_since.Name = "lbl_customer_since"
        Me.lbl_customer_since.Size = New System.Drawing.Size(105, 17)
        Me.lbl_customer_since.TabIndex = 19
        Me.lbl_customer_since.Tag = "<Customer since>"
        Me.lbl_customer_since.Text = "Customer since"
        '
        'tab_finance
        '
        Me.tab_finance.Controls.Add(Me.GroupBox3)
        Me.tab_finance.Controls.Add(Me.GroupBox2)
        Me.tab_finance.Location = New System.Drawing.Point(4, 22)
        Me.tab_finance.Name = "tab_finance"
        Me.tab_finance.Size = New System.Drawing.Size(582, 421)
        Me.tab_finance.TabIndex = 2
        Me.tab_finance.Tag = "<Finance>"
        Me.tab_finance.Text = "Finance"
        Me.tab_finance.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.lbl_percent_copy1)
        Me.GroupBox3.Controls.Add(Me.nud_Discount)
        Me.GroupBox3.Controls.Add(Me.lbl_Discount)
        Me.GroupBox3.Controls.Add(Me.lbl_percent)
        Me.GroupBox3.Controls.Add(Me.nud_taxrate)
        Me.GroupBox3.Controls.Add(Me.lbl_taxrate)
        Me.GroupBox3.Controls.Add(Me.lbl_days)
        Me.GroupBox3.Controls.Add(Me.nud_paymentterm)
        Me.GroupBox3.Controls.Add(Me.selectlist_Paymentmethod)
        Me.GroupBox3.Controls.Add(Me.lbl_payment_method)
        Me.GroupBox3.Controls.Add(Me.lbl_payment_term)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(13, 106)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(557, 221)
        Me.GroupBox3.TabIndex = 28
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = "<Payment details>"
        Me.GroupBox3.Text = "Payment details"
        '
        'lbl_percent_copy1
        '
        Me.lbl_percent_copy1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_percent_copy1.Location = New System.Drawing.Point(237, 84)
        Me.lbl_percent_copy1.Name = "lbl_percent_copy1"
        Me.lbl_percent_copy1.Size = New System.Drawing.Size(16, 23)
        Me.lbl_percent_copy1.TabIndex = 33
        Me.lbl_percent_copy1.Tag = "<%>"
        Me.lbl_percent_copy1.Text = "%"
        Me.lbl_percent_copy1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nud_Discount
        '
        Me.nud_Discount.DecimalPlaces = 2
        Me.nud_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_Discount.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nud_Discount.Location = New System.Drawing.Point(162, 84)
        Me.nud_Discount.Name = "nud_Discount"
        Me.nud_Discount.Size = New System.Drawing.Size(64, 23)
        Me.nud_Discount.TabIndex = 115
        Me.nud_Discount.Tag = "<ignore>"
        Me.nud_Discount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Discount
        '
        Me.lbl_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Discount.Location = New System.Drawing.Point(9, 83)
        Me.lbl_Discount.Name = "lbl_Discount"
        Me.lbl_Discount.Size = New System.Drawing.Size(80, 23)
        Me.lbl_Discount.TabIndex = 31
        Me.lbl_Discount.Tag = "<Discount>"
        Me.lbl_Discount.Text = "Discount"
        Me.lbl_Discount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_percent
        '
        Me.lbl_percent.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_percent.Location = New System.Drawing.Point(498, 55)
        Me.lbl_percent.Name = "lbl_percent"
        Me.lbl_percent.Size = New System.Drawing.Size(16, 23)
        Me.lbl_percent.TabIndex = 30
        Me.lbl_percent.Tag = "<%>"
        Me.lbl_percent.Text = "%"
        Me.lbl_percent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nud_taxrate
        '
        Me.nud_taxrate.DecimalPlaces = 2
        Me.nud_taxrate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_taxrate.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nud_taxrate.Location = New System.Drawing.Point(423, 55)
        Me.nud_taxrate.Name = "nud_taxrate"
        Me.nud_taxrate.Size = New System.Drawing.Size(64, 23)
        Me.nud_taxrate.TabIndex = 110
        Me.nud_taxrate.Tag = "<ignore>"
        Me.nud_taxrate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_taxrate
        '
        Me.lbl_taxrate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_taxrate.Location = New System.Drawing.Point(323, 55)
        Me.lbl_taxrate.Name = "lbl_taxrate"
        Me.lbl_taxrate.Size = New System.Drawing.Size(80, 23)
        Me.lbl_taxrate.TabIndex = 28
        Me.lbl_taxrate.Tag = "<Taxrate>"
        Me.lbl_taxrate.Text = "Taxrate"
        Me.lbl_taxrate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_days
        '
        Me.lbl_days.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_days.Location = New System.Drawing.Point(232, 55)
        Me.lbl_days.Name = "lbl_days"
        Me.lbl_days.Size = New System.Drawing.Size(56, 23)
        Me.lbl_days.TabIndex = 27
        Me.lbl_days.Tag = "<days>"
        Me.lbl_days.Text = "days"
        Me.lbl_days.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nud_paymentterm
        '
        Me.nud_paymentterm.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_paymentterm.Location = New System.Drawing.Point(162, 55)
        Me.nud_paymentterm.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nud_paymentterm.Name = "nud_paymentterm"
        Me.nud_paymentterm.Size = New System.Drawing.Size(64, 23)
        Me.nud_paymentterm.TabIndex = 100
        Me.nud_paymentterm.Tag = "<ignore>"
        Me.nud_paymentterm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'selectlist_Paymentmethod
        '
        Me.selectlist_Paymentmethod.DataSource = Me.PaymentTypesBindingSource
        Me.selectlist_Paymentmethod.DisplayMember = "name"
        Me.selectlist_Paymentmethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.selectlist_Paymentmethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectlist_Paymentmethod.FormattingEnabled = True
        Me.selectlist_Paymentmethod.Location = New System.Drawing.Point(162, 25)
        Me.selectlist_Paymentmethod.Name = "selectlist_Paymentmethod"
        Me.selectlist_Paymentmethod.Size = New System.Drawing.Size(357, 24)
        Me.selectlist_Paymentmethod.TabIndex = 95
        Me.selectlist_Paymentmethod.ValueMember = "id"
        '
        'PaymentTypesBindingSource
        '
        Me.PaymentTypesBindingSource.DataMember = "PaymentTypes"
        Me.PaymentTypesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'lbl_payment_method
        '
        Me.lbl_payment_method.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_payment_method.Location = New System.Drawing.Point(9, 25)
        Me.lbl_payment_method.Name = "lbl_payment_method"
        Me.lbl_payment_method.Size = New System.Drawing.Size(158, 23)
        Me.lbl_payment_method.TabIndex = 22
        Me.lbl_payment_method.Tag = "<Payment method>"
        Me.lbl_payment_method.Text = "Payment method"
        Me.lbl_payment_method.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_payment_term
        '
        Me.lbl_payment_term.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_payment_term.Location = New System.Drawing.Point(9, 54)
        Me.lbl_payment_term.Name = "lbl_payment_term"
        Me.lbl_payment_term.Size = New System.Drawing.Size(100, 23)
        Me.lbl_payment_term.TabIndex = 17
        Me.lbl_payment_term.Tag = "<Payment term>"
        Me.lbl_payment_term.Text = "Payment term"
        Me.lbl_payment_term.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.combolist_bank)
        Me.GroupBox2.Controls.Add(Me.lbl_bank)
        Me.GroupBox2.Controls.Add(Me.in_Iban)
        Me.GroupBox2.Controls.Add(Me.in_AccountNr)
        Me.GroupBox2.Controls.Add(Me.lbl_iban)
        Me.GroupBox2.Controls.Add(Me.lbl_accountnr)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(557, 95)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<Bank account>"
        Me.GroupBox2.Text = "Bank account"
        '
        'combolist_bank
        '
        Me.combolist_bank.DataSource = Me.BanksBindingSource
        Me.combolist_bank.DisplayMember = "name"
        Me.combolist_bank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combolist_bank.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combolist_bank.FormattingEnabled = True
        Me.combolist_bank.Location = New System.Drawing.Point(114, 54)
        Me.combolist_bank.Name = "combolist_bank"
        Me.combolist_bank.Size = New System.Drawing.Size(406, 24)
        Me.combolist_bank.TabIndex = 90
        Me.combolist_bank.ValueMember = "id"
        '
        'BanksBindingSource
        '
        Me.BanksBindingSource.DataMember = "Banks"
        Me.BanksBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'lbl_bank
        '
        Me.lbl_bank.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bank.Location = New System.Drawing.Point(10, 55)
        Me.lbl_bank.Name = "lbl_bank"
        Me.lbl_bank.Size = New System.Drawing.Size(98, 23)
        Me.lbl_bank.TabIndex = 22
        Me.lbl_bank.Tag = "<Bank>"
        Me.lbl_bank.Text = "Bank"
        Me.lbl_bank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'in_Iban
        '
        Me.in_Iban.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Iban.Location = New System.Drawing.Point(384, 25)
        Me.in_Iban.MaxLength = 20
        Me.in_Iban.Name = "in_Iban"
        Me.in_Iban.Size = New System.Drawing.Size(136, 23)
        Me.in_Iban.TabIndex = 85
        '
        'in_AccountNr
        '
        Me.in_AccountNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_AccountNr.Location = New System.Drawing.Point(114, 25)
        Me.in_AccountNr.MaxLength = 20
        Me.in_AccountNr.Name = "in_AccountNr"
        Me.in_AccountNr.Size = New System.Drawing.Size(136, 23)
        Me.in_AccountNr.TabIndex = 80
        '
        'lbl_iban
        '
        Me.lbl_iban.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_iban.Location = New System.Drawing.Point(280, 25)
        Me.lbl_iban.Name = "lbl_iban"
        Me.lbl_iban.Size = New System.Drawing.Size(100, 23)
        Me.lbl_iban.TabIndex = 17
        Me.lbl_iban.Tag = "<IBAN>"
        Me.lbl_iban.Text = "IBAN"
        Me.lbl_iban.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_accountnr
        '
        Me.lbl_accountnr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_accountnr.Location = New System.Drawing.Point(10, 25)
        Me.lbl_accountnr.Name = "lbl_accountnr"
        Me.lbl_accountnr.Size = New System.Drawing.Size(100, 23)
        Me.lbl_accountnr.TabIndex = 16
        Me.lbl_accountnr.Tag = "<Account nr>"
        Me.lbl_accountnr.Text = "Account nr"
        Me.lbl_accountnr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tab_contact
        '
        Me.tab_contact.Controls.Add(Me.GroupBox5)
        Me.tab_contact.Controls.Add(Me.GroupBox4)
        Me.tab_contact.Location = New System.Drawing.Point(4, 22)
        Me.tab_contact.Name = "tab_contact"
        Me.tab_contact.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_contact.Size = New System.Drawing.Size(582, 421)
        Me.tab_contact.TabIndex = 3
        Me.tab_contact.Tag = "<Contact>"
        Me.tab_contact.Text = "Contact"
        Me.tab_contact.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.CopyEntry_btn)
        Me.GroupBox5.Controls.Add(Me.ListBox1)
        Me.GroupBox5.Controls.Add(Me.Remove_Btn)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 99)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(569, 302)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Tag = "<Current contacts>"
        Me.GroupBox5.Text = "Current contacts"
        '
        'CopyEntry_btn
        '
        Me.CopyEntry_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CopyEntry_btn.Enabled = False
        Me.CopyEntry_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CopyEntry_btn.Image = My.Resources.Resources.paste_icon
        Me.CopyEntry_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CopyEntry_btn.Location = New System.Drawing.Point(7, 264)
        Me.CopyEntry_btn.Name = "CopyEntry_btn"
        Me.CopyEntry_btn.Size = New System.Drawing.Size(179, 31)
        Me.CopyEntry_btn.TabIndex = 141
        Me.CopyEntry_btn.Tag = "<Copy entry>"
        Me.CopyEntry_btn.Text = "Copy entry"
        Me.CopyEntry_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CopyEntry_btn.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(7, 20)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(556, 238)
        Me.ListBox1.TabIndex = 26
        Me.ListBox1.Tag = "<ignore>"
        '
        'Remove_Btn
        '
        Me.Remove_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Remove_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Remove_Btn.Image = My.Resources.Resources.ErrorCircle
        Me.Remove_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Remove_Btn.Location = New System.Drawing.Point(433, 265)
        Me.Remove_Btn.Name = "Remove_Btn"
        Me.Remove_Btn.Size = New System.Drawing.Size(130, 31)
        Me.Remove_Btn.TabIndex = 140
        Me.Remove_Btn.Tag = "<Remove>"
        Me.Remove_Btn.Text = "Remove"
        Me.Remove_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Remove_Btn.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Add_Btn)
        Me.GroupBox4.Controls.Add(Me.selectlist_contacttype)
        Me.GroupBox4.Controls.Add(Me.in_nr)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 7)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(569, 86)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Tag = "<Contact>"
        Me.GroupBox4.Text = "Contact"
        '
        'Add_Btn
        '
        Me.Add_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add_Btn.Image = My.Resources.Resources.OKShield
        Me.Add_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Add_Btn.Location = New System.Drawing.Point(433, 49)
        Me.Add_Btn.Name = "Add_Btn"
        Me.Add_Btn.Size = New System.Drawing.Size(130, 31)
        Me.Add_Btn.TabIndex = 130
        Me.Add_Btn.Tag = "<Add>"
        Me.Add_Btn.Text = "Add"
        Me.Add_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Add_Btn.UseVisualStyleBackColor = True
        '
        'selectlist_contacttype
        '
        Me.selectlist_contacttype.Cursor = System.Windows.Forms.Cursors.Default
        Me.selectlist_contacttype.DataSource = Me.ContactTypesBindingSource
        Me.selectlist_contacttype.DisplayMember = "name"
        Me.selectlist_contacttype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.selectlist_contacttype.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectlist_contacttype.FormattingEnabled = True
        Me.selectlist_contacttype.Location = New System.Drawing.Point(307, 19)
        Me.selectlist_contacttype.Name = "selectlist_contacttype"
        Me.selectlist_contacttype.Size = New System.Drawing.Size(256, 24)
        Me.selectlist_contacttype.TabIndex = 125
        Me.selectlist_contacttype.ValueMember = "id"
        '
        'ContactTypesBindingSource
        '
        Me.ContactTypesBindingSource.DataMember = "ContactTypes"
        Me.ContactTypesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'in_nr
        '
        Me.in_nr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_nr.Location = New System.Drawing.Point(6, 19)
        Me.in_nr.MaxLength = 50
        Me.in_nr.Name = "in_nr"
        Me.in_nr.Size = New System.Drawing.Size(295, 23)
        Me.in_nr.TabIndex = 120
        '
        'tab_holidays
        '
        Me.tab_holidays.Controls.Add(Me.SplitContainer1)
        Me.tab_holidays.Controls.Add(Me.GroupBox7)
        Me.tab_holidays.Location = New System.Drawing.Point(4, 22)
        Me.tab_holidays.Name = "tab_holidays"
        Me.tab_holidays.Size = New System.Drawing.Size(582, 421)
        Me.tab_holidays.TabIndex = 4
        Me.tab_holidays.Tag = "<Holidays>"
        Me.tab_holidays.Text = "Holidays"
        Me.tab_holidays.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 124)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox8)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox9)
        Me.SplitContainer1.Size = New System.Drawing.Size(576, 294)
        Me.SplitContainer1.SplitterDistance = 125
        Me.SplitContainer1.TabIndex = 48
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.Label8)
        Me.GroupBox8.Controls.Add(Me.AnnualEnd_dtp)
        Me.GroupBox8.Controls.Add(Me.AnnualStart_dtp)
        Me.GroupBox8.Controls.Add(Me.Label6)
        Me.GroupBox8.Controls.Add(Me.Comment_tb)
        Me.GroupBox8.Controls.Add(Me.DataGridView1)
        Me.GroupBox8.Controls.Add(Me.addAnnualHol_btn)
        Me.GroupBox8.Controls.Add(Me.Label7)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(563, 119)
        Me.GroupBox8.TabIndex = 48
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Tag = "<Annual holidays>"
        Me.GroupBox8.Text = "Annual holidays"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(234, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 17)
        Me.Label8.TabIndex = 172
        Me.Label8.Tag = "<until>"
        Me.Label8.Text = "until"
        '
        'AnnualEnd_dtp
        '
        Me.AnnualEnd_dtp.CustomFormat = "dd - MMMM"
        Me.AnnualEnd_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnnualEnd_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.AnnualEnd_dtp.Location = New System.Drawing.Point(289, 14)
        Me.AnnualEnd_dtp.Name = "AnnualEnd_dtp"
        Me.AnnualEnd_dtp.Size = New System.Drawing.Size(120, 23)
        Me.AnnualEnd_dtp.TabIndex = 171
        Me.AnnualEnd_dtp.Tag = "<ignore>"
        '
        'AnnualStart_dtp
        '
        Me.AnnualStart_dtp.CustomFormat = "dd - MMMM"
        Me.AnnualStart_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnnualStart_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.AnnualStart_dtp.Location = New System.Drawing.Point(85, 14)
        Me.AnnualStart_dtp.Name = "AnnualStart_dtp"
        Me.AnnualStart_dtp.Size = New System.Drawing.Size(120, 23)
        Me.AnnualStart_dtp.TabIndex = 170
        Me.AnnualStart_dtp.Tag = "<ignore>"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(15, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 17)
        Me.Label6.TabIndex = 169
        Me.Label6.Tag = "<Comment>"
        Me.Label6.Text = "Comment"
        '
        'Comment_tb
        '
        Me.Comment_tb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Comment_tb.Location = New System.Drawing.Point(113, 44)
        Me.Comment_tb.MaxLength = 255
        Me.Comment_tb.Name = "Comment_tb"
        Me.Comment_tb.Size = New System.Drawing.Size(442, 20)
        Me.Comment_tb.TabIndex = 168
        Me.Comment_tb.Tag = "<ignore>"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(7, 70)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(547, 43)
        Me.DataGridView1.TabIndex = 57
        '
        'addAnnualHol_btn
        '
        Me.addAnnualHol_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addAnnualHol_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addAnnualHol_btn.Image = My.Resources.Resources.OKShield
        Me.addAnnualHol_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.addAnnualHol_btn.Location = New System.Drawing.Point(430, 12)
        Me.addAnnualHol_btn.Name = "addAnnualHol_btn"
        Me.addAnnualHol_btn.Size = New System.Drawing.Size(124, 25)
        Me.addAnnualHol_btn.TabIndex = 56
        Me.addAnnualHol_btn.Tag = "<Add>"
        Me.addAnnualHol_btn.Text = "Add"
        Me.addAnnualHol_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.addAnnualHol_btn.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 17)
        Me.Label7.TabIndex = 51
        Me.Label7.Tag = "<From>"
        Me.Label7.Text = "From"
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.DataGridView2)
        Me.GroupBox9.Controls.Add(Me.DeleteFixed_btn)
        Me.GroupBox9.Controls.Add(Me.Label9)
        Me.GroupBox9.Controls.Add(Me.fixedComment_tb)
        Me.GroupBox9.Controls.Add(Me.AddDate_btn)
        Me.GroupBox9.Controls.Add(Me.Label10)
        Me.GroupBox9.Controls.Add(Me.Label11)
        Me.GroupBox9.Controls.Add(Me.EndDate_dtp)
        Me.GroupBox9.Controls.Add(Me.StartDate_dtp)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 2)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(563, 166)
        Me.GroupBox9.TabIndex = 49
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Tag = "<Fixed dates>"
        Me.GroupBox9.Text = "Fixed dates"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToOrderColumns = True
        Me.DataGridView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.theId, Me.customer, Me.theDate, Me.remark})
        Me.DataGridView2.DataSource = Me.CustomerHolidaysBindingSource
        Me.DataGridView2.Location = New System.Drawing.Point(8, 70)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(547, 59)
        Me.DataGridView2.TabIndex = 174
        '
        'theId
        '
        Me.theId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.theId.DataPropertyName = "id"
        Me.theId.FillWeight = 30.0!
        Me.theId.HeaderText = "id"
        Me.theId.Name = "theId"
        Me.theId.ReadOnly = True
        '
        'customer
        '
        Me.customer.DataPropertyName = "customer"
        Me.customer.HeaderText = "customer"
        Me.customer.Name = "customer"
        Me.customer.ReadOnly = True
        Me.customer.Visible = False
        '
        'theDate
        '
        Me.theDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.theDate.DataPropertyName = "date"
        Me.theDate.FillWeight = 60.0!
        Me.theDate.HeaderText = "date"
        Me.theDate.Name = "theDate"
        Me.theDate.ReadOnly = True
        '
        'remark
        '
        Me.remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.remark.DataPropertyName = "remark"
        Me.remark.HeaderText = "remark"
        Me.remark.Name = "remark"
        Me.remark.ReadOnly = True
        '
        'CustomerHolidaysBindingSource
        '
        Me.CustomerHolidaysBindingSource.DataMember = "Customer_Holidays"
        Me.CustomerHolidaysBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'DeleteFixed_btn
        '
        Me.DeleteFixed_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DeleteFixed_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteFixed_btn.Image = My.Resources.Resources.ErrorCircle
        Me.DeleteFixed_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DeleteFixed_btn.Location = New System.Drawing.Point(425, 135)
        Me.DeleteFixed_btn.Name = "DeleteFixed_btn"
        Me.DeleteFixed_btn.Size = New System.Drawing.Size(130, 25)
        Me.DeleteFixed_btn.TabIndex = 172
        Me.DeleteFixed_btn.Tag = "<Delete>"
        Me.DeleteFixed_btn.Text = "Delete"
        Me.DeleteFixed_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DeleteFixed_btn.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 17)
        Me.Label9.TabIndex = 171
        Me.Label9.Tag = "<Comment>"
        Me.Label9.Text = "Comment"
        '
        'fixedComment_tb
        '
        Me.fixedComment_tb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fixedComment_tb.Location = New System.Drawing.Point(113, 44)
        Me.fixedComment_tb.MaxLength = 255
        Me.fixedComment_tb.Name = "fixedComment_tb"
        Me.fixedComment_tb.Size = New System.Drawing.Size(442, 20)
        Me.fixedComment_tb.TabIndex = 170
        Me.fixedComment_tb.Tag = "<ignore>"
        '
        'AddDate_btn
        '
        Me.AddDate_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddDate_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddDate_btn.Image = My.Resources.Resources.OKShield
        Me.AddDate_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddDate_btn.Location = New System.Drawing.Point(431, 11)
        Me.AddDate_btn.Name = "AddDate_btn"
        Me.AddDate_btn.Size = New System.Drawing.Size(124, 25)
        Me.AddDate_btn.TabIndex = 50
        Me.AddDate_btn.Tag = "<Add>"
        Me.AddDate_btn.Text = "Add"
        Me.AddDate_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AddDate_btn.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(13, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 17)
        Me.Label10.TabIndex = 49
        Me.Label10.Tag = "<From>"
        Me.Label10.Text = "From"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(221, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(34, 17)
        Me.Label11.TabIndex = 48
        Me.Label11.Tag = "<until>"
        Me.Label11.Text = "until"
        '
        'EndDate_dtp
        '
        Me.EndDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndDate_dtp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.EndDate_dtp.Location = New System.Drawing.Point(289, 14)
        Me.EndDate_dtp.Name = "EndDate_dtp"
        Me.EndDate_dtp.Size = New System.Drawing.Size(136, 23)
        Me.EndDate_dtp.TabIndex = 47
        Me.EndDate_dtp.Tag = "<ignore>"
        '
        'StartDate_dtp
        '
        Me.StartDate_dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDate_dtp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.StartDate_dtp.Location = New System.Drawing.Point(72, 14)
        Me.StartDate_dtp.Name = "StartDate_dtp"
        Me.StartDate_dtp.Size = New System.Drawing.Size(133, 23)
        Me.StartDate_dtp.TabIndex = 46
        Me.StartDate_dtp.Tag = "<ignore>"
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.Christmas_cb)
        Me.GroupBox7.Controls.Add(Me.Armistice_cb)
        Me.GroupBox7.Controls.Add(Me.Allsaints_cb)
        Me.GroupBox7.Controls.Add(Me.Assumption_cb)
        Me.GroupBox7.Controls.Add(Me.Nationalholiday_cb)
        Me.GroupBox7.Controls.Add(Me.Whitmonday_cb)
        Me.GroupBox7.Controls.Add(Me.Ascensionday_cb)
        Me.GroupBox7.Controls.Add(Me.Labourday_cb)
        Me.GroupBox7.Controls.Add(Me.Eastermonday_cb)
        Me.GroupBox7.Controls.Add(Me.Newyearsday_cb)
        Me.GroupBox7.Location = New System.Drawing.Point(11, 7)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(561, 111)
        Me.GroupBox7.TabIndex = 47
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Tag = "<Official holidays>"
        Me.GroupBox7.Text = "Official holidays"
        '
        'Christmas_cb
        '
        Me.Christmas_cb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Christmas_cb.AutoSize = True
        Me.Christmas_cb.Location = New System.Drawing.Point(459, 65)
        Me.Christmas_cb.Name = "Christmas_cb"
        Me.Christmas_cb.Size = New System.Drawing.Size(71, 17)
        Me.Christmas_cb.TabIndex = 9
        Me.Christmas_cb.Tag = "<Christmas>"
        Me.Christmas_cb.Text = "Christmas"
        Me.Christmas_cb.UseVisualStyleBackColor = True
        '
        'Armistice_cb
        '
        Me.Armistice_cb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Armistice_cb.AutoSize = True
        Me.Armistice_cb.Location = New System.Drawing.Point(459, 42)
        Me.Armistice_cb.Name = "Armistice_cb"
        Me.Armistice_cb.Size = New System.Drawing.Size(68, 17)
        Me.Armistice_cb.TabIndex = 8
        Me.Armistice_cb.Tag = "<Armistice>"
        Me.Armistice_cb.Text = "Armistice"
        Me.Armistice_cb.UseVisualStyleBackColor = True
        '
        'Allsaints_cb
        '
        Me.Allsaints_cb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Allsaints_cb.AutoSize = True
        Me.Allsaints_cb.Location = New System.Drawing.Point(459, 19)
        Me.Allsaints_cb.Name = "Allsaints_cb"
        Me.Allsaints_cb.Size = New System.Drawing.Size(91, 17)
        Me.Allsaints_cb.TabIndex = 7
        Me.Allsaints_cb.Tag = "<All Saints' day>"
        Me.Allsaints_cb.Text = "All Saints' day"
        Me.Allsaints_cb.UseVisualStyleBackColor = True
        '
        'Assumption_cb
        '
        Me.Assumption_cb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Assumption_cb.AutoSize = True
        Me.Assumption_cb.Location = New System.Drawing.Point(238, 65)
        Me.Assumption_cb.Name = "Assumption_cb"
        Me.Assumption_cb.Size = New System.Drawing.Size(80, 17)
        Me.Assumption_cb.TabIndex = 6
        Me.Assumption_cb.Tag = "<Assumption>"
        Me.Assumption_cb.Text = "Assumption"
        Me.Assumption_cb.UseVisualStyleBackColor = True
        '
        'Nationalholiday_cb
        '
        Me.Nationalholiday_cb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Nationalholiday_cb.AutoSize = True
        Me.Nationalholiday_cb.Location = New System.Drawing.Point(238, 42)
        Me.Nationalholiday_cb.Name = "Nationalholiday_cb"
        Me.Nationalholiday_cb.Size = New System.Drawing.Size(101, 17)
        Me.Nationalholiday_cb.TabIndex = 5
        Me.Nationalholiday_cb.Tag = "<National holiday>"
        Me.Nationalholiday_cb.Text = "National holiday"
        Me.Nationalholiday_cb.UseVisualStyleBackColor = True
        '
        'Whitmonday_cb
        '
        Me.Whitmonday_cb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Whitmonday_cb.AutoSize = True
        Me.Whitmonday_cb.Location = New System.Drawing.Point(238, 19)
        Me.Whitmonday_cb.Name = "Whitmonday_cb"
        Me.Whitmonday_cb.Size = New System.Drawing.Size(88, 17)
        Me.Whitmonday_cb.TabIndex = 4
        Me.Whitmonday_cb.Tag = "<Whit monday>"
        Me.Whitmonday_cb.Text = "Whit monday"
        Me.Whitmonday_cb.UseVisualStyleBackColor = True
        '
        'Ascensionday_cb
        '
        Me.Ascensionday_cb.AutoSize = True
        Me.Ascensionday_cb.Location = New System.Drawing.Point(15, 88)
        Me.Ascensionday_cb.Name = "Ascensionday_cb"
        Me.Ascensionday_cb.Size = New System.Drawing.Size(95, 17)
        Me.Ascensionday_cb.TabIndex = 3
        Me.Ascensionday_cb.Tag = "<Ascension day>"
        Me.Ascensionday_cb.Text = "Ascension day"
        Me.Ascensionday_cb.UseVisualStyleBackColor = True
        '
        'Labourday_cb
        '
        Me.Labourday_cb.AutoSize = True
        Me.Labourday_cb.Location = New System.Drawing.Point(15, 65)
        Me.Labourday_cb.Name = "Labourday_cb"
        Me.Labourday_cb.Size = New System.Drawing.Size(79, 17)
        Me.Labourday_cb.TabIndex = 2
        Me.Labourday_cb.Tag = "<Labour day>"
        Me.Labourday_cb.Text = "Labour day"
        Me.Labourday_cb.UseVisualStyleBackColor = True
        '
        'Eastermonday_cb
        '
        Me.Eastermonday_cb.AutoSize = True
        Me.Eastermonday_cb.Location = New System.Drawing.Point(15, 42)
        Me.Eastermonday_cb.Name = "Eastermonday_cb"
        Me.Eastermonday_cb.Size = New System.Drawing.Size(96, 17)
        Me.Eastermonday_cb.TabIndex = 1
        Me.Eastermonday_cb.Tag = "<Easter monday>"
        Me.Eastermonday_cb.Text = "Easter monday"
        Me.Eastermonday_cb.UseVisualStyleBackColor = True
        '
        'Newyearsday_cb
        '
        Me.Newyearsday_cb.AutoSize = True
        Me.Newyearsday_cb.Location = New System.Drawing.Point(15, 19)
        Me.Newyearsday_cb.Name = "Newyearsday_cb"
        Me.Newyearsday_cb.Size = New System.Drawing.Size(90, 17)
        Me.Newyearsday_cb.TabIndex = 0
        Me.Newyearsday_cb.Tag = "<Newyearsday>"
        Me.Newyearsday_cb.Text = "Newyearsday"
        Me.Newyearsday_cb.UseVisualStyleBackColor = True
        '
        'tab_outinvoices
        '
        Me.tab_outinvoices.Controls.Add(Me.TotalAmount_Payed_tb)
        Me.tab_outinvoices.Controls.Add(Me.Label15)
        Me.tab_outinvoices.Controls.Add(Me.TotalAmount_Overdue_tb)
        Me.tab_outinvoices.Controls.Add(Me.Label13)
        Me.tab_outinvoices.Controls.Add(Me.TotalAmount_Unpayed_tb)
        Me.tab_outinvoices.Controls.Add(Me.Label12)
        Me.tab_outinvoices.Controls.Add(Me.TotalAmount_tb)
        Me.tab_outinvoices.Controls.Add(Me.Label14)
        Me.tab_outinvoices.Controls.Add(Me.DataGridView3)
        Me.tab_outinvoices.Location = New System.Drawing.Point(4, 22)
        Me.tab_outinvoices.Name = "tab_outinvoices"
        Me.tab_outinvoices.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_outinvoices.Size = New System.Drawing.Size(582, 421)
        Me.tab_outinvoices.TabIndex = 5
        Me.tab_outinvoices.Tag = "<Out invoices>"
        Me.tab_outinvoices.Text = "Out invoices"
        Me.tab_outinvoices.UseVisualStyleBackColor = True
        '
        'TotalAmount_Payed_tb
        '
        Me.TotalAmount_Payed_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotalAmount_Payed_tb.Enabled = False
        Me.TotalAmount_Payed_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalAmount_Payed_tb.Location = New System.Drawing.Point(202, 395)
        Me.TotalAmount_Payed_tb.Name = "TotalAmount_Payed_tb"
        Me.TotalAmount_Payed_tb.ReadOnly = True
        Me.TotalAmount_Payed_tb.Size = New System.Drawing.Size(73, 20)
        Me.TotalAmount_Payed_tb.TabIndex = 92
        Me.TotalAmount_Payed_tb.Tag = "<ignore>"
        Me.TotalAmount_Payed_tb.Text = "0"
        Me.TotalAmount_Payed_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(11, 398)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(101, 13)
        Me.Label15.TabIndex = 91
        Me.Label15.Tag = "<Total amount payed>"
        Me.Label15.Text = "Total amount payed"
        '
        'TotalAmount_Overdue_tb
        '
        Me.TotalAmount_Overdue_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalAmount_Overdue_tb.Enabled = False
        Me.TotalAmount_Overdue_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalAmount_Overdue_tb.Location = New System.Drawing.Point(503, 369)
        Me.TotalAmount_Overdue_tb.Name = "TotalAmount_Overdue_tb"
        Me.TotalAmount_Overdue_tb.ReadOnly = True
        Me.TotalAmount_Overdue_tb.Size = New System.Drawing.Size(73, 20)
        Me.TotalAmount_Overdue_tb.TabIndex = 90
        Me.TotalAmount_Overdue_tb.Tag = "<ignore>"
        Me.TotalAmount_Overdue_tb.Text = "0"
        Me.TotalAmount_Overdue_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(312, 372)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(164, 13)
        Me.Label13.TabIndex = 89
        Me.Label13.Tag = "<Total amount unpayed + overdue>"
        Me.Label13.Text = "Total amount unpayed + overdue"
        '
        'TotalAmount_Unpayed_tb
        '
        Me.TotalAmount_Unpayed_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotalAmount_Unpayed_tb.Enabled = False
        Me.TotalAmount_Unpayed_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalAmount_Unpayed_tb.Location = New System.Drawing.Point(202, 369)
        Me.TotalAmount_Unpayed_tb.Name = "TotalAmount_Unpayed_tb"
        Me.TotalAmount_Unpayed_tb.ReadOnly = True
        Me.TotalAmount_Unpayed_tb.Size = New System.Drawing.Size(73, 20)
        Me.TotalAmount_Unpayed_tb.TabIndex = 88
        Me.TotalAmount_Unpayed_tb.Tag = "<ignore>"
        Me.TotalAmount_Unpayed_tb.Text = "0"
        Me.TotalAmount_Unpayed_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(11, 372)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(113, 13)
        Me.Label12.TabIndex = 87
        Me.Label12.Tag = "<Total amount unpayed>"
        Me.Label12.Text = "Total amount unpayed"
        '
        'TotalAmount_tb
        '
        Me.TotalAmount_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalAmount_tb.Enabled = False
        Me.TotalAmount_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalAmount_tb.Location = New System.Drawing.Point(503, 395)
        Me.TotalAmount_tb.Name = "TotalAmount_tb"
        Me.TotalAmount_tb.ReadOnly = True
        Me.TotalAmount_tb.Size = New System.Drawing.Size(73, 20)
        Me.TotalAmount_tb.TabIndex = 86
        Me.TotalAmount_tb.Tag = "<ignore>"
        Me.TotalAmount_tb.Text = "0"
        Me.TotalAmount_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(312, 398)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(111, 13)
        Me.Label14.TabIndex = 85
        Me.Label14.Tag = "<Total amount invoices>"
        Me.Label14.Text = "Total amount invoices"
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AllowUserToOrderColumns = True
        Me.DataGridView3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView3.AutoGenerateColumns = False
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.denId, Me.inv_nr, Me.CustomerDataGridViewTextBoxColumn, Me.inv_date, Me.exp_date, Me.payed, Me.PayeddateDataGridViewTextBoxColumn, Me.PaytypeDataGridViewTextBoxColumn, Me.PercentdiscountDataGridViewTextBoxColumn, Me.AmountdiscountDataGridViewTextBoxColumn, Me.TaxfreeDataGridViewCheckBoxColumn, Me.UseremarkDataGridViewCheckBoxColumn, Me.RemarkDataGridViewTextBoxColumn, Me.PrepaidDataGridViewCheckBoxColumn, Me.PrepaiddateDataGridViewTextBoxColumn, Me.PrepaidamountDataGridViewTextBoxColumn, Me.PrepaidpaytypeDataGridViewTextBoxColumn, Me.SubTotalNet, Me.SubTotalVat, Me.SubTotalComplete})
        Me.DataGridView3.DataSource = Me.SoldViewBindingSource
        Me.DataGridView3.Location = New System.Drawing.Point(7, 7)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.Size = New System.Drawing.Size(569, 356)
        Me.DataGridView3.TabIndex = 0
        '
        'denId
        '
        Me.denId.DataPropertyName = "id"
        Me.denId.HeaderText = "id"
        Me.denId.Name = "denId"
        Me.denId.ReadOnly = True
        Me.denId.Visible = False
        '
        'inv_nr
        '
        Me.inv_nr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.inv_nr.DataPropertyName = "inv_nr"
        Me.inv_nr.FillWeight = 30.0!
        Me.inv_nr.HeaderText = "Inv nr"
        Me.inv_nr.Name = "inv_nr"
        Me.inv_nr.ReadOnly = True
        '
        'CustomerDataGridViewTextBoxColumn
        '
        Me.CustomerDataGridViewTextBoxColumn.DataPropertyName = "customer"
        Me.CustomerDataGridViewTextBoxColumn.HeaderText = "customer"
        Me.CustomerDataGridViewTextBoxColumn.Name = "CustomerDataGridViewTextBoxColumn"
        Me.CustomerDataGridViewTextBoxColumn.ReadOnly = True
        Me.CustomerDataGridViewTextBoxColumn.Visible = False
        '
        'inv_date
        '
        Me.inv_date.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.inv_date.DataPropertyName = "inv_date"
        Me.inv_date.FillWeight = 60.0!
        Me.inv_date.HeaderText = "Inv date"
        Me.inv_date.Name = "inv_date"
        Me.inv_date.ReadOnly = True
        '
        'exp_date
        '
        Me.exp_date.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.exp_date.DataPropertyName = "exp_date"
        Me.exp_date.FillWeight = 60.0!
        Me.exp_date.HeaderText = "Exp date"
        Me.exp_date.Name = "exp_date"
        Me.exp_date.ReadOnly = True
        '
        'payed
        '
        Me.payed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.payed.DataPropertyName = "payed"
        Me.payed.FillWeight = 30.0!
        Me.payed.HeaderText = "Payed"
        Me.payed.Name = "payed"
        Me.payed.ReadOnly = True
        '
        'PayeddateDataGridViewTextBoxColumn
        '
        Me.PayeddateDataGridViewTextBoxColumn.DataPropertyName = "payed_date"
        Me.PayeddateDataGridViewTextBoxColumn.HeaderText = "payed_date"
        Me.PayeddateDataGridViewTextBoxColumn.Name = "PayeddateDataGridViewTextBoxColumn"
        Me.PayeddateDataGridViewTextBoxColumn.ReadOnly = True
        Me.PayeddateDataGridViewTextBoxColumn.Visible = False
        '
        'PaytypeDataGridViewTextBoxColumn
        '
        Me.PaytypeDataGridViewTextBoxColumn.DataPropertyName = "paytype"
        Me.PaytypeDataGridViewTextBoxColumn.HeaderText = "paytype"
        Me.PaytypeDataGridViewTextBoxColumn.Name = "PaytypeDataGridViewTextBoxColumn"
        Me.PaytypeDataGridViewTextBoxColumn.ReadOnly = True
        Me.PaytypeDataGridViewTextBoxColumn.Visible = False
        '
        'PercentdiscountDataGridViewTextBoxColumn
        '
        Me.PercentdiscountDataGridViewTextBoxColumn.DataPropertyName = "percent_discount"
        Me.PercentdiscountDataGridViewTextBoxColumn.HeaderText = "percent_discount"
        Me.PercentdiscountDataGridViewTextBoxColumn.Name = "PercentdiscountDataGridViewTextBoxColumn"
        Me.PercentdiscountDataGridViewTextBoxColumn.ReadOnly = True
        Me.PercentdiscountDataGridViewTextBoxColumn.Visible = False
        '
        'AmountdiscountDataGridViewTextBoxColumn
        '
        Me.AmountdiscountDataGridViewTextBoxColumn.DataPropertyName = "amount_discount"
        Me.AmountdiscountDataGridViewTextBoxColumn.HeaderText = "amount_discount"
        Me.AmountdiscountDataGridViewTextBoxColumn.Name = "AmountdiscountDataGridViewTextBoxColumn"
        Me.AmountdiscountDataGridViewTextBoxColumn.ReadOnly = True
        Me.AmountdiscountDataGridViewTextBoxColumn.Visible = False
        '
        'TaxfreeDataGridViewCheckBoxColumn
        '
        Me.TaxfreeDataGridViewCheckBoxColumn.DataPropertyName = "taxfree"
        Me.TaxfreeDataGridViewCheckBoxColumn.HeaderText = "taxfree"
        Me.TaxfreeDataGridViewCheckBoxColumn.Name = "TaxfreeDataGridViewCheckBoxColumn"
        Me.TaxfreeDataGridViewCheckBoxColumn.ReadOnly = True
        Me.TaxfreeDataGridViewCheckBoxColumn.Visible = False
        '
        'UseremarkDataGridViewCheckBoxColumn
        '
        Me.UseremarkDataGridViewCheckBoxColumn.DataPropertyName = "use_remark"
        Me.UseremarkDataGridViewCheckBoxColumn.HeaderText = "use_remark"
        Me.UseremarkDataGridViewCheckBoxColumn.Name = "UseremarkDataGridViewCheckBoxColumn"
        Me.UseremarkDataGridViewCheckBoxColumn.ReadOnly = True
        Me.UseremarkDataGridViewCheckBoxColumn.Visible = False
        '
        'RemarkDataGridViewTextBoxColumn
        '
        Me.RemarkDataGridViewTextBoxColumn.DataPropertyName = "remark"
        Me.RemarkDataGridViewTextBoxColumn.HeaderText = "remark"
        Me.RemarkDataGridViewTextBoxColumn.Name = "RemarkDataGridViewTextBoxColumn"
        Me.RemarkDataGridViewTextBoxColumn.ReadOnly = True
        Me.RemarkDataGridViewTextBoxColumn.Visible = False
        '
        'PrepaidDataGridViewCheckBoxColumn
        '
        Me.PrepaidDataGridViewCheckBoxColumn.DataPropertyName = "prepaid"
        Me.PrepaidDataGridViewCheckBoxColumn.HeaderText = "prepaid"
        Me.PrepaidDataGridViewCheckBoxColumn.Name = "PrepaidDataGridViewCheckBoxColumn"
        Me.PrepaidDataGridViewCheckBoxColumn.ReadOnly = True
        Me.PrepaidDataGridViewCheckBoxColumn.Visible = False
        '
        'PrepaiddateDataGridViewTextBoxColumn
        '
        Me.PrepaiddateDataGridViewTextBoxColumn.DataPropertyName = "prepaid_date"
        Me.PrepaiddateDataGridViewTextBoxColumn.HeaderText = "prepaid_date"
        Me.PrepaiddateDataGridViewTextBoxColumn.Name = "PrepaiddateDataGridViewTextBoxColumn"
        Me.PrepaiddateDataGridViewTextBoxColumn.ReadOnly = True
        Me.PrepaiddateDataGridViewTextBoxColumn.Visible = False
        '
        'PrepaidamountDataGridViewTextBoxColumn
        '
        Me.PrepaidamountDataGridViewTextBoxColumn.DataPropertyName = "prepaid_amount"
        Me.PrepaidamountDataGridViewTextBoxColumn.HeaderText = "prepaid_amount"
        Me.PrepaidamountDataGridViewTextBoxColumn.Name = "PrepaidamountDataGridViewTextBoxColumn"
        Me.PrepaidamountDataGridViewTextBoxColumn.ReadOnly = True
        Me.PrepaidamountDataGridViewTextBoxColumn.Visible = False
        '
        'PrepaidpaytypeDataGridViewTextBoxColumn
        '
        Me.PrepaidpaytypeDataGridViewTextBoxColumn.DataPropertyName = "prepaid_paytype"
        Me.PrepaidpaytypeDataGridViewTextBoxColumn.HeaderText = "prepaid_paytype"
        Me.PrepaidpaytypeDataGridViewTextBoxColumn.Name = "PrepaidpaytypeDataGridViewTextBoxColumn"
        Me.PrepaidpaytypeDataGridViewTextBoxColumn.ReadOnly = True
        Me.PrepaidpaytypeDataGridViewTextBoxColumn.Visible = False
        '
        'SubTotalNet
        '
        Me.SubTotalNet.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.SubTotalNet.DataPropertyName = "SubTotalNet"
        Me.SubTotalNet.FillWeight = 30.0!
        Me.SubTotalNet.HeaderText = "Total net"
        Me.SubTotalNet.Name = "SubTotalNet"
        Me.SubTotalNet.ReadOnly = True
        '
        'SubTotalVat
        '
        Me.SubTotalVat.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.SubTotalVat.DataPropertyName = "SubTotalVat"
        Me.SubTotalVat.FillWeight = 30.0!
        Me.SubTotalVat.HeaderText = "Total vat"
        Me.SubTotalVat.Name = "SubTotalVat"
        Me.SubTotalVat.ReadOnly = True
        '
        'SubTotalComplete
        '
        Me.SubTotalComplete.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.SubTotalComplete.DataPropertyName = "SubTotalComplete"
        Me.SubTotalComplete.FillWeight = 40.0!
        Me.SubTotalComplete.HeaderText = "Total invoice"
        Me.SubTotalComplete.Name = "SubTotalComplete"
        Me.SubTotalComplete.ReadOnly = True
        '
        'SoldViewBindingSource
        '
        Me.SoldViewBindingSource.DataMember = "SoldView"
        Me.SoldViewBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'btn_check_vat
        '
        Me.btn_check_vat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_check_vat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_check_vat.Location = New System.Drawing.Point(12, 483)
        Me.btn_check_vat.Name = "btn_check_vat"
        Me.btn_check_vat.Size = New System.Drawing.Size(186, 32)
        Me.btn_check_vat.TabIndex = 57
        Me.btn_check_vat.Tag = "<Check VAT>"
        Me.btn_check_vat.Text = "Check VAT"
        Me.btn_check_vat.UseVisualStyleBackColor = True
        '
        'checkIfEnabled
        '
        Me.checkIfEnabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.checkIfEnabled.AutoSize = True
        Me.checkIfEnabled.Checked = True
        Me.checkIfEnabled.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkIfEnabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkIfEnabled.Location = New System.Drawing.Point(512, 12)
        Me.checkIfEnabled.Name = "checkIfEnabled"
        Me.checkIfEnabled.Size = New System.Drawing.Size(85, 21)
        Me.checkIfEnabled.TabIndex = 2
        Me.checkIfEnabled.Tag = "<Activated>"
        Me.checkIfEnabled.Text = "Activated"
        Me.checkIfEnabled.UseVisualStyleBackColor = True
        '
        'CountriesTableAdapter
        '
        Me.CountriesTableAdapter.ClearBeforeFill = True
        '
        'SectorsTableAdapter
        '
        Me.SectorsTableAdapter.ClearBeforeFill = True
        '
        'BanksTableAdapter
        '
        Me.BanksTableAdapter.ClearBeforeFill = True
        '
        'PaymentTypesTableAdapter
        '
        Me.PaymentTypesTableAdapter.ClearBeforeFill = True
        '
        'ContactTypesTableAdapter
        '
        Me.ContactTypesTableAdapter.ClearBeforeFill = True
        '
        'Save_Btn
        '
        Me.Save_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_Btn.Image = My.Resources.Resources.OKShield
        Me.Save_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Save_Btn.Location = New System.Drawing.Point(473, 483)
        Me.Save_Btn.Name = "Save_Btn"
        Me.Save_Btn.Size = New System.Drawing.Size(130, 31)
        Me.Save_Btn.TabIndex = 150
        Me.Save_Btn.Tag = "<Save>"
        Me.Save_Btn.Text = "Save"
        Me.Save_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Save_Btn.UseVisualStyleBackColor = True
        '
        'Change_Button
        '
        Me.Change_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Change_Button.Enabled = False
        Me.Change_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Change_Button.Image = My.Resources.Resources.APP11V
        Me.Change_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Change_Button.Location = New System.Drawing.Point(337, 483)
        Me.Change_Button.Name = "Change_Button"
        Me.Change_Button.Size = New System.Drawing.Size(130, 31)
        Me.Change_Button.TabIndex = 160
        Me.Change_Button.Tag = "<Change>"
        Me.Change_Button.Text = "Change"
        Me.Change_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Change_Button.UseVisualStyleBackColor = True
        Me.Change_Button.Visible = False
        '
        'CustomersBindingSource
        '
        Me.CustomersBindingSource.DataMember = "Customers"
        Me.CustomersBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'CustomersTableAdapter
        '
        Me.CustomersTableAdapter.ClearBeforeFill = True
        '
        'SimplyfactDBDataSet1
        '
        Me.SimplyfactDBDataSet1.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet1.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ContactsBindingSource
        '
        Me.ContactsBindingSource.DataMember = "Contacts"
        Me.ContactsBindingSource.DataSource = Me.SimplyfactDBDataSet1
        '
        'ContactsTableAdapter
        '
        Me.ContactsTableAdapter.ClearBeforeFill = True
        '
        'Customer_HolidaysTableAdapter
        '
        Me.Customer_HolidaysTableAdapter.ClearBeforeFill = True
        '
        'SoldViewTableAdapter
        '
        Me.SoldViewTableAdapter.ClearBeforeFill = True
        '
        'GeoDataBindingSource
        '
        Me.GeoDataBindingSource.DataMember = "Geodata"
        Me.GeoDataBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'GeoDataTableAdapter
        '
        Me.GeoDataTableAdapter.ClearBeforeFill = True
        '
        'f_Customer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(613, 526)
        Me.Controls.Add(Me.btn_check_vat)
        Me.Controls.Add(Me.Save_Btn)
        Me.Controls.Add(Me.Change_Button)
        Me.Controls.Add(Me.checkIfEnabled)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_Customer"
        Me.ShowInTaskbar = False
        Me.Tag = "<Customer details>"
        Me.Text = "Customer details"
        Me.TabControl1.ResumeLayout(False)
        Me.tab_general.ResumeLayout(False)
        Me.tab_general.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.CountriesBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FactAdresGroupBox.ResumeLayout(False)
        Me.FactAdresGroupBox.PerformLayout()
        CType(Me.CountriesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tab_details.ResumeLayout(False)
        Me.tab_details.PerformLayout()
        CType(Me.SectorsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_finance.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.nud_Discount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_taxrate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_paymentterm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.BanksBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_contact.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.ContactTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_holidays.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerHolidaysBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.tab_outinvoices.ResumeLayout(False)
        Me.tab_outinvoices.PerformLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SoldViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeoDataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
