<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_Supplier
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_Supplier))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.gmapAdress1_btn = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.in_VAT = New System.Windows.Forms.TextBox
        Me.lbl_VAT = New System.Windows.Forms.Label
        Me.in_Contactperson = New System.Windows.Forms.TextBox
        Me.lbl_Contactperson = New System.Windows.Forms.Label
        Me.check_isCompany = New System.Windows.Forms.CheckBox
        Me.combolist_Country = New System.Windows.Forms.ComboBox
        Me.CountriesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.lbl_country = New System.Windows.Forms.Label
        Me.in_City = New System.Windows.Forms.TextBox
        Me.lbl_city = New System.Windows.Forms.Label
        Me.in_Zipcode = New System.Windows.Forms.TextBox
        Me.lbl_zipcode = New System.Windows.Forms.Label
        Me.in_Adress_street = New System.Windows.Forms.TextBox
        Me.lbl_adress_street = New System.Windows.Forms.Label
        Me.in_CompanyName = New System.Windows.Forms.TextBox
        Me.lbl_Name = New System.Windows.Forms.Label
        Me.in_Code = New System.Windows.Forms.TextBox
        Me.lbl_Code = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.combolist_bank = New System.Windows.Forms.ComboBox
        Me.BanksBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lbl_bank = New System.Windows.Forms.Label
        Me.in_Iban = New System.Windows.Forms.TextBox
        Me.in_AccountNr = New System.Windows.Forms.TextBox
        Me.lbl_iban = New System.Windows.Forms.Label
        Me.lbl_accountnr = New System.Windows.Forms.Label
        Me.in_Remarks = New System.Windows.Forms.TextBox
        Me.lbl_Remarks = New System.Windows.Forms.Label
        Me.date_SupplierSince = New System.Windows.Forms.DateTimePicker
        Me.lbl_supplier_since = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CopyEntry_btn = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Remove_Btn = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Add_Btn = New System.Windows.Forms.Button
        Me.selectlist_contacttype = New System.Windows.Forms.ComboBox
        Me.ContactTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.in_nr = New System.Windows.Forms.TextBox
        Me.Save_Btn = New System.Windows.Forms.Button
        Me.Change_Button = New System.Windows.Forms.Button
        Me.CountriesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CountriesTableAdapter
        Me.BanksTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.BanksTableAdapter
        Me.ContactTypesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ContactTypesTableAdapter
        Me.SuppliersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SuppliersTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SuppliersTableAdapter
        Me.SupplierContactsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SupplierContactsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SupplierContactsTableAdapter
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.CountriesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.BanksBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.ContactTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuppliersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierContactsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(175, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Tag = "<Create / change a supplier>"
        Me.Label1.Text = "Create / change a supplier"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 34)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(589, 336)
        Me.TabControl1.TabIndex = 2
        Me.TabControl1.Tag = "<tab>"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gmapAdress1_btn)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.check_isCompany)
        Me.TabPage1.Controls.Add(Me.combolist_Country)
        Me.TabPage1.Controls.Add(Me.lbl_country)
        Me.TabPage1.Controls.Add(Me.in_City)
        Me.TabPage1.Controls.Add(Me.lbl_city)
        Me.TabPage1.Controls.Add(Me.in_Zipcode)
        Me.TabPage1.Controls.Add(Me.lbl_zipcode)
        Me.TabPage1.Controls.Add(Me.in_Adress_street)
        Me.TabPage1.Controls.Add(Me.lbl_adress_street)
        Me.TabPage1.Controls.Add(Me.in_CompanyName)
        Me.TabPage1.Controls.Add(Me.lbl_Name)
        Me.TabPage1.Controls.Add(Me.in_Code)
        Me.TabPage1.Controls.Add(Me.lbl_Code)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(581, 310)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Tag = "<General>"
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'gmapAdress1_btn
        '
        Me.gmapAdress1_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gmapAdress1_btn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gmapAdress1_btn.Image = My.Resources.Resources.googlemaps_icon
        Me.gmapAdress1_btn.Location = New System.Drawing.Point(542, 177)
        Me.gmapAdress1_btn.Name = "gmapAdress1_btn"
        Me.gmapAdress1_btn.Size = New System.Drawing.Size(31, 32)
        Me.gmapAdress1_btn.TabIndex = 36
        Me.gmapAdress1_btn.Tag = "<ignore>"
        Me.gmapAdress1_btn.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.in_VAT)
        Me.GroupBox1.Controls.Add(Me.lbl_VAT)
        Me.GroupBox1.Controls.Add(Me.in_Contactperson)
        Me.GroupBox1.Controls.Add(Me.lbl_Contactperson)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(6, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(567, 92)
        Me.GroupBox1.TabIndex = 35
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Company>"
        Me.GroupBox1.Text = "Company"
        '
        'in_VAT
        '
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
        Me.check_isCompany.AutoSize = True
        Me.check_isCompany.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.check_isCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.check_isCompany.Location = New System.Drawing.Point(460, 43)
        Me.check_isCompany.Name = "check_isCompany"
        Me.check_isCompany.Size = New System.Drawing.Size(116, 21)
        Me.check_isCompany.TabIndex = 34
        Me.check_isCompany.Tag = "<Dutable>"
        Me.check_isCompany.Text = "Dutable          "
        Me.check_isCompany.UseVisualStyleBackColor = True
        '
        'combolist_Country
        '
        Me.combolist_Country.DataSource = Me.CountriesBindingSource
        Me.combolist_Country.DisplayMember = "name"
        Me.combolist_Country.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combolist_Country.FormattingEnabled = True
        Me.combolist_Country.Location = New System.Drawing.Point(152, 276)
        Me.combolist_Country.Name = "combolist_Country"
        Me.combolist_Country.Size = New System.Drawing.Size(424, 21)
        Me.combolist_Country.TabIndex = 33
        Me.combolist_Country.ValueMember = "code"
        '
        'CountriesBindingSource
        '
        Me.CountriesBindingSource.DataMember = "Countries"
        Me.CountriesBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lbl_country
        '
        Me.lbl_country.AutoSize = True
        Me.lbl_country.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_country.Location = New System.Drawing.Point(6, 276)
        Me.lbl_country.Name = "lbl_country"
        Me.lbl_country.Size = New System.Drawing.Size(57, 17)
        Me.lbl_country.TabIndex = 32
        Me.lbl_country.Tag = "<Country>"
        Me.lbl_country.Text = "Country"
        '
        'in_City
        '
        Me.in_City.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_City.Location = New System.Drawing.Point(318, 244)
        Me.in_City.MaxLength = 50
        Me.in_City.Name = "in_City"
        Me.in_City.Size = New System.Drawing.Size(258, 23)
        Me.in_City.TabIndex = 31
        '
        'lbl_city
        '
        Me.lbl_city.AutoSize = True
        Me.lbl_city.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_city.Location = New System.Drawing.Point(272, 247)
        Me.lbl_city.Name = "lbl_city"
        Me.lbl_city.Size = New System.Drawing.Size(31, 17)
        Me.lbl_city.TabIndex = 30
        Me.lbl_city.Tag = "<City>"
        Me.lbl_city.Text = "City"
        '
        'in_Zipcode
        '
        Me.in_Zipcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Zipcode.Location = New System.Drawing.Point(152, 244)
        Me.in_Zipcode.MaxLength = 10
        Me.in_Zipcode.Name = "in_Zipcode"
        Me.in_Zipcode.Size = New System.Drawing.Size(78, 23)
        Me.in_Zipcode.TabIndex = 29
        '
        'lbl_zipcode
        '
        Me.lbl_zipcode.AutoSize = True
        Me.lbl_zipcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_zipcode.Location = New System.Drawing.Point(6, 247)
        Me.lbl_zipcode.Name = "lbl_zipcode"
        Me.lbl_zipcode.Size = New System.Drawing.Size(59, 17)
        Me.lbl_zipcode.TabIndex = 28
        Me.lbl_zipcode.Tag = "<Zipcode>"
        Me.lbl_zipcode.Text = "Zipcode"
        '
        'in_Adress_street
        '
        Me.in_Adress_street.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Adress_street.Location = New System.Drawing.Point(152, 215)
        Me.in_Adress_street.MaxLength = 50
        Me.in_Adress_street.Name = "in_Adress_street"
        Me.in_Adress_street.Size = New System.Drawing.Size(424, 23)
        Me.in_Adress_street.TabIndex = 27
        '
        'lbl_adress_street
        '
        Me.lbl_adress_street.AutoSize = True
        Me.lbl_adress_street.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_adress_street.Location = New System.Drawing.Point(6, 218)
        Me.lbl_adress_street.Name = "lbl_adress_street"
        Me.lbl_adress_street.Size = New System.Drawing.Size(101, 17)
        Me.lbl_adress_street.TabIndex = 26
        Me.lbl_adress_street.Tag = "<Adress-street>"
        Me.lbl_adress_street.Text = "Adress - street"
        '
        'in_CompanyName
        '
        Me.in_CompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_CompanyName.Location = New System.Drawing.Point(152, 41)
        Me.in_CompanyName.MaxLength = 50
        Me.in_CompanyName.Name = "in_CompanyName"
        Me.in_CompanyName.Size = New System.Drawing.Size(295, 23)
        Me.in_CompanyName.TabIndex = 25
        '
        'lbl_Name
        '
        Me.lbl_Name.AutoSize = True
        Me.lbl_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Name.Location = New System.Drawing.Point(6, 44)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(49, 17)
        Me.lbl_Name.TabIndex = 24
        Me.lbl_Name.Tag = "<Name>"
        Me.lbl_Name.Text = "Name"
        '
        'in_Code
        '
        Me.in_Code.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Code.Location = New System.Drawing.Point(152, 12)
        Me.in_Code.MaxLength = 50
        Me.in_Code.Name = "in_Code"
        Me.in_Code.Size = New System.Drawing.Size(295, 23)
        Me.in_Code.TabIndex = 23
        '
        'lbl_Code
        '
        Me.lbl_Code.AutoSize = True
        Me.lbl_Code.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Code.Location = New System.Drawing.Point(6, 15)
        Me.lbl_Code.Name = "lbl_Code"
        Me.lbl_Code.Size = New System.Drawing.Size(41, 17)
        Me.lbl_Code.TabIndex = 22
        Me.lbl_Code.Tag = "<Code>"
        Me.lbl_Code.Text = "Code"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.in_Remarks)
        Me.TabPage2.Controls.Add(Me.lbl_Remarks)
        Me.TabPage2.Controls.Add(Me.date_SupplierSince)
        Me.TabPage2.Controls.Add(Me.lbl_supplier_since)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(581, 310)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Tag = "<Details>"
        Me.TabPage2.Text = "Details"
        Me.TabPage2.UseVisualStyleBackColor = True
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
        Me.GroupBox2.Location = New System.Drawing.Point(8, 195)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(567, 95)
        Me.GroupBox2.TabIndex = 29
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
        Me.combolist_bank.Size = New System.Drawing.Size(447, 24)
        Me.combolist_bank.TabIndex = 23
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
        Me.in_Iban.Location = New System.Drawing.Point(425, 25)
        Me.in_Iban.MaxLength = 50
        Me.in_Iban.Name = "in_Iban"
        Me.in_Iban.Size = New System.Drawing.Size(136, 23)
        Me.in_Iban.TabIndex = 21
        '
        'in_AccountNr
        '
        Me.in_AccountNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_AccountNr.Location = New System.Drawing.Point(114, 25)
        Me.in_AccountNr.MaxLength = 20
        Me.in_AccountNr.Name = "in_AccountNr"
        Me.in_AccountNr.Size = New System.Drawing.Size(136, 23)
        Me.in_AccountNr.TabIndex = 19
        '
        'lbl_iban
        '
        Me.lbl_iban.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_iban.Location = New System.Drawing.Point(309, 25)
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
        'in_Remarks
        '
        Me.in_Remarks.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.in_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.in_Remarks.Location = New System.Drawing.Point(147, 37)
        Me.in_Remarks.Multiline = True
        Me.in_Remarks.Name = "in_Remarks"
        Me.in_Remarks.Size = New System.Drawing.Size(428, 134)
        Me.in_Remarks.TabIndex = 28
        '
        'lbl_Remarks
        '
        Me.lbl_Remarks.AutoSize = True
        Me.lbl_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Remarks.Location = New System.Drawing.Point(5, 37)
        Me.lbl_Remarks.Name = "lbl_Remarks"
        Me.lbl_Remarks.Size = New System.Drawing.Size(64, 17)
        Me.lbl_Remarks.TabIndex = 27
        Me.lbl_Remarks.Tag = "<Remarks>"
        Me.lbl_Remarks.Text = "Remarks"
        '
        'date_SupplierSince
        '
        Me.date_SupplierSince.AccessibleName = ""
        Me.date_SupplierSince.CausesValidation = False
        Me.date_SupplierSince.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.date_SupplierSince.Location = New System.Drawing.Point(147, 8)
        Me.date_SupplierSince.Name = "date_SupplierSince"
        Me.date_SupplierSince.Size = New System.Drawing.Size(428, 23)
        Me.date_SupplierSince.TabIndex = 26
        Me.date_SupplierSince.Tag = "<ignore>"
        '
        'lbl_supplier_since
        '
        Me.lbl_supplier_since.AutoSize = True
        Me.lbl_supplier_since.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_supplier_since.Location = New System.Drawing.Point(5, 8)
        Me.lbl_supplier_since.Name = "lbl_supplier_since"
        Me.lbl_supplier_since.Size = New System.Drawing.Size(97, 17)
        Me.lbl_supplier_since.TabIndex = 25
        Me.lbl_supplier_since.Tag = "<Supplier since>"
        Me.lbl_supplier_since.Text = "Supplier since"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(581, 310)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Tag = "<Contact>"
        Me.TabPage3.Text = "Contact"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.CopyEntry_btn)
        Me.GroupBox5.Controls.Add(Me.ListBox1)
        Me.GroupBox5.Controls.Add(Me.Remove_Btn)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 107)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(569, 204)
        Me.GroupBox5.TabIndex = 3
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
        Me.CopyEntry_btn.Location = New System.Drawing.Point(7, 166)
        Me.CopyEntry_btn.Name = "CopyEntry_btn"
        Me.CopyEntry_btn.Size = New System.Drawing.Size(179, 31)
        Me.CopyEntry_btn.TabIndex = 142
        Me.CopyEntry_btn.Tag = "<Copy entry>"
        Me.CopyEntry_btn.Text = "Copy entry"
        Me.CopyEntry_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CopyEntry_btn.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(7, 20)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(556, 134)
        Me.ListBox1.TabIndex = 26
        '
        'Remove_Btn
        '
        Me.Remove_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Remove_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Remove_Btn.Image = My.Resources.Resources.ErrorCircle
        Me.Remove_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Remove_Btn.Location = New System.Drawing.Point(433, 167)
        Me.Remove_Btn.Name = "Remove_Btn"
        Me.Remove_Btn.Size = New System.Drawing.Size(130, 31)
        Me.Remove_Btn.TabIndex = 25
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
        Me.GroupBox4.Location = New System.Drawing.Point(6, 15)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(569, 86)
        Me.GroupBox4.TabIndex = 2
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
        Me.Add_Btn.TabIndex = 23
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
        Me.selectlist_contacttype.TabIndex = 22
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
        Me.in_nr.TabIndex = 21
        '
        'Save_Btn
        '
        Me.Save_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_Btn.Image = My.Resources.Resources.OKShield
        Me.Save_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Save_Btn.Location = New System.Drawing.Point(471, 376)
        Me.Save_Btn.Name = "Save_Btn"
        Me.Save_Btn.Size = New System.Drawing.Size(130, 31)
        Me.Save_Btn.TabIndex = 34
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
        Me.Change_Button.Location = New System.Drawing.Point(335, 376)
        Me.Change_Button.Name = "Change_Button"
        Me.Change_Button.Size = New System.Drawing.Size(130, 31)
        Me.Change_Button.TabIndex = 33
        Me.Change_Button.Tag = "<Change>"
        Me.Change_Button.Text = "Change"
        Me.Change_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Change_Button.UseVisualStyleBackColor = True
        Me.Change_Button.Visible = False
        '
        'CountriesTableAdapter
        '
        Me.CountriesTableAdapter.ClearBeforeFill = True
        '
        'BanksTableAdapter
        '
        Me.BanksTableAdapter.ClearBeforeFill = True
        '
        'ContactTypesTableAdapter
        '
        Me.ContactTypesTableAdapter.ClearBeforeFill = True
        '
        'SuppliersBindingSource
        '
        Me.SuppliersBindingSource.DataMember = "Suppliers"
        Me.SuppliersBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SuppliersTableAdapter
        '
        Me.SuppliersTableAdapter.ClearBeforeFill = True
        '
        'SupplierContactsBindingSource
        '
        Me.SupplierContactsBindingSource.DataMember = "SupplierContacts"
        Me.SupplierContactsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SupplierContactsTableAdapter
        '
        Me.SupplierContactsTableAdapter.ClearBeforeFill = True
        '
        'f_Supplier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(613, 419)
        Me.Controls.Add(Me.Save_Btn)
        Me.Controls.Add(Me.Change_Button)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_Supplier"
        Me.ShowInTaskbar = False
        Me.Tag = "<Supplier details>"
        Me.Text = "Supplier details"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.CountriesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.BanksBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.ContactTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuppliersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierContactsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents in_VAT As System.Windows.Forms.TextBox
    Friend WithEvents lbl_VAT As System.Windows.Forms.Label
    Friend WithEvents in_Contactperson As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Contactperson As System.Windows.Forms.Label
    Friend WithEvents check_isCompany As System.Windows.Forms.CheckBox
    Friend WithEvents combolist_Country As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_country As System.Windows.Forms.Label
    Friend WithEvents in_City As System.Windows.Forms.TextBox
    Friend WithEvents lbl_city As System.Windows.Forms.Label
    Friend WithEvents in_Zipcode As System.Windows.Forms.TextBox
    Friend WithEvents lbl_zipcode As System.Windows.Forms.Label
    Friend WithEvents in_Adress_street As System.Windows.Forms.TextBox
    Friend WithEvents lbl_adress_street As System.Windows.Forms.Label
    Friend WithEvents in_CompanyName As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Name As System.Windows.Forms.Label
    Friend WithEvents in_Code As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Code As System.Windows.Forms.Label
    Friend WithEvents in_Remarks As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Remarks As System.Windows.Forms.Label
    Friend WithEvents date_SupplierSince As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_supplier_since As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents combolist_bank As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_bank As System.Windows.Forms.Label
    Friend WithEvents in_Iban As System.Windows.Forms.TextBox
    Friend WithEvents in_AccountNr As System.Windows.Forms.TextBox
    Friend WithEvents lbl_iban As System.Windows.Forms.Label
    Friend WithEvents lbl_accountnr As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Remove_Btn As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Add_Btn As System.Windows.Forms.Button
    Friend WithEvents selectlist_contacttype As System.Windows.Forms.ComboBox
    Friend WithEvents in_nr As System.Windows.Forms.TextBox
    Friend WithEvents Save_Btn As System.Windows.Forms.Button
    Friend WithEvents Change_Button As System.Windows.Forms.Button
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents CountriesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CountriesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CountriesTableAdapter
    Friend WithEvents BanksBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BanksTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.BanksTableAdapter
    Friend WithEvents ContactTypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ContactTypesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ContactTypesTableAdapter
    Friend WithEvents SuppliersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SuppliersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SuppliersTableAdapter
    Friend WithEvents SupplierContactsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SupplierContactsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SupplierContactsTableAdapter
    Friend WithEvents CopyEntry_btn As System.Windows.Forms.Button
    Friend WithEvents gmapAdress1_btn As System.Windows.Forms.Button
End Class
