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
        Me.ExportCheckBox = New System.Windows.Forms.CheckBox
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
        Me.EmailCheckBox = New System.Windows.Forms.CheckBox
        Me.TestModeCheckBox = New System.Windows.Forms.CheckBox
        Me.ReferenceLabel = New System.Windows.Forms.Label
        Me.ReferenceTextBox = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.NotifyCheckBox = New System.Windows.Forms.CheckBox
        Me.PrintCheckBox = New System.Windows.Forms.CheckBox
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.GeneralTab = New System.Windows.Forms.TabPage
        Me.StartDatePicker = New System.Windows.Forms.DateTimePicker
        Me.ActiveCheckBox = New System.Windows.Forms.CheckBox
        Me.PaymentTypeComboBox = New System.Windows.Forms.ComboBox
        Me.CustomerFieldLabel = New System.Windows.Forms.Label
        Me.ArchiveCheckBox = New System.Windows.Forms.CheckBox
        Me.OptionsPanel = New System.Windows.Forms.Panel
        Me.ManualRadio = New System.Windows.Forms.RadioButton
        Me.AutomaticRadio = New System.Windows.Forms.RadioButton
        Me.PercentPanel = New System.Windows.Forms.Panel
        Me.DebitPanel = New System.Windows.Forms.Panel
        Me.DebitLabel = New System.Windows.Forms.Label
        Me.PercentNumeric = New System.Windows.Forms.NumericUpDown
        Me.CreditRadio = New System.Windows.Forms.RadioButton
        Me.DebitRadio = New System.Windows.Forms.RadioButton
        Me.EstimateLabel = New System.Windows.Forms.Label
        Me.SurchargeCheckBox = New System.Windows.Forms.CheckBox
        Me.RoundingCheckBox = New System.Windows.Forms.CheckBox
        Me.SurchargeLabel = New System.Windows.Forms.Label
        Me.SurchargePanel = New System.Windows.Forms.Panel
        Me.RateLabel = New System.Windows.Forms.Label
        Me.MinimumLabel = New System.Windows.Forms.Label
        Me.MaximumLabel = New System.Windows.Forms.Label
        Me.RateNumeric = New System.Windows.Forms.NumericUpDown
        Me.MinimumNumeric = New System.Windows.Forms.NumericUpDown
        Me.MaximumNumeric = New System.Windows.Forms.NumericUpDown
        Me.FeeLabel = New System.Windows.Forms.Label
        Me.FeeCheckBox = New System.Windows.Forms.CheckBox
        Me.FeePanel = New System.Windows.Forms.Panel
        Me.FlatFeeRadio = New System.Windows.Forms.RadioButton
        Me.PercentFeeRadio = New System.Windows.Forms.RadioButton
        Me.PercentLabel = New System.Windows.Forms.Label
        Me.ShowInactiveCheckBox = New System.Windows.Forms.CheckBox
        Me.EnableOnlineCheckBox = New System.Windows.Forms.CheckBox
        Me.BankAccountComboBox = New System.Windows.Forms.ComboBox
        Me.CustomerNameLabel = New System.Windows.Forms.Label
        Me.CardTypeComboBox = New System.Windows.Forms.ComboBox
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
        Me.OptionsPanel.SuspendLayout()
        Me.PercentPanel.SuspendLayout()
        Me.DebitPanel.SuspendLayout()
        CType(Me.PercentNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SurchargePanel.SuspendLayout()
        CType(Me.RateNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinimumNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaximumNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.ExportCheckBox)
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
        'ExportCheckBox
        '
        Me.ExportCheckBox.AutoSize = True
        Me.ExportCheckBox.Location = New System.Drawing.Point(37, 143)
        Me.ExportCheckBox.Name = "cbxQBPriceLevel"
        Me.ExportCheckBox.Size = New System.Drawing.Size(128, 17)
        Me.ExportCheckBox.TabIndex = 47
        Me.ExportCheckBox.Text = "Use Price Levels [x]"
        Me.ExportCheckBox.UseVisualStyleBackColor = True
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
        Me.TabPage4.Controls.Add(Me.EmailCheckBox)
        Me.TabPage4.Controls.Add(Me.TestModeCheckBox)
        Me.TabPage4.Controls.Add(Me.ReferenceLabel)
        Me.TabPage4.Controls.Add(Me.ReferenceTextBox)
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
        'EmailCheckBox
        '
        Me.EmailCheckBox.AutoSize = True
        Me.EmailCheckBox.Location = New System.Drawing.Point(59, 266)
        Me.EmailCheckBox.Name = "cbxQBSingleUser"
        Me.EmailCheckBox.Size = New System.Drawing.Size(298, 17)
        Me.EmailCheckBox.TabIndex = 76
        Me.EmailCheckBox.Text = "Connect in single-user mode (some orders need multi-user)"
        Me.EmailCheckBox.UseVisualStyleBackColor = True
        '
        'TestModeCheckBox
        '
        Me.TestModeCheckBox.AutoSize = True
        Me.TestModeCheckBox.Location = New System.Drawing.Point(59, 289)
        Me.TestModeCheckBox.Name = "cbxQBCustomerFields"
        Me.TestModeCheckBox.Size = New System.Drawing.Size(308, 17)
        Me.TestModeCheckBox.TabIndex = 75
        Me.TestModeCheckBox.Text = "Customer/Supplier codes are entered from WinPelleNia"
        Me.TestModeCheckBox.UseVisualStyleBackColor = True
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
        'ReferenceTextBox
        '
        Me.ReferenceTextBox.Location = New System.Drawing.Point(59, 423)
        Me.ReferenceTextBox.Name = "txtQBMaxLines"
        Me.ReferenceTextBox.Size = New System.Drawing.Size(301, 20)
        Me.ReferenceTextBox.TabIndex = 73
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
        Me.Panel1.Controls.Add(Me.NotifyCheckBox)
        Me.Panel1.Controls.Add(Me.PrintCheckBox)
        Me.Panel1.Controls.Add(Me.RadioButton5)
        Me.Panel1.Controls.Add(Me.RadioButton6)
        Me.Panel1.Location = New System.Drawing.Point(59, 177)
        Me.Panel1.Name = "Panel6"
        Me.Panel1.Size = New System.Drawing.Size(382, 72)
        Me.Panel1.TabIndex = 28
        '
        'NotifyCheckBox
        '
        Me.NotifyCheckBox.AutoSize = True
        Me.NotifyCheckBox.Location = New System.Drawing.Point(0, 27)
        Me.NotifyCheckBox.Name = "cbxQBCashAccount"
        Me.NotifyCheckBox.Size = New System.Drawing.Size(366, 17)
        Me.NotifyCheckBox.TabIndex = 77
        Me.NotifyCheckBox.Text = "Fetch EFT/Cash Account ID from # field in customer card (or use the emplyee#)"
        Me.NotifyCheckBox.UseVisualStyleBackColor = True
        '
        'PrintCheckBox
        '
        Me.PrintCheckBox.AutoSize = True
        Me.PrintCheckBox.Location = New System.Drawing.Point(0, 48)
        Me.PrintCheckBox.Name = "cbxQBChequeAccount"
        Me.PrintCheckBox.Size = New System.Drawing.Size(328, 17)
        Me.PrintCheckBox.TabIndex = 76
        Me.PrintCheckBox.Text = "Fetch Cheque Account ID from # field in customer card ( or use reg cheque)"
        Me.PrintCheckBox.UseVisualStyleBackColor = True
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
        Me.GeneralTab.Controls.Add(Me.ActiveCheckBox)
        Me.GeneralTab.Controls.Add(Me.PaymentTypeComboBox)
        Me.GeneralTab.Controls.Add(Me.CustomerFieldLabel)
        Me.GeneralTab.Controls.Add(Me.ArchiveCheckBox)
        Me.GeneralTab.Controls.Add(Me.OptionsPanel)
        Me.GeneralTab.Controls.Add(Me.PercentPanel)
        Me.GeneralTab.Controls.Add(Me.EstimateLabel)
        Me.GeneralTab.Controls.Add(Me.SurchargeCheckBox)
        Me.GeneralTab.Controls.Add(Me.RoundingCheckBox)
        Me.GeneralTab.Controls.Add(Me.SurchargeLabel)
        Me.GeneralTab.Controls.Add(Me.SurchargePanel)
        Me.GeneralTab.Controls.Add(Me.FeeCheckBox)
        Me.GeneralTab.Controls.Add(Me.FeePanel)
        Me.GeneralTab.Controls.Add(Me.PercentLabel)
        Me.GeneralTab.Controls.Add(Me.ShowInactiveCheckBox)
        Me.GeneralTab.Controls.Add(Me.EnableOnlineCheckBox)
        Me.GeneralTab.Controls.Add(Me.BankAccountComboBox)
        Me.GeneralTab.Controls.Add(Me.CustomerNameLabel)
        Me.GeneralTab.Controls.Add(Me.CardTypeComboBox)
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
        'ActiveCheckBox
        '
        Me.ActiveCheckBox.AutoSize = True
        Me.ActiveCheckBox.Location = New System.Drawing.Point(45, 438)
        Me.ActiveCheckBox.Name = "cbxQBUseShipDateAsDueDate"
        Me.ActiveCheckBox.Size = New System.Drawing.Size(259, 17)
        Me.ActiveCheckBox.TabIndex = 80
        Me.ActiveCheckBox.Text = "If empty, use this as the due date for Invoices"
        Me.ActiveCheckBox.UseVisualStyleBackColor = True
        '
        'PaymentTypeComboBox
        '
        Me.PaymentTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PaymentTypeComboBox.FormattingEnabled = True
        Me.PaymentTypeComboBox.Items.AddRange(New Object() {"Company File Card 2 (normal position)", "Company File Card 3", "Company File Card 4", "Company File Card 5", "Company File Card 6"})
        Me.PaymentTypeComboBox.Location = New System.Drawing.Point(280, 34)
        Me.PaymentTypeComboBox.Name = "cbxQBCusCode2Location"
        Me.PaymentTypeComboBox.Size = New System.Drawing.Size(135, 21)
        Me.PaymentTypeComboBox.TabIndex = 77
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
        'ArchiveCheckBox
        '
        Me.ArchiveCheckBox.AutoSize = True
        Me.ArchiveCheckBox.Location = New System.Drawing.Point(45, 343)
        Me.ArchiveCheckBox.Name = "cbxQBCusCode2Organize"
        Me.ArchiveCheckBox.Size = New System.Drawing.Size(204, 17)
        Me.ArchiveCheckBox.TabIndex = 75
        Me.ArchiveCheckBox.Text = "Customer Name (and ID) reversed"
        Me.ArchiveCheckBox.UseVisualStyleBackColor = True
        '
        'OptionsPanel
        '
        Me.OptionsPanel.Controls.Add(Me.ManualRadio)
        Me.OptionsPanel.Controls.Add(Me.AutomaticRadio)
        Me.OptionsPanel.Location = New System.Drawing.Point(69, 402)
        Me.OptionsPanel.Name = StringDecoder.ResolveString(-86024552)
        Me.OptionsPanel.Size = New System.Drawing.Size(380, 21)
        Me.OptionsPanel.TabIndex = 74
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
        Me.PercentPanel.Controls.Add(Me.DebitPanel)
        Me.PercentPanel.Controls.Add(Me.CreditRadio)
        Me.PercentPanel.Controls.Add(Me.DebitRadio)
        Me.PercentPanel.Location = New System.Drawing.Point(58, 488)
        Me.PercentPanel.Name = "Panel8"
        Me.PercentPanel.Size = New System.Drawing.Size(350, 88)
        Me.PercentPanel.TabIndex = 72
        '
        'DebitPanel
        '
        Me.DebitPanel.Controls.Add(Me.DebitLabel)
        Me.DebitPanel.Controls.Add(Me.PercentNumeric)
        Me.DebitPanel.Location = New System.Drawing.Point(15, 57)
        Me.DebitPanel.Name = StringDecoder.ResolveString(-86024703)
        Me.DebitPanel.Size = New System.Drawing.Size(334, 30)
        Me.DebitPanel.TabIndex = 75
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
        'PercentNumeric
        '
        Me.PercentNumeric.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercentNumeric.Location = New System.Drawing.Point(103, 5)
        Me.PercentNumeric.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.PercentNumeric.Name = "cboItemPriceChange"
        Me.PercentNumeric.Size = New System.Drawing.Size(104, 21)
        Me.PercentNumeric.TabIndex = 50
        '
        'CreditRadio
        '
        Me.CreditRadio.AutoSize = True
        Me.CreditRadio.Location = New System.Drawing.Point(10, 25)
        Me.CreditRadio.Name = StringDecoder.ResolveString(-86027859)
        Me.CreditRadio.Size = New System.Drawing.Size(318, 30)
        Me.CreditRadio.TabIndex = 52
        Me.CreditRadio.Text = StringDecoder.ResolveString(-86027903)
        Me.CreditRadio.UseVisualStyleBackColor = True
        '
        'DebitRadio
        '
        Me.DebitRadio.AutoSize = True
        Me.DebitRadio.Checked = True
        Me.DebitRadio.Location = New System.Drawing.Point(10, 3)
        Me.DebitRadio.Name = StringDecoder.ResolveString(-86028027)
        Me.DebitRadio.Size = New System.Drawing.Size(154, 17)
        Me.DebitRadio.TabIndex = 51
        Me.DebitRadio.TabStop = True
        Me.DebitRadio.Text = StringDecoder.ResolveString(-86027910)
        Me.DebitRadio.UseVisualStyleBackColor = True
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
        'SurchargeCheckBox
        '
        Me.SurchargeCheckBox.AutoSize = True
        Me.SurchargeCheckBox.Location = New System.Drawing.Point(245, 121)
        Me.SurchargeCheckBox.Name = StringDecoder.ResolveString(-86028121)
        Me.SurchargeCheckBox.Size = New System.Drawing.Size(163, 17)
        Me.SurchargeCheckBox.TabIndex = 70
        Me.SurchargeCheckBox.Text = StringDecoder.ResolveString(-86028157)
        Me.SurchargeCheckBox.UseVisualStyleBackColor = True
        '
        'RoundingCheckBox
        '
        Me.RoundingCheckBox.AutoSize = True
        Me.RoundingCheckBox.Location = New System.Drawing.Point(259, 343)
        Me.RoundingCheckBox.Name = StringDecoder.ResolveString(-86028064)
        Me.RoundingCheckBox.Size = New System.Drawing.Size(204, 17)
        Me.RoundingCheckBox.TabIndex = 69
        Me.RoundingCheckBox.Text = StringDecoder.ResolveString(-86028095)
        Me.RoundingCheckBox.UseVisualStyleBackColor = True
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
        'SurchargePanel
        '
        Me.SurchargePanel.Controls.Add(Me.RateLabel)
        Me.SurchargePanel.Controls.Add(Me.MinimumLabel)
        Me.SurchargePanel.Controls.Add(Me.MaximumLabel)
        Me.SurchargePanel.Controls.Add(Me.RateNumeric)
        Me.SurchargePanel.Controls.Add(Me.MinimumNumeric)
        Me.SurchargePanel.Controls.Add(Me.MaximumNumeric)
        Me.SurchargePanel.Controls.Add(Me.FeeLabel)
        Me.SurchargePanel.Location = New System.Drawing.Point(58, 167)
        Me.SurchargePanel.Name = StringDecoder.ResolveString(-86028172)
        Me.SurchargePanel.Size = New System.Drawing.Size(321, 55)
        Me.SurchargePanel.TabIndex = 67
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
        'RateNumeric
        '
        Me.RateNumeric.DecimalPlaces = 2
        Me.RateNumeric.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RateNumeric.Location = New System.Drawing.Point(217, 23)
        Me.RateNumeric.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.RateNumeric.Name = "NumericUpDown2"
        Me.RateNumeric.Size = New System.Drawing.Size(93, 21)
        Me.RateNumeric.TabIndex = 52
        '
        'MinimumNumeric
        '
        Me.MinimumNumeric.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumNumeric.Location = New System.Drawing.Point(125, 23)
        Me.MinimumNumeric.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.MinimumNumeric.Name = StringDecoder.ResolveString(-86027383)
        Me.MinimumNumeric.Size = New System.Drawing.Size(66, 21)
        Me.MinimumNumeric.TabIndex = 51
        '
        'MaximumNumeric
        '
        Me.MaximumNumeric.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximumNumeric.Location = New System.Drawing.Point(9, 23)
        Me.MaximumNumeric.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.MaximumNumeric.Name = StringDecoder.ResolveString(-86027293)
        Me.MaximumNumeric.Size = New System.Drawing.Size(104, 21)
        Me.MaximumNumeric.TabIndex = 50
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
        'FeeCheckBox
        '
        Me.FeeCheckBox.AutoSize = True
        Me.FeeCheckBox.Location = New System.Drawing.Point(49, 149)
        Me.FeeCheckBox.Name = "cbxPriceLevelsChoose"
        Me.FeeCheckBox.Size = New System.Drawing.Size(308, 17)
        Me.FeeCheckBox.TabIndex = 66
        Me.FeeCheckBox.Text = "Always prompt for Price if more than one price is available."
        Me.FeeCheckBox.UseVisualStyleBackColor = True
        '
        'FeePanel
        '
        Me.FeePanel.Controls.Add(Me.FlatFeeRadio)
        Me.FeePanel.Controls.Add(Me.PercentFeeRadio)
        Me.FeePanel.Location = New System.Drawing.Point(68, 255)
        Me.FeePanel.Name = "Panel7"
        Me.FeePanel.Size = New System.Drawing.Size(276, 55)
        Me.FeePanel.TabIndex = 65
        '
        'FlatFeeRadio
        '
        Me.FlatFeeRadio.AutoSize = True
        Me.FlatFeeRadio.Location = New System.Drawing.Point(0, 27)
        Me.FlatFeeRadio.Name = "cbxQBSupCode2Organize"
        Me.FlatFeeRadio.Size = New System.Drawing.Size(233, 17)
        Me.FlatFeeRadio.TabIndex = 26
        Me.FlatFeeRadio.Text = "Supplier Name (and SCode) reversed "
        Me.FlatFeeRadio.UseVisualStyleBackColor = True
        '
        'PercentFeeRadio
        '
        Me.PercentFeeRadio.AutoSize = True
        Me.PercentFeeRadio.Checked = True
        Me.PercentFeeRadio.Location = New System.Drawing.Point(0, 3)
        Me.PercentFeeRadio.Name = "cbxQBSupCode1Organize"
        Me.PercentFeeRadio.Size = New System.Drawing.Size(275, 17)
        Me.PercentFeeRadio.TabIndex = 25
        Me.PercentFeeRadio.TabStop = True
        Me.PercentFeeRadio.Text = "Supplier Name (and ID) reversed with 'SCode' field"
        Me.PercentFeeRadio.UseVisualStyleBackColor = True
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
        'ShowInactiveCheckBox
        '
        Me.ShowInactiveCheckBox.AutoSize = True
        Me.ShowInactiveCheckBox.Location = New System.Drawing.Point(45, 381)
        Me.ShowInactiveCheckBox.Name = "cbxQBCusCode2Code"
        Me.ShowInactiveCheckBox.Size = New System.Drawing.Size(323, 17)
        Me.ShowInactiveCheckBox.TabIndex = 63
        Me.ShowInactiveCheckBox.Text = "Fetch Customer Code/Name and use these that shares the Title ID."
        Me.ShowInactiveCheckBox.UseVisualStyleBackColor = True
        '
        'EnableOnlineCheckBox
        '
        Me.EnableOnlineCheckBox.AutoSize = True
        Me.EnableOnlineCheckBox.Location = New System.Drawing.Point(49, 121)
        Me.EnableOnlineCheckBox.Name = StringDecoder.ResolveString(-86026830)
        Me.EnableOnlineCheckBox.Size = New System.Drawing.Size(162, 17)
        Me.EnableOnlineCheckBox.TabIndex = 62
        Me.EnableOnlineCheckBox.Text = StringDecoder.ResolveString(-86026833)
        Me.EnableOnlineCheckBox.UseVisualStyleBackColor = True
        '
        'BankAccountComboBox
        '
        Me.BankAccountComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BankAccountComboBox.FormattingEnabled = True
        Me.BankAccountComboBox.Location = New System.Drawing.Point(70, 87)
        Me.BankAccountComboBox.Name = "cboQBItemsIDorName"
        Me.BankAccountComboBox.Size = New System.Drawing.Size(169, 21)
        Me.BankAccountComboBox.TabIndex = 61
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
        'CardTypeComboBox
        '
        Me.CardTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CardTypeComboBox.FormattingEnabled = True
        Me.CardTypeComboBox.Location = New System.Drawing.Point(69, 34)
        Me.CardTypeComboBox.Name = "cbxQBCusCode1Code"
        Me.CardTypeComboBox.Size = New System.Drawing.Size(169, 21)
        Me.CardTypeComboBox.TabIndex = 59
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
        Me.OptionsPanel.ResumeLayout(False)
        Me.OptionsPanel.PerformLayout()
        Me.PercentPanel.ResumeLayout(False)
        Me.PercentPanel.PerformLayout()
        Me.DebitPanel.ResumeLayout(False)
        Me.DebitPanel.PerformLayout()
        CType(Me.PercentNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SurchargePanel.ResumeLayout(False)
        Me.SurchargePanel.PerformLayout()
        CType(Me.RateNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinimumNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaximumNumeric, System.ComponentModel.ISupportInitialize).EndInit()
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
