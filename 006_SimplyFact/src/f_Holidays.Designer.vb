<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_Holidays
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
        Me.SubscriptionExceptionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Subscription_ExceptionsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ExceptionsTableAdapter
        Me.Save_Btn = New System.Windows.Forms.Button
        Me.Cancel_Btn = New System.Windows.Forms.Button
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
        Me.subscription_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.theDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.remark = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DeleteFixed_btn = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.fixedComment_tb = New System.Windows.Forms.TextBox
        Me.AddDate_btn = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.EndDate_dtp = New System.Windows.Forms.DateTimePicker
        Me.StartDate_dtp = New System.Windows.Forms.DateTimePicker
        Me.GroupBox7.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubscriptionExceptionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 124)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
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
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.theId, Me.subscription_id, Me.theDate, Me.remark})
        Me.DataGridView2.DataSource = Me.SubscriptionExceptionsBindingSource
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
        'subscription_id
        '
        Me.subscription_id.DataPropertyName = "subscription_id"
        Me.subscription_id.HeaderText = "subscription_id"
        Me.subscription_id.Name = "subscription_id"
        Me.subscription_id.ReadOnly = True
        Me.subscription_id.Visible = False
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
        'SimplyfactDBDataSet
        '
        Me.SimplyfactDBDataSet.DataSetName = "simplyfactDBDataSet"
        Me.SimplyfactDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SubscriptionExceptionsBindingSource
        '
        Me.SubscriptionExceptionsBindingSource.DataMember = "Subscription_Exceptions"
        Me.SubscriptionExceptionsBindingSource.DataSource = Me.SimplyfactDBDataSet
        '
        'Subscription_ExceptionsTableAdapter
        '
        Me.Subscription_ExceptionsTableAdapter.ClearBeforeFill = True
        '
        'Save_Btn
        '
        Me.Save_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_Btn.Location = New System.Drawing.Point(316, 427)
        Me.Save_Btn.Name = "Save_Btn"
        Me.Save_Btn.Size = New System.Drawing.Size(124, 28)
        Me.Save_Btn.TabIndex = 49
        Me.Save_Btn.Tag = "<Save>"
        Me.Save_Btn.Text = "Save"
        Me.Save_Btn.UseVisualStyleBackColor = True
        '
        'Cancel_Btn
        '
        Me.Cancel_Btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Btn.Location = New System.Drawing.Point(446, 427)
        Me.Cancel_Btn.Name = "Cancel_Btn"
        Me.Cancel_Btn.Size = New System.Drawing.Size(124, 28)
        Me.Cancel_Btn.TabIndex = 50
        Me.Cancel_Btn.Tag = "<Cancel>"
        Me.Cancel_Btn.Text = "Cancel"
        Me.Cancel_Btn.UseVisualStyleBackColor = True
        '
        'f_Holidays
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(582, 462)
        Me.Controls.Add(Me.Cancel_Btn)
        Me.Controls.Add(Me.Save_Btn)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.GroupBox7)
        Me.Name = "f_Holidays"
        Me.Tag = "<Holidays>"
        Me.Text = "Holidays"
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubscriptionExceptionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimplyfactDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Christmas_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Armistice_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Allsaints_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Assumption_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Nationalholiday_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Whitmonday_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Ascensionday_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Labourday_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Eastermonday_cb As System.Windows.Forms.CheckBox
    Friend WithEvents Newyearsday_cb As System.Windows.Forms.CheckBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents AnnualEnd_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents AnnualStart_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Comment_tb As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents addAnnualHol_btn As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents theId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents subscription_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents theDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeleteFixed_btn As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents fixedComment_tb As System.Windows.Forms.TextBox
    Friend WithEvents AddDate_btn As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents EndDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents StartDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents SubscriptionExceptionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Subscription_ExceptionsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ExceptionsTableAdapter
    Friend WithEvents Save_Btn As System.Windows.Forms.Button
    Friend WithEvents Cancel_Btn As System.Windows.Forms.Button
End Class
