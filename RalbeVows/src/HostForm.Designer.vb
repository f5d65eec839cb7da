<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Partial Class HostForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Private _customerCodeLabel As System.Windows.Forms.Label
    Private _protocolComboBox As System.Windows.Forms.ComboBox
    Private _customerTabPage As System.Windows.Forms.TabPage
    Private _salesPersonCheckBox As System.Windows.Forms.CheckBox
    Private _taxInclusiveCheckBox As System.Windows.Forms.CheckBox
    Private _exportedStatusComboBox As System.Windows.Forms.ComboBox
    Private _bankAccountLabel As System.Windows.Forms.Label
    Private _fetchStatusComboBox As System.Windows.Forms.ComboBox
    Private _cardTypeLabel As System.Windows.Forms.Label
    Private _customerNoteLabel As System.Windows.Forms.Label
    Private _emailTextBox As System.Windows.Forms.TextBox
    Private _jobCommentsCheckBox As System.Windows.Forms.CheckBox
    Private _jobItemCommentsCheckBox As System.Windows.Forms.CheckBox
    Private _customerCreditLabel As System.Windows.Forms.Label
    Private _forceItemPanel As System.Windows.Forms.Panel
    Private _jobNameLabel As System.Windows.Forms.Label
    Private _jobCodeLabel As System.Windows.Forms.Label
    Private _jobStatusLabel As System.Windows.Forms.Label
    Private _forceItemPriceNumeric As System.Windows.Forms.NumericUpDown
    Private _forceItemQtyNumeric As System.Windows.Forms.NumericUpDown
    Private _forceItemIdNumeric As System.Windows.Forms.NumericUpDown
    Private _feeLabel As System.Windows.Forms.Label
    Private _forceItemCheckBox As System.Windows.Forms.CheckBox
    Private _feePanel As System.Windows.Forms.Panel
    Private _orderInvoiceNumberRadio As System.Windows.Forms.RadioButton
    Private _autoInvoiceNumberRadio As System.Windows.Forms.RadioButton
    Private _jobOptionLabel As System.Windows.Forms.Label
    Private _percentPanel As System.Windows.Forms.Panel
    Private _roundingItemIdNumeric As System.Windows.Forms.NumericUpDown
    Private _creditLabel As System.Windows.Forms.Label
    Private _roundingItemRadio As System.Windows.Forms.RadioButton
    Private _noRoundingItemRadio As System.Windows.Forms.RadioButton
    Private _debitLabel As System.Windows.Forms.Label
    Private _roundingItemPanel As System.Windows.Forms.Panel
    Private _logoPictureBox2 As System.Windows.Forms.PictureBox
    Private _helpPictureBox As System.Windows.Forms.PictureBox
    Private _salesPersonPanel As System.Windows.Forms.Panel
    Private _manualRadio As System.Windows.Forms.RadioButton
    Private _automaticRadio As System.Windows.Forms.RadioButton
    Private _itemDescriptionForNameCheckBox As System.Windows.Forms.CheckBox
    Private _proxyCheckBox As System.Windows.Forms.CheckBox
    Private _jobSyncItemNameCheckBox As System.Windows.Forms.CheckBox
    Private _multiLocationSupportCheckBox As System.Windows.Forms.CheckBox
    Private _itemDescriptionCheckBox As System.Windows.Forms.CheckBox
    Private _lessCommittedCheckBox As System.Windows.Forms.CheckBox
    Private _saleItemSortComboBox As System.Windows.Forms.ComboBox
    Private _accountLabel As System.Windows.Forms.Label
    Private _startDatePicker As System.Windows.Forms.DateTimePicker
    Private _uploadInvoicesCheckBox As System.Windows.Forms.CheckBox

    Public Sub New()
        InitializeComponent()
        GetUsernameTextBox().Text = AppSettingsAccess.GetSettings().Username
        GetTextBox2().Text = AppSettingsAccess.GetSettings().Password
        GetProxyCheckBox().Checked = AppSettingsAccess.GetSettings().Proxy
        GetTextBox3().Text = AppSettingsAccess.GetSettings().MYOB_Path
        GetTextBox4().Text = AppSettingsAccess.GetSettings().MYOB_Data_Path
        GetTextBox5().Text = AppSettingsAccess.GetSettings().MYOB_User
        GetTextBox6().Text = AppSettingsAccess.GetSettings().MYOB_Password
        GetComboBox2().Text = AppSettingsAccess.GetSettings().MYOB_Version
        GetProtocolComboBox().Text = AppSettingsAccess.GetSettings().MYOB_Protocol
        GetCheckBox1().Checked = AppSettingsAccess.GetSettings().ScheduleEnabled
        GetRadioButton2().Checked = AppSettingsAccess.GetSettings().ScheduleFull
        GetRadioButton1().Checked = Not AppSettingsAccess.GetSettings().ScheduleFull
        GetTaxInclusiveCheckBox().Checked = AppSettingsAccess.GetSettings().TaxInclusive
        GetItemDescriptionCheckBox().Checked = AppSettingsAccess.GetSettings().UseMYOBItemDescription

        If AppSettingsAccess.GetSettings().InvoiceNumbering = 0 Then
            GetAutoInvoiceNumberRadio().Checked = True
            GetOrderInvoiceNumberRadio().Checked = False
        Else
            GetAutoInvoiceNumberRadio().Checked = False
            GetOrderInvoiceNumberRadio().Checked = True
        End If
        GetNumericUpDown1().Value = CDec(AppSettingsAccess.GetSettings().ScheduleInterval)
        OnScheduleToggled(Nothing, Nothing)
        GetEmailTextBox().Text = AppSettingsAccess.GetSettings().EmailAddress
        GetCheckBox2().Checked = AppSettingsAccess.GetSettings().Discounts
        GetItemDescriptionForNameCheckBox().Checked = AppSettingsAccess.GetSettings().ItemDescriptionForName
        GetJobSyncItemNameCheckBox().Checked = AppSettingsAccess.GetSettings().UseJobSyncItemNameInSale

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
            GetMultiLocationSupportCheckBox().Checked = AppSettingsAccess.GetSettings().MultiLocationSupport
            GetLessCommittedCheckBox().Checked = AppSettingsAccess.GetSettings().QuantityOnHandLessCommitted
        Else
            GetRadioButton6().Checked = False
            GetRadioButton5().Checked = True
            GetMultiLocationSupportCheckBox().Checked = False
            GetLessCommittedCheckBox().Checked = False
        End If
        OnStockLevelsToggled(Nothing, Nothing)

        If AppSettingsAccess.GetSettings().ForceItemID = 0 Then
            GetForceItemCheckBox().Checked = False
        Else
            GetForceItemCheckBox().Checked = True
            GetForceItemIdNumeric().Value = CDec(AppSettingsAccess.GetSettings().ForceItemID)
            GetForceItemPriceNumeric().Value = AppSettingsAccess.GetSettings().ForceItemPrice
            GetForceItemQtyNumeric().Value = CDec(AppSettingsAccess.GetSettings().ForceItemQty)
        End If
        GetJobCommentsCheckBox().Checked = AppSettingsAccess.GetSettings().IncludeJobComments
        GetJobItemCommentsCheckBox().Checked = AppSettingsAccess.GetSettings().AppendJobItemComments

        GetRadioButton9().Checked = False
        GetRadioButton8().Checked = False
        GetRadioButton7().Checked = False
        If AppSettingsAccess.GetSettings().CreditHold = CreditHold.Disable Then
            GetRadioButton9().Checked = True
        End If
        If AppSettingsAccess.GetSettings().CreditHold = CreditHold.Enable Then
            GetRadioButton8().Checked = True
        End If
        If AppSettingsAccess.GetSettings().CreditHold = CreditHold.EnableStop Then
            GetRadioButton7().Checked = True
        End If

        If AppSettingsAccess.GetSettings().RoundingItemID = 0 Then
            GetNoRoundingItemRadio().Checked = True
            GetRoundingItemRadio().Checked = False
        Else
            GetNoRoundingItemRadio().Checked = False
            GetRoundingItemRadio().Checked = True
            GetRoundingItemIdNumeric().Value = CDec(AppSettingsAccess.GetSettings().RoundingItemID)
        End If

        GetSalesPersonCheckBox().Checked = AppSettingsAccess.GetSettings().MYOBSalesPerson
        If AppSettingsAccess.GetSettings().MYOBInvoiceSalesPerson = 1 Then
            GetAutomaticRadio().Checked = True
            GetManualRadio().Checked = False
        Else
            GetAutomaticRadio().Checked = False
            GetManualRadio().Checked = True
        End If

        GetSaleItemSortComboBox().SelectedIndex = AppSettingsAccess.GetSettings().SaleItemSort

        If AppSettingsAccess.GetSettings().UploadInvoiceDate = DateTime.MinValue Then
            GetStartDatePicker().Value = New DateTime(Now.Year - 1, 7, 1)
            GetUploadInvoicesCheckBox().Checked = False
        Else
            GetUploadInvoicesCheckBox().Checked = True
            GetStartDatePicker().Value = AppSettingsAccess.GetSettings().UploadInvoiceDate
        End If
        OnUploadDateToggled(Nothing, Nothing)

        If ValidateCredentials() Then
            PopulateStatusLists()
        End If
        TryApplyProtocol()
        OnForceItemToggled(Nothing, Nothing)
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
