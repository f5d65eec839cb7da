Partial Public NotInheritable Class HostForm
    Inherits System.Windows.Forms.Form

    Public Function SaveSettings() As Boolean
        If ValidateCredentials() = True Then
            AppSettingsAccess.GetSettings().Username = GetUsernameTextBox().Text
            AppSettingsAccess.GetSettings().Password = GetTextBox2().Text
            AppSettingsAccess.GetSettings().Proxy = GetProxyCheckBox().Checked
        Else
            Return False
        End If

        AppHelpers.Session.SetDataPath(GetTextBox3().Text)
        AppHelpers.Session.SetUserName(GetTextBox4().Text)
        AppHelpers.Session.SetDataSource(GetTextBox5().Text)
        AppHelpers.Session.SetHostName(GetTextBox6().Text)

        If GetForceItemCheckBox().Checked = False Then
            AppSettingsAccess.GetSettings().ForceItemID = 0
            AppSettingsAccess.GetSettings().ForceItemPrice = 0
            AppSettingsAccess.GetSettings().ForceItemQty = 0
        Else
            Try
                AppHelpers.Store = New MyobConnection(GetUsernameTextBox().Text, AppHelpers.ComputeMd5Hash(GetTextBox2().Text), GetProxyCheckBox().Checked)
                Dim oItem As Item = AppHelpers.Store.GetClient().GetItemByID(Convert.ToInt32(GetForceItemIdNumeric().Value))

                If oItem Is Nothing Then
                    MsgBox(StringDecoder.ResolveString(-86030054), vbExclamation, StringDecoder.ResolveString(-86042939))
                    Return False
                ElseIf oItem.Status <> 0 Then
                    MsgBox(StringDecoder.ResolveString(-86030054), vbExclamation, StringDecoder.ResolveString(-86042939))
                    Return False
                End If

                AppSettingsAccess.GetSettings().ForceItemID = Convert.ToInt32(GetForceItemIdNumeric().Value)
                AppSettingsAccess.GetSettings().ForceItemPrice = GetForceItemPriceNumeric().Value
                AppSettingsAccess.GetSettings().ForceItemQty = Convert.ToInt32(GetForceItemQtyNumeric().Value)
            Catch ex As Exception
                MsgBox(StringDecoder.ResolveString(-86030004) & ex.Message, vbExclamation, StringDecoder.ResolveString(-86042939))
                Return False
            End Try
        End If

        If GetRoundingItemRadio().Checked = False Then
            AppSettingsAccess.GetSettings().RoundingItemID = 0
        Else
            Try
                AppHelpers.Store = New MyobConnection(GetUsernameTextBox().Text, AppHelpers.ComputeMd5Hash(GetTextBox2().Text), GetProxyCheckBox().Checked)
                Dim oItem As Item = AppHelpers.Store.GetClient().GetItemByID(Convert.ToInt32(GetRoundingItemIdNumeric().Value))

                If oItem Is Nothing Then
                    MsgBox(StringDecoder.ResolveString(-86030099), vbExclamation, StringDecoder.ResolveString(-86042939))
                    Return False
                ElseIf oItem.Status <> 0 Then
                    MsgBox(StringDecoder.ResolveString(-86030099), vbExclamation, StringDecoder.ResolveString(-86042939))
                    Return False
                End If

                AppSettingsAccess.GetSettings().RoundingItemID = Convert.ToInt32(GetRoundingItemIdNumeric().Value)
            Catch ex As Exception
                MsgBox(StringDecoder.ResolveString(-86030319) & ex.Message, vbExclamation, StringDecoder.ResolveString(-86042939))
                Return False
            End Try
        End If

        AppSettingsAccess.GetSettings().MYOB_Path = GetTextBox3().Text
        AppSettingsAccess.GetSettings().MYOB_Data_Path = GetTextBox4().Text
        AppSettingsAccess.GetSettings().MYOB_User = GetTextBox5().Text
        AppSettingsAccess.GetSettings().MYOB_Password = GetTextBox6().Text

        AppSettingsAccess.GetSettings().MYOB_Version = GetComboBox2().Text
        AppSettingsAccess.GetSettings().MYOB_Protocol = GetProtocolComboBox().Text

        AppSettingsAccess.GetSettings().ScheduleEnabled = GetCheckBox1().Checked
        AppSettingsAccess.GetSettings().ScheduleFull = GetRadioButton2().Checked
        AppSettingsAccess.GetSettings().ScheduleInterval = Convert.ToInt32(GetNumericUpDown1().Value)

        If GetCustomerUsersRadio().Checked = True Then AppSettingsAccess.GetSettings().CustomerJSUsers = 0
        If GetRadioButton3().Checked = True Then AppSettingsAccess.GetSettings().CustomerJSUsers = 1

        If GetRadioButton6().Checked = True Then
            AppSettingsAccess.GetSettings().StockLevels = 0
            AppSettingsAccess.GetSettings().MultiLocationSupport = GetMultiLocationSupportCheckBox().Checked
            AppSettingsAccess.GetSettings().QuantityOnHandLessCommitted = GetLessCommittedCheckBox().Checked
        Else
            AppSettingsAccess.GetSettings().StockLevels = 1
            AppSettingsAccess.GetSettings().MultiLocationSupport = False
            AppSettingsAccess.GetSettings().QuantityOnHandLessCommitted = False
        End If

        AppSettingsAccess.GetSettings().EmailAddress = GetEmailTextBox().Text

        AppSettingsAccess.GetSettings().Discounts = GetCheckBox2().Checked
        AppSettingsAccess.GetSettings().ItemDescriptionForName = GetItemDescriptionForNameCheckBox().Checked

        Dim oNum As LabelItem

        If GetComboBox1().SelectedIndex <> -1 Then
            oNum = GetComboBox1().SelectedItem
            AppSettingsAccess.GetSettings().PaymentAccountNumber = oNum.Code
        End If

        If GetFetchStatusComboBox().SelectedIndex <> -1 Then
            oNum = GetFetchStatusComboBox().SelectedItem
            AppSettingsAccess.GetSettings().Get_JobStatusID = oNum.Code
        End If
        If GetExportedStatusComboBox().SelectedIndex <> -1 Then
            oNum = GetExportedStatusComboBox().SelectedItem
            AppSettingsAccess.GetSettings().Set_JobStatusID = oNum.Code
        End If

        If GetAutoInvoiceNumberRadio().Checked = True Then AppSettingsAccess.GetSettings().InvoiceNumbering = 0
        If GetOrderInvoiceNumberRadio().Checked = True Then AppSettingsAccess.GetSettings().InvoiceNumbering = 1

        AppSettingsAccess.GetSettings().IncludeJobComments = GetJobCommentsCheckBox().Checked
        AppSettingsAccess.GetSettings().AppendJobItemComments = GetJobItemCommentsCheckBox().Checked
        AppSettingsAccess.GetSettings().UseJobSyncItemNameInSale = GetJobSyncItemNameCheckBox().Checked

        If GetRadioButton9().Checked = True Then AppSettingsAccess.GetSettings().CreditHold = CreditHold.Disable
        If GetRadioButton8().Checked = True Then AppSettingsAccess.GetSettings().CreditHold = CreditHold.Enable
        If GetRadioButton7().Checked = True Then AppSettingsAccess.GetSettings().CreditHold = CreditHold.EnableStop

        AppSettingsAccess.GetSettings().TaxInclusive = GetTaxInclusiveCheckBox().Checked
        AppSettingsAccess.GetSettings().MYOBSalesPerson = GetSalesPersonCheckBox().Checked

        If GetAutomaticRadio().Checked = True Then
            AppSettingsAccess.GetSettings().MYOBInvoiceSalesPerson = 1
        Else
            AppSettingsAccess.GetSettings().MYOBInvoiceSalesPerson = 0
        End If

        If GetUploadInvoicesCheckBox().Checked = True Then
            If AppSettingsAccess.GetSettings().UploadInvoiceDate > GetStartDatePicker().Value Then
                AppSettingsAccess.GetSettings().UploadInvoiceLastSaleID = 0
            End If

            AppSettingsAccess.GetSettings().UploadInvoiceDate = New Date(GetStartDatePicker().Value.Year, GetStartDatePicker().Value.Month, GetStartDatePicker().Value.Day)
        Else
            AppSettingsAccess.GetSettings().UploadInvoiceDate = Nothing
        End If

        AppSettingsAccess.GetSettings().SaleItemSort = GetSaleItemSortComboBox().SelectedIndex

        AppSettingsAccess.GetSettings().UseMYOBItemDescription = GetItemDescriptionCheckBox().Checked

        AppSettingsAccess.GetSettings().Save()
        Return True
    End Function

    Private Sub OnUploadDateToggled(ByVal sender As Object, ByVal e As System.EventArgs)
        GetStartDatePicker().Enabled = GetUploadInvoicesCheckBox().Checked
    End Sub
    Private Sub OnOkClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles _okButton.Click ' Button1
        If SaveSettings() = True Then
            DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub
    Private Sub BrowseMyobPath(ByVal sender As Object, ByVal e As System.EventArgs) Handles _browseMyobPathButton.Click ' Button6
        Dim oDialog As New OpenFileDialog
        oDialog.Filter = StringDecoder.ResolveString(-86030269)
        oDialog.InitialDirectory = StringDecoder.ResolveString(-86029402)

        If oDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            GetTextBox3().Text = oDialog.FileName
            AppHelpers.Session.SetDataSource(GetTextBox5().Text)
            AppHelpers.Session.SetHostName(GetTextBox6().Text)
            AppHelpers.Session.SetDataPath(GetTextBox3().Text)
            AppHelpers.Session.SetHostName(GetTextBox6().Text)

            If GetTextBox4().Text.Length > 0 Then
                TryApplyProtocol()
            End If
        End If

    End Sub
    Private Sub BrowseDataPath(ByVal sender As Object, ByVal e As System.EventArgs) Handles _browseDataPathButton.Click ' Button5
        Dim oDialog As New OpenFileDialog
        oDialog.Filter = StringDecoder.ResolveString(-86029418)
        oDialog.InitialDirectory = StringDecoder.ResolveString(-86029402)

        If oDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            GetTextBox4().Text = oDialog.FileName
            AppHelpers.Session.SetDataSource(GetTextBox5().Text)
            AppHelpers.Session.SetHostName(GetTextBox6().Text)
            AppHelpers.Session.SetUserName(GetTextBox4().Text)
            AppHelpers.Session.SetHostName(GetTextBox6().Text)

            If GetTextBox3().Text.Length > 0 Then
                TryApplyProtocol()
            End If
        End If
    End Sub

    Private Sub OnScheduleToggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles _scheduleEnabledCheckBox.CheckedChanged ' CheckBox1
        GetNumericUpDown1().Enabled = GetCheckBox1().Checked
        GetRadioButton2().Enabled = GetCheckBox1().Checked
        GetRadioButton1().Enabled = GetCheckBox1().Checked
    End Sub
    Private Sub OnSyncItemsClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles _syncItemStatusButton.Click ' Button3
        Dim confirmed As Boolean = MsgBox(StringDecoder.ResolveString(-86029350), vbYesNo Or vbQuestion) = vbYes
        If confirmed = False Then Return

        If SaveSettings() = False Then Return
        If AppHelpers.Session.TryConnect(GetComboBox2().Text, AppSettingsAccess.GetSettings().MYOB_Protocol, True) = False Then MsgBox(StringDecoder.ResolveString(-86048292), MsgBoxStyle.Exclamation) : Return

        If MsgBox(StringDecoder.ResolveString(-86029559), MsgBoxStyle.Information Or MsgBoxStyle.OkCancel) = vbCancel Then Return

        Dim oCMD As Odbc.OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand
        Dim oDR As Odbc.OdbcDataReader = Nothing
        Dim aItems As New List(Of String)

        Try
            oCMD.CommandText = StringDecoder.ResolveString(-86029638)

            oDR = oCMD.ExecuteReader

            While oDR.Read
                aItems.Add(oDR(0))
            End While
        Finally
            If oDR IsNot Nothing Then oDR.Close()
            oCMD.Dispose()
        End Try

        Try
            AppHelpers.Store.GetClient().InsertLog(StringDecoder.ResolveString(-86029669), StringDecoder.ResolveString(-86029687), My.Computer.Name, AppHelpers.Store.GetUserId())
            AppHelpers.Store.Reconnect()
            AppHelpers.Store.GetClient().SetItemStatusByByRemote_Codes(aItems.ToArray, 1, True)
            AppHelpers.Store.GetClient().InsertLog(StringDecoder.ResolveString(-86029669), StringDecoder.ResolveString(-86029606), My.Computer.Name, AppHelpers.Store.GetUserId())
            AppHelpers.Store.Reconnect()
            MsgBox(StringDecoder.ResolveString(-86029813), MsgBoxStyle.Information)
        Catch ex As Exception
            AppHelpers.Store.GetClient().InsertLog(StringDecoder.ResolveString(-86029669), StringDecoder.ResolveString(-86029732) & ex.Message, My.Computer.Name, AppHelpers.Store.GetUserId())
            AppHelpers.Store.Reconnect()
            MsgBox(StringDecoder.ResolveString(-86029747), vbExclamation)
        End Try
    End Sub
    Private Sub OnResetClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles _resetButton.Click ' Button4
        If MsgBox(StringDecoder.ResolveString(-86028902), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, StringDecoder.ResolveString(-86042939)) = MsgBoxResult.Yes Then
            If System.IO.File.Exists(AppHelpers.Session.DataFilePath) Then System.IO.File.Delete(AppHelpers.Session.DataFilePath)
            AppSettingsAccess.GetSettings().UploadInvoiceLastSaleID = 0
            AppSettingsAccess.GetSettings().Save()
            AppHelpers.Session = New OdbcDataStore()
        End If
    End Sub
    Private Sub OnTestConnectionClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles _testLoginButton.Click ' Button7
        If ValidateCredentials() = True Then PopulateStatusLists() : MsgBox(StringDecoder.ResolveString(-86029026), vbInformation, StringDecoder.ResolveString(-86042939))
    End Sub
    Private Sub PopulateStatusLists()
        Dim defaultGetStatusId As Integer = 0
        Dim defaultSetStatusId As Integer = 0
        Dim statuses As OrderStatus()
        Dim connection As MyobConnection = New MyobConnection(GetUsernameTextBox().Text, AppHelpers.ComputeMd5Hash(GetTextBox2().Text), GetProxyCheckBox().Checked)
        GetFetchStatusComboBox().Items.Clear()
        GetExportedStatusComboBox().Items.Clear()
        If connection.GetUserId() <> 0 Then
            statuses = connection.GetClient().GetOrderStatuses()
            For i As Integer = 0 To statuses.Length - 1
                Dim oItem As New LabelItem
                oItem.Code = statuses(i).ID
                oItem.Description = statuses(i).Name
                If oItem.Description = StringDecoder.ResolveString(-86028975) Then defaultGetStatusId = oItem.Code

                GetFetchStatusComboBox().Items.Add(oItem)
            Next
            If AppHelpers.SelectComboItem(GetFetchStatusComboBox(), AppSettingsAccess.GetSettings().Get_JobStatusID) = False Then AppHelpers.SelectComboItem(GetFetchStatusComboBox(), defaultGetStatusId)

            statuses = connection.GetClient().GetOrderStatuses()
            For i As Integer = 0 To statuses.Length - 1
                Dim oItem As New LabelItem
                oItem.Code = statuses(i).ID
                oItem.Description = statuses(i).Name
                If oItem.Description = StringDecoder.ResolveString(-86028962) Then defaultSetStatusId = oItem.Code

                GetExportedStatusComboBox().Items.Add(oItem)
            Next
            If AppHelpers.SelectComboItem(GetExportedStatusComboBox(), AppSettingsAccess.GetSettings().Set_JobStatusID) = False Then AppHelpers.SelectComboItem(GetExportedStatusComboBox(), defaultSetStatusId)
        End If
    End Sub

    Private Function ValidateCredentials() As Boolean
        If GetUsernameTextBox().Text.Length = 0 Or GetTextBox2().Text.Length = 0 Then MsgBox(StringDecoder.ResolveString(-86028983), vbExclamation, StringDecoder.ResolveString(-86042939)) : Return False
        If GetTextBox3().Text.Length = 0 Then MsgBox(StringDecoder.ResolveString(-86029184), vbExclamation, StringDecoder.ResolveString(-86042939)) : Return False

        AppHelpers.Store = New MyobConnection(GetUsernameTextBox().Text, AppHelpers.ComputeMd5Hash(GetTextBox2().Text), GetProxyCheckBox().Checked)

        If AppHelpers.Store.GetUserId() = 0 Then MsgBox(StringDecoder.ResolveString(-86029078), vbExclamation, StringDecoder.ResolveString(-86042939)) : Return False
        Return True
    End Function
    Private Sub OnSyncCustomerStatusClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles _syncCustomerStatusButton.Click ' Button8
        Dim confirmed As Boolean = MsgBox(StringDecoder.ResolveString(-86029350), vbYesNo Or vbQuestion) = vbYes
        If confirmed = False Then Return

        If SaveSettings() = False Then Return
        If AppHelpers.Session.TryConnect(GetComboBox2().Text, AppSettingsAccess.GetSettings().MYOB_Protocol, True) = False Then MsgBox(StringDecoder.ResolveString(-86048292), MsgBoxStyle.Exclamation) : Return

        If MsgBox(StringDecoder.ResolveString(-86029559), MsgBoxStyle.Information Or MsgBoxStyle.OkCancel) = vbCancel Then Return

        Dim oCMD As Odbc.OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand
        Dim oDR As Odbc.OdbcDataReader = Nothing
        Dim aItems As New List(Of String)

        Try
            oCMD.CommandText = StringDecoder.ResolveString(-86029259)
            oDR = oCMD.ExecuteReader

            While oDR.Read
                aItems.Add(oDR(0))
            End While
        Finally
            If oDR IsNot Nothing Then oDR.Close()
            oCMD.Dispose()
        End Try

        Try
            AppHelpers.Store.GetClient().InsertLog(StringDecoder.ResolveString(-86029282), StringDecoder.ResolveString(-86029200), My.Computer.Name, AppHelpers.Store.GetUserId())
            AppHelpers.Store.Reconnect()
            AppHelpers.Store.GetClient().SetCustomerStatusByByRemote_Codes(aItems.ToArray, 1, True)
            AppHelpers.Store.GetClient().InsertLog(StringDecoder.ResolveString(-86029282), StringDecoder.ResolveString(-86029243), My.Computer.Name, AppHelpers.Store.GetUserId())
            AppHelpers.Store.Reconnect()
            MsgBox(StringDecoder.ResolveString(-86028294), MsgBoxStyle.Information)
        Catch ex As Exception
            AppHelpers.Store.GetClient().InsertLog(StringDecoder.ResolveString(-86029282), StringDecoder.ResolveString(-86029732) & ex.Message, My.Computer.Name, AppHelpers.Store.GetUserId())
            AppHelpers.Store.Reconnect()
            MsgBox(StringDecoder.ResolveString(-86028489), vbExclamation)
        End Try
    End Sub
    Private Sub OnForceItemToggled(ByVal sender As Object, ByVal e As System.EventArgs)
        GetForceItemPanel().Enabled = GetForceItemCheckBox().Checked
    End Sub
    Private Sub OnQueryWindowClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles _queryWindowButton.Click ' Button9
        If AppHelpers.Session.TryConnect(AppSettingsAccess.GetSettings().MYOB_Version, AppSettingsAccess.GetSettings().MYOB_Protocol, True) = True Then
            Dim queryForm As New OdbcQueryForm : queryForm.ShowDialog()
            AppHelpers.Session.CloseConnection()
        End If
    End Sub
    Private Sub OnRoundingToggled(ByVal sender As Object, ByVal e As System.EventArgs)
        GetRoundingItemPanel().Visible = GetRoundingItemRadio().Checked
    End Sub
    Private Sub OnSalesPersonToggled(ByVal sender As Object, ByVal e As System.EventArgs)
        GetSalesPersonPanel().Enabled = GetSalesPersonCheckBox().Checked
    End Sub
    Private Sub OnJobCommentsToggled(ByVal sender As Object, ByVal e As System.EventArgs)
        GetJobItemCommentsCheckBox().Visible = GetJobSyncItemNameCheckBox().Checked
    End Sub

    Private Sub OnStockLevelsToggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles _numberingSuffixRadioButton.CheckedChanged ' RadioButton6
        GetMultiLocationSupportCheckBox().Visible = GetRadioButton6().Checked
        GetLessCommittedCheckBox().Visible = GetRadioButton6().Checked
    End Sub
End Class
