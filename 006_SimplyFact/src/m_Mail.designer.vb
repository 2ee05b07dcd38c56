<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class m_Mail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(m_Mail))
        Me.HelpBcc = New System.Windows.Forms.Button
        Me.HelpCc = New System.Windows.Forms.Button
        Me.HelpAan = New System.Windows.Forms.Button
        Me.SelectBccBtn = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBoxBcc = New System.Windows.Forms.TextBox
        Me.SelectCcBtn = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxCc = New System.Windows.Forms.TextBox
        Me.SelectAanBtn = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxAan = New System.Windows.Forms.TextBox
        Me.CbTemplate = New System.Windows.Forms.ComboBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.TSStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.RadHigh = New System.Windows.Forms.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.RadLow = New System.Windows.Forms.RadioButton
        Me.RadNormal = New System.Windows.Forms.RadioButton
        Me.Fontregular = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.FontTypeCB = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.RadStyleHtml = New System.Windows.Forms.RadioButton
        Me.FontSizeCB = New System.Windows.Forms.ComboBox
        Me.FontUnderline = New System.Windows.Forms.Button
        Me.FontItalic = New System.Windows.Forms.Button
        Me.FontBold = New System.Windows.Forms.Button
        Me.TextBoxBericht = New System.Windows.Forms.RichTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.VerwijderBijlageBtn = New System.Windows.Forms.Button
        Me.lstAttachment = New System.Windows.Forms.ListBox
        Me.HelpBijlage = New System.Windows.Forms.Button
        Me.VoegBijlageToeBtn = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxOnderwerp = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.HelpZendwijze = New System.Windows.Forms.Button
        Me.RadReadRNo = New System.Windows.Forms.RadioButton
        Me.RadSendBulk = New System.Windows.Forms.RadioButton
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.RadStylePlain = New System.Windows.Forms.RadioButton
        Me.RadReadRYes = New System.Windows.Forms.RadioButton
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.RadSendUnique = New System.Windows.Forms.RadioButton
        Me.AnnuleerBtn = New System.Windows.Forms.Button
        Me.SendButton = New System.Windows.Forms.Button
        Me.ofd = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.CbSignature = New System.Windows.Forms.ComboBox
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.HelpOwnCopy = New System.Windows.Forms.Button
        Me.RadOwnCopyYes = New System.Windows.Forms.RadioButton
        Me.RadOwnCopyNo = New System.Windows.Forms.RadioButton
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'HelpBcc
        '
        Me.HelpBcc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpBcc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpBcc.Location = New System.Drawing.Point(543, 66)
        Me.HelpBcc.Name = "HelpBcc"
        Me.HelpBcc.Size = New System.Drawing.Size(27, 23)
        Me.HelpBcc.TabIndex = 12
        Me.HelpBcc.Tag = "<ignore>"
        Me.HelpBcc.Text = "?"
        Me.HelpBcc.UseVisualStyleBackColor = True
        '
        'HelpCc
        '
        Me.HelpCc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpCc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpCc.Location = New System.Drawing.Point(543, 41)
        Me.HelpCc.Name = "HelpCc"
        Me.HelpCc.Size = New System.Drawing.Size(27, 23)
        Me.HelpCc.TabIndex = 11
        Me.HelpCc.Tag = "<ignore>"
        Me.HelpCc.Text = "?"
        Me.HelpCc.UseVisualStyleBackColor = True
        '
        'HelpAan
        '
        Me.HelpAan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpAan.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpAan.Location = New System.Drawing.Point(543, 17)
        Me.HelpAan.Name = "HelpAan"
        Me.HelpAan.Size = New System.Drawing.Size(27, 23)
        Me.HelpAan.TabIndex = 10
        Me.HelpAan.Tag = "<ignore>"
        Me.HelpAan.Text = "?"
        Me.HelpAan.UseVisualStyleBackColor = True
        '
        'SelectBccBtn
        '
        Me.SelectBccBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectBccBtn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectBccBtn.Location = New System.Drawing.Point(513, 66)
        Me.SelectBccBtn.Name = "SelectBccBtn"
        Me.SelectBccBtn.Size = New System.Drawing.Size(27, 23)
        Me.SelectBccBtn.TabIndex = 9
        Me.SelectBccBtn.Tag = "<ignore>"
        Me.SelectBccBtn.Text = "..."
        Me.SelectBccBtn.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.HelpBcc)
        Me.GroupBox1.Controls.Add(Me.HelpCc)
        Me.GroupBox1.Controls.Add(Me.HelpAan)
        Me.GroupBox1.Controls.Add(Me.SelectBccBtn)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBoxBcc)
        Me.GroupBox1.Controls.Add(Me.SelectCcBtn)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBoxCc)
        Me.GroupBox1.Controls.Add(Me.SelectAanBtn)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBoxAan)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(20, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(583, 102)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<Recipients:>"
        Me.GroupBox1.Text = "Recipients:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(15, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Tag = "<BCC:>"
        Me.Label3.Text = "BCC:"
        '
        'TextBoxBcc
        '
        Me.TextBoxBcc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBcc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TextBoxBcc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TextBoxBcc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBcc.Location = New System.Drawing.Point(74, 68)
        Me.TextBoxBcc.Name = "TextBoxBcc"
        Me.TextBoxBcc.Size = New System.Drawing.Size(433, 22)
        Me.TextBoxBcc.TabIndex = 7
        '
        'SelectCcBtn
        '
        Me.SelectCcBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectCcBtn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectCcBtn.Location = New System.Drawing.Point(513, 41)
        Me.SelectCcBtn.Name = "SelectCcBtn"
        Me.SelectCcBtn.Size = New System.Drawing.Size(27, 23)
        Me.SelectCcBtn.TabIndex = 6
        Me.SelectCcBtn.Tag = "<ignore>"
        Me.SelectCcBtn.Text = "..."
        Me.SelectCcBtn.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Tag = "<CC:>"
        Me.Label2.Text = "CC:"
        '
        'TextBoxCc
        '
        Me.TextBoxCc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TextBoxCc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TextBoxCc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCc.Location = New System.Drawing.Point(74, 43)
        Me.TextBoxCc.Name = "TextBoxCc"
        Me.TextBoxCc.Size = New System.Drawing.Size(433, 22)
        Me.TextBoxCc.TabIndex = 4
        '
        'SelectAanBtn
        '
        Me.SelectAanBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectAanBtn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectAanBtn.Location = New System.Drawing.Point(513, 17)
        Me.SelectAanBtn.Name = "SelectAanBtn"
        Me.SelectAanBtn.Size = New System.Drawing.Size(27, 23)
        Me.SelectAanBtn.TabIndex = 3
        Me.SelectAanBtn.Tag = "<ignore>"
        Me.SelectAanBtn.Text = "..."
        Me.SelectAanBtn.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Tag = "<To:>"
        Me.Label1.Text = "To:"
        '
        'TextBoxAan
        '
        Me.TextBoxAan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAan.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TextBoxAan.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TextBoxAan.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAan.Location = New System.Drawing.Point(74, 19)
        Me.TextBoxAan.Name = "TextBoxAan"
        Me.TextBoxAan.Size = New System.Drawing.Size(433, 22)
        Me.TextBoxAan.TabIndex = 1
        Me.TextBoxAan.Tag = "<ignore>"
        '
        'CbTemplate
        '
        Me.CbTemplate.DisplayMember = """fileName"""
        Me.CbTemplate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbTemplate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbTemplate.FormattingEnabled = True
        Me.CbTemplate.Location = New System.Drawing.Point(6, 27)
        Me.CbTemplate.Name = "CbTemplate"
        Me.CbTemplate.Size = New System.Drawing.Size(270, 24)
        Me.CbTemplate.TabIndex = 18
        Me.CbTemplate.ValueMember = """filePath"""
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSStatusLabel1, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 708)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(908, 22)
        Me.StatusStrip1.TabIndex = 11
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TSStatusLabel1
        '
        Me.TSStatusLabel1.Name = "TSStatusLabel1"
        Me.TSStatusLabel1.Size = New System.Drawing.Size(691, 17)
        Me.TSStatusLabel1.Spring = True
        Me.TSStatusLabel1.Text = "Status"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 16)
        Me.ToolStripProgressBar1.Step = 25
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CbTemplate)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(6, 110)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(282, 68)
        Me.GroupBox5.TabIndex = 23
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Tag = "<Template>"
        Me.GroupBox5.Text = "Template"
        '
        'RadHigh
        '
        Me.RadHigh.AutoSize = True
        Me.RadHigh.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadHigh.Location = New System.Drawing.Point(208, 21)
        Me.RadHigh.Name = "RadHigh"
        Me.RadHigh.Size = New System.Drawing.Size(52, 20)
        Me.RadHigh.TabIndex = 22
        Me.RadHigh.Tag = "<High>"
        Me.RadHigh.Text = "High"
        Me.RadHigh.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadHigh)
        Me.GroupBox6.Controls.Add(Me.RadLow)
        Me.GroupBox6.Controls.Add(Me.RadNormal)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(7, 184)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(275, 57)
        Me.GroupBox6.TabIndex = 24
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Tag = "<Priority>"
        Me.GroupBox6.Text = "Priority"
        '
        'RadLow
        '
        Me.RadLow.AutoSize = True
        Me.RadLow.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadLow.Location = New System.Drawing.Point(6, 21)
        Me.RadLow.Name = "RadLow"
        Me.RadLow.Size = New System.Drawing.Size(49, 20)
        Me.RadLow.TabIndex = 20
        Me.RadLow.Tag = "<Low>"
        Me.RadLow.Text = "Low"
        Me.RadLow.UseVisualStyleBackColor = True
        '
        'RadNormal
        '
        Me.RadNormal.AutoSize = True
        Me.RadNormal.Checked = True
        Me.RadNormal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadNormal.Location = New System.Drawing.Point(92, 21)
        Me.RadNormal.Name = "RadNormal"
        Me.RadNormal.Size = New System.Drawing.Size(67, 20)
        Me.RadNormal.TabIndex = 21
        Me.RadNormal.TabStop = True
        Me.RadNormal.Tag = "<Normal>"
        Me.RadNormal.Text = "Normal"
        Me.RadNormal.UseVisualStyleBackColor = True
        '
        'Fontregular
        '
        Me.Fontregular.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fontregular.Location = New System.Drawing.Point(119, 83)
        Me.Fontregular.Name = "Fontregular"
        Me.Fontregular.Size = New System.Drawing.Size(27, 23)
        Me.Fontregular.TabIndex = 23
        Me.Fontregular.Tag = "<ignore>"
        Me.Fontregular.Text = "X"
        Me.Fontregular.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(316, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 16)
        Me.Label7.TabIndex = 22
        Me.Label7.Tag = "<Font Type>"
        Me.Label7.Text = "Font Type"
        '
        'FontTypeCB
        '
        Me.FontTypeCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FontTypeCB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FontTypeCB.FormattingEnabled = True
        Me.FontTypeCB.Items.AddRange(New Object() {"Arial", "Times New Roman", "Verdana"})
        Me.FontTypeCB.Location = New System.Drawing.Point(405, 83)
        Me.FontTypeCB.Name = "FontTypeCB"
        Me.FontTypeCB.Size = New System.Drawing.Size(165, 22)
        Me.FontTypeCB.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(152, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 20
        Me.Label6.Tag = "<Font Size>"
        Me.Label6.Text = "Font Size"
        '
        'RadStyleHtml
        '
        Me.RadStyleHtml.AutoSize = True
        Me.RadStyleHtml.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadStyleHtml.Location = New System.Drawing.Point(18, 47)
        Me.RadStyleHtml.Name = "RadStyleHtml"
        Me.RadStyleHtml.Size = New System.Drawing.Size(60, 20)
        Me.RadStyleHtml.TabIndex = 23
        Me.RadStyleHtml.Tag = "<HTML>"
        Me.RadStyleHtml.Text = "HTML"
        Me.RadStyleHtml.UseVisualStyleBackColor = True
        '
        'FontSizeCB
        '
        Me.FontSizeCB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FontSizeCB.FormattingEnabled = True
        Me.FontSizeCB.Items.AddRange(New Object() {"8", "9", "10", "12", "14", "16", "18", "20", "24", "30", "42"})
        Me.FontSizeCB.Location = New System.Drawing.Point(237, 83)
        Me.FontSizeCB.Name = "FontSizeCB"
        Me.FontSizeCB.Size = New System.Drawing.Size(45, 22)
        Me.FontSizeCB.TabIndex = 19
        '
        'FontUnderline
        '
        Me.FontUnderline.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FontUnderline.Location = New System.Drawing.Point(84, 83)
        Me.FontUnderline.Name = "FontUnderline"
        Me.FontUnderline.Size = New System.Drawing.Size(27, 23)
        Me.FontUnderline.TabIndex = 18
        Me.FontUnderline.Tag = "<ignore>"
        Me.FontUnderline.Text = "U"
        Me.FontUnderline.UseVisualStyleBackColor = True
        '
        'FontItalic
        '
        Me.FontItalic.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FontItalic.Location = New System.Drawing.Point(51, 83)
        Me.FontItalic.Name = "FontItalic"
        Me.FontItalic.Size = New System.Drawing.Size(27, 23)
        Me.FontItalic.TabIndex = 17
        Me.FontItalic.Tag = "<ignore>"
        Me.FontItalic.Text = "I"
        Me.FontItalic.UseVisualStyleBackColor = True
        '
        'FontBold
        '
        Me.FontBold.Location = New System.Drawing.Point(18, 83)
        Me.FontBold.Name = "FontBold"
        Me.FontBold.Size = New System.Drawing.Size(27, 23)
        Me.FontBold.TabIndex = 16
        Me.FontBold.Tag = "<ignore>"
        Me.FontBold.Text = "B"
        Me.FontBold.UseVisualStyleBackColor = True
        '
        'TextBoxBericht
        '
        Me.TextBoxBericht.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBericht.EnableAutoDragDrop = True
        Me.TextBoxBericht.HideSelection = False
        Me.TextBoxBericht.Location = New System.Drawing.Point(18, 112)
        Me.TextBoxBericht.Name = "TextBoxBericht"
        Me.TextBoxBericht.ShowSelectionMargin = True
        Me.TextBoxBericht.Size = New System.Drawing.Size(552, 450)
        Me.TextBoxBericht.TabIndex = 15
        Me.TextBoxBericht.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(15, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Tag = "<Content:>"
        Me.Label5.Text = "Content:"
        '
        'VerwijderBijlageBtn
        '
        Me.VerwijderBijlageBtn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerwijderBijlageBtn.Location = New System.Drawing.Point(52, 117)
        Me.VerwijderBijlageBtn.Name = "VerwijderBijlageBtn"
        Me.VerwijderBijlageBtn.Size = New System.Drawing.Size(31, 23)
        Me.VerwijderBijlageBtn.TabIndex = 15
        Me.VerwijderBijlageBtn.Tag = "<ignore>"
        Me.VerwijderBijlageBtn.Text = "-"
        Me.VerwijderBijlageBtn.UseVisualStyleBackColor = True
        '
        'lstAttachment
        '
        Me.lstAttachment.AllowDrop = True
        Me.lstAttachment.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAttachment.FormattingEnabled = True
        Me.lstAttachment.HorizontalScrollbar = True
        Me.lstAttachment.ItemHeight = 14
        Me.lstAttachment.Location = New System.Drawing.Point(15, 27)
        Me.lstAttachment.Name = "lstAttachment"
        Me.lstAttachment.ScrollAlwaysVisible = True
        Me.lstAttachment.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstAttachment.Size = New System.Drawing.Size(257, 74)
        Me.lstAttachment.TabIndex = 14
        '
        'HelpBijlage
        '
        Me.HelpBijlage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpBijlage.Location = New System.Drawing.Point(245, 117)
        Me.HelpBijlage.Name = "HelpBijlage"
        Me.HelpBijlage.Size = New System.Drawing.Size(27, 23)
        Me.HelpBijlage.TabIndex = 13
        Me.HelpBijlage.Tag = "<ignore>"
        Me.HelpBijlage.Text = "?"
        Me.HelpBijlage.UseVisualStyleBackColor = True
        '
        'VoegBijlageToeBtn
        '
        Me.VoegBijlageToeBtn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VoegBijlageToeBtn.Location = New System.Drawing.Point(15, 117)
        Me.VoegBijlageToeBtn.Name = "VoegBijlageToeBtn"
        Me.VoegBijlageToeBtn.Size = New System.Drawing.Size(31, 23)
        Me.VoegBijlageToeBtn.TabIndex = 11
        Me.VoegBijlageToeBtn.Tag = "<ignore>"
        Me.VoegBijlageToeBtn.Text = "+"
        Me.VoegBijlageToeBtn.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Fontregular)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.FontTypeCB)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.FontSizeCB)
        Me.GroupBox3.Controls.Add(Me.FontUnderline)
        Me.GroupBox3.Controls.Add(Me.FontItalic)
        Me.GroupBox3.Controls.Add(Me.FontBold)
        Me.GroupBox3.Controls.Add(Me.TextBoxBericht)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.TextBoxOnderwerp)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(20, 124)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(583, 568)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = "<Message>"
        Me.GroupBox3.Text = "Message"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 12
        Me.Label4.Tag = "<Subject:>"
        Me.Label4.Text = "Subject:"
        '
        'TextBoxOnderwerp
        '
        Me.TextBoxOnderwerp.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TextBoxOnderwerp.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.RecentlyUsedList
        Me.TextBoxOnderwerp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOnderwerp.Location = New System.Drawing.Point(18, 35)
        Me.TextBoxOnderwerp.Name = "TextBoxOnderwerp"
        Me.TextBoxOnderwerp.Size = New System.Drawing.Size(506, 22)
        Me.TextBoxOnderwerp.TabIndex = 11
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.VerwijderBijlageBtn)
        Me.GroupBox2.Controls.Add(Me.lstAttachment)
        Me.GroupBox2.Controls.Add(Me.HelpBijlage)
        Me.GroupBox2.Controls.Add(Me.VoegBijlageToeBtn)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(10, 442)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(284, 151)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<Attachment(s) :>"
        Me.GroupBox2.Text = "Attachment(s) :"
        '
        'HelpZendwijze
        '
        Me.HelpZendwijze.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpZendwijze.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpZendwijze.Location = New System.Drawing.Point(236, 18)
        Me.HelpZendwijze.Name = "HelpZendwijze"
        Me.HelpZendwijze.Size = New System.Drawing.Size(27, 23)
        Me.HelpZendwijze.TabIndex = 24
        Me.HelpZendwijze.Tag = "<ignore>"
        Me.HelpZendwijze.Text = "?"
        Me.HelpZendwijze.UseVisualStyleBackColor = True
        '
        'RadReadRNo
        '
        Me.RadReadRNo.AutoSize = True
        Me.RadReadRNo.Checked = True
        Me.RadReadRNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadReadRNo.Location = New System.Drawing.Point(18, 47)
        Me.RadReadRNo.Name = "RadReadRNo"
        Me.RadReadRNo.Size = New System.Drawing.Size(42, 20)
        Me.RadReadRNo.TabIndex = 23
        Me.RadReadRNo.TabStop = True
        Me.RadReadRNo.Tag = "<No>"
        Me.RadReadRNo.Text = "No"
        Me.RadReadRNo.UseVisualStyleBackColor = True
        '
        'RadSendBulk
        '
        Me.RadSendBulk.AutoSize = True
        Me.RadSendBulk.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadSendBulk.Location = New System.Drawing.Point(18, 21)
        Me.RadSendBulk.Name = "RadSendBulk"
        Me.RadSendBulk.Size = New System.Drawing.Size(52, 20)
        Me.RadSendBulk.TabIndex = 22
        Me.RadSendBulk.Tag = "<Bulk>"
        Me.RadSendBulk.Text = "Bulk"
        Me.RadSendBulk.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RadStylePlain)
        Me.GroupBox7.Controls.Add(Me.RadStyleHtml)
        Me.GroupBox7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(7, 247)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(131, 81)
        Me.GroupBox7.TabIndex = 25
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Tag = "<Style>"
        Me.GroupBox7.Text = "Style"
        '
        'RadStylePlain
        '
        Me.RadStylePlain.AutoSize = True
        Me.RadStylePlain.Checked = True
        Me.RadStylePlain.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadStylePlain.Location = New System.Drawing.Point(18, 21)
        Me.RadStylePlain.Name = "RadStylePlain"
        Me.RadStylePlain.Size = New System.Drawing.Size(81, 20)
        Me.RadStylePlain.TabIndex = 22
        Me.RadStylePlain.TabStop = True
        Me.RadStylePlain.Tag = "<Plain text>"
        Me.RadStylePlain.Text = "Plain text"
        Me.RadStylePlain.UseVisualStyleBackColor = True
        '
        'RadReadRYes
        '
        Me.RadReadRYes.AutoSize = True
        Me.RadReadRYes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadReadRYes.Location = New System.Drawing.Point(18, 21)
        Me.RadReadRYes.Name = "RadReadRYes"
        Me.RadReadRYes.Size = New System.Drawing.Size(48, 20)
        Me.RadReadRYes.TabIndex = 22
        Me.RadReadRYes.Tag = "<Yes>"
        Me.RadReadRYes.Text = "Yes"
        Me.RadReadRYes.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadReadRYes)
        Me.GroupBox8.Controls.Add(Me.RadReadRNo)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(144, 247)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(138, 81)
        Me.GroupBox8.TabIndex = 26
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Tag = "<Receipt>"
        Me.GroupBox8.Text = "Receipt"
        '
        'RadSendUnique
        '
        Me.RadSendUnique.AutoSize = True
        Me.RadSendUnique.Checked = True
        Me.RadSendUnique.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadSendUnique.Location = New System.Drawing.Point(106, 21)
        Me.RadSendUnique.Name = "RadSendUnique"
        Me.RadSendUnique.Size = New System.Drawing.Size(93, 20)
        Me.RadSendUnique.TabIndex = 23
        Me.RadSendUnique.TabStop = True
        Me.RadSendUnique.Tag = "<One by one>"
        Me.RadSendUnique.Text = "One by one"
        Me.RadSendUnique.UseVisualStyleBackColor = True
        '
        'AnnuleerBtn
        '
        Me.AnnuleerBtn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnnuleerBtn.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnnuleerBtn.ForeColor = System.Drawing.Color.DarkRed
        Me.AnnuleerBtn.Location = New System.Drawing.Point(10, 71)
        Me.AnnuleerBtn.Name = "AnnuleerBtn"
        Me.AnnuleerBtn.Size = New System.Drawing.Size(275, 32)
        Me.AnnuleerBtn.TabIndex = 4
        Me.AnnuleerBtn.Tag = "<Cancel>"
        Me.AnnuleerBtn.Text = "Cancel"
        Me.AnnuleerBtn.UseVisualStyleBackColor = True
        '
        'SendButton
        '
        Me.SendButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SendButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SendButton.ForeColor = System.Drawing.Color.OliveDrab
        Me.SendButton.Location = New System.Drawing.Point(10, 21)
        Me.SendButton.Name = "SendButton"
        Me.SendButton.Size = New System.Drawing.Size(275, 44)
        Me.SendButton.TabIndex = 3
        Me.SendButton.Tag = "<Send>"
        Me.SendButton.Text = "Send"
        Me.SendButton.UseVisualStyleBackColor = True
        '
        'ofd
        '
        Me.ofd.FileName = "OpenFileDialog1"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.GroupBox10)
        Me.GroupBox4.Controls.Add(Me.GroupBox35)
        Me.GroupBox4.Controls.Add(Me.GroupBox9)
        Me.GroupBox4.Controls.Add(Me.GroupBox8)
        Me.GroupBox4.Controls.Add(Me.GroupBox7)
        Me.GroupBox4.Controls.Add(Me.AnnuleerBtn)
        Me.GroupBox4.Controls.Add(Me.GroupBox6)
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Controls.Add(Me.GroupBox2)
        Me.GroupBox4.Controls.Add(Me.SendButton)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(602, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(294, 676)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Tag = "<Options>"
        Me.GroupBox4.Text = "Options"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CbSignature)
        Me.GroupBox10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(13, 599)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(282, 68)
        Me.GroupBox10.TabIndex = 33
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Tag = "<Signature>"
        Me.GroupBox10.Text = "Signature"
        '
        'CbSignature
        '
        Me.CbSignature.DisplayMember = """fileName"""
        Me.CbSignature.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbSignature.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbSignature.FormattingEnabled = True
        Me.CbSignature.Location = New System.Drawing.Point(6, 27)
        Me.CbSignature.Name = "CbSignature"
        Me.CbSignature.Size = New System.Drawing.Size(270, 24)
        Me.CbSignature.TabIndex = 18
        Me.CbSignature.ValueMember = """filePath"""
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.HelpOwnCopy)
        Me.GroupBox35.Controls.Add(Me.RadOwnCopyYes)
        Me.GroupBox35.Controls.Add(Me.RadOwnCopyNo)
        Me.GroupBox35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox35.Location = New System.Drawing.Point(13, 389)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(269, 51)
        Me.GroupBox35.TabIndex = 32
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Tag = "<Own copy>"
        Me.GroupBox35.Text = "Own copy"
        '
        'HelpOwnCopy
        '
        Me.HelpOwnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpOwnCopy.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpOwnCopy.Location = New System.Drawing.Point(236, 18)
        Me.HelpOwnCopy.Name = "HelpOwnCopy"
        Me.HelpOwnCopy.Size = New System.Drawing.Size(27, 23)
        Me.HelpOwnCopy.TabIndex = 25
        Me.HelpOwnCopy.Tag = "<ignore>"
        Me.HelpOwnCopy.Text = "?"
        Me.HelpOwnCopy.UseVisualStyleBackColor = True
        '
        'RadOwnCopyYes
        '
        Me.RadOwnCopyYes.AutoSize = True
        Me.RadOwnCopyYes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadOwnCopyYes.Location = New System.Drawing.Point(18, 21)
        Me.RadOwnCopyYes.Name = "RadOwnCopyYes"
        Me.RadOwnCopyYes.Size = New System.Drawing.Size(48, 20)
        Me.RadOwnCopyYes.TabIndex = 22
        Me.RadOwnCopyYes.Tag = "<Yes>"
        Me.RadOwnCopyYes.Text = "Yes"
        Me.RadOwnCopyYes.UseVisualStyleBackColor = True
        '
        'RadOwnCopyNo
        '
        Me.RadOwnCopyNo.AutoSize = True
        Me.RadOwnCopyNo.Checked = True
        Me.RadOwnCopyNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadOwnCopyNo.Location = New System.Drawing.Point(89, 21)
        Me.RadOwnCopyNo.Name = "RadOwnCopyNo"
        Me.RadOwnCopyNo.Size = New System.Drawing.Size(42, 20)
        Me.RadOwnCopyNo.TabIndex = 23
        Me.RadOwnCopyNo.TabStop = True
        Me.RadOwnCopyNo.Tag = "<No>"
        Me.RadOwnCopyNo.Text = "No"
        Me.RadOwnCopyNo.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.HelpZendwijze)
        Me.GroupBox9.Controls.Add(Me.RadSendBulk)
        Me.GroupBox9.Controls.Add(Me.RadSendUnique)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(13, 334)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(269, 49)
        Me.GroupBox9.TabIndex = 27
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Tag = "<Method>"
        Me.GroupBox9.Text = "Method"
        '
        'm_Mail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(900, 700)
        Me.ClientSize = New System.Drawing.Size(908, 730)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "m_Mail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Tag = "<Mail>"
        Me.Text = "m_Mail"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpBcc As System.Windows.Forms.Button
    Friend WithEvents HelpCc As System.Windows.Forms.Button
    Friend WithEvents HelpAan As System.Windows.Forms.Button
    Friend WithEvents SelectBccBtn As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBcc As System.Windows.Forms.TextBox
    Friend WithEvents SelectCcBtn As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCc As System.Windows.Forms.TextBox
    Friend WithEvents SelectAanBtn As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAan As System.Windows.Forms.TextBox
    Friend WithEvents CbTemplate As System.Windows.Forms.ComboBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TSStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadHigh As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RadLow As System.Windows.Forms.RadioButton
    Friend WithEvents RadNormal As System.Windows.Forms.RadioButton
    Friend WithEvents Fontregular As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents FontTypeCB As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents RadStyleHtml As System.Windows.Forms.RadioButton
    Friend WithEvents FontSizeCB As System.Windows.Forms.ComboBox
    Friend WithEvents FontUnderline As System.Windows.Forms.Button
    Friend WithEvents FontItalic As System.Windows.Forms.Button
    Friend WithEvents FontBold As System.Windows.Forms.Button
    Friend WithEvents TextBoxBericht As System.Windows.Forms.RichTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents VerwijderBijlageBtn As System.Windows.Forms.Button
    Friend WithEvents lstAttachment As System.Windows.Forms.ListBox
    Friend WithEvents HelpBijlage As System.Windows.Forms.Button
    Friend WithEvents VoegBijlageToeBtn As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxOnderwerp As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents HelpZendwijze As System.Windows.Forms.Button
    Friend WithEvents RadReadRNo As System.Windows.Forms.RadioButton
    Friend WithEvents RadSendBulk As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents RadStylePlain As System.Windows.Forms.RadioButton
    Friend WithEvents RadReadRYes As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents RadSendUnique As System.Windows.Forms.RadioButton
    Friend WithEvents AnnuleerBtn As System.Windows.Forms.Button
    Friend WithEvents SendButton As System.Windows.Forms.Button
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox35 As System.Windows.Forms.GroupBox
    Friend WithEvents HelpOwnCopy As System.Windows.Forms.Button
    Friend WithEvents RadOwnCopyYes As System.Windows.Forms.RadioButton
    Friend WithEvents RadOwnCopyNo As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents CbSignature As System.Windows.Forms.ComboBox
End Class
