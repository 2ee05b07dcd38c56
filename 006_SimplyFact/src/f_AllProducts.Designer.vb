<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_AllProducts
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_AllProducts))
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn_updown_print = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.panel_print = New System.Windows.Forms.Panel()
        Me.PrintOnlySelectedRows_cb = New System.Windows.Forms.CheckBox()
        Me.PrintHiddenColumns_cb = New System.Windows.Forms.CheckBox()
        Me.Print_button = New System.Windows.Forms.Button()
        Me.PrintPreview_button = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn_updown_view = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.panel_view = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Currency_combo = New System.Windows.Forms.ComboBox()
        Me.applyFilter_button = New System.Windows.Forms.Button()
        Me.EnOrDisabled_CB = New System.Windows.Forms.ComboBox()
        Me.ColumnTitlesCollection_CB = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btn_updown_filter = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.panel_filter = New System.Windows.Forms.Panel()
        Me.btn_filter_serial = New System.Windows.Forms.Button()
        Me.Filter_btn = New System.Windows.Forms.Button()
        Me.FilterOnDescription_cb = New System.Windows.Forms.CheckBox()
        Me.filter_in = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btn_updown_export = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.panel_export = New System.Windows.Forms.Panel()
        Me.export_csv_btn = New System.Windows.Forms.Button()
        Me.ExportOnlySelectedRows_cb = New System.Windows.Forms.CheckBox()
        Me.export_xls_btn = New System.Windows.Forms.Button()
        Me.ExportIncludeHiddenColumns_cb = New System.Windows.Forms.CheckBox()
        Me.panel_dg = New System.Windows.Forms.Panel()
        Me.Delete_button = New System.Windows.Forms.Button()
        Me.Edit_button = New System.Windows.Forms.Button()
        Me.Refresh_button = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.eancode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.thename = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.netinprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.intaxrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.netoutprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.outtaxrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.war_years = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.war_months = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.war_days = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nostockcount = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ProductsTableAdapter()
        Me.CurrenciesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CurrenciesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.panel_print.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.panel_view.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.panel_filter.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.panel_export.SuspendLayout()
        Me.panel_dg.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Controls.Add(Me.panel_print)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.panel_view)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel3)
        Me.FlowLayoutPanel1.Controls.Add(Me.panel_filter)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel4)
        Me.FlowLayoutPanel1.Controls.Add(Me.panel_export)
        Me.FlowLayoutPanel1.Controls.Add(Me.panel_dg)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(784, 562)
        Me.FlowLayoutPanel1.TabIndex = 0
        Me.FlowLayoutPanel1.Tag = "<ignore>"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btn_updown_print)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(772, 35)
        Me.Panel1.TabIndex = 0
        Me.Panel1.Tag = "<ignore>"
        '
        'btn_updown_print
        '
        Me.btn_updown_print.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_updown_print.BackColor = System.Drawing.Color.White
        Me.btn_updown_print.BackgroundImage = My.Resources.Resources.navigate_down
        Me.btn_updown_print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_updown_print.Location = New System.Drawing.Point(134, 2)
        Me.btn_updown_print.Name = "btn_updown_print"
        Me.btn_updown_print.Size = New System.Drawing.Size(624, 32)
        Me.btn_updown_print.TabIndex = 1
        Me.btn_updown_print.Tag = "<ignore>"
        Me.btn_updown_print.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<Print options>"
        Me.Label1.Text = "Print options"
        '
        'panel_print
        '
        Me.panel_print.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.panel_print.Controls.Add(Me.PrintOnlySelectedRows_cb)
        Me.panel_print.Controls.Add(Me.PrintHiddenColumns_cb)
        Me.panel_print.Controls.Add(Me.Print_button)
        Me.panel_print.Controls.Add(Me.PrintPreview_button)
        Me.panel_print.Location = New System.Drawing.Point(3, 44)
        Me.panel_print.Name = "panel_print"
        Me.panel_print.Size = New System.Drawing.Size(773, 57)
        Me.panel_print.TabIndex = 1
        Me.panel_print.Tag = "<ignore>"
        Me.panel_print.Visible = False
        '
        'PrintOnlySelectedRows_cb
        '
        Me.PrintOnlySelectedRows_cb.AutoSize = True
        Me.PrintOnlySelectedRows_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintOnlySelectedRows_cb.Location = New System.Drawing.Point(408, 30)
        Me.PrintOnlySelectedRows_cb.Name = "PrintOnlySelectedRows_cb"
        Me.PrintOnlySelectedRows_cb.Size = New System.Drawing.Size(137, 17)
        Me.PrintOnlySelectedRows_cb.TabIndex = 66
        Me.PrintOnlySelectedRows_cb.Tag = "<Print only selected rows>"
        Me.PrintOnlySelectedRows_cb.Text = "Print only selected rows"
        Me.PrintOnlySelectedRows_cb.UseVisualStyleBackColor = True
        '
        'PrintHiddenColumns_cb
        '
        Me.PrintHiddenColumns_cb.AutoSize = True
        Me.PrintHiddenColumns_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintHiddenColumns_cb.Location = New System.Drawing.Point(408, 7)
        Me.PrintHiddenColumns_cb.Name = "PrintHiddenColumns_cb"
        Me.PrintHiddenColumns_cb.Size = New System.Drawing.Size(124, 17)
        Me.PrintHiddenColumns_cb.TabIndex = 65
        Me.PrintHiddenColumns_cb.Tag = "<Print hidden columns>"
        Me.PrintHiddenColumns_cb.Text = "Print hidden columns"
        Me.PrintHiddenColumns_cb.UseVisualStyleBackColor = True
        '
        'Print_button
        '
        Me.Print_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Print_button.Image = My.Resources.Resources.PRINT8
        Me.Print_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Print_button.Location = New System.Drawing.Point(203, 10)
        Me.Print_button.Name = "Print_button"
        Me.Print_button.Size = New System.Drawing.Size(172, 31)
        Me.Print_button.TabIndex = 64
        Me.Print_button.Tag = "<Print>"
        Me.Print_button.Text = "Print"
        Me.Print_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Print_button.UseVisualStyleBackColor = True
        '
        'PrintPreview_button
        '
        Me.PrintPreview_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintPreview_button.Image = My.Resources.Resources.Jpg_2
        Me.PrintPreview_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintPreview_button.Location = New System.Drawing.Point(14, 10)
        Me.PrintPreview_button.Name = "PrintPreview_button"
        Me.PrintPreview_button.Size = New System.Drawing.Size(183, 31)
        Me.PrintPreview_button.TabIndex = 63
        Me.PrintPreview_button.Tag = "<Print preview>"
        Me.PrintPreview_button.Text = "Print preview"
        Me.PrintPreview_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PrintPreview_button.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btn_updown_view)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(3, 107)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(772, 35)
        Me.Panel2.TabIndex = 1
        Me.Panel2.Tag = "<ignore>"
        '
        'btn_updown_view
        '
        Me.btn_updown_view.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_updown_view.BackColor = System.Drawing.Color.White
        Me.btn_updown_view.BackgroundImage = My.Resources.Resources.navigate_down
        Me.btn_updown_view.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_updown_view.Location = New System.Drawing.Point(134, 2)
        Me.btn_updown_view.Name = "btn_updown_view"
        Me.btn_updown_view.Size = New System.Drawing.Size(624, 32)
        Me.btn_updown_view.TabIndex = 2
        Me.btn_updown_view.Tag = "<ignore>"
        Me.btn_updown_view.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<View options>"
        Me.Label2.Text = "View options"
        '
        'panel_view
        '
        Me.panel_view.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.panel_view.Controls.Add(Me.Label9)
        Me.panel_view.Controls.Add(Me.Currency_combo)
        Me.panel_view.Controls.Add(Me.applyFilter_button)
        Me.panel_view.Controls.Add(Me.EnOrDisabled_CB)
        Me.panel_view.Controls.Add(Me.ColumnTitlesCollection_CB)
        Me.panel_view.Location = New System.Drawing.Point(3, 148)
        Me.panel_view.Name = "panel_view"
        Me.panel_view.Size = New System.Drawing.Size(773, 56)
        Me.panel_view.TabIndex = 2
        Me.panel_view.Tag = "<ignore>"
        Me.panel_view.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(438, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 17)
        Me.Label9.TabIndex = 49
        Me.Label9.Tag = "<Currency>"
        Me.Label9.Text = "Currency"
        '
        'Currency_combo
        '
        Me.Currency_combo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Currency_combo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Currency_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Currency_combo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Currency_combo.FormattingEnabled = True
        Me.Currency_combo.Location = New System.Drawing.Point(583, 16)
        Me.Currency_combo.Name = "Currency_combo"
        Me.Currency_combo.Size = New System.Drawing.Size(185, 24)
        Me.Currency_combo.TabIndex = 48
        '
        'applyFilter_button
        '
        Me.applyFilter_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.applyFilter_button.Location = New System.Drawing.Point(290, 15)
        Me.applyFilter_button.Name = "applyFilter_button"
        Me.applyFilter_button.Size = New System.Drawing.Size(105, 26)
        Me.applyFilter_button.TabIndex = 33
        Me.applyFilter_button.Tag = "<Apply>"
        Me.applyFilter_button.Text = "Apply"
        Me.applyFilter_button.UseVisualStyleBackColor = True
        '
        'EnOrDisabled_CB
        '
        Me.EnOrDisabled_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EnOrDisabled_CB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnOrDisabled_CB.FormattingEnabled = True
        Me.EnOrDisabled_CB.Items.AddRange(New Object() {"visible", "hidden"})
        Me.EnOrDisabled_CB.Location = New System.Drawing.Point(180, 16)
        Me.EnOrDisabled_CB.Name = "EnOrDisabled_CB"
        Me.EnOrDisabled_CB.Size = New System.Drawing.Size(104, 24)
        Me.EnOrDisabled_CB.TabIndex = 31
        '
        'ColumnTitlesCollection_CB
        '
        Me.ColumnTitlesCollection_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColumnTitlesCollection_CB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColumnTitlesCollection_CB.FormattingEnabled = True
        Me.ColumnTitlesCollection_CB.Location = New System.Drawing.Point(14, 16)
        Me.ColumnTitlesCollection_CB.Name = "ColumnTitlesCollection_CB"
        Me.ColumnTitlesCollection_CB.Size = New System.Drawing.Size(161, 24)
        Me.ColumnTitlesCollection_CB.TabIndex = 32
        '
        'Panel3
        '
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btn_updown_filter)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(3, 210)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(773, 35)
        Me.Panel3.TabIndex = 3
        Me.Panel3.Tag = "<ignore>"
        '
        'btn_updown_filter
        '
        Me.btn_updown_filter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_updown_filter.BackColor = System.Drawing.Color.White
        Me.btn_updown_filter.BackgroundImage = My.Resources.Resources.navigate_down
        Me.btn_updown_filter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_updown_filter.Location = New System.Drawing.Point(134, 2)
        Me.btn_updown_filter.Name = "btn_updown_filter"
        Me.btn_updown_filter.Size = New System.Drawing.Size(624, 32)
        Me.btn_updown_filter.TabIndex = 3
        Me.btn_updown_filter.Tag = "<ignore>"
        Me.btn_updown_filter.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<Filter options>"
        Me.Label3.Text = "Filter options"
        '
        'panel_filter
        '
        Me.panel_filter.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.panel_filter.Controls.Add(Me.btn_filter_serial)
        Me.panel_filter.Controls.Add(Me.Filter_btn)
        Me.panel_filter.Controls.Add(Me.FilterOnDescription_cb)
        Me.panel_filter.Controls.Add(Me.filter_in)
        Me.panel_filter.Location = New System.Drawing.Point(3, 251)
        Me.panel_filter.Name = "panel_filter"
        Me.panel_filter.Size = New System.Drawing.Size(773, 50)
        Me.panel_filter.TabIndex = 4
        Me.panel_filter.Tag = "<ignore>"
        Me.panel_filter.Visible = False
        '
        'btn_filter_serial
        '
        Me.btn_filter_serial.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_filter_serial.Location = New System.Drawing.Point(569, 10)
        Me.btn_filter_serial.Name = "btn_filter_serial"
        Me.btn_filter_serial.Size = New System.Drawing.Size(150, 26)
        Me.btn_filter_serial.TabIndex = 63
        Me.btn_filter_serial.Tag = "<Filter on serial>"
        Me.btn_filter_serial.Text = "Filter on serial"
        Me.btn_filter_serial.UseVisualStyleBackColor = True
        '
        'Filter_btn
        '
        Me.Filter_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Filter_btn.Location = New System.Drawing.Point(413, 11)
        Me.Filter_btn.Name = "Filter_btn"
        Me.Filter_btn.Size = New System.Drawing.Size(150, 26)
        Me.Filter_btn.TabIndex = 62
        Me.Filter_btn.Tag = "<Filter>"
        Me.Filter_btn.Text = "Filter"
        Me.Filter_btn.UseVisualStyleBackColor = True
        '
        'FilterOnDescription_cb
        '
        Me.FilterOnDescription_cb.AutoSize = True
        Me.FilterOnDescription_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterOnDescription_cb.Location = New System.Drawing.Point(11, 14)
        Me.FilterOnDescription_cb.Name = "FilterOnDescription_cb"
        Me.FilterOnDescription_cb.Size = New System.Drawing.Size(78, 21)
        Me.FilterOnDescription_cb.TabIndex = 61
        Me.FilterOnDescription_cb.Tag = "<     Filter>"
        Me.FilterOnDescription_cb.Text = "     Filter"
        Me.FilterOnDescription_cb.UseVisualStyleBackColor = True
        '
        'filter_in
        '
        Me.filter_in.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.filter_in.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.RecentlyUsedList
        Me.filter_in.Enabled = False
        Me.filter_in.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.filter_in.Location = New System.Drawing.Point(135, 12)
        Me.filter_in.Name = "filter_in"
        Me.filter_in.Size = New System.Drawing.Size(260, 23)
        Me.filter_in.TabIndex = 60
        Me.filter_in.Tag = "<ignore>"
        '
        'Panel4
        '
        Me.Panel4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btn_updown_export)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Location = New System.Drawing.Point(3, 307)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(773, 35)
        Me.Panel4.TabIndex = 5
        Me.Panel4.Tag = "<ignore>"
        '
        'btn_updown_export
        '
        Me.btn_updown_export.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_updown_export.BackColor = System.Drawing.Color.White
        Me.btn_updown_export.BackgroundImage = My.Resources.Resources.navigate_down
        Me.btn_updown_export.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_updown_export.Location = New System.Drawing.Point(134, 2)
        Me.btn_updown_export.Name = "btn_updown_export"
        Me.btn_updown_export.Size = New System.Drawing.Size(624, 32)
        Me.btn_updown_export.TabIndex = 3
        Me.btn_updown_export.Tag = "<ignore>"
        Me.btn_updown_export.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 20)
        Me.Label4.TabIndex = 2
        Me.Label4.Tag = "<Export options>"
        Me.Label4.Text = "Export options"
        '
        'panel_export
        '
        Me.panel_export.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.panel_export.Controls.Add(Me.export_csv_btn)
        Me.panel_export.Controls.Add(Me.ExportOnlySelectedRows_cb)
        Me.panel_export.Controls.Add(Me.export_xls_btn)
        Me.panel_export.Controls.Add(Me.ExportIncludeHiddenColumns_cb)
        Me.panel_export.Location = New System.Drawing.Point(3, 348)
        Me.panel_export.Name = "panel_export"
        Me.panel_export.Size = New System.Drawing.Size(773, 50)
        Me.panel_export.TabIndex = 6
        Me.panel_export.Tag = "<ignore>"
        Me.panel_export.Visible = False
        '
        'export_csv_btn
        '
        Me.export_csv_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.export_csv_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.export_csv_btn.Image = My.Resources.Resources._0166
        Me.export_csv_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.export_csv_btn.Location = New System.Drawing.Point(239, 11)
        Me.export_csv_btn.Name = "export_csv_btn"
        Me.export_csv_btn.Size = New System.Drawing.Size(219, 31)
        Me.export_csv_btn.TabIndex = 174
        Me.export_csv_btn.Tag = "<Export to csv>"
        Me.export_csv_btn.Text = "Export to csv"
        Me.export_csv_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.export_csv_btn.UseVisualStyleBackColor = True
        '
        'ExportOnlySelectedRows_cb
        '
        Me.ExportOnlySelectedRows_cb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExportOnlySelectedRows_cb.AutoSize = True
        Me.ExportOnlySelectedRows_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportOnlySelectedRows_cb.Location = New System.Drawing.Point(500, 26)
        Me.ExportOnlySelectedRows_cb.Name = "ExportOnlySelectedRows_cb"
        Me.ExportOnlySelectedRows_cb.Size = New System.Drawing.Size(146, 17)
        Me.ExportOnlySelectedRows_cb.TabIndex = 173
        Me.ExportOnlySelectedRows_cb.Tag = "<Export only selected rows>"
        Me.ExportOnlySelectedRows_cb.Text = "Export only selected rows"
        Me.ExportOnlySelectedRows_cb.UseVisualStyleBackColor = True
        '
        'export_xls_btn
        '
        Me.export_xls_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.export_xls_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.export_xls_btn.Image = My.Resources.Resources._0173
        Me.export_xls_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.export_xls_btn.Location = New System.Drawing.Point(14, 11)
        Me.export_xls_btn.Name = "export_xls_btn"
        Me.export_xls_btn.Size = New System.Drawing.Size(219, 31)
        Me.export_xls_btn.TabIndex = 171
        Me.export_xls_btn.Tag = "<Export to xls>"
        Me.export_xls_btn.Text = "Export to xls"
        Me.export_xls_btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.export_xls_btn.UseVisualStyleBackColor = True
        '
        'ExportIncludeHiddenColumns_cb
        '
        Me.ExportIncludeHiddenColumns_cb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExportIncludeHiddenColumns_cb.AutoSize = True
        Me.ExportIncludeHiddenColumns_cb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportIncludeHiddenColumns_cb.Location = New System.Drawing.Point(500, 7)
        Me.ExportIncludeHiddenColumns_cb.Name = "ExportIncludeHiddenColumns_cb"
        Me.ExportIncludeHiddenColumns_cb.Size = New System.Drawing.Size(138, 17)
        Me.ExportIncludeHiddenColumns_cb.TabIndex = 172
        Me.ExportIncludeHiddenColumns_cb.Tag = "<Include hidden columns>"
        Me.ExportIncludeHiddenColumns_cb.Text = "Include hidden columns"
        Me.ExportIncludeHiddenColumns_cb.UseVisualStyleBackColor = True
        '
        'panel_dg
        '
        Me.panel_dg.AutoScroll = True
        Me.panel_dg.AutoSize = True
        Me.panel_dg.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panel_dg.Controls.Add(Me.Delete_button)
        Me.panel_dg.Controls.Add(Me.Edit_button)
        Me.panel_dg.Controls.Add(Me.Refresh_button)
        Me.panel_dg.Controls.Add(Me.DataGridView1)
        Me.panel_dg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel_dg.Location = New System.Drawing.Point(3, 404)
        Me.panel_dg.Name = "panel_dg"
        Me.panel_dg.Size = New System.Drawing.Size(773, 146)
        Me.panel_dg.TabIndex = 7
        Me.panel_dg.Tag = "<ignore>"
        '
        'Delete_button
        '
        Me.Delete_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Delete_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Delete_button.Image = My.Resources.Resources.ErrorCircle
        Me.Delete_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Delete_button.Location = New System.Drawing.Point(502, 114)
        Me.Delete_button.Name = "Delete_button"
        Me.Delete_button.Size = New System.Drawing.Size(130, 31)
        Me.Delete_button.TabIndex = 53
        Me.Delete_button.Tag = "<Delete>"
        Me.Delete_button.Text = "Delete"
        Me.Delete_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Delete_button.UseVisualStyleBackColor = True
        '
        'Edit_button
        '
        Me.Edit_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Edit_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Edit_button.Image = My.Resources.Resources.EDITMAN
        Me.Edit_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Edit_button.Location = New System.Drawing.Point(638, 114)
        Me.Edit_button.Name = "Edit_button"
        Me.Edit_button.Size = New System.Drawing.Size(130, 31)
        Me.Edit_button.TabIndex = 52
        Me.Edit_button.Tag = "<Edit>"
        Me.Edit_button.Text = "Edit"
        Me.Edit_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Edit_button.UseVisualStyleBackColor = True
        '
        'Refresh_button
        '
        Me.Refresh_button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Refresh_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Refresh_button.Image = My.Resources.Resources.RECYCLE2
        Me.Refresh_button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Refresh_button.Location = New System.Drawing.Point(9, 114)
        Me.Refresh_button.Name = "Refresh_button"
        Me.Refresh_button.Size = New System.Drawing.Size(130, 31)
        Me.Refresh_button.TabIndex = 51
        Me.Refresh_button.Tag = "<Refresh>"
        Me.Refresh_button.Text = "Refresh"
        Me.Refresh_button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Refresh_button.UseVisualStyleBackColor = True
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.code, Me.eancode, Me.thename, Me.description, Me.netinprice, Me.intaxrate, Me.netoutprice, Me.outtaxrate, Me.war_years, Me.war_months, Me.war_days, Me.nostockcount})
        Me.DataGridView1.DataSource = Me.ProductsBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(0, 2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(773, 106)
        Me.DataGridView1.TabIndex = 50
        '
        'id
        '
        Me.id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.id.DataPropertyName = "id"
        Me.id.FillWeight = 20.0!
        Me.id.HeaderText = "Id"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Visible = False
        '
        'code
        '
        Me.code.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.code.DataPropertyName = "code"
        Me.code.FillWeight = 60.0!
        Me.code.HeaderText = "code"
        Me.code.Name = "code"
        Me.code.ReadOnly = True
        '
        'eancode
        '
        Me.eancode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.eancode.DataPropertyName = "eancode"
        Me.eancode.FillWeight = 40.0!
        Me.eancode.HeaderText = "EAN"
        Me.eancode.Name = "eancode"
        Me.eancode.ReadOnly = True
        Me.eancode.Visible = False
        '
        'thename
        '
        Me.thename.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.thename.DataPropertyName = "name"
        Me.thename.FillWeight = 50.0!
        Me.thename.HeaderText = "name"
        Me.thename.Name = "thename"
        Me.thename.ReadOnly = True
        '
        'description
        '
        Me.description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.description.DataPropertyName = "description"
        Me.description.HeaderText = "description"
        Me.description.Name = "description"
        Me.description.ReadOnly = True
        Me.description.Visible = False
        '
        'netinprice
        '
        Me.netinprice.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.netinprice.DataPropertyName = "netinprice"
        Me.netinprice.FillWeight = 30.0!
        Me.netinprice.HeaderText = "net in"
        Me.netinprice.Name = "netinprice"
        Me.netinprice.ReadOnly = True
        Me.netinprice.Visible = False
        '
        'intaxrate
        '
        Me.intaxrate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.intaxrate.DataPropertyName = "intaxrate"
        Me.intaxrate.FillWeight = 30.0!
        Me.intaxrate.HeaderText = "in tax"
        Me.intaxrate.Name = "intaxrate"
        Me.intaxrate.ReadOnly = True
        Me.intaxrate.Visible = False
        '
        'netoutprice
        '
        Me.netoutprice.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.netoutprice.DataPropertyName = "netoutprice"
        Me.netoutprice.FillWeight = 30.0!
        Me.netoutprice.HeaderText = "net out"
        Me.netoutprice.Name = "netoutprice"
        Me.netoutprice.ReadOnly = True
        '
        'outtaxrate
        '
        Me.outtaxrate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.outtaxrate.DataPropertyName = "outtaxrate"
        Me.outtaxrate.FillWeight = 30.0!
        Me.outtaxrate.HeaderText = "out tax"
        Me.outtaxrate.Name = "outtaxrate"
        Me.outtaxrate.ReadOnly = True
        Me.outtaxrate.Visible = False
        '
        'war_years
        '
        Me.war_years.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.war_years.DataPropertyName = "war_years"
        Me.war_years.FillWeight = 30.0!
        Me.war_years.HeaderText = "warranty - years"
        Me.war_years.Name = "war_years"
        Me.war_years.ReadOnly = True
        Me.war_years.Visible = False
        '
        'war_months
        '
        Me.war_months.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.war_months.DataPropertyName = "war_months"
        Me.war_months.FillWeight = 30.0!
        Me.war_months.HeaderText = "warranty - months"
        Me.war_months.Name = "war_months"
        Me.war_months.ReadOnly = True
        Me.war_months.Visible = False
        '
        'war_days
        '
        Me.war_days.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.war_days.DataPropertyName = "war_days"
        Me.war_days.FillWeight = 30.0!
        Me.war_days.HeaderText = "warranty - days"
        Me.war_days.Name = "war_days"
        Me.war_days.ReadOnly = True
        Me.war_days.Visible = False
        '
        'nostockcount
        '
        Me.nostockcount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.nostockcount.DataPropertyName = "nostockcount"
        Me.nostockcount.FillWeight = 35.0!
        Me.nostockcount.HeaderText = "nostockcount"
        Me.nostockcount.Name = "nostockcount"
        Me.nostockcount.ReadOnly = True
        Me.nostockcount.Visible = False
        '
        'ProductsBindingSource
        '
        Me.ProductsBindingSource.DataMember = "Products"
        Me.ProductsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.Locale = New System.Globalization.CultureInfo("nl-NL")
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "xls"
        Me.SaveFileDialog1.Filter = "Microsoft Excel Workbook (*.xls)|*.xls"
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.DefaultExt = "csv"
        Me.SaveFileDialog2.Filter = "Comma Seperated Values (*.csv)|*.csv"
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
        'f_AllProducts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "f_AllProducts"
        Me.ShowInTaskbar = False
        Me.Tag = "<Current products>"
        Me.Text = "Current products"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.panel_print.ResumeLayout(False)
        Me.panel_print.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.panel_view.ResumeLayout(False)
        Me.panel_view.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.panel_filter.ResumeLayout(False)
        Me.panel_filter.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.panel_export.ResumeLayout(False)
        Me.panel_export.PerformLayout()
        Me.panel_dg.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurrenciesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_updown_print As System.Windows.Forms.Button
    Friend WithEvents btn_updown_view As System.Windows.Forms.Button
    Friend WithEvents panel_print As System.Windows.Forms.Panel
    Friend WithEvents PrintOnlySelectedRows_cb As System.Windows.Forms.CheckBox
    Friend WithEvents PrintHiddenColumns_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Print_button As System.Windows.Forms.Button
    Friend WithEvents PrintPreview_button As System.Windows.Forms.Button
    Friend WithEvents panel_view As System.Windows.Forms.Panel
    Friend WithEvents applyFilter_button As System.Windows.Forms.Button
    Friend WithEvents EnOrDisabled_CB As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnTitlesCollection_CB As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Currency_combo As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btn_updown_filter As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents panel_filter As System.Windows.Forms.Panel
    Friend WithEvents Filter_btn As System.Windows.Forms.Button
    Friend WithEvents FilterOnDescription_cb As System.Windows.Forms.CheckBox
    Friend WithEvents filter_in As System.Windows.Forms.TextBox
    Friend WithEvents btn_filter_serial As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn_updown_export As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents panel_export As System.Windows.Forms.Panel
    Friend WithEvents export_csv_btn As System.Windows.Forms.Button
    Friend WithEvents ExportOnlySelectedRows_cb As System.Windows.Forms.CheckBox
    Friend WithEvents export_xls_btn As System.Windows.Forms.Button
    Friend WithEvents ExportIncludeHiddenColumns_cb As System.Windows.Forms.CheckBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog

    Friend WithEvents ProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ProductsTableAdapter
    Friend WithEvents CurrenciesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CurrenciesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter
    Friend WithEvents panel_dg As System.Windows.Forms.Panel
    Friend WithEvents Delete_button As System.Windows.Forms.Button
    Friend WithEvents Edit_button As System.Windows.Forms.Button
    Friend WithEvents Refresh_button As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents eancode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thename As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents netinprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intaxrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents netoutprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents outtaxrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents war_years As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents war_months As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents war_days As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nostockcount As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UsedProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.UsedProductsTableAdapter
End Class
