Partial NotInheritable Class HostForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HostForm))
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ProxyCheckBox = New System.Windows.Forms.CheckBox
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.ProtocolComboBox = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox
        Me.HelpPictureBox = New System.Windows.Forms.PictureBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.ItemDescriptionCheckBox = New System.Windows.Forms.CheckBox
        Me.ItemDescriptionForNameCheckBox = New System.Windows.Forms.CheckBox
        Me.ReferenceLabel = New System.Windows.Forms.Label
        Me.EmailTextBox = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LessCommittedCheckBox = New System.Windows.Forms.CheckBox
        Me.MultiLocationSupportCheckBox = New System.Windows.Forms.CheckBox
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.GeneralTab = New System.Windows.Forms.TabPage
        Me.StartDatePicker = New System.Windows.Forms.DateTimePicker
        Me.UploadInvoicesCheckBox = New System.Windows.Forms.CheckBox
        Me.SaleItemSortComboBox = New System.Windows.Forms.ComboBox
        Me.CustomerFieldLabel = New System.Windows.Forms.Label
        Me.JobSyncItemNameCheckBox = New System.Windows.Forms.CheckBox
        Me.SalesPersonPanel = New System.Windows.Forms.Panel
        Me.ManualRadio = New System.Windows.Forms.RadioButton
        Me.AutomaticRadio = New System.Windows.Forms.RadioButton
        Me.PercentPanel = New System.Windows.Forms.Panel
        Me.RoundingItemPanel = New System.Windows.Forms.Panel
        Me.DebitLabel = New System.Windows.Forms.Label
        Me.RoundingItemIdNumeric = New System.Windows.Forms.NumericUpDown
        Me.RoundingItemRadio = New System.Windows.Forms.RadioButton
        Me.NoRoundingItemRadio = New System.Windows.Forms.RadioButton
        Me.EstimateLabel = New System.Windows.Forms.Label
        Me.JobCommentsCheckBox = New System.Windows.Forms.CheckBox
        Me.JobItemCommentsCheckBox = New System.Windows.Forms.CheckBox
        Me.SurchargeLabel = New System.Windows.Forms.Label
        Me.ForceItemPanel = New System.Windows.Forms.Panel
        Me.RateLabel = New System.Windows.Forms.Label
        Me.MinimumLabel = New System.Windows.Forms.Label
        Me.MaximumLabel = New System.Windows.Forms.Label
        Me.ForceItemPriceNumeric = New System.Windows.Forms.NumericUpDown
        Me.ForceItemQtyNumeric = New System.Windows.Forms.NumericUpDown
        Me.ForceItemIdNumeric = New System.Windows.Forms.NumericUpDown
        Me.FeeLabel = New System.Windows.Forms.Label
        Me.ForceItemCheckBox = New System.Windows.Forms.CheckBox
        Me.FeePanel = New System.Windows.Forms.Panel
        Me.OrderInvoiceNumberRadio = New System.Windows.Forms.RadioButton
        Me.AutoInvoiceNumberRadio = New System.Windows.Forms.RadioButton
        Me.PercentLabel = New System.Windows.Forms.Label
        Me.SalesPersonCheckBox = New System.Windows.Forms.CheckBox
        Me.TaxInclusiveCheckBox = New System.Windows.Forms.CheckBox
        Me.ExportedStatusComboBox = New System.Windows.Forms.ComboBox
        Me.CustomerNameLabel = New System.Windows.Forms.Label
        Me.FetchStatusComboBox = New System.Windows.Forms.ComboBox
        Me.CardTypeLabel = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HelpPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GeneralTab.SuspendLayout()
        Me.SalesPersonPanel.SuspendLayout()
        Me.PercentPanel.SuspendLayout()
        Me.RoundingItemPanel.SuspendLayout()
        CType(Me.RoundingItemIdNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ForceItemPanel.SuspendLayout()
        CType(Me.ForceItemPriceNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ForceItemQtyNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ForceItemIdNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FeePanel.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(392, 621)
        Me.Button1.Name = "butOK"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(12, 621)
        Me.Button2.Name = "butCancel"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "&Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(37, 71)
        Me.TextBox1.Name = "txtTitle"
        Me.TextBox1.Size = New System.Drawing.Size(199, 20)
        Me.TextBox1.TabIndex = 1
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(37, 114)
        Me.TextBox2.Name = "txtSecret"
        Me.TextBox2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox2.Size = New System.Drawing.Size(199, 20)
        Me.TextBox2.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(37, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Username"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(37, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(34, 21)
        Me.Label3.Name = "Label5"
        Me.Label3.Size = New System.Drawing.Size(266, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "The user must be set-up as an administrator on the MYOB server."
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.GeneralTab)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(1, 1)
        Me.TabControl1.Name = "tabTabs"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(477, 611)
        Me.TabControl1.TabIndex = 18
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ProxyCheckBox)
        Me.TabPage1.Controls.Add(Me.TitleLabel)
        Me.TabPage1.Controls.Add(Me.ProtocolComboBox)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.TextBox5)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.ComboBox2)
        Me.TabPage1.Controls.Add(Me.Button7)
        Me.TabPage1.Controls.Add(Me.TextBox6)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.TextBox3)
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Controls.Add(Me.Button6)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.LogoPictureBox)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.HelpPictureBox)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "tabConnection"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(469, 585)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Connection"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ProxyCheckBox
        '
        Me.ProxyCheckBox.AutoSize = True
        Me.ProxyCheckBox.Location = New System.Drawing.Point(37, 143)
        Me.ProxyCheckBox.Name = "cbxQBPriceLevel"
        Me.ProxyCheckBox.Size = New System.Drawing.Size(128, 17)
        Me.ProxyCheckBox.TabIndex = 47
        Me.ProxyCheckBox.Text = "Use Price Levels [x]"
        Me.ProxyCheckBox.UseVisualStyleBackColor = True
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Location = New System.Drawing.Point(160, 255)
        Me.TitleLabel.Name = "lblQBPriceLevel"
        Me.TitleLabel.Size = New System.Drawing.Size(80, 13)
        Me.TitleLabel.TabIndex = 46
        Me.TitleLabel.Text = "Customer List"
        '
        'ProtocolComboBox
        '
        Me.ProtocolComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ProtocolComboBox.FormattingEnabled = True
        Me.ProtocolComboBox.Items.AddRange(New Object() {"Profit margin", "Increase amount in $", "Increase %", "Multiply by"})
        Me.ProtocolComboBox.Location = New System.Drawing.Point(160, 272)
        Me.ProtocolComboBox.Name = "cbxQBLogoPath"
        Me.ProtocolComboBox.Size = New System.Drawing.Size(89, 21)
        Me.ProtocolComboBox.TabIndex = 45
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(37, 507)
        Me.Label18.Name = "Label8"
        Me.Label18.Size = New System.Drawing.Size(399, 37)
        Me.Label18.TabIndex = 44
        Me.Label18.Text = "Please disconnect from QuickBooks first. Then findsupported setups below or creat" & _
            "e a new folder and copy the base blank sample and sample_customer in the MYOB pr" & _
            "ogram lication to a target folder."
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(37, 325)
        Me.TextBox5.Name = "txtQBLinkedTxnStart"
        Me.TextBox5.Size = New System.Drawing.Size(211, 20)
        Me.TextBox5.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(37, 309)
        Me.Label16.Name = "Label14"
        Me.Label16.Size = New System.Drawing.Size(89, 13)
        Me.Label16.TabIndex = 43
        Me.Label16.Text = "Linked Txn Start#"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(37, 255)
        Me.Label15.Name = "Label10"
        Me.Label15.Size = New System.Drawing.Size(76, 13)
        Me.Label15.TabIndex = 41
        Me.Label15.Text = "User/Pwd Set"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Inventory Desc", "Inventory Desc + SKU", "Inventory Desc + Item#", "Inventory Desc and Invoice Memo", "Inventory Desc + Vendor Part#"})
        Me.ComboBox2.Location = New System.Drawing.Point(40, 272)
        Me.ComboBox2.Name = "txtSQLUserCode"
        Me.ComboBox2.Size = New System.Drawing.Size(89, 21)
        Me.ComboBox2.TabIndex = 4
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(254, 114)
        Me.Button7.Name = "butBrowseData"
        Me.Button7.Size = New System.Drawing.Size(58, 21)
        Me.Button7.TabIndex = 3
        Me.Button7.Text = "Browse"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(37, 377)
        Me.TextBox6.Name = "txtSQLPassword"
        Me.TextBox6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox6.Size = New System.Drawing.Size(211, 20)
        Me.TextBox6.TabIndex = 6
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(38, 358)
        Me.Label17.Name = "Label23"
        Me.Label17.Size = New System.Drawing.Size(142, 13)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "QB Serial Number/Password"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(38, 431)
        Me.TextBox3.Name = "txtQBBaseDataPath"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(211, 20)
        Me.TextBox3.TabIndex = 19
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(253, 476)
        Me.Button5.Name = "butBrowseLogo"
        Me.Button5.Size = New System.Drawing.Size(58, 21)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = "Browse"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(253, 430)
        Me.Button6.Name = "butBrowsePath"
        Me.Button6.Size = New System.Drawing.Size(58, 21)
        Me.Button6.TabIndex = 7
        Me.Button6.Text = "Browse"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(34, 229)
        Me.Label12.Name = "lblCaption3"
        Me.Label12.Size = New System.Drawing.Size(101, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Reseller Serial No#"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(36, 415)
        Me.Label13.Name = "lblCaption2"
        Me.Label13.Size = New System.Drawing.Size(133, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "MYOB Company Path"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(36, 461)
        Me.Label14.Name = "lblCaption1"
        Me.Label14.Size = New System.Drawing.Size(141, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Path to Logo (for Invoices)"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(37, 477)
        Me.TextBox4.Name = "txtQBCaption3"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(211, 20)
        Me.TextBox4.TabIndex = 21
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = ImageResources.GetImageFive()
        Me.LogoPictureBox.Location = New System.Drawing.Point(10, 223)
        Me.LogoPictureBox.Name = "PictureBox4"
        Me.LogoPictureBox.Size = New System.Drawing.Size(18, 19)
        Me.LogoPictureBox.TabIndex = 25
        Me.LogoPictureBox.TabStop = False
        '
        'HelpPictureBox
        '
        Me.HelpPictureBox.Image = ImageResources.GetImageSeven()
        Me.HelpPictureBox.Location = New System.Drawing.Point(13, 17)
        Me.HelpPictureBox.Name = "PictureBox3"
        Me.HelpPictureBox.Size = New System.Drawing.Size(18, 19)
        Me.HelpPictureBox.TabIndex = 9
        Me.HelpPictureBox.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.ItemDescriptionCheckBox)
        Me.TabPage4.Controls.Add(Me.ItemDescriptionForNameCheckBox)
        Me.TabPage4.Controls.Add(Me.ReferenceLabel)
        Me.TabPage4.Controls.Add(Me.EmailTextBox)
        Me.TabPage4.Controls.Add(Me.Panel2)
        Me.TabPage4.Controls.Add(Me.ComboBox1)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.CheckBox2)
        Me.TabPage4.Controls.Add(Me.Panel1)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.RadioButton3)
        Me.TabPage4.Controls.Add(Me.RadioButton4)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "tabSystem"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(469, 585)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "Output"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'ItemDescriptionCheckBox
        '
        Me.ItemDescriptionCheckBox.AutoSize = True
        Me.ItemDescriptionCheckBox.Location = New System.Drawing.Point(59, 266)
        Me.ItemDescriptionCheckBox.Name = "cbxQBSingleUser"
        Me.ItemDescriptionCheckBox.Size = New System.Drawing.Size(298, 17)
        Me.ItemDescriptionCheckBox.TabIndex = 76
        Me.ItemDescriptionCheckBox.Text = "Connect in single-user mode (some orders need multi-user)"
        Me.ItemDescriptionCheckBox.UseVisualStyleBackColor = True
        '
        'ItemDescriptionForNameCheckBox
        '
        Me.ItemDescriptionForNameCheckBox.AutoSize = True
        Me.ItemDescriptionForNameCheckBox.Location = New System.Drawing.Point(59, 289)
        Me.ItemDescriptionForNameCheckBox.Name = "cbxQBCustomerFields"
        Me.ItemDescriptionForNameCheckBox.Size = New System.Drawing.Size(308, 17)
        Me.ItemDescriptionForNameCheckBox.TabIndex = 75
        Me.ItemDescriptionForNameCheckBox.Text = "Customer/Supplier codes are entered from WinPelleNia"
        Me.ItemDescriptionForNameCheckBox.UseVisualStyleBackColor = True
        '
        'ReferenceLabel
        '
        Me.ReferenceLabel.AutoSize = True
        Me.ReferenceLabel.Location = New System.Drawing.Point(34, 405)
        Me.ReferenceLabel.Name = "Label13"
        Me.ReferenceLabel.Size = New System.Drawing.Size(194, 13)
        Me.ReferenceLabel.TabIndex = 74
        Me.ReferenceLabel.Text = "Maximum Invoice Line Items (zero=65000)"
        '
        'EmailTextBox
        '
        Me.EmailTextBox.Location = New System.Drawing.Point(59, 423)
        Me.EmailTextBox.Name = "txtQBMaxLines"
        Me.EmailTextBox.Size = New System.Drawing.Size(301, 20)
        Me.EmailTextBox.TabIndex = 73
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RadioButton7)
        Me.Panel2.Controls.Add(Me.RadioButton8)
        Me.Panel2.Controls.Add(Me.RadioButton9)
        Me.Panel2.Location = New System.Drawing.Point(59, 68)
        Me.Panel2.Name = "Panel1"
        Me.Panel2.Size = New System.Drawing.Size(422, 31)
        Me.Panel2.TabIndex = 51
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(293, 3)
        Me.RadioButton7.Name = "optQBFrontOrders"
        Me.RadioButton7.Size = New System.Drawing.Size(115, 17)
        Me.RadioButton7.TabIndex = 27
        Me.RadioButton7.Text = "Front Sale/Orders"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(153, 3)
        Me.RadioButton8.Name = "optQBFrontQuotes"
        Me.RadioButton8.Size = New System.Drawing.Size(112, 17)
        Me.RadioButton8.TabIndex = 26
        Me.RadioButton8.Text = "Front Sale/Quotes"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Checked = True
        Me.RadioButton9.Location = New System.Drawing.Point(0, 3)
        Me.RadioButton9.Name = "optQBNoSales"
        Me.RadioButton9.Size = New System.Drawing.Size(122, 17)
        Me.RadioButton9.TabIndex = 25
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "Background Data Entry"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(59, 360)
        Me.ComboBox1.Name = "cbxQBChequesProcess"
        Me.ComboBox1.Size = New System.Drawing.Size(220, 21)
        Me.ComboBox1.TabIndex = 35
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(36, 338)
        Me.Label11.Name = "Label3"
        Me.Label11.Size = New System.Drawing.Size(148, 13)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Cheques (CC/DC/Eft/cash)"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(59, 105)
        Me.CheckBox2.Name = "cbxLGInstant"
        Me.CheckBox2.Size = New System.Drawing.Size(212, 17)
        Me.CheckBox2.TabIndex = 33
        Me.CheckBox2.Text = "Process Orders Instantly (Multi-user only)"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LessCommittedCheckBox)
        Me.Panel1.Controls.Add(Me.MultiLocationSupportCheckBox)
        Me.Panel1.Controls.Add(Me.RadioButton5)
        Me.Panel1.Controls.Add(Me.RadioButton6)
        Me.Panel1.Location = New System.Drawing.Point(59, 177)
        Me.Panel1.Name = "Panel6"
        Me.Panel1.Size = New System.Drawing.Size(382, 72)
        Me.Panel1.TabIndex = 28
        '
        'LessCommittedCheckBox
        '
        Me.LessCommittedCheckBox.AutoSize = True
        Me.LessCommittedCheckBox.Location = New System.Drawing.Point(0, 27)
        Me.LessCommittedCheckBox.Name = "cbxQBCashAccount"
        Me.LessCommittedCheckBox.Size = New System.Drawing.Size(366, 17)
        Me.LessCommittedCheckBox.TabIndex = 77
        Me.LessCommittedCheckBox.Text = "Fetch EFT/Cash Account ID from # field in customer card (or use the emplyee#)"
        Me.LessCommittedCheckBox.UseVisualStyleBackColor = True
        '
        'MultiLocationSupportCheckBox
        '
        Me.MultiLocationSupportCheckBox.AutoSize = True
        Me.MultiLocationSupportCheckBox.Location = New System.Drawing.Point(0, 48)
        Me.MultiLocationSupportCheckBox.Name = "cbxQBChequeAccount"
        Me.MultiLocationSupportCheckBox.Size = New System.Drawing.Size(328, 17)
        Me.MultiLocationSupportCheckBox.TabIndex = 76
        Me.MultiLocationSupportCheckBox.Text = "Fetch Cheque Account ID from # field in customer card ( or use reg cheque)"
        Me.MultiLocationSupportCheckBox.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(143, 3)
        Me.RadioButton5.Name = "optQBUseJobMemo"
        Me.RadioButton5.Size = New System.Drawing.Size(194, 17)
        Me.RadioButton5.TabIndex = 26
        Me.RadioButton5.Text = "Use Job-ID + Memo in description"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Checked = True
        Me.RadioButton6.Location = New System.Drawing.Point(0, 3)
        Me.RadioButton6.Name = "optQBUseComment"
        Me.RadioButton6.Size = New System.Drawing.Size(137, 17)
        Me.RadioButton6.TabIndex = 25
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "Use Hire Item Comment"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(34, 155)
        Me.Label10.Name = "lblQBMemoJobs"
        Me.Label10.Size = New System.Drawing.Size(144, 13)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Output for Jobs (Projects)"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(213, 38)
        Me.RadioButton3.Name = "optQBUseMemo"
        Me.RadioButton3.Size = New System.Drawing.Size(187, 17)
        Me.RadioButton3.TabIndex = 23
        Me.RadioButton3.Text = "Use Memo in Desc field"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Checked = True
        Me.RadioButton4.Location = New System.Drawing.Point(59, 38)
        Me.RadioButton4.Name = "optQBUseName"
        Me.RadioButton4.Size = New System.Drawing.Size(140, 17)
        Me.RadioButton4.TabIndex = 22
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Use Customer Name"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(34, 15)
        Me.Label9.Name = "lblCharges"
        Me.Label9.Size = New System.Drawing.Size(90, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Output Entry Type"
        '
        'GeneralTab
        '
        Me.GeneralTab.Controls.Add(Me.StartDatePicker)
        Me.GeneralTab.Controls.Add(Me.UploadInvoicesCheckBox)
        Me.GeneralTab.Controls.Add(Me.SaleItemSortComboBox)
        Me.GeneralTab.Controls.Add(Me.CustomerFieldLabel)
        Me.GeneralTab.Controls.Add(Me.JobSyncItemNameCheckBox)
        Me.GeneralTab.Controls.Add(Me.SalesPersonPanel)
        Me.GeneralTab.Controls.Add(Me.PercentPanel)
        Me.GeneralTab.Controls.Add(Me.EstimateLabel)
        Me.GeneralTab.Controls.Add(Me.JobCommentsCheckBox)
        Me.GeneralTab.Controls.Add(Me.JobItemCommentsCheckBox)
        Me.GeneralTab.Controls.Add(Me.SurchargeLabel)
        Me.GeneralTab.Controls.Add(Me.ForceItemPanel)
        Me.GeneralTab.Controls.Add(Me.ForceItemCheckBox)
        Me.GeneralTab.Controls.Add(Me.FeePanel)
        Me.GeneralTab.Controls.Add(Me.PercentLabel)
        Me.GeneralTab.Controls.Add(Me.SalesPersonCheckBox)
        Me.GeneralTab.Controls.Add(Me.TaxInclusiveCheckBox)
        Me.GeneralTab.Controls.Add(Me.ExportedStatusComboBox)
        Me.GeneralTab.Controls.Add(Me.CustomerNameLabel)
        Me.GeneralTab.Controls.Add(Me.FetchStatusComboBox)
        Me.GeneralTab.Controls.Add(Me.CardTypeLabel)
        Me.GeneralTab.Location = New System.Drawing.Point(4, 22)
        Me.GeneralTab.Name = "tabSystem2"
        Me.GeneralTab.Padding = New System.Windows.Forms.Padding(3)
        Me.GeneralTab.Size = New System.Drawing.Size(469, 585)
        Me.GeneralTab.TabIndex = 5
        Me.GeneralTab.Text = "Output2"
        Me.GeneralTab.UseVisualStyleBackColor = True
        '
        'StartDatePicker
        '
        Me.StartDatePicker.CustomFormat = "d-MMM-yyyy"
        Me.StartDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.StartDatePicker.Location = New System.Drawing.Point(305, 436)
        Me.StartDatePicker.Name = "dtpQBShipDateDefault"
        Me.StartDatePicker.Size = New System.Drawing.Size(98, 20)
        Me.StartDatePicker.TabIndex = 81
        '
        'UploadInvoicesCheckBox
        '
        Me.UploadInvoicesCheckBox.AutoSize = True
        Me.UploadInvoicesCheckBox.Location = New System.Drawing.Point(45, 438)
        Me.UploadInvoicesCheckBox.Name = "cbxQBUseShipDateAsDueDate"
        Me.UploadInvoicesCheckBox.Size = New System.Drawing.Size(259, 17)
        Me.UploadInvoicesCheckBox.TabIndex = 80
        Me.UploadInvoicesCheckBox.Text = "If empty, use this as the due date for Invoices"
        Me.UploadInvoicesCheckBox.UseVisualStyleBackColor = True
        '
        'SaleItemSortComboBox
        '
        Me.SaleItemSortComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SaleItemSortComboBox.FormattingEnabled = True
        Me.SaleItemSortComboBox.Items.AddRange(New Object() {"Company File Card 2 (normal position)", "Company File Card 3", "Company File Card 4", "Company File Card 5", "Company File Card 6"})
        Me.SaleItemSortComboBox.Location = New System.Drawing.Point(280, 34)
        Me.SaleItemSortComboBox.Name = "cbxQBCusCode2Location"
        Me.SaleItemSortComboBox.Size = New System.Drawing.Size(135, 21)
        Me.SaleItemSortComboBox.TabIndex = 77
        '
        'CustomerFieldLabel
        '
        Me.CustomerFieldLabel.AutoSize = True
        Me.CustomerFieldLabel.Location = New System.Drawing.Point(257, 17)
        Me.CustomerFieldLabel.Name = "lblQBCusCode2Location"
        Me.CustomerFieldLabel.Size = New System.Drawing.Size(105, 13)
        Me.CustomerFieldLabel.TabIndex = 76
        Me.CustomerFieldLabel.Text = "Customer Card # field"
        '
        'JobSyncItemNameCheckBox
        '
        Me.JobSyncItemNameCheckBox.AutoSize = True
        Me.JobSyncItemNameCheckBox.Location = New System.Drawing.Point(45, 343)
        Me.JobSyncItemNameCheckBox.Name = "cbxQBCusCode2Organize"
        Me.JobSyncItemNameCheckBox.Size = New System.Drawing.Size(204, 17)
        Me.JobSyncItemNameCheckBox.TabIndex = 75
        Me.JobSyncItemNameCheckBox.Text = "Customer Name (and ID) reversed"
        Me.JobSyncItemNameCheckBox.UseVisualStyleBackColor = True
        '
        'SalesPersonPanel
        '
        Me.SalesPersonPanel.Controls.Add(Me.ManualRadio)
        Me.SalesPersonPanel.Controls.Add(Me.AutomaticRadio)
        Me.SalesPersonPanel.Location = New System.Drawing.Point(69, 402)
        Me.SalesPersonPanel.Name = StringDecoder.ResolveString(-86024552)
        Me.SalesPersonPanel.Size = New System.Drawing.Size(380, 21)
        Me.SalesPersonPanel.TabIndex = 74
        '
        'ManualRadio
        '
        Me.ManualRadio.AutoSize = True
        Me.ManualRadio.Location = New System.Drawing.Point(160, 3)
        Me.ManualRadio.Name = "optQBCusCode2Organize"
        Me.ManualRadio.Size = New System.Drawing.Size(131, 17)
        Me.ManualRadio.TabIndex = 26
        Me.ManualRadio.Text = "Organize Sales Tab"
        Me.ManualRadio.UseVisualStyleBackColor = True
        '
        'AutomaticRadio
        '
        Me.AutomaticRadio.AutoSize = True
        Me.AutomaticRadio.Checked = True
        Me.AutomaticRadio.Location = New System.Drawing.Point(0, 3)
        Me.AutomaticRadio.Name = "optLGShipQty"
        Me.AutomaticRadio.Size = New System.Drawing.Size(125, 17)
        Me.AutomaticRadio.TabIndex = 25
        Me.AutomaticRadio.TabStop = True
        Me.AutomaticRadio.Text = "Use Quantity Field"
        Me.AutomaticRadio.UseVisualStyleBackColor = True
        '
        'PercentPanel
        '
        Me.PercentPanel.Controls.Add(Me.RoundingItemPanel)
        Me.PercentPanel.Controls.Add(Me.RoundingItemRadio)
        Me.PercentPanel.Controls.Add(Me.NoRoundingItemRadio)
        Me.PercentPanel.Location = New System.Drawing.Point(58, 488)
        Me.PercentPanel.Name = "Panel8"
        Me.PercentPanel.Size = New System.Drawing.Size(350, 88)
        Me.PercentPanel.TabIndex = 72
        '
        'RoundingItemPanel
        '
        Me.RoundingItemPanel.Controls.Add(Me.DebitLabel)
        Me.RoundingItemPanel.Controls.Add(Me.RoundingItemIdNumeric)
        Me.RoundingItemPanel.Location = New System.Drawing.Point(15, 57)
        Me.RoundingItemPanel.Name = StringDecoder.ResolveString(-86024703)
        Me.RoundingItemPanel.Size = New System.Drawing.Size(334, 30)
        Me.RoundingItemPanel.TabIndex = 75
        '
        'DebitLabel
        '
        Me.DebitLabel.AutoSize = True
        Me.DebitLabel.Location = New System.Drawing.Point(12, 9)
        Me.DebitLabel.Name = StringDecoder.ResolveString(-86024588)
        Me.DebitLabel.Size = New System.Drawing.Size(79, 13)
        Me.DebitLabel.TabIndex = 74
        Me.DebitLabel.Text = "Code Location"
        '
        'RoundingItemIdNumeric
        '
        Me.RoundingItemIdNumeric.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RoundingItemIdNumeric.Location = New System.Drawing.Point(103, 5)
        Me.RoundingItemIdNumeric.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.RoundingItemIdNumeric.Name = "cboItemPriceChange"
        Me.RoundingItemIdNumeric.Size = New System.Drawing.Size(104, 21)
        Me.RoundingItemIdNumeric.TabIndex = 50
        '
        'RoundingItemRadio
        '
        Me.RoundingItemRadio.AutoSize = True
        Me.RoundingItemRadio.Location = New System.Drawing.Point(10, 25)
        Me.RoundingItemRadio.Name = StringDecoder.ResolveString(-86027859)
        Me.RoundingItemRadio.Size = New System.Drawing.Size(318, 30)
        Me.RoundingItemRadio.TabIndex = 52
        Me.RoundingItemRadio.Text = StringDecoder.ResolveString(-86027903)
        Me.RoundingItemRadio.UseVisualStyleBackColor = True
        '
        'NoRoundingItemRadio
        '
        Me.NoRoundingItemRadio.AutoSize = True
        Me.NoRoundingItemRadio.Checked = True
        Me.NoRoundingItemRadio.Location = New System.Drawing.Point(10, 3)
        Me.NoRoundingItemRadio.Name = StringDecoder.ResolveString(-86028027)
        Me.NoRoundingItemRadio.Size = New System.Drawing.Size(154, 17)
        Me.NoRoundingItemRadio.TabIndex = 51
        Me.NoRoundingItemRadio.TabStop = True
        Me.NoRoundingItemRadio.Text = StringDecoder.ResolveString(-86027910)
        Me.NoRoundingItemRadio.UseVisualStyleBackColor = True
        '
        'EstimateLabel
        '
        Me.EstimateLabel.AutoSize = True
        Me.EstimateLabel.Location = New System.Drawing.Point(46, 471)
        Me.EstimateLabel.Name = "lblItemPriceChange"
        Me.EstimateLabel.Size = New System.Drawing.Size(119, 13)
        Me.EstimateLabel.TabIndex = 49
        Me.EstimateLabel.Text = "Price Level Estimates"
        '
        'JobCommentsCheckBox
        '
        Me.JobCommentsCheckBox.AutoSize = True
        Me.JobCommentsCheckBox.Location = New System.Drawing.Point(245, 121)
        Me.JobCommentsCheckBox.Name = StringDecoder.ResolveString(-86028121)
        Me.JobCommentsCheckBox.Size = New System.Drawing.Size(163, 17)
        Me.JobCommentsCheckBox.TabIndex = 70
        Me.JobCommentsCheckBox.Text = StringDecoder.ResolveString(-86028157)
        Me.JobCommentsCheckBox.UseVisualStyleBackColor = True
        '
        'JobItemCommentsCheckBox
        '
        Me.JobItemCommentsCheckBox.AutoSize = True
        Me.JobItemCommentsCheckBox.Location = New System.Drawing.Point(259, 343)
        Me.JobItemCommentsCheckBox.Name = StringDecoder.ResolveString(-86028064)
        Me.JobItemCommentsCheckBox.Size = New System.Drawing.Size(204, 17)
        Me.JobItemCommentsCheckBox.TabIndex = 69
        Me.JobItemCommentsCheckBox.Text = StringDecoder.ResolveString(-86028095)
        Me.JobItemCommentsCheckBox.UseVisualStyleBackColor = True
        '
        'SurchargeLabel
        '
        Me.SurchargeLabel.AutoSize = True
        Me.SurchargeLabel.Location = New System.Drawing.Point(43, 321)
        Me.SurchargeLabel.Name = "Label31"
        Me.SurchargeLabel.Size = New System.Drawing.Size(101, 13)
        Me.SurchargeLabel.TabIndex = 68
        Me.SurchargeLabel.Text = "Item Code Display"
        '
        'ForceItemPanel
        '
        Me.ForceItemPanel.Controls.Add(Me.RateLabel)
        Me.ForceItemPanel.Controls.Add(Me.MinimumLabel)
        Me.ForceItemPanel.Controls.Add(Me.MaximumLabel)
        Me.ForceItemPanel.Controls.Add(Me.ForceItemPriceNumeric)
        Me.ForceItemPanel.Controls.Add(Me.ForceItemQtyNumeric)
        Me.ForceItemPanel.Controls.Add(Me.ForceItemIdNumeric)
        Me.ForceItemPanel.Controls.Add(Me.FeeLabel)
        Me.ForceItemPanel.Location = New System.Drawing.Point(58, 167)
        Me.ForceItemPanel.Name = StringDecoder.ResolveString(-86028172)
        Me.ForceItemPanel.Size = New System.Drawing.Size(321, 55)
        Me.ForceItemPanel.TabIndex = 67
        '
        'RateLabel
        '
        Me.RateLabel.AutoSize = True
        Me.RateLabel.Location = New System.Drawing.Point(214, 7)
        Me.RateLabel.Name = StringDecoder.ResolveString(-86028183)
        Me.RateLabel.Size = New System.Drawing.Size(31, 13)
        Me.RateLabel.TabIndex = 55
        Me.RateLabel.Text = StringDecoder.ResolveString(-86028197)
        '
        'MinimumLabel
        '
        Me.MinimumLabel.AutoSize = True
        Me.MinimumLabel.Location = New System.Drawing.Point(124, 7)
        Me.MinimumLabel.Name = StringDecoder.ResolveString(-86028217)
        Me.MinimumLabel.Size = New System.Drawing.Size(23, 13)
        Me.MinimumLabel.TabIndex = 54
        Me.MinimumLabel.Text = StringDecoder.ResolveString(-86027343)
        '
        'MaximumLabel
        '
        Me.MaximumLabel.AutoSize = True
        Me.MaximumLabel.Location = New System.Drawing.Point(202, 25)
        Me.MaximumLabel.Name = StringDecoder.ResolveString(-86027329)
        Me.MaximumLabel.Size = New System.Drawing.Size(13, 13)
        Me.MaximumLabel.TabIndex = 53
        Me.MaximumLabel.Text = StringDecoder.ResolveString(-86027351)
        '
        'ForceItemPriceNumeric
        '
        Me.ForceItemPriceNumeric.DecimalPlaces = 2
        Me.ForceItemPriceNumeric.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForceItemPriceNumeric.Location = New System.Drawing.Point(217, 23)
        Me.ForceItemPriceNumeric.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ForceItemPriceNumeric.Name = "NumericUpDown2"
        Me.ForceItemPriceNumeric.Size = New System.Drawing.Size(93, 21)
        Me.ForceItemPriceNumeric.TabIndex = 52
        '
        'ForceItemQtyNumeric
        '
        Me.ForceItemQtyNumeric.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForceItemQtyNumeric.Location = New System.Drawing.Point(125, 23)
        Me.ForceItemQtyNumeric.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ForceItemQtyNumeric.Name = StringDecoder.ResolveString(-86027383)
        Me.ForceItemQtyNumeric.Size = New System.Drawing.Size(66, 21)
        Me.ForceItemQtyNumeric.TabIndex = 51
        '
        'ForceItemIdNumeric
        '
        Me.ForceItemIdNumeric.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForceItemIdNumeric.Location = New System.Drawing.Point(9, 23)
        Me.ForceItemIdNumeric.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ForceItemIdNumeric.Name = StringDecoder.ResolveString(-86027293)
        Me.ForceItemIdNumeric.Size = New System.Drawing.Size(104, 21)
        Me.ForceItemIdNumeric.TabIndex = 50
        '
        'FeeLabel
        '
        Me.FeeLabel.AutoSize = True
        Me.FeeLabel.Location = New System.Drawing.Point(6, 7)
        Me.FeeLabel.Name = "Label32"
        Me.FeeLabel.Size = New System.Drawing.Size(79, 13)
        Me.FeeLabel.TabIndex = 49
        Me.FeeLabel.Text = "Code Location"
        '
        'ForceItemCheckBox
        '
        Me.ForceItemCheckBox.AutoSize = True
        Me.ForceItemCheckBox.Location = New System.Drawing.Point(49, 149)
        Me.ForceItemCheckBox.Name = "cbxPriceLevelsChoose"
        Me.ForceItemCheckBox.Size = New System.Drawing.Size(308, 17)
        Me.ForceItemCheckBox.TabIndex = 66
        Me.ForceItemCheckBox.Text = "Always prompt for Price if more than one price is available."
        Me.ForceItemCheckBox.UseVisualStyleBackColor = True
        '
        'FeePanel
        '
        Me.FeePanel.Controls.Add(Me.OrderInvoiceNumberRadio)
        Me.FeePanel.Controls.Add(Me.AutoInvoiceNumberRadio)
        Me.FeePanel.Location = New System.Drawing.Point(68, 255)
        Me.FeePanel.Name = "Panel7"
        Me.FeePanel.Size = New System.Drawing.Size(276, 55)
        Me.FeePanel.TabIndex = 65
        '
        'OrderInvoiceNumberRadio
        '
        Me.OrderInvoiceNumberRadio.AutoSize = True
        Me.OrderInvoiceNumberRadio.Location = New System.Drawing.Point(0, 27)
        Me.OrderInvoiceNumberRadio.Name = "cbxQBSupCode2Organize"
        Me.OrderInvoiceNumberRadio.Size = New System.Drawing.Size(233, 17)
        Me.OrderInvoiceNumberRadio.TabIndex = 26
        Me.OrderInvoiceNumberRadio.Text = "Supplier Name (and SCode) reversed "
        Me.OrderInvoiceNumberRadio.UseVisualStyleBackColor = True
        '
        'AutoInvoiceNumberRadio
        '
        Me.AutoInvoiceNumberRadio.AutoSize = True
        Me.AutoInvoiceNumberRadio.Checked = True
        Me.AutoInvoiceNumberRadio.Location = New System.Drawing.Point(0, 3)
        Me.AutoInvoiceNumberRadio.Name = "cbxQBSupCode1Organize"
        Me.AutoInvoiceNumberRadio.Size = New System.Drawing.Size(275, 17)
        Me.AutoInvoiceNumberRadio.TabIndex = 25
        Me.AutoInvoiceNumberRadio.TabStop = True
        Me.AutoInvoiceNumberRadio.Text = "Supplier Name (and ID) reversed with 'SCode' field"
        Me.AutoInvoiceNumberRadio.UseVisualStyleBackColor = True
        '
        'PercentLabel
        '
        Me.PercentLabel.AutoSize = True
        Me.PercentLabel.Location = New System.Drawing.Point(43, 234)
        Me.PercentLabel.Name = "Label4"
        Me.PercentLabel.Size = New System.Drawing.Size(127, 13)
        Me.PercentLabel.TabIndex = 64
        Me.PercentLabel.Text = "Item Code Max Length"
        '
        'SalesPersonCheckBox
        '
        Me.SalesPersonCheckBox.AutoSize = True
        Me.SalesPersonCheckBox.Location = New System.Drawing.Point(45, 381)
        Me.SalesPersonCheckBox.Name = "cbxQBCusCode2Code"
        Me.SalesPersonCheckBox.Size = New System.Drawing.Size(323, 17)
        Me.SalesPersonCheckBox.TabIndex = 63
        Me.SalesPersonCheckBox.Text = "Fetch Customer Code/Name and use these that shares the Title ID."
        Me.SalesPersonCheckBox.UseVisualStyleBackColor = True
        '
        'TaxInclusiveCheckBox
        '
        Me.TaxInclusiveCheckBox.AutoSize = True
        Me.TaxInclusiveCheckBox.Location = New System.Drawing.Point(49, 121)
        Me.TaxInclusiveCheckBox.Name = StringDecoder.ResolveString(-86026830)
        Me.TaxInclusiveCheckBox.Size = New System.Drawing.Size(162, 17)
        Me.TaxInclusiveCheckBox.TabIndex = 62
        Me.TaxInclusiveCheckBox.Text = StringDecoder.ResolveString(-86026833)
        Me.TaxInclusiveCheckBox.UseVisualStyleBackColor = True
        '
        'ExportedStatusComboBox
        '
        Me.ExportedStatusComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ExportedStatusComboBox.FormattingEnabled = True
        Me.ExportedStatusComboBox.Location = New System.Drawing.Point(70, 87)
        Me.ExportedStatusComboBox.Name = "cboQBItemsIDorName"
        Me.ExportedStatusComboBox.Size = New System.Drawing.Size(169, 21)
        Me.ExportedStatusComboBox.TabIndex = 61
        '
        'CustomerNameLabel
        '
        Me.CustomerNameLabel.AutoSize = True
        Me.CustomerNameLabel.Location = New System.Drawing.Point(47, 71)
        Me.CustomerNameLabel.Name = "Label9"
        Me.CustomerNameLabel.Size = New System.Drawing.Size(185, 13)
        Me.CustomerNameLabel.TabIndex = 60
        Me.CustomerNameLabel.Text = "Customer Name is put in (Fieldname)"
        '
        'FetchStatusComboBox
        '
        Me.FetchStatusComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FetchStatusComboBox.FormattingEnabled = True
        Me.FetchStatusComboBox.Location = New System.Drawing.Point(69, 34)
        Me.FetchStatusComboBox.Name = "cbxQBCusCode1Code"
        Me.FetchStatusComboBox.Size = New System.Drawing.Size(169, 21)
        Me.FetchStatusComboBox.TabIndex = 59
        '
        'CardTypeLabel
        '
        Me.CardTypeLabel.AutoSize = True
        Me.CardTypeLabel.Location = New System.Drawing.Point(46, 17)
        Me.CardTypeLabel.Name = "Label7"
        Me.CardTypeLabel.Size = New System.Drawing.Size(193, 13)
        Me.CardTypeLabel.TabIndex = 58
        Me.CardTypeLabel.Text = "Customer ID is put in (Fieldname)"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.RadioButton1)
        Me.TabPage2.Controls.Add(Me.RadioButton2)
        Me.TabPage2.Controls.Add(Me.CheckBox1)
        Me.TabPage2.Controls.Add(Me.NumericUpDown1)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.PictureBox1)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "tabTaxes"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(469, 585)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Sales Taxes"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(173, 111)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(156, 17)
        Me.RadioButton1.TabIndex = 18
        Me.RadioButton1.Text = "And Tax Exempt Code:"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(64, 111)
        Me.RadioButton2.Name = "optQBCashSaleZero"
        Me.RadioButton2.Size = New System.Drawing.Size(94, 17)
        Me.RadioButton2.TabIndex = 17
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Zero Tax Rate"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(43, 68)
        Me.CheckBox1.Name = "CheckBox10"
        Me.CheckBox1.Size = New System.Drawing.Size(18, 25)
        Me.CheckBox1.TabIndex = 16
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(123, 72)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {480, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(47, 20)
        Me.NumericUpDown1.TabIndex = 15
        Me.NumericUpDown1.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(176, 74)
        Me.Label5.Name = "Label22"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "minutes"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(61, 74)
        Me.Label6.Name = "Label21"
        Me.Label6.Size = New System.Drawing.Size(56, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Old Table:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = ImageResources.GetImageThree()
        Me.PictureBox1.Location = New System.Drawing.Point(13, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(18, 19)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(34, 21)
        Me.Label4.Name = "lbl31"
        Me.Label4.Size = New System.Drawing.Size(99, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Cash Sales are 0%"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button9)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Button8)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.Button4)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Button3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "tabAdvanced"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(469, 585)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "Touch-base"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(23, 341)
        Me.Button9.Name = "butBrowseXML"
        Me.Button9.Size = New System.Drawing.Size(107, 23)
        Me.Button9.TabIndex = 28
        Me.Button9.Text = "Open XML Dir."
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(20, 315)
        Me.Label19.Name = "Label30"
        Me.Label19.Size = New System.Drawing.Size(323, 23)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = "For Desktop Edition, use 8.1 if you have Access 2003 instead of Access 2007."
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(23, 152)
        Me.Button8.Name = StringDecoder.ResolveString(-86026264)
        Me.Button8.Size = New System.Drawing.Size(139, 23)
        Me.Button8.TabIndex = 25
        Me.Button8.Text = StringDecoder.ResolveString(-86026299)
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(20, 215)
        Me.Label8.Name = "Label29"
        Me.Label8.Size = New System.Drawing.Size(323, 46)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Files such as myimport.iif and ids.inv will be generated in this folder and reada" & _
            "ble by MYOB."
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(23, 265)
        Me.Button4.Name = StringDecoder.ResolveString(-86026504)
        Me.Button4.Size = New System.Drawing.Size(107, 23)
        Me.Button4.TabIndex = 23
        Me.Button4.Text = StringDecoder.ResolveString(-86026516)
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(20, 12)
        Me.Label7.Name = "lblControl"
        Me.Label7.Size = New System.Drawing.Size(376, 86)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = resources.GetString("lblControl.Text")
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(23, 122)
        Me.Button3.Name = "butBrowseMY"
        Me.Button3.Size = New System.Drawing.Size(139, 23)
        Me.Button3.TabIndex = 21
        Me.Button3.Text = "Open Company File"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'HostForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(479, 653)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HostForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Program Options"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HelpPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GeneralTab.ResumeLayout(False)
        Me.GeneralTab.PerformLayout()
        Me.SalesPersonPanel.ResumeLayout(False)
        Me.SalesPersonPanel.PerformLayout()
        Me.PercentPanel.ResumeLayout(False)
        Me.PercentPanel.PerformLayout()
        Me.RoundingItemPanel.ResumeLayout(False)
        Me.RoundingItemPanel.PerformLayout()
        CType(Me.RoundingItemIdNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ForceItemPanel.ResumeLayout(False)
        Me.ForceItemPanel.PerformLayout()
        CType(Me.ForceItemPriceNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ForceItemQtyNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ForceItemIdNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FeePanel.ResumeLayout(False)
        Me.FeePanel.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
