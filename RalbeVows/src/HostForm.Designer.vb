<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Partial Class HostForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Private _customerCodeLabel As System.Windows.Forms.Label
    Private _customerCodeComboBox As System.Windows.Forms.ComboBox
    Private _customerTabPage As System.Windows.Forms.TabPage
    Private _customerHoldCheckBox As System.Windows.Forms.CheckBox
    Private _customerActiveCheckBox As System.Windows.Forms.CheckBox
    Private _bankAccountComboBox As System.Windows.Forms.ComboBox
    Private _bankAccountLabel As System.Windows.Forms.Label
    Private _cardTypeComboBox As System.Windows.Forms.ComboBox
    Private _cardTypeLabel As System.Windows.Forms.Label
    Private _customerNoteLabel As System.Windows.Forms.Label
    Private _customerNoteTextBox As System.Windows.Forms.TextBox
    Private _customerTaxCheckBox As System.Windows.Forms.CheckBox
    Private _customerCreditCheckBox As System.Windows.Forms.CheckBox
    Private _customerCreditLabel As System.Windows.Forms.Label
    Private _jobPanel As System.Windows.Forms.Panel
    Private _jobNameLabel As System.Windows.Forms.Label
    Private _jobCodeLabel As System.Windows.Forms.Label
    Private _jobStatusLabel As System.Windows.Forms.Label
    Private _jobIdNumericUpDown As System.Windows.Forms.NumericUpDown
    Private _jobPriceNumericUpDown As System.Windows.Forms.NumericUpDown
    Private _jobQuantityNumericUpDown As System.Windows.Forms.NumericUpDown
    Private _feeLabel As System.Windows.Forms.Label
    Private _feeCheckBox As System.Windows.Forms.CheckBox
    Private _feePanel As System.Windows.Forms.Panel
    Private _flatFeeRadio As System.Windows.Forms.RadioButton
    Private _jobOptionTwoRadioButton As System.Windows.Forms.RadioButton
    Private _jobOptionLabel As System.Windows.Forms.Label
    Private _percentPanel As System.Windows.Forms.Panel
    Private _percentNumeric As System.Windows.Forms.NumericUpDown
    Private _creditLabel As System.Windows.Forms.Label
    Private _creditRadio As System.Windows.Forms.RadioButton
    Private _debitRadio As System.Windows.Forms.RadioButton
    Private _debitLabel As System.Windows.Forms.Label
    Private _debitPanel As System.Windows.Forms.Panel
    Private _logoPictureBox2 As System.Windows.Forms.PictureBox
    Private _helpPictureBox As System.Windows.Forms.PictureBox
    Private _optionsPanel As System.Windows.Forms.Panel
    Private _manualRadio As System.Windows.Forms.RadioButton
    Private _automaticRadio As System.Windows.Forms.RadioButton
    Private _salesCheckBoxOne As System.Windows.Forms.CheckBox
    Private _exportCheckBox As System.Windows.Forms.CheckBox
    Private _archiveCheckBox As System.Windows.Forms.CheckBox
    Private _printCheckBox As System.Windows.Forms.CheckBox
    Private _emailCheckBox As System.Windows.Forms.CheckBox
    Private _notifyCheckBox As System.Windows.Forms.CheckBox
    Private _paymentTypeComboBox As System.Windows.Forms.ComboBox
    Private _accountLabel As System.Windows.Forms.Label
    Private _startDatePicker As System.Windows.Forms.DateTimePicker
    Private _activeCheckBox As System.Windows.Forms.CheckBox

    Public Sub New()
        InitializeComponent()
        GetUsernameTextBox().Text = AppSettingsAccess.GetSettings().Username
        GetTextBox2().Text = AppSettingsAccess.GetSettings().Password
        GetExportCheckBox().Checked = AppSettingsAccess.GetSettings().Proxy
        GetTextBox3().Text = AppSettingsAccess.GetSettings().MYOB_Path
        GetTextBox4().Text = AppSettingsAccess.GetSettings().MYOB_Data_Path
        GetTextBox5().Text = AppSettingsAccess.GetSettings().MYOB_User
        GetTextBox6().Text = AppSettingsAccess.GetSettings().MYOB_Password
        GetComboBox2().Text = AppSettingsAccess.GetSettings().MYOB_Version
        GetProtocolComboBox().Text = AppSettingsAccess.GetSettings().MYOB_Protocol
        GetCheckBox1().Checked = AppSettingsAccess.GetSettings().ScheduleEnabled
        GetRadioButton2().Checked = AppSettingsAccess.GetSettings().ScheduleFull
        GetRadioButton1().Checked = Not AppSettingsAccess.GetSettings().ScheduleFull
        GetEnableOnlineCheckBox().Checked = AppSettingsAccess.GetSettings().TaxInclusive
        GetItemDescriptionCheckBox().Checked = AppSettingsAccess.GetSettings().UseMYOBItemDescription

        If AppSettingsAccess.GetSettings().InvoiceNumbering = 0 Then
            GetPercentFeeRadio().Checked = True
            GetFlatFeeRadio().Checked = False
        Else
            GetPercentFeeRadio().Checked = False
            GetFlatFeeRadio().Checked = True
        End If
        GetNumericUpDown1().Value = CDec(AppSettingsAccess.GetSettings().ScheduleInterval)
        OnScheduleToggled(Nothing, Nothing)
        GetEmailTextBox().Text = AppSettingsAccess.GetSettings().EmailAddress
        GetCheckBox2().Checked = AppSettingsAccess.GetSettings().Discounts
        GetTestModeCheckBox().Checked = AppSettingsAccess.GetSettings().ItemDescriptionForName
        GetArchiveCheckBox().Checked = AppSettingsAccess.GetSettings().UseJobSyncItemNameInSale

        If AppSettingsAccess.GetSettings().CustomerJSUsers = 0 Then
            GetRadioButton4().Checked = True
        Else
            GetRadioButton4().Checked = False
        End If
        If AppSettingsAccess.GetSettings().CustomerJSUsers = 1 Then
            GetRadioButton3().Checked = True
        Else
            GetRadioButton3().Checked = False
        End If

        If AppSettingsAccess.GetSettings().StockLevels = 0 Then
            GetRadioButton6().Checked = True
            GetRadioButton5().Checked = False
            GetPrintCheckBox().Checked = AppSettingsAccess.GetSettings().MultiLocationSupport
            GetNotifyCheckBox().Checked = AppSettingsAccess.GetSettings().QuantityOnHandLessCommitted
        Else
            GetRadioButton6().Checked = False
            GetRadioButton5().Checked = True
            GetPrintCheckBox().Checked = False
            GetNotifyCheckBox().Checked = False
        End If
        OnStockLevelsToggled(Nothing, Nothing)

        If AppSettingsAccess.GetSettings().ForceItemID = 0 Then
            GetFeeCheckBox().Checked = False
        Else
            GetFeeCheckBox().Checked = True
            GetMaximumNumeric().Value = CDec(AppSettingsAccess.GetSettings().ForceItemID)
            GetRateNumeric().Value = AppSettingsAccess.GetSettings().ForceItemPrice
            GetMinimumNumeric().Value = CDec(AppSettingsAccess.GetSettings().ForceItemQty)
        End If
        GetSurchargeCheckBox().Checked = AppSettingsAccess.GetSettings().IncludeJobComments
        GetRoundingCheckBox().Checked = AppSettingsAccess.GetSettings().AppendJobItemComments

        GetRadioButton9().Checked = False
        GetRadioButton8().Checked = False
        GetRadioButton7().Checked = False
        If AppSettingsAccess.GetSettings().CreditHold = 0 Then
            GetRadioButton9().Checked = True
        End If
        If AppSettingsAccess.GetSettings().CreditHold = 1 Then
            GetRadioButton8().Checked = True
        End If
        If AppSettingsAccess.GetSettings().CreditHold = 2 Then
            GetRadioButton7().Checked = True
        End If

        If AppSettingsAccess.GetSettings().RoundingItemID = 0 Then
            GetDebitRadio().Checked = True
            GetCreditRadio().Checked = False
        Else
            GetDebitRadio().Checked = False
            GetCreditRadio().Checked = True
            GetPercentNumeric().Value = CDec(AppSettingsAccess.GetSettings().RoundingItemID)
        End If

        GetShowInactiveCheckBox().Checked = AppSettingsAccess.GetSettings().MYOBSalesPerson
        If AppSettingsAccess.GetSettings().MYOBInvoiceSalesPerson = 1 Then
            GetAutomaticRadio().Checked = True
            GetManualRadio().Checked = False
        Else
            GetAutomaticRadio().Checked = False
            GetManualRadio().Checked = True
        End If

        GetPaymentTypeComboBox().SelectedIndex = AppSettingsAccess.GetSettings().SaleItemSort

        If AppSettingsAccess.GetSettings().UploadInvoiceDate = DateTime.MinValue Then
            GetStartDatePicker().Value = New DateTime(Now.Year - 1, 7, 1)
            GetActiveCheckBox().Checked = False
        Else
            GetActiveCheckBox().Checked = True
            GetStartDatePicker().Value = AppSettingsAccess.GetSettings().UploadInvoiceDate
        End If
        OnUploadDateToggled(Nothing, Nothing)

        If ValidateCredentials() Then
            PopulateStatusLists()
        End If
        TryApplyProtocol()
        OnCustomerStatusToggled(Nothing, Nothing)
        OnRoundingToggled(Nothing, Nothing)
        OnSalesPersonToggled(Nothing, Nothing)
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
