Imports System.Data.Odbc

Partial Public NotInheritable Class HostForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetTitleLabel() As System.Windows.Forms.Label
        Return _customerCodeLabel
    End Function

    ''' <summary>
    ''' Synchronized locks on this form instance for each setter call. The getters take no lock, so
    ''' a read can run while a set is in progress.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetTitleLabel(value As System.Windows.Forms.Label)
        _customerCodeLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetProtocolComboBox() As System.Windows.Forms.ComboBox
        Return _customerCodeComboBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetProtocolComboBox(value As System.Windows.Forms.ComboBox)
        _customerCodeComboBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetGeneralTab() As System.Windows.Forms.TabPage
        Return _customerTabPage
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetGeneralTab(value As System.Windows.Forms.TabPage)
        _customerTabPage = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetShowInactiveCheckBox() As System.Windows.Forms.CheckBox
        Return _customerHoldCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetShowInactiveCheckBox(value As System.Windows.Forms.CheckBox)
        ' A fresh delegate can remove the one added earlier because delegate equality compares
        ' target and method, not instance. Removing from the old checkbox before assigning keeps a
        ' replaced control from still calling OnSalesPersonToggled. It also keeps a re-assigned
        ' control at one subscription.
        Dim handler As New System.EventHandler(AddressOf OnSalesPersonToggled)
        If _customerHoldCheckBox IsNot Nothing Then
            ' Skipped on the first assignment, when no control has been set yet.
            RemoveHandler _customerHoldCheckBox.CheckedChanged, handler
        End If
        _customerHoldCheckBox = value
        ' Passing Nothing detaches the old control and leaves no handler attached.
        If _customerHoldCheckBox IsNot Nothing Then
            AddHandler _customerHoldCheckBox.CheckedChanged, handler
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetEnableOnlineCheckBox() As System.Windows.Forms.CheckBox
        Return _customerActiveCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetEnableOnlineCheckBox(value As System.Windows.Forms.CheckBox)
        _customerActiveCheckBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetBankAccountComboBox() As System.Windows.Forms.ComboBox
        Return _bankAccountComboBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetBankAccountComboBox(value As System.Windows.Forms.ComboBox)
        _bankAccountComboBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetBankAccountLabel() As System.Windows.Forms.Label
        Return _bankAccountLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetBankAccountLabel(value As System.Windows.Forms.Label)
        _bankAccountLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetCardTypeComboBox() As System.Windows.Forms.ComboBox
        Return _cardTypeComboBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetCardTypeComboBox(value As System.Windows.Forms.ComboBox)
        _cardTypeComboBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetCardTypeLabel() As System.Windows.Forms.Label
        Return _cardTypeLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetCardTypeLabel(value As System.Windows.Forms.Label)
        _cardTypeLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetReferenceLabel() As System.Windows.Forms.Label
        Return _customerNoteLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetReferenceLabel(value As System.Windows.Forms.Label)
        _customerNoteLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetReferenceTextBox() As System.Windows.Forms.TextBox
        Return _customerNoteTextBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetReferenceTextBox(value As System.Windows.Forms.TextBox)
        _customerNoteTextBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetSurchargeCheckBox() As System.Windows.Forms.CheckBox
        Return _customerTaxCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetSurchargeCheckBox(value As System.Windows.Forms.CheckBox)
        _customerTaxCheckBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetRoundingCheckBox() As System.Windows.Forms.CheckBox
        Return _customerCreditCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetRoundingCheckBox(value As System.Windows.Forms.CheckBox)
        _customerCreditCheckBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetSurchargeLabel() As System.Windows.Forms.Label
        Return _customerCreditLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetSurchargeLabel(value As System.Windows.Forms.Label)
        _customerCreditLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetSurchargePanel() As System.Windows.Forms.Panel
        Return _jobPanel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetSurchargePanel(value As System.Windows.Forms.Panel)
        _jobPanel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetRateLabel() As System.Windows.Forms.Label
        Return _jobNameLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetRateLabel(value As System.Windows.Forms.Label)
        _jobNameLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetMinimumLabel() As System.Windows.Forms.Label
        Return _jobCodeLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetMinimumLabel(value As System.Windows.Forms.Label)
        _jobCodeLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetMaximumLabel() As System.Windows.Forms.Label
        Return _jobStatusLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetMaximumLabel(value As System.Windows.Forms.Label)
        _jobStatusLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetRateNumeric() As System.Windows.Forms.NumericUpDown
        Return _jobIdNumericUpDown
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetRateNumeric(value As System.Windows.Forms.NumericUpDown)
        _jobIdNumericUpDown = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetMinimumNumeric() As System.Windows.Forms.NumericUpDown
        Return _jobPriceNumericUpDown
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetMinimumNumeric(value As System.Windows.Forms.NumericUpDown)
        _jobPriceNumericUpDown = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetMaximumNumeric() As System.Windows.Forms.NumericUpDown
        Return _jobQuantityNumericUpDown
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetMaximumNumeric(value As System.Windows.Forms.NumericUpDown)
        _jobQuantityNumericUpDown = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetFeeLabel() As System.Windows.Forms.Label
        Return _feeLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetFeeLabel(value As System.Windows.Forms.Label)
        _feeLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetFeeCheckBox() As System.Windows.Forms.CheckBox
        Return _feeCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetFeeCheckBox(value As System.Windows.Forms.CheckBox)
        ' Same detach-then-attach pattern as the other event-wired setters, here for
        ' OnCustomerStatusToggled. A swapped-in checkbox must not leave the old one subscribed.
        Dim handler As New System.EventHandler(AddressOf OnCustomerStatusToggled)
        If _feeCheckBox IsNot Nothing Then
            RemoveHandler _feeCheckBox.CheckedChanged, handler
        End If
        _feeCheckBox = value
        If _feeCheckBox IsNot Nothing Then
            AddHandler _feeCheckBox.CheckedChanged, handler
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetFeePanel() As System.Windows.Forms.Panel
        Return _feePanel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetFeePanel(value As System.Windows.Forms.Panel)
        _feePanel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetFlatFeeRadio() As System.Windows.Forms.RadioButton
        Return _flatFeeRadio
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetFlatFeeRadio(value As System.Windows.Forms.RadioButton)
        _flatFeeRadio = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetPercentFeeRadio() As System.Windows.Forms.RadioButton
        Return _jobOptionTwoRadioButton
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetPercentFeeRadio(value As System.Windows.Forms.RadioButton)
        _jobOptionTwoRadioButton = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetPercentLabel() As System.Windows.Forms.Label
        Return _jobOptionLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetPercentLabel(value As System.Windows.Forms.Label)
        _jobOptionLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetPercentPanel() As System.Windows.Forms.Panel
        Return _percentPanel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetPercentPanel(value As System.Windows.Forms.Panel)
        _percentPanel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetPercentNumeric() As System.Windows.Forms.NumericUpDown
        Return _percentNumeric
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetPercentNumeric(value As System.Windows.Forms.NumericUpDown)
        _percentNumeric = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetCreditLabel() As System.Windows.Forms.Label
        Return _creditLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetCreditLabel(value As System.Windows.Forms.Label)
        _creditLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetCreditRadio() As System.Windows.Forms.RadioButton
        Return _creditRadio
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetCreditRadio(value As System.Windows.Forms.RadioButton)
        ' The credit and debit radios share OnRoundingToggled. If both sit in the same container,
        ' switching between them raises CheckedChanged on each, so the handler runs twice per
        ' switch: once for the button that clears and once for the one that sets.
        Dim handler As New System.EventHandler(AddressOf OnRoundingToggled)
        If _creditRadio IsNot Nothing Then
            RemoveHandler _creditRadio.CheckedChanged, handler
        End If
        _creditRadio = value
        If _creditRadio IsNot Nothing Then
            AddHandler _creditRadio.CheckedChanged, handler
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetDebitRadio() As System.Windows.Forms.RadioButton
        Return _debitRadio
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetDebitRadio(value As System.Windows.Forms.RadioButton)
        ' Must use the same handler as the credit radio so both sides of the choice reach
        ' OnRoundingToggled. Keep the two setters in step if the handler changes.
        Dim handler As New System.EventHandler(AddressOf OnRoundingToggled)
        If _debitRadio IsNot Nothing Then
            RemoveHandler _debitRadio.CheckedChanged, handler
        End If
        _debitRadio = value
        If _debitRadio IsNot Nothing Then
            AddHandler _debitRadio.CheckedChanged, handler
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetDebitLabel() As System.Windows.Forms.Label
        Return _debitLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetDebitLabel(value As System.Windows.Forms.Label)
        _debitLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetDebitPanel() As System.Windows.Forms.Panel
        Return _debitPanel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetDebitPanel(value As System.Windows.Forms.Panel)
        _debitPanel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetLogoPictureBox() As System.Windows.Forms.PictureBox
        Return _logoPictureBox2
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetLogoPictureBox(value As System.Windows.Forms.PictureBox)
        _logoPictureBox2 = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetHelpPictureBox() As System.Windows.Forms.PictureBox
        Return _helpPictureBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetHelpPictureBox(value As System.Windows.Forms.PictureBox)
        _helpPictureBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetOptionsPanel() As System.Windows.Forms.Panel
        Return _optionsPanel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetOptionsPanel(value As System.Windows.Forms.Panel)
        _optionsPanel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetManualRadio() As System.Windows.Forms.RadioButton
        Return _manualRadio
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetManualRadio(value As System.Windows.Forms.RadioButton)
        _manualRadio = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetAutomaticRadio() As System.Windows.Forms.RadioButton
        Return _automaticRadio
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetAutomaticRadio(value As System.Windows.Forms.RadioButton)
        _automaticRadio = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetTestModeCheckBox() As System.Windows.Forms.CheckBox
        Return _salesCheckBoxOne
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetTestModeCheckBox(value As System.Windows.Forms.CheckBox)
        _salesCheckBoxOne = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetExportCheckBox() As System.Windows.Forms.CheckBox
        Return _exportCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetExportCheckBox(value As System.Windows.Forms.CheckBox)
        _exportCheckBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetArchiveCheckBox() As System.Windows.Forms.CheckBox
        Return _archiveCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetArchiveCheckBox(value As System.Windows.Forms.CheckBox)
        ' Only this checkbox in the options group is wired to an event. The other option
        ' checkboxes are read without notification.
        Dim handler As New System.EventHandler(AddressOf OnJobCommentsToggled)
        If _archiveCheckBox IsNot Nothing Then
            RemoveHandler _archiveCheckBox.CheckedChanged, handler
        End If
        _archiveCheckBox = value
        If _archiveCheckBox IsNot Nothing Then
            AddHandler _archiveCheckBox.CheckedChanged, handler
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetPrintCheckBox() As System.Windows.Forms.CheckBox
        Return _printCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetPrintCheckBox(value As System.Windows.Forms.CheckBox)
        _printCheckBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetEmailCheckBox() As System.Windows.Forms.CheckBox
        Return _emailCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetEmailCheckBox(value As System.Windows.Forms.CheckBox)
        _emailCheckBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetNotifyCheckBox() As System.Windows.Forms.CheckBox
        Return _notifyCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetNotifyCheckBox(value As System.Windows.Forms.CheckBox)
        _notifyCheckBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetPaymentTypeComboBox() As System.Windows.Forms.ComboBox
        Return _paymentTypeComboBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetPaymentTypeComboBox(value As System.Windows.Forms.ComboBox)
        _paymentTypeComboBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetAccountLabel() As System.Windows.Forms.Label
        Return _accountLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetAccountLabel(value As System.Windows.Forms.Label)
        _accountLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetStartDatePicker() As System.Windows.Forms.DateTimePicker
        Return _startDatePicker
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetStartDatePicker(value As System.Windows.Forms.DateTimePicker)
        _startDatePicker = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetActiveCheckBox() As System.Windows.Forms.CheckBox
        Return _activeCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetActiveCheckBox(value As System.Windows.Forms.CheckBox)
        ' Detach-then-attach as above, so only the current checkbox raises OnUploadDateToggled.
        Dim handler As New System.EventHandler(AddressOf OnUploadDateToggled)
        If _activeCheckBox IsNot Nothing Then
            RemoveHandler _activeCheckBox.CheckedChanged, handler
        End If
        _activeCheckBox = value
        If _activeCheckBox IsNot Nothing Then
            AddHandler _activeCheckBox.CheckedChanged, handler
        End If
    End Sub

    ' The names InitializeComponent gives the controls held by the accessor pairs above; three
    ' labels go by other names. Assigning through them runs the setters, which wire their handlers.
    Friend Property TitleLabel As System.Windows.Forms.Label
        Get
            Return GetTitleLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            SetTitleLabel(value)
        End Set
    End Property
    Friend Property ProtocolComboBox As System.Windows.Forms.ComboBox
        Get
            Return GetProtocolComboBox()
        End Get
        Set(value As System.Windows.Forms.ComboBox)
            SetProtocolComboBox(value)
        End Set
    End Property
    Friend Property GeneralTab As System.Windows.Forms.TabPage
        Get
            Return GetGeneralTab()
        End Get
        Set(value As System.Windows.Forms.TabPage)
            SetGeneralTab(value)
        End Set
    End Property
    Friend Property ShowInactiveCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetShowInactiveCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetShowInactiveCheckBox(value)
        End Set
    End Property
    Friend Property EnableOnlineCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetEnableOnlineCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetEnableOnlineCheckBox(value)
        End Set
    End Property
    Friend Property BankAccountComboBox As System.Windows.Forms.ComboBox
        Get
            Return GetBankAccountComboBox()
        End Get
        Set(value As System.Windows.Forms.ComboBox)
            SetBankAccountComboBox(value)
        End Set
    End Property
    Friend Property CustomerNameLabel As System.Windows.Forms.Label ' Get/SetBankAccountLabel
        Get
            Return GetBankAccountLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            SetBankAccountLabel(value)
        End Set
    End Property
    Friend Property CardTypeComboBox As System.Windows.Forms.ComboBox
        Get
            Return GetCardTypeComboBox()
        End Get
        Set(value As System.Windows.Forms.ComboBox)
            SetCardTypeComboBox(value)
        End Set
    End Property
    Friend Property CardTypeLabel As System.Windows.Forms.Label
        Get
            Return GetCardTypeLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            SetCardTypeLabel(value)
        End Set
    End Property
    Friend Property ReferenceLabel As System.Windows.Forms.Label
        Get
            Return GetReferenceLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            SetReferenceLabel(value)
        End Set
    End Property
    Friend Property ReferenceTextBox As System.Windows.Forms.TextBox
        Get
            Return GetReferenceTextBox()
        End Get
        Set(value As System.Windows.Forms.TextBox)
            SetReferenceTextBox(value)
        End Set
    End Property
    Friend Property SurchargeCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetSurchargeCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetSurchargeCheckBox(value)
        End Set
    End Property
    Friend Property RoundingCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetRoundingCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetRoundingCheckBox(value)
        End Set
    End Property
    Friend Property SurchargeLabel As System.Windows.Forms.Label
        Get
            Return GetSurchargeLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            SetSurchargeLabel(value)
        End Set
    End Property
    Friend Property SurchargePanel As System.Windows.Forms.Panel
        Get
            Return GetSurchargePanel()
        End Get
        Set(value As System.Windows.Forms.Panel)
            SetSurchargePanel(value)
        End Set
    End Property
    Friend Property RateLabel As System.Windows.Forms.Label
        Get
            Return GetRateLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            SetRateLabel(value)
        End Set
    End Property
    Friend Property MinimumLabel As System.Windows.Forms.Label
        Get
            Return GetMinimumLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            SetMinimumLabel(value)
        End Set
    End Property
    Friend Property MaximumLabel As System.Windows.Forms.Label
        Get
            Return GetMaximumLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            SetMaximumLabel(value)
        End Set
    End Property
    Friend Property RateNumeric As System.Windows.Forms.NumericUpDown
        Get
            Return GetRateNumeric()
        End Get
        Set(value As System.Windows.Forms.NumericUpDown)
            SetRateNumeric(value)
        End Set
    End Property
    Friend Property MinimumNumeric As System.Windows.Forms.NumericUpDown
        Get
            Return GetMinimumNumeric()
        End Get
        Set(value As System.Windows.Forms.NumericUpDown)
            SetMinimumNumeric(value)
        End Set
    End Property
    Friend Property MaximumNumeric As System.Windows.Forms.NumericUpDown
        Get
            Return GetMaximumNumeric()
        End Get
        Set(value As System.Windows.Forms.NumericUpDown)
            SetMaximumNumeric(value)
        End Set
    End Property
    Friend Property FeeLabel As System.Windows.Forms.Label
        Get
            Return GetFeeLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            SetFeeLabel(value)
        End Set
    End Property
    Friend Property FeeCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetFeeCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetFeeCheckBox(value)
        End Set
    End Property
    Friend Property FeePanel As System.Windows.Forms.Panel
        Get
            Return GetFeePanel()
        End Get
        Set(value As System.Windows.Forms.Panel)
            SetFeePanel(value)
        End Set
    End Property
    Friend Property FlatFeeRadio As System.Windows.Forms.RadioButton
        Get
            Return GetFlatFeeRadio()
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            SetFlatFeeRadio(value)
        End Set
    End Property
    Friend Property PercentFeeRadio As System.Windows.Forms.RadioButton
        Get
            Return GetPercentFeeRadio()
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            SetPercentFeeRadio(value)
        End Set
    End Property
    Friend Property PercentLabel As System.Windows.Forms.Label
        Get
            Return GetPercentLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            SetPercentLabel(value)
        End Set
    End Property
    Friend Property PercentPanel As System.Windows.Forms.Panel
        Get
            Return GetPercentPanel()
        End Get
        Set(value As System.Windows.Forms.Panel)
            SetPercentPanel(value)
        End Set
    End Property
    Friend Property PercentNumeric As System.Windows.Forms.NumericUpDown
        Get
            Return GetPercentNumeric()
        End Get
        Set(value As System.Windows.Forms.NumericUpDown)
            SetPercentNumeric(value)
        End Set
    End Property
    Friend Property EstimateLabel As System.Windows.Forms.Label ' Get/SetCreditLabel
        Get
            Return GetCreditLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            SetCreditLabel(value)
        End Set
    End Property
    Friend Property CreditRadio As System.Windows.Forms.RadioButton
        Get
            Return GetCreditRadio()
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            SetCreditRadio(value)
        End Set
    End Property
    Friend Property DebitRadio As System.Windows.Forms.RadioButton
        Get
            Return GetDebitRadio()
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            SetDebitRadio(value)
        End Set
    End Property
    Friend Property DebitLabel As System.Windows.Forms.Label
        Get
            Return GetDebitLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            SetDebitLabel(value)
        End Set
    End Property
    Friend Property DebitPanel As System.Windows.Forms.Panel
        Get
            Return GetDebitPanel()
        End Get
        Set(value As System.Windows.Forms.Panel)
            SetDebitPanel(value)
        End Set
    End Property
    Friend Property LogoPictureBox As System.Windows.Forms.PictureBox
        Get
            Return GetLogoPictureBox()
        End Get
        Set(value As System.Windows.Forms.PictureBox)
            SetLogoPictureBox(value)
        End Set
    End Property
    Friend Property HelpPictureBox As System.Windows.Forms.PictureBox
        Get
            Return GetHelpPictureBox()
        End Get
        Set(value As System.Windows.Forms.PictureBox)
            SetHelpPictureBox(value)
        End Set
    End Property
    Friend Property OptionsPanel As System.Windows.Forms.Panel
        Get
            Return GetOptionsPanel()
        End Get
        Set(value As System.Windows.Forms.Panel)
            SetOptionsPanel(value)
        End Set
    End Property
    Friend Property ManualRadio As System.Windows.Forms.RadioButton
        Get
            Return GetManualRadio()
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            SetManualRadio(value)
        End Set
    End Property
    Friend Property AutomaticRadio As System.Windows.Forms.RadioButton
        Get
            Return GetAutomaticRadio()
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            SetAutomaticRadio(value)
        End Set
    End Property
    Friend Property TestModeCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetTestModeCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetTestModeCheckBox(value)
        End Set
    End Property
    Friend Property ExportCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetExportCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetExportCheckBox(value)
        End Set
    End Property
    Friend Property ArchiveCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetArchiveCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetArchiveCheckBox(value)
        End Set
    End Property
    Friend Property PrintCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetPrintCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetPrintCheckBox(value)
        End Set
    End Property
    Friend Property EmailCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetEmailCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetEmailCheckBox(value)
        End Set
    End Property
    Friend Property NotifyCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetNotifyCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetNotifyCheckBox(value)
        End Set
    End Property
    Friend Property PaymentTypeComboBox As System.Windows.Forms.ComboBox
        Get
            Return GetPaymentTypeComboBox()
        End Get
        Set(value As System.Windows.Forms.ComboBox)
            SetPaymentTypeComboBox(value)
        End Set
    End Property
    Friend Property CustomerFieldLabel As System.Windows.Forms.Label ' Get/SetAccountLabel
        Get
            Return GetAccountLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            SetAccountLabel(value)
        End Set
    End Property
    Friend Property StartDatePicker As System.Windows.Forms.DateTimePicker
        Get
            Return GetStartDatePicker()
        End Get
        Set(value As System.Windows.Forms.DateTimePicker)
            SetStartDatePicker(value)
        End Set
    End Property
    Friend Property ActiveCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetActiveCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetActiveCheckBox(value)
        End Set
    End Property
    ' Accessor names the settings code uses for three of these controls.
    Friend Function GetEmailTextBox() As System.Windows.Forms.TextBox
        Return GetReferenceTextBox()
    End Function
    Friend Function GetItemDescriptionCheckBox() As System.Windows.Forms.CheckBox
        Return GetEmailCheckBox()
    End Function
    Friend Function GetInvoiceSalesPersonRadio() As System.Windows.Forms.RadioButton
        Return GetAutomaticRadio()
    End Function

    ''' <summary>
    ''' Fills the payment-account list from the open company file, then selects either the saved
    ''' account or the first entry. It requires the shared connection to have a file open;
    ''' TryApplyProtocol opens one before calling this and closes it afterwards.
    ''' </summary>
    Private Sub LoadPaymentAccounts()

        ' The command runs on the shared connection owned by ConnectionProvider. This method never
        ' opens or closes that connection itself.
        Dim cmd As OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand
        ' The query text is resolved at runtime. The column names read in the loop below must be
        ' among the columns this query returns, or the reader lookup fails.
        cmd.CommandText = StringDecoder.ResolveString(-86026665)
        ' If the query fails, the exception leaves here before the list is cleared, so the
        ' previous items stay in place.
        Dim reader As OdbcDataReader = cmd.ExecuteReader

        ' The list is cleared only after the query succeeds, so reloading after a file switch
        ' replaces entries instead of appending duplicates. Clearing also resets SelectedIndex to
        ' -1, which the fallback below depends on.
        GetComboBox1().Items.Clear()

        While reader.Read
            ' One item per returned row. Duplicate rows become duplicate items; nothing here
            ' filters them.
            Dim cashAccount As New LabelItem

            ' Code keeps the bare column value so the saved setting can be matched against it. The
            ' display text is built separately on the next line.
            cashAccount.Code = reader(StringDecoder.ResolveString(-86030032))
            ' The description is the same code column, then a separator string, then a second
            ' column. Renaming or removing either column breaks this line.
            cashAccount.Description = reader(StringDecoder.ResolveString(-86030032)) & StringDecoder.ResolveString(-86044248) & reader(StringDecoder.ResolveString(-86030044))
            GetComboBox1().Items.Add(cashAccount)
        End While

        ' The reader is closed before the command is disposed and before anything else runs on the
        ' shared connection. The caller closes the file right after this method returns.
        reader.Close()
        cmd.Dispose()

        ' An empty saved account number skips the lookup, so a first run falls through to the
        ' default selection below.
        If AppSettingsAccess.GetSettings().PaymentAccountNumber <> String.Empty Then
            ' Whatever this call selects, the check below still covers the case where nothing was
            ' selected. That happens when the saved account is not in the file just loaded, or
            ' when the lookup was skipped.
            AppHelpers.SelectComboItem(GetComboBox1(), AppSettingsAccess.GetSettings().PaymentAccountNumber)
        End If

        ' -1 means neither the saved account nor any earlier selection survived the clear above.
        If GetComboBox1().SelectedIndex = -1 AndAlso GetComboBox1().Items.Count > 0 Then
            ' This requires at least one account to have been read. On an empty list, setting
            ' SelectedIndex to 0 raises ArgumentOutOfRangeException.
            GetComboBox1().SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Opens the company file named in the second combo using the protocol from the settings, loads
    ''' the payment accounts, and closes the file again. It returns True only when the file opened.
    ''' Otherwise it returns the default False and leaves the account list as it was.
    ''' </summary>
    Private Function TryApplyProtocol() As Boolean

        ' The file is opened only for the duration of the account load, so no connection stays
        ' open while the settings window sits idle.
        If AppHelpers.Session.TryConnect(GetComboBox2().Text, AppSettingsAccess.GetSettings().MYOB_Protocol, False) = True Then
            ' Loading must happen between SelectFile and CloseFile because LoadPaymentAccounts
            ' runs on the connection that SelectFile opens.
            Try
                LoadPaymentAccounts()
            Finally
                ' CloseFile runs whenever SelectFile returned True, even if the load throws. When
                ' SelectFile returns anything other than True, nothing here closes a file.
                AppHelpers.Session.CloseConnection()
            End Try
            ' Setting the function name as the return value leaves False in place on every path
            ' that does not reach this line.
            TryApplyProtocol = True
        End If

    End Function

End Class
