Partial NotInheritable Class HostForm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Friend WithEvents _okButton As System.Windows.Forms.Button
	Friend WithEvents _cancelButton As System.Windows.Forms.Button
	Friend WithEvents _usernameTextBox As System.Windows.Forms.TextBox
	Friend WithEvents _passwordTextBox As System.Windows.Forms.TextBox
	Friend WithEvents _usernameLabel As System.Windows.Forms.Label
	Friend WithEvents _passwordLabel As System.Windows.Forms.Label
	Friend WithEvents _pathLabel As System.Windows.Forms.Label
	Friend WithEvents _mainTabControl As System.Windows.Forms.TabControl
	Friend WithEvents _generalTabPage As System.Windows.Forms.TabPage
	Friend WithEvents _invoiceTabPage As System.Windows.Forms.TabPage
	Friend WithEvents _logoPictureBox As System.Windows.Forms.PictureBox
	Friend WithEvents _versionLabel As System.Windows.Forms.Label
	Friend WithEvents _scheduleOrdersRadioButton As System.Windows.Forms.RadioButton
	Friend WithEvents _scheduleFullRadioButton As System.Windows.Forms.RadioButton
	Friend WithEvents _scheduleEnabledCheckBox As System.Windows.Forms.CheckBox
	Friend WithEvents _scheduleIntervalNumericUpDown As System.Windows.Forms.NumericUpDown
	Friend WithEvents _scheduleIntervalLabel As System.Windows.Forms.Label
	Friend WithEvents _scheduleUnitLabel As System.Windows.Forms.Label
	Friend WithEvents _scheduleTabPage As System.Windows.Forms.TabPage
	Friend WithEvents _dataPathLabel As System.Windows.Forms.Label
	Friend WithEvents _syncItemStatusButton As System.Windows.Forms.Button
	Friend WithEvents _userLabel As System.Windows.Forms.Label
	Friend WithEvents _resetButton As System.Windows.Forms.Button
	Friend WithEvents _numberingTabPage As System.Windows.Forms.TabPage
	Friend WithEvents _numberingAutoRadioButton As System.Windows.Forms.RadioButton
	Friend WithEvents _numberingManualRadioButton As System.Windows.Forms.RadioButton
	Friend WithEvents _numberingLabel As System.Windows.Forms.Label
	Friend WithEvents _numberingPrefixRadioButton As System.Windows.Forms.RadioButton
	Friend WithEvents _numberingSuffixRadioButton As System.Windows.Forms.RadioButton
	Friend WithEvents _numberingSampleLabel As System.Windows.Forms.Label
	Friend WithEvents _stockLevelsPanel As System.Windows.Forms.Panel
	Friend WithEvents _discountsCheckBox As System.Windows.Forms.CheckBox
	Friend WithEvents _paymentAccountComboBox As System.Windows.Forms.ComboBox
	Friend WithEvents _stockLocationLabel As System.Windows.Forms.Label
	Friend WithEvents _myobPathTextBox As System.Windows.Forms.TextBox
	Friend WithEvents _browseDataPathButton As System.Windows.Forms.Button
	Friend WithEvents _browseMyobPathButton As System.Windows.Forms.Button
	Friend WithEvents _stockLabelOne As System.Windows.Forms.Label
	Friend WithEvents _stockLabelTwo As System.Windows.Forms.Label
	Friend WithEvents _stockLabelThree As System.Windows.Forms.Label
	Friend WithEvents _dataPathTextBox As System.Windows.Forms.TextBox
	Friend WithEvents _testLoginButton As System.Windows.Forms.Button
	Friend WithEvents _stockCodeLabel As System.Windows.Forms.Label
	Friend WithEvents _myobVersionComboBox As System.Windows.Forms.ComboBox
	Friend WithEvents _myobUserTextBox As System.Windows.Forms.TextBox
	Friend WithEvents _stockNameLabel As System.Windows.Forms.Label
	Friend WithEvents _myobPasswordTextBox As System.Windows.Forms.TextBox
	Friend WithEvents _stockDescriptionLabel As System.Windows.Forms.Label
	Friend WithEvents _stockNoteLabel As System.Windows.Forms.Label
	Friend WithEvents _syncCustomerStatusButton As System.Windows.Forms.Button
	Friend WithEvents _customerPanel As System.Windows.Forms.Panel
	Friend WithEvents _creditHoldEnableStopRadioButton As System.Windows.Forms.RadioButton
	Friend WithEvents _creditHoldEnableRadioButton As System.Windows.Forms.RadioButton
	Friend WithEvents _creditHoldDisableRadioButton As System.Windows.Forms.RadioButton
	Friend WithEvents _queryWindowButton As System.Windows.Forms.Button
	Friend WithEvents _customerNameLabel As System.Windows.Forms.Label
#End Region
	' InitializeComponent creates these controls under the designer's default names, numbered per
	' type in the order of the fields above.
	Friend Property Button1 As System.Windows.Forms.Button
		Get
			Return _okButton
		End Get
		Set(value As System.Windows.Forms.Button)
			_okButton = value
		End Set
	End Property
	Friend Property Button2 As System.Windows.Forms.Button
		Get
			Return _cancelButton
		End Get
		Set(value As System.Windows.Forms.Button)
			_cancelButton = value
		End Set
	End Property
	Friend Property TextBox1 As System.Windows.Forms.TextBox
		Get
			Return _usernameTextBox
		End Get
		Set(value As System.Windows.Forms.TextBox)
			_usernameTextBox = value
		End Set
	End Property
	Friend Property TextBox2 As System.Windows.Forms.TextBox
		Get
			Return _passwordTextBox
		End Get
		Set(value As System.Windows.Forms.TextBox)
			_passwordTextBox = value
		End Set
	End Property
	Friend Property Label1 As System.Windows.Forms.Label
		Get
			Return _usernameLabel
		End Get
		Set(value As System.Windows.Forms.Label)
			_usernameLabel = value
		End Set
	End Property
	Friend Property Label2 As System.Windows.Forms.Label
		Get
			Return _passwordLabel
		End Get
		Set(value As System.Windows.Forms.Label)
			_passwordLabel = value
		End Set
	End Property
	Friend Property Label3 As System.Windows.Forms.Label
		Get
			Return _pathLabel
		End Get
		Set(value As System.Windows.Forms.Label)
			_pathLabel = value
		End Set
	End Property
	Friend Property TabControl1 As System.Windows.Forms.TabControl
		Get
			Return _mainTabControl
		End Get
		Set(value As System.Windows.Forms.TabControl)
			_mainTabControl = value
		End Set
	End Property
	Friend Property TabPage1 As System.Windows.Forms.TabPage
		Get
			Return _generalTabPage
		End Get
		Set(value As System.Windows.Forms.TabPage)
			_generalTabPage = value
		End Set
	End Property
	Friend Property TabPage2 As System.Windows.Forms.TabPage
		Get
			Return _invoiceTabPage
		End Get
		Set(value As System.Windows.Forms.TabPage)
			_invoiceTabPage = value
		End Set
	End Property
	Friend Property PictureBox1 As System.Windows.Forms.PictureBox
		Get
			Return _logoPictureBox
		End Get
		Set(value As System.Windows.Forms.PictureBox)
			_logoPictureBox = value
		End Set
	End Property
	Friend Property Label4 As System.Windows.Forms.Label
		Get
			Return _versionLabel
		End Get
		Set(value As System.Windows.Forms.Label)
			_versionLabel = value
		End Set
	End Property
	Friend Property RadioButton1 As System.Windows.Forms.RadioButton
		Get
			Return _scheduleOrdersRadioButton
		End Get
		Set(value As System.Windows.Forms.RadioButton)
			_scheduleOrdersRadioButton = value
		End Set
	End Property
	Friend Property RadioButton2 As System.Windows.Forms.RadioButton
		Get
			Return _scheduleFullRadioButton
		End Get
		Set(value As System.Windows.Forms.RadioButton)
			_scheduleFullRadioButton = value
		End Set
	End Property
	Friend Property CheckBox1 As System.Windows.Forms.CheckBox
		Get
			Return _scheduleEnabledCheckBox
		End Get
		Set(value As System.Windows.Forms.CheckBox)
			_scheduleEnabledCheckBox = value
		End Set
	End Property
	Friend Property NumericUpDown1 As System.Windows.Forms.NumericUpDown
		Get
			Return _scheduleIntervalNumericUpDown
		End Get
		Set(value As System.Windows.Forms.NumericUpDown)
			_scheduleIntervalNumericUpDown = value
		End Set
	End Property
	Friend Property Label5 As System.Windows.Forms.Label
		Get
			Return _scheduleIntervalLabel
		End Get
		Set(value As System.Windows.Forms.Label)
			_scheduleIntervalLabel = value
		End Set
	End Property
	Friend Property Label6 As System.Windows.Forms.Label
		Get
			Return _scheduleUnitLabel
		End Get
		Set(value As System.Windows.Forms.Label)
			_scheduleUnitLabel = value
		End Set
	End Property
	Friend Property TabPage3 As System.Windows.Forms.TabPage
		Get
			Return _scheduleTabPage
		End Get
		Set(value As System.Windows.Forms.TabPage)
			_scheduleTabPage = value
		End Set
	End Property
	Friend Property Label7 As System.Windows.Forms.Label
		Get
			Return _dataPathLabel
		End Get
		Set(value As System.Windows.Forms.Label)
			_dataPathLabel = value
		End Set
	End Property
	Friend Property Button3 As System.Windows.Forms.Button
		Get
			Return _syncItemStatusButton
		End Get
		Set(value As System.Windows.Forms.Button)
			_syncItemStatusButton = value
		End Set
	End Property
	Friend Property Label8 As System.Windows.Forms.Label
		Get
			Return _userLabel
		End Get
		Set(value As System.Windows.Forms.Label)
			_userLabel = value
		End Set
	End Property
	Friend Property Button4 As System.Windows.Forms.Button
		Get
			Return _resetButton
		End Get
		Set(value As System.Windows.Forms.Button)
			_resetButton = value
		End Set
	End Property
	Friend Property TabPage4 As System.Windows.Forms.TabPage
		Get
			Return _numberingTabPage
		End Get
		Set(value As System.Windows.Forms.TabPage)
			_numberingTabPage = value
		End Set
	End Property
	Friend Property RadioButton3 As System.Windows.Forms.RadioButton
		Get
			Return _numberingAutoRadioButton
		End Get
		Set(value As System.Windows.Forms.RadioButton)
			_numberingAutoRadioButton = value
		End Set
	End Property
	Friend Property RadioButton4 As System.Windows.Forms.RadioButton
		Get
			Return _numberingManualRadioButton
		End Get
		Set(value As System.Windows.Forms.RadioButton)
			_numberingManualRadioButton = value
		End Set
	End Property
	Friend Property Label9 As System.Windows.Forms.Label
		Get
			Return _numberingLabel
		End Get
		Set(value As System.Windows.Forms.Label)
			_numberingLabel = value
		End Set
	End Property
	Friend Property RadioButton5 As System.Windows.Forms.RadioButton
		Get
			Return _numberingPrefixRadioButton
		End Get
		Set(value As System.Windows.Forms.RadioButton)
			_numberingPrefixRadioButton = value
		End Set
	End Property
	Friend Property RadioButton6 As System.Windows.Forms.RadioButton
		Get
			Return _numberingSuffixRadioButton
		End Get
		Set(value As System.Windows.Forms.RadioButton)
			_numberingSuffixRadioButton = value
		End Set
	End Property
	Friend Property Label10 As System.Windows.Forms.Label
		Get
			Return _numberingSampleLabel
		End Get
		Set(value As System.Windows.Forms.Label)
			_numberingSampleLabel = value
		End Set
	End Property
	Friend Property Panel1 As System.Windows.Forms.Panel
		Get
			Return _stockLevelsPanel
		End Get
		Set(value As System.Windows.Forms.Panel)
			_stockLevelsPanel = value
		End Set
	End Property
	Friend Property CheckBox2 As System.Windows.Forms.CheckBox
		Get
			Return _discountsCheckBox
		End Get
		Set(value As System.Windows.Forms.CheckBox)
			_discountsCheckBox = value
		End Set
	End Property
	Friend Property ComboBox1 As System.Windows.Forms.ComboBox
		Get
			Return _paymentAccountComboBox
		End Get
		Set(value As System.Windows.Forms.ComboBox)
			_paymentAccountComboBox = value
		End Set
	End Property
	Friend Property Label11 As System.Windows.Forms.Label
		Get
			Return _stockLocationLabel
		End Get
		Set(value As System.Windows.Forms.Label)
			_stockLocationLabel = value
		End Set
	End Property
	Friend Property TextBox3 As System.Windows.Forms.TextBox
		Get
			Return _myobPathTextBox
		End Get
		Set(value As System.Windows.Forms.TextBox)
			_myobPathTextBox = value
		End Set
	End Property
	Friend Property Button5 As System.Windows.Forms.Button
		Get
			Return _browseDataPathButton
		End Get
		Set(value As System.Windows.Forms.Button)
			_browseDataPathButton = value
		End Set
	End Property
	Friend Property Button6 As System.Windows.Forms.Button
		Get
			Return _browseMyobPathButton
		End Get
		Set(value As System.Windows.Forms.Button)
			_browseMyobPathButton = value
		End Set
	End Property
	Friend Property Label12 As System.Windows.Forms.Label
		Get
			Return _stockLabelOne
		End Get
		Set(value As System.Windows.Forms.Label)
			_stockLabelOne = value
		End Set
	End Property
	Friend Property Label13 As System.Windows.Forms.Label
		Get
			Return _stockLabelTwo
		End Get
		Set(value As System.Windows.Forms.Label)
			_stockLabelTwo = value
		End Set
	End Property
	Friend Property Label14 As System.Windows.Forms.Label
		Get
			Return _stockLabelThree
		End Get
		Set(value As System.Windows.Forms.Label)
			_stockLabelThree = value
		End Set
	End Property
	Friend Property TextBox4 As System.Windows.Forms.TextBox
		Get
			Return _dataPathTextBox
		End Get
		Set(value As System.Windows.Forms.TextBox)
			_dataPathTextBox = value
		End Set
	End Property
	Friend Property Button7 As System.Windows.Forms.Button
		Get
			Return _testLoginButton
		End Get
		Set(value As System.Windows.Forms.Button)
			_testLoginButton = value
		End Set
	End Property
	Friend Property Label15 As System.Windows.Forms.Label
		Get
			Return _stockCodeLabel
		End Get
		Set(value As System.Windows.Forms.Label)
			_stockCodeLabel = value
		End Set
	End Property
	Friend Property ComboBox2 As System.Windows.Forms.ComboBox
		Get
			Return _myobVersionComboBox
		End Get
		Set(value As System.Windows.Forms.ComboBox)
			_myobVersionComboBox = value
		End Set
	End Property
	Friend Property TextBox5 As System.Windows.Forms.TextBox
		Get
			Return _myobUserTextBox
		End Get
		Set(value As System.Windows.Forms.TextBox)
			_myobUserTextBox = value
		End Set
	End Property
	Friend Property Label16 As System.Windows.Forms.Label
		Get
			Return _stockNameLabel
		End Get
		Set(value As System.Windows.Forms.Label)
			_stockNameLabel = value
		End Set
	End Property
	Friend Property TextBox6 As System.Windows.Forms.TextBox
		Get
			Return _myobPasswordTextBox
		End Get
		Set(value As System.Windows.Forms.TextBox)
			_myobPasswordTextBox = value
		End Set
	End Property
	Friend Property Label17 As System.Windows.Forms.Label
		Get
			Return _stockDescriptionLabel
		End Get
		Set(value As System.Windows.Forms.Label)
			_stockDescriptionLabel = value
		End Set
	End Property
	Friend Property Label18 As System.Windows.Forms.Label
		Get
			Return _stockNoteLabel
		End Get
		Set(value As System.Windows.Forms.Label)
			_stockNoteLabel = value
		End Set
	End Property
	Friend Property Button8 As System.Windows.Forms.Button
		Get
			Return _syncCustomerStatusButton
		End Get
		Set(value As System.Windows.Forms.Button)
			_syncCustomerStatusButton = value
		End Set
	End Property
	Friend Property Panel2 As System.Windows.Forms.Panel
		Get
			Return _customerPanel
		End Get
		Set(value As System.Windows.Forms.Panel)
			_customerPanel = value
		End Set
	End Property
	Friend Property RadioButton7 As System.Windows.Forms.RadioButton
		Get
			Return _creditHoldEnableStopRadioButton
		End Get
		Set(value As System.Windows.Forms.RadioButton)
			_creditHoldEnableStopRadioButton = value
		End Set
	End Property
	Friend Property RadioButton8 As System.Windows.Forms.RadioButton
		Get
			Return _creditHoldEnableRadioButton
		End Get
		Set(value As System.Windows.Forms.RadioButton)
			_creditHoldEnableRadioButton = value
		End Set
	End Property
	Friend Property RadioButton9 As System.Windows.Forms.RadioButton
		Get
			Return _creditHoldDisableRadioButton
		End Get
		Set(value As System.Windows.Forms.RadioButton)
			_creditHoldDisableRadioButton = value
		End Set
	End Property
	Friend Property Button9 As System.Windows.Forms.Button
		Get
			Return _queryWindowButton
		End Get
		Set(value As System.Windows.Forms.Button)
			_queryWindowButton = value
		End Set
	End Property
	Friend Property Label19 As System.Windows.Forms.Label
		Get
			Return _customerNameLabel
		End Get
		Set(value As System.Windows.Forms.Label)
			_customerNameLabel = value
		End Set
	End Property
	' Accessors the settings code calls for them.
	Friend Function GetUsernameTextBox() As System.Windows.Forms.TextBox
		Return TextBox1
	End Function
	Friend Function GetTextBox2() As System.Windows.Forms.TextBox
		Return TextBox2
	End Function
	Friend Function GetTextBox3() As System.Windows.Forms.TextBox
		Return TextBox3
	End Function
	Friend Function GetTextBox4() As System.Windows.Forms.TextBox
		Return TextBox4
	End Function
	Friend Function GetTextBox5() As System.Windows.Forms.TextBox
		Return TextBox5
	End Function
	Friend Function GetTextBox6() As System.Windows.Forms.TextBox
		Return TextBox6
	End Function
	Friend Function GetComboBox1() As System.Windows.Forms.ComboBox
		Return ComboBox1
	End Function
	Friend Function GetComboBox2() As System.Windows.Forms.ComboBox
		Return ComboBox2
	End Function
	Friend Function GetCheckBox1() As System.Windows.Forms.CheckBox
		Return CheckBox1
	End Function
	Friend Function GetCheckBox2() As System.Windows.Forms.CheckBox
		Return CheckBox2
	End Function
	Friend Function GetNumericUpDown1() As System.Windows.Forms.NumericUpDown
		Return NumericUpDown1
	End Function
	Friend Function GetRadioButton1() As System.Windows.Forms.RadioButton
		Return RadioButton1
	End Function
	Friend Function GetRadioButton2() As System.Windows.Forms.RadioButton
		Return RadioButton2
	End Function
	Friend Function GetRadioButton3() As System.Windows.Forms.RadioButton
		Return RadioButton3
	End Function
	Friend Function GetRadioButton4() As System.Windows.Forms.RadioButton
		Return RadioButton4
	End Function
	Friend Function GetRadioButton5() As System.Windows.Forms.RadioButton
		Return RadioButton5
	End Function
	Friend Function GetRadioButton6() As System.Windows.Forms.RadioButton
		Return RadioButton6
	End Function
	Friend Function GetRadioButton7() As System.Windows.Forms.RadioButton
		Return RadioButton7
	End Function
	Friend Function GetRadioButton8() As System.Windows.Forms.RadioButton
		Return RadioButton8
	End Function
	Friend Function GetRadioButton9() As System.Windows.Forms.RadioButton
		Return RadioButton9
	End Function
	Friend Function GetCustomerUsersRadio() As System.Windows.Forms.RadioButton ' CustomerJSUsers = 0, as Sub New loads it
		Return RadioButton4
	End Function
End Class
