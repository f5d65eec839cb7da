Imports System.Data.Odbc

Partial Public NotInheritable Class HostForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each Get function here returns its backing field as it stands, with no lock and no null
    ''' check, so it yields Nothing until the matching setter has stored a control.
    ''' DebuggerNonUserCode makes the debugger step over these accessors instead of into them, so
    ''' breakpoints inside them are the only way to stop here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetTitleLabel() As System.Windows.Forms.Label
        ' The control returned is the one held in _customerCodeLabel. Both GetTitleLabel and the
        ' TitleLabel property lead to that field, so a search for the field name finds no accessor
        ' named after it.
        Return _customerCodeLabel
    End Function

    ''' <summary>
    ''' Synchronized locks on this form instance for each setter call. The getters take no lock, so
    ''' a read can run while a set is in progress.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetTitleLabel(value As System.Windows.Forms.Label)
        ' This is a bare reference swap. No event is rewired, and the previous label is not
        ' removed from any Controls collection it was added to, so the old control stays where it
        ' was placed while this field moves on.
        _customerCodeLabel = value
    End Sub

    ''' <summary>
    ''' Reads take no lock, so a call that overlaps SetProtocolComboBox on another thread sees
    ''' either the old or the new reference. .NET reads object references atomically, so it never
    ''' sees a partial value.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetProtocolComboBox() As System.Windows.Forms.ComboBox
        Return _protocolComboBox
    End Function

    ''' <summary>
    ''' Synchronized on an instance method takes the monitor of Me. That is the same lock a SyncLock
    ''' Me block elsewhere in the form would take, so such a block and any of these setters never
    ''' run at the same time.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetProtocolComboBox(value As System.Windows.Forms.ComboBox)
        ' Plain assignment. This setter attaches no handler to the protocol combo, so a change of
        ' selection in it is not reported through this code.
        _protocolComboBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetGeneralTab() As System.Windows.Forms.TabPage
        ' The tab page comes from _customerTabPage. The GeneralTab property and this getter both
        ' reach it.
        Return _customerTabPage
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetGeneralTab(value As System.Windows.Forms.TabPage)
        ' Storing a TabPage here does not add it to a TabControl or change which tab is shown. The
        ' field only records which page these accessors hand back.
        _customerTabPage = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetSalesPersonCheckBox() As System.Windows.Forms.CheckBox
        ' SetSalesPersonCheckBox attaches no handler until a non-Nothing control is passed, so
        ' reading this before then returns Nothing.
        Return _salesPersonCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetSalesPersonCheckBox(value As System.Windows.Forms.CheckBox)
        ' A fresh delegate can remove the one added earlier because delegate equality compares
        ' target and method, not instance. Removing from the old checkbox before assigning keeps a
        ' replaced control from still calling OnSalesPersonToggled. It also keeps a re-assigned
        ' control at one subscription.
        Dim handler As New System.EventHandler(AddressOf OnSalesPersonToggled)
        ' The removal uses the control stored before this call, so it has to happen before the
        ' field is overwritten. Swapping the two steps would unsubscribe the incoming control and
        ' leave the outgoing one still wired.
        If _salesPersonCheckBox IsNot Nothing Then
            ' Skipped on the first assignment, when no control has been set yet.
            RemoveHandler _salesPersonCheckBox.CheckedChanged, handler
        End If
        ' Between this assignment and the AddHandler below, the new control is stored but not yet
        ' subscribed. The Synchronized lock stops another setter call on this form from running in
        ' that gap.
        _salesPersonCheckBox = value
        ' Passing Nothing detaches the old control and leaves no handler attached.
        If _salesPersonCheckBox IsNot Nothing Then
            ' AddHandler does not raise CheckedChanged, so the checkbox's current Checked value is
            ' not reported to OnSalesPersonToggled at assignment time. The handler first runs on
            ' the next change of Checked.
            AddHandler _salesPersonCheckBox.CheckedChanged, handler
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetTaxInclusiveCheckBox() As System.Windows.Forms.CheckBox
        Return _taxInclusiveCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetTaxInclusiveCheckBox(value As System.Windows.Forms.CheckBox)
        ' Unlike SetSalesPersonCheckBox, this setter attaches nothing to the checkbox, so changing
        ' its Checked value raises no handler through this code path.
        _taxInclusiveCheckBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetExportedStatusComboBox() As System.Windows.Forms.ComboBox
        ' The combo itself is returned, not its selection. The caller reads SelectedIndex or
        ' SelectedItem from it.
        Return _exportedStatusComboBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetExportedStatusComboBox(value As System.Windows.Forms.ComboBox)
        ' Storing the combo here leaves its Items and its selection as they are.
        _exportedStatusComboBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetBankAccountLabel() As System.Windows.Forms.Label
        ' The control comes from _bankAccountLabel. The CustomerNameLabel property forwards here,
        ' so the property, the getter and the field carry three different names for one label.
        Return _bankAccountLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetBankAccountLabel(value As System.Windows.Forms.Label)
        ' Writing _bankAccountLabel here also changes what CustomerNameLabel returns, because that
        ' property reads the same field.
        _bankAccountLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetFetchStatusComboBox() As System.Windows.Forms.ComboBox
        ' _fetchStatusComboBox is a separate field from _exportedStatusComboBox, so setting one of
        ' the two status combos leaves the other untouched.
        Return _fetchStatusComboBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetFetchStatusComboBox(value As System.Windows.Forms.ComboBox)
        _fetchStatusComboBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetCardTypeLabel() As System.Windows.Forms.Label
        Return _cardTypeLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetCardTypeLabel(value As System.Windows.Forms.Label)
        ' Plain assignment under the instance lock. A Nothing value is stored as given, and later
        ' getter calls then return Nothing.
        _cardTypeLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetReferenceLabel() As System.Windows.Forms.Label
        ' Returns _customerNoteLabel. ReferenceLabel forwards here, so the field name shares no
        ' word with either accessor.
        Return _customerNoteLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetReferenceLabel(value As System.Windows.Forms.Label)
        ' Setting this also changes what ReferenceLabel returns.
        _customerNoteLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetEmailTextBox() As System.Windows.Forms.TextBox
        ' The text box is returned as a control, so its Text is read on whatever thread the caller
        ' runs on. WinForms controls expect such access on the thread that created them.
        Return _emailTextBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetEmailTextBox(value As System.Windows.Forms.TextBox)
        ' Replacing the text box here does not copy its Text to the new one. The new control keeps
        ' its own contents.
        _emailTextBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetJobCommentsCheckBox() As System.Windows.Forms.CheckBox
        Return _jobCommentsCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetJobCommentsCheckBox(value As System.Windows.Forms.CheckBox)
        ' No event wiring here. The handler named OnJobCommentsToggled is attached in
        ' SetJobSyncItemNameCheckBox, not here, so toggling this checkbox does not reach it
        ' through these setters.
        _jobCommentsCheckBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetJobItemCommentsCheckBox() As System.Windows.Forms.CheckBox
        Return _jobItemCommentsCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetJobItemCommentsCheckBox(value As System.Windows.Forms.CheckBox)
        ' Plain assignment with no handler, like the job-comments setter above.
        _jobItemCommentsCheckBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetSurchargeLabel() As System.Windows.Forms.Label
        ' Returns _customerCreditLabel. The getter, the SurchargeLabel property and the field use
        ' unrelated names for the same control.
        Return _customerCreditLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetSurchargeLabel(value As System.Windows.Forms.Label)
        ' Writing here changes what SurchargeLabel returns. The _creditLabel behind EstimateLabel
        ' is unaffected.
        _customerCreditLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetForceItemPanel() As System.Windows.Forms.Panel
        Return _forceItemPanel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetForceItemPanel(value As System.Windows.Forms.Panel)
        ' The panel is stored without touching its Visible or Enabled state. This setter only
        ' changes which panel the accessors return.
        _forceItemPanel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetRateLabel() As System.Windows.Forms.Label
        ' Returns _jobNameLabel, reached through GetRateLabel and RateLabel.
        Return _jobNameLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetRateLabel(value As System.Windows.Forms.Label)
        ' Setting the RateLabel property lands here and replaces _jobNameLabel.
        _jobNameLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetMinimumLabel() As System.Windows.Forms.Label
        ' Returns _jobCodeLabel, reached through GetMinimumLabel and MinimumLabel.
        Return _jobCodeLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetMinimumLabel(value As System.Windows.Forms.Label)
        _jobCodeLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetMaximumLabel() As System.Windows.Forms.Label
        ' Returns _jobStatusLabel, reached through GetMaximumLabel and MaximumLabel.
        Return _jobStatusLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetMaximumLabel(value As System.Windows.Forms.Label)
        _jobStatusLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetForceItemPriceNumeric() As System.Windows.Forms.NumericUpDown
        ' Hands back the NumericUpDown control, not its Value. The caller reads the Decimal value,
        ' which the control keeps within its own Minimum and Maximum.
        Return _forceItemPriceNumeric
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetForceItemPriceNumeric(value As System.Windows.Forms.NumericUpDown)
        ' Assigning a different NumericUpDown does not carry over Value, Minimum or Maximum from
        ' the old control.
        _forceItemPriceNumeric = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetForceItemQtyNumeric() As System.Windows.Forms.NumericUpDown
        ' As with the price numeric, the quantity control is returned and its Value is read
        ' separately.
        Return _forceItemQtyNumeric
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetForceItemQtyNumeric(value As System.Windows.Forms.NumericUpDown)
        _forceItemQtyNumeric = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetForceItemIdNumeric() As System.Windows.Forms.NumericUpDown
        ' The item ID arrives as a NumericUpDown, so its Value is a Decimal. A caller that needs
        ' an integer ID must convert it.
        Return _forceItemIdNumeric
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetForceItemIdNumeric(value As System.Windows.Forms.NumericUpDown)
        _forceItemIdNumeric = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetFeeLabel() As System.Windows.Forms.Label
        ' Plain getter for _feeLabel. Here the field shares the accessor's name, unlike several
        ' labels above.
        Return _feeLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetFeeLabel(value As System.Windows.Forms.Label)
        _feeLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetForceItemCheckBox() As System.Windows.Forms.CheckBox
        ' Returns _forceItemCheckBox. The setter below subscribes its CheckedChanged to
        ' OnForceItemToggled once a non-Nothing control has been stored.
        Return _forceItemCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetForceItemCheckBox(value As System.Windows.Forms.CheckBox)
        ' Same detach-then-attach pattern as the other event-wired setters, here for
        ' OnForceItemToggled. A swapped-in checkbox must not leave the old one subscribed.
        Dim handler As New System.EventHandler(AddressOf OnForceItemToggled)
        ' On the first call the field is still Nothing, so there is nothing to detach and only the
        ' attach below runs.
        If _forceItemCheckBox IsNot Nothing Then
            RemoveHandler _forceItemCheckBox.CheckedChanged, handler
        End If
        ' Passing Nothing stores Nothing and skips the attach. The old checkbox is then detached,
        ' and no checkbox reaches OnForceItemToggled until another one is set.
        _forceItemCheckBox = value
        If _forceItemCheckBox IsNot Nothing Then
            ' As with the sales-person checkbox, attaching here does not fire the handler.
            ' OnForceItemToggled sees only changes that happen after this line.
            AddHandler _forceItemCheckBox.CheckedChanged, handler
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetFeePanel() As System.Windows.Forms.Panel
        ' Returns _feePanel. This pair wires no event.
        Return _feePanel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetFeePanel(value As System.Windows.Forms.Panel)
        _feePanel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetOrderInvoiceNumberRadio() As System.Windows.Forms.RadioButton
        ' The two invoice-number radios are stored without handlers. Unlike the rounding radios
        ' further down, a switch between them calls nothing through these setters.
        Return _orderInvoiceNumberRadio
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetOrderInvoiceNumberRadio(value As System.Windows.Forms.RadioButton)
        _orderInvoiceNumberRadio = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetAutoInvoiceNumberRadio() As System.Windows.Forms.RadioButton
        Return _autoInvoiceNumberRadio
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetAutoInvoiceNumberRadio(value As System.Windows.Forms.RadioButton)
        ' Like the order-number radio, this one is stored with no CheckedChanged handler.
        _autoInvoiceNumberRadio = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetPercentLabel() As System.Windows.Forms.Label
        ' Returns _jobOptionLabel, reached through GetPercentLabel and PercentLabel.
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
    Friend Function GetRoundingItemIdNumeric() As System.Windows.Forms.NumericUpDown
        ' As with the other numerics, the control is returned rather than its Decimal Value.
        Return _roundingItemIdNumeric
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetRoundingItemIdNumeric(value As System.Windows.Forms.NumericUpDown)
        _roundingItemIdNumeric = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetCreditLabel() As System.Windows.Forms.Label
        ' Returns _creditLabel. The EstimateLabel property forwards here, so the property name and
        ' the field name differ.
        Return _creditLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetCreditLabel(value As System.Windows.Forms.Label)
        _creditLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetRoundingItemRadio() As System.Windows.Forms.RadioButton
        ' Returns _roundingItemRadio, which shares OnRoundingToggled with _noRoundingItemRadio
        ' once both setters have run.
        Return _roundingItemRadio
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetRoundingItemRadio(value As System.Windows.Forms.RadioButton)
        ' The credit and debit radios share OnRoundingToggled. If both sit in the same container,
        ' switching between them raises CheckedChanged on each, so the handler runs twice per
        ' switch: once for the button that clears and once for the one that sets.
        Dim handler As New System.EventHandler(AddressOf OnRoundingToggled)
        ' Detaching from the stored radio first matters more here than for a lone checkbox. The
        ' same method is also attached to the other radio, so a replaced radio left subscribed
        ' would keep calling a handler that the current pair already calls on each switch.
        If _roundingItemRadio IsNot Nothing Then
            RemoveHandler _roundingItemRadio.CheckedChanged, handler
        End If
        ' Both radios raise the same handler, so OnRoundingToggled receives the radio that changed
        ' as sender. Any call may come from either field.
        _roundingItemRadio = value
        If _roundingItemRadio IsNot Nothing Then
            AddHandler _roundingItemRadio.CheckedChanged, handler
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetNoRoundingItemRadio() As System.Windows.Forms.RadioButton
        ' Returns _noRoundingItemRadio, the second of the two radios subscribed to
        ' OnRoundingToggled.
        Return _noRoundingItemRadio
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetNoRoundingItemRadio(value As System.Windows.Forms.RadioButton)
        ' Must use the same handler as the credit radio so both sides of the choice reach
        ' OnRoundingToggled. Keep the two setters in step if the handler changes.
        Dim handler As New System.EventHandler(AddressOf OnRoundingToggled)
        ' Even with a shared handler, this removal detaches only from _noRoundingItemRadio.
        ' RemoveHandler acts on the event of the control it names, so the subscription on
        ' _roundingItemRadio stays.
        If _noRoundingItemRadio IsNot Nothing Then
            RemoveHandler _noRoundingItemRadio.CheckedChanged, handler
        End If
        _noRoundingItemRadio = value
        If _noRoundingItemRadio IsNot Nothing Then
            ' Once both radio setters have run with non-Nothing controls, these setters leave
            ' OnRoundingToggled with one subscription per radio.
            AddHandler _noRoundingItemRadio.CheckedChanged, handler
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetDebitLabel() As System.Windows.Forms.Label
        ' Returns _debitLabel. DebitLabel forwards here under the same name.
        Return _debitLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetDebitLabel(value As System.Windows.Forms.Label)
        _debitLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetRoundingItemPanel() As System.Windows.Forms.Panel
        ' Returns _roundingItemPanel. This pair attaches no handler.
        Return _roundingItemPanel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetRoundingItemPanel(value As System.Windows.Forms.Panel)
        _roundingItemPanel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetLogoPictureBox() As System.Windows.Forms.PictureBox
        ' The field is _logoPictureBox2. Both the getter and LogoPictureBox drop the numeral, so
        ' the field is found only by its own name.
        Return _logoPictureBox2
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetLogoPictureBox(value As System.Windows.Forms.PictureBox)
        ' Writes _logoPictureBox2. The LogoPictureBox property lands here too.
        _logoPictureBox2 = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetHelpPictureBox() As System.Windows.Forms.PictureBox
        Return _helpPictureBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetHelpPictureBox(value As System.Windows.Forms.PictureBox)
        ' Assigning a new PictureBox does not dispose the old one or its Image. The previous
        ' control is simply no longer returned by the getter.
        _helpPictureBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetSalesPersonPanel() As System.Windows.Forms.Panel
        ' Returns _salesPersonPanel. This is not the control wired to OnSalesPersonToggled; that
        ' is the checkbox stored by SetSalesPersonCheckBox.
        Return _salesPersonPanel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetSalesPersonPanel(value As System.Windows.Forms.Panel)
        _salesPersonPanel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetManualRadio() As System.Windows.Forms.RadioButton
        ' The manual and automatic radios are stored without handlers, so a switch between them
        ' calls nothing through these setters.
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
    Friend Function GetItemDescriptionForNameCheckBox() As System.Windows.Forms.CheckBox
        ' Returns _itemDescriptionForNameCheckBox, a separate field from _itemDescriptionCheckBox
        ' further down.
        Return _itemDescriptionForNameCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetItemDescriptionForNameCheckBox(value As System.Windows.Forms.CheckBox)
        _itemDescriptionForNameCheckBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetProxyCheckBox() As System.Windows.Forms.CheckBox
        Return _proxyCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetProxyCheckBox(value As System.Windows.Forms.CheckBox)
        ' The proxy checkbox is stored without a handler, so its Checked state has to be read from
        ' the returned control.
        _proxyCheckBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetJobSyncItemNameCheckBox() As System.Windows.Forms.CheckBox
        ' Returns _jobSyncItemNameCheckBox, the checkbox that the setter below subscribes to
        ' OnJobCommentsToggled.
        Return _jobSyncItemNameCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetJobSyncItemNameCheckBox(value As System.Windows.Forms.CheckBox)
        ' Only this checkbox in the options group is wired to an event. The other option
        ' checkboxes are read without notification.
        Dim handler As New System.EventHandler(AddressOf OnJobCommentsToggled)
        ' As in the other wired setters, the stored control is detached before the field changes.
        ' Through this setter, OnJobCommentsToggled therefore never stays attached to a replaced
        ' checkbox.
        If _jobSyncItemNameCheckBox IsNot Nothing Then
            RemoveHandler _jobSyncItemNameCheckBox.CheckedChanged, handler
        End If
        _jobSyncItemNameCheckBox = value
        If _jobSyncItemNameCheckBox IsNot Nothing Then
            ' The handler named for job comments is attached here to _jobSyncItemNameCheckBox, not
            ' to _jobCommentsCheckBox. Changing which control feeds OnJobCommentsToggled means
            ' editing this line.
            AddHandler _jobSyncItemNameCheckBox.CheckedChanged, handler
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetMultiLocationSupportCheckBox() As System.Windows.Forms.CheckBox
        ' The multi-location, item-description and less-committed checkboxes are stored with no
        ' handler, like the proxy checkbox. Each one's Checked state is known only by reading the
        ' control.
        Return _multiLocationSupportCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetMultiLocationSupportCheckBox(value As System.Windows.Forms.CheckBox)
        _multiLocationSupportCheckBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetItemDescriptionCheckBox() As System.Windows.Forms.CheckBox
        Return _itemDescriptionCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetItemDescriptionCheckBox(value As System.Windows.Forms.CheckBox)
        _itemDescriptionCheckBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetLessCommittedCheckBox() As System.Windows.Forms.CheckBox
        Return _lessCommittedCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetLessCommittedCheckBox(value As System.Windows.Forms.CheckBox)
        _lessCommittedCheckBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetSaleItemSortComboBox() As System.Windows.Forms.ComboBox
        Return _saleItemSortComboBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetSaleItemSortComboBox(value As System.Windows.Forms.ComboBox)
        _saleItemSortComboBox = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetAccountLabel() As System.Windows.Forms.Label
        ' Returns _accountLabel. The CustomerFieldLabel property forwards here under a different
        ' name.
        Return _accountLabel
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetAccountLabel(value As System.Windows.Forms.Label)
        ' Writing _accountLabel here is also how CustomerFieldLabel is set.
        _accountLabel = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetStartDatePicker() As System.Windows.Forms.DateTimePicker
        ' Returns the picker control, not a stored date. Its DateTime Value is read from the
        ' control at the time the caller asks.
        Return _startDatePicker
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetStartDatePicker(value As System.Windows.Forms.DateTimePicker)
        ' Replacing the picker does not carry its Value over to the new control.
        _startDatePicker = value
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Function GetUploadInvoicesCheckBox() As System.Windows.Forms.CheckBox
        ' Returns _uploadInvoicesCheckBox. The setter below subscribes its CheckedChanged to
        ' OnUploadDateToggled.
        Return _uploadInvoicesCheckBox
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    <System.Diagnostics.DebuggerNonUserCode()>
    Friend Sub SetUploadInvoicesCheckBox(value As System.Windows.Forms.CheckBox)
        ' Detach-then-attach as above, so only the current checkbox raises OnUploadDateToggled.
        Dim handler As New System.EventHandler(AddressOf OnUploadDateToggled)
        ' Skipped on the first call, when no checkbox has been stored yet. After that, the
        ' outgoing control is detached before the field changes.
        If _uploadInvoicesCheckBox IsNot Nothing Then
            RemoveHandler _uploadInvoicesCheckBox.CheckedChanged, handler
        End If
        _uploadInvoicesCheckBox = value
        If _uploadInvoicesCheckBox IsNot Nothing Then
            ' Attaching does not raise CheckedChanged, so the checkbox's state at assignment time
            ' is not passed to OnUploadDateToggled.
            AddHandler _uploadInvoicesCheckBox.CheckedChanged, handler
        End If
    End Sub

    ' The names InitializeComponent gives the controls held by the accessor pairs above; three
    ' labels go by other names. Assigning through them runs the setters, which wire their handlers.
    Friend Property TitleLabel As System.Windows.Forms.Label
        Get
            ' Property bodies only forward to the Get/Set pairs. The lock, the debugger attribute
            ' and any handler wiring therefore live in those functions and apply the same to
            ' property access and to direct calls.
            Return GetTitleLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            ' Writing the property runs SetTitleLabel, so it takes the instance lock. Reading it
            ' above takes none.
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
    ''' <summary>
    ''' GeneralTab reads and writes _customerTabPage.
    ''' </summary>
    Friend Property GeneralTab As System.Windows.Forms.TabPage
        Get
            Return GetGeneralTab()
        End Get
        Set(value As System.Windows.Forms.TabPage)
            SetGeneralTab(value)
        End Set
    End Property
    Friend Property SalesPersonCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetSalesPersonCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            ' Setting SalesPersonCheckBox is what moves the OnSalesPersonToggled subscription.
            ' Writing _salesPersonCheckBox directly would store the control with no handler
            ' attached or detached.
            SetSalesPersonCheckBox(value)
        End Set
    End Property
    Friend Property TaxInclusiveCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetTaxInclusiveCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            ' Setting TaxInclusiveCheckBox only stores the control. By contrast, the
            ' SalesPersonCheckBox setter above also moves a handler.
            SetTaxInclusiveCheckBox(value)
        End Set
    End Property
    Friend Property ExportedStatusComboBox As System.Windows.Forms.ComboBox
        Get
            Return GetExportedStatusComboBox()
        End Get
        Set(value As System.Windows.Forms.ComboBox)
            SetExportedStatusComboBox(value)
        End Set
    End Property
    ''' <summary>
    ''' Forwards to _bankAccountLabel through the BankAccount accessors, so all three names refer to
    ''' one control.
    ''' </summary>
    Friend Property CustomerNameLabel As System.Windows.Forms.Label ' Get/SetBankAccountLabel
        Get
            Return GetBankAccountLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            SetBankAccountLabel(value)
        End Set
    End Property
    Friend Property FetchStatusComboBox As System.Windows.Forms.ComboBox
        Get
            Return GetFetchStatusComboBox()
        End Get
        Set(value As System.Windows.Forms.ComboBox)
            SetFetchStatusComboBox(value)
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
    ''' <summary>
    ''' ReferenceLabel reaches _customerNoteLabel.
    ''' </summary>
    Friend Property ReferenceLabel As System.Windows.Forms.Label
        Get
            Return GetReferenceLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            SetReferenceLabel(value)
        End Set
    End Property
    Friend Property EmailTextBox As System.Windows.Forms.TextBox
        Get
            Return GetEmailTextBox()
        End Get
        Set(value As System.Windows.Forms.TextBox)
            SetEmailTextBox(value)
        End Set
    End Property
    ''' <summary>
    ''' JobCommentsCheckBox and JobItemCommentsCheckBox store their checkboxes without any handler.
    ''' </summary>
    Friend Property JobCommentsCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetJobCommentsCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetJobCommentsCheckBox(value)
        End Set
    End Property
    Friend Property JobItemCommentsCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetJobItemCommentsCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetJobItemCommentsCheckBox(value)
        End Set
    End Property
    ''' <summary>
    ''' SurchargeLabel reaches _customerCreditLabel, not _creditLabel. The two fields are distinct
    ''' labels.
    ''' </summary>
    Friend Property SurchargeLabel As System.Windows.Forms.Label
        Get
            Return GetSurchargeLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            SetSurchargeLabel(value)
        End Set
    End Property
    Friend Property ForceItemPanel As System.Windows.Forms.Panel
        Get
            Return GetForceItemPanel()
        End Get
        Set(value As System.Windows.Forms.Panel)
            SetForceItemPanel(value)
        End Set
    End Property
    ''' <summary>
    ''' RateLabel, MinimumLabel and MaximumLabel reach _jobNameLabel, _jobCodeLabel and
    ''' _jobStatusLabel, in that order.
    ''' </summary>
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
    ''' <summary>
    ''' The three force-item numerics are exposed as controls. Any limits on their values are set on
    ''' the controls themselves and are not checked by these properties.
    ''' </summary>
    Friend Property ForceItemPriceNumeric As System.Windows.Forms.NumericUpDown
        Get
            Return GetForceItemPriceNumeric()
        End Get
        Set(value As System.Windows.Forms.NumericUpDown)
            SetForceItemPriceNumeric(value)
        End Set
    End Property
    Friend Property ForceItemQtyNumeric As System.Windows.Forms.NumericUpDown
        Get
            Return GetForceItemQtyNumeric()
        End Get
        Set(value As System.Windows.Forms.NumericUpDown)
            SetForceItemQtyNumeric(value)
        End Set
    End Property
    Friend Property ForceItemIdNumeric As System.Windows.Forms.NumericUpDown
        Get
            Return GetForceItemIdNumeric()
        End Get
        Set(value As System.Windows.Forms.NumericUpDown)
            SetForceItemIdNumeric(value)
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
    Friend Property ForceItemCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetForceItemCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            ' Setting this property runs SetForceItemCheckBox, which detaches OnForceItemToggled
            ' from the old checkbox and attaches it to the new one.
            SetForceItemCheckBox(value)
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
    ''' <summary>
    ''' Both invoice-number radio properties only store controls; no handler follows them.
    ''' </summary>
    Friend Property OrderInvoiceNumberRadio As System.Windows.Forms.RadioButton
        Get
            Return GetOrderInvoiceNumberRadio()
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            SetOrderInvoiceNumberRadio(value)
        End Set
    End Property
    Friend Property AutoInvoiceNumberRadio As System.Windows.Forms.RadioButton
        Get
            Return GetAutoInvoiceNumberRadio()
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            SetAutoInvoiceNumberRadio(value)
        End Set
    End Property
    ''' <summary>
    ''' PercentLabel reaches _jobOptionLabel.
    ''' </summary>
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
    Friend Property RoundingItemIdNumeric As System.Windows.Forms.NumericUpDown
        Get
            Return GetRoundingItemIdNumeric()
        End Get
        Set(value As System.Windows.Forms.NumericUpDown)
            SetRoundingItemIdNumeric(value)
        End Set
    End Property
    ''' <summary>
    ''' EstimateLabel forwards to _creditLabel, a different field from the _customerCreditLabel
    ''' behind SurchargeLabel.
    ''' </summary>
    Friend Property EstimateLabel As System.Windows.Forms.Label ' Get/SetCreditLabel
        Get
            Return GetCreditLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            SetCreditLabel(value)
        End Set
    End Property
    Friend Property RoundingItemRadio As System.Windows.Forms.RadioButton
        Get
            Return GetRoundingItemRadio()
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            ' Setting this runs the detach-then-attach for the shared OnRoundingToggled handler.
            SetRoundingItemRadio(value)
        End Set
    End Property
    Friend Property NoRoundingItemRadio As System.Windows.Forms.RadioButton
        Get
            Return GetNoRoundingItemRadio()
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            ' When replacing the radio pair, set this and RoundingItemRadio together so both sides
            ' of the choice stay subscribed.
            SetNoRoundingItemRadio(value)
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
    Friend Property RoundingItemPanel As System.Windows.Forms.Panel
        Get
            Return GetRoundingItemPanel()
        End Get
        Set(value As System.Windows.Forms.Panel)
            SetRoundingItemPanel(value)
        End Set
    End Property
    Friend Property LogoPictureBox As System.Windows.Forms.PictureBox
        Get
            ' LogoPictureBox reads _logoPictureBox2 through GetLogoPictureBox.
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
    Friend Property SalesPersonPanel As System.Windows.Forms.Panel
        Get
            Return GetSalesPersonPanel()
        End Get
        Set(value As System.Windows.Forms.Panel)
            SetSalesPersonPanel(value)
        End Set
    End Property
    ''' <summary>
    ''' ManualRadio and AutomaticRadio likewise store their radios with no handler.
    ''' </summary>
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
    Friend Property ItemDescriptionForNameCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetItemDescriptionForNameCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetItemDescriptionForNameCheckBox(value)
        End Set
    End Property
    ''' <summary>
    ''' ProxyCheckBox stores the control only; its setter attaches nothing to it.
    ''' </summary>
    Friend Property ProxyCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetProxyCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetProxyCheckBox(value)
        End Set
    End Property
    Friend Property JobSyncItemNameCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetJobSyncItemNameCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            ' Assigning here rewires OnJobCommentsToggled, while assigning JobCommentsCheckBox
            ' wires nothing.
            SetJobSyncItemNameCheckBox(value)
        End Set
    End Property
    Friend Property MultiLocationSupportCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetMultiLocationSupportCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetMultiLocationSupportCheckBox(value)
        End Set
    End Property
    Friend Property ItemDescriptionCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetItemDescriptionCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetItemDescriptionCheckBox(value)
        End Set
    End Property
    Friend Property LessCommittedCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetLessCommittedCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SetLessCommittedCheckBox(value)
        End Set
    End Property
    Friend Property SaleItemSortComboBox As System.Windows.Forms.ComboBox
        Get
            Return GetSaleItemSortComboBox()
        End Get
        Set(value As System.Windows.Forms.ComboBox)
            SetSaleItemSortComboBox(value)
        End Set
    End Property
    ''' <summary>
    ''' CustomerFieldLabel forwards to _accountLabel through the Account accessors.
    ''' </summary>
    Friend Property CustomerFieldLabel As System.Windows.Forms.Label ' Get/SetAccountLabel
        Get
            Return GetAccountLabel()
        End Get
        Set(value As System.Windows.Forms.Label)
            SetAccountLabel(value)
        End Set
    End Property
    ''' <summary>
    ''' StartDatePicker hands out the picker control. Its setter attaches no ValueChanged handler.
    ''' </summary>
    Friend Property StartDatePicker As System.Windows.Forms.DateTimePicker
        Get
            Return GetStartDatePicker()
        End Get
        Set(value As System.Windows.Forms.DateTimePicker)
            SetStartDatePicker(value)
        End Set
    End Property
    Friend Property UploadInvoicesCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetUploadInvoicesCheckBox()
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            ' Setting this property runs the detach-then-attach in SetUploadInvoicesCheckBox for
            ' OnUploadDateToggled.
            SetUploadInvoicesCheckBox(value)
        End Set
    End Property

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

        ' Read returns False at once when the query yields no rows, so the list stays empty after
        ' the clear. The Count > 0 test further down then leaves SelectedIndex at -1 rather than
        ' setting 0.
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
            ' Items keep the order of the returned rows, so index 0 is the first row. For example,
            ' with three rows read, indexes 0 to 2 exist; if nothing gets selected by the
            ' saved-account lookup, SelectedIndex is still -1 below and the first row is chosen.
            GetComboBox1().Items.Add(cashAccount)
        End While

        ' The reader is closed before the command is disposed and before anything else runs on the
        ' shared connection. The caller closes the file right after this method returns.
        reader.Close()
        ' Disposing the command does not close the connection it ran on.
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
                ' If the load throws, the Finally closes the connection and the exception then
                ' leaves TryApplyProtocol. The caller gets neither True nor False, and the
                ' assignment of True below is skipped.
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
