' Runs one sync cycle from a tray form. StartSync, triggered by a menu click or the schedule
' timer, checks online status, updates and the transaction store link, then hides the menus and
' starts the BackgroundWorker. It passes a flag that picks either an orders-and-payments run or a
' full run. OnWorkerDoWork runs on the worker thread, opens the ODBC session and calls the sync
' routines in order. It sends every UI change back through ReportProgress, so
' OnWorkerProgressChanged touches controls only on the UI thread. OnWorkerCompleted restores the
' menus and clears _isConfiguring, which RunScheduled checks so a timer tick does not start a run
' while one is under way.
Imports System.ComponentModel

Partial Public NotInheritable Class SyncForm
    Inherits System.Windows.Forms.Form

#Region " Timer and Import Handling "

    ''' <summary>
    ''' Handles both menu items and is also called directly by RunScheduled. The sender decides the
    ''' worker argument: ViewLogMenuItem gives True (orders and payments only), and anything else,
    ''' including Nothing, gives False (full run).
    ''' </summary>
    Private Sub StartSync(sender As Object, e As System.EventArgs) Handles RunMenuItem.Click, ViewLogMenuItem.Click
        ' Set before any check so a timer tick arriving mid-run is skipped. Only OnWorkerCompleted
        ' clears it again.
        _isConfiguring = True

        If Not IsOnline() Then
            ' In ForceSync mode no message box is shown, so an unattended run never waits on a
            ' dialog.
            If Not AppHelpers.ForceSync Then
                MsgBox(My.Resources.Message_License_Expired, MsgBoxStyle.Critical, My.Resources.MsgBox_Error_Caption)
            End If
            Exit Sub
        End If

        If Not AppHelpers.ForceSync Then
            ' Any exception from the update check is swallowed and the sync carries on. Only an
            ' explicit False return stops it.
            Try
                If Not AppHelpers.CheckForUpdatesAndRestart Then
                    Exit Sub
                End If
            Catch
            End Try
        End If

        Dim txnStoreBuildSuccess As Boolean = False

        ' The integration test is given the file name, without extension, of the executing
        ' assembly's CodeBase.
        txnStoreBuildSuccess = AppHelpers.Store.GetClient().TestIntegration(System.IO.Path.GetFileNameWithoutExtension(Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase))

        If Not txnStoreBuildSuccess Then

            If Not AppHelpers.ForceSync Then
                MsgBox(My.Resources.Message_CantConnectTxnStore, MsgBoxStyle.Critical, My.Resources.MsgBox_Error_Caption)
            End If

        Else

            HeaderLabel.Text = My.Resources.Message_Refresh_Running

            ' Menus stay hidden until OnWorkerCompleted, so the user cannot start a second worker
            ' while this one is busy.
            SettingsMenuItem.Enabled = False
            ViewLogMenuItem.Visible = False
            RunMenuItem.Visible = False
            ExitMenuItem.Visible = False

            ' Only manual, non-forced runs pop the window up. A scheduled run sets _isStarted
            ' first and stays in the tray.
            If Not _isStarted And Not AppHelpers.ForceSync Then
                Me.WindowState = System.Windows.Forms.FormWindowState.Normal
                Me.Visible = True
                Me.BringToFront()
                Me.ShowInTaskbar = True
            End If

            Dim importAll As Boolean = (sender Is ViewLogMenuItem)

            ' A Date compared with Nothing tests for its default value. If LastRun was never
            ' saved, the worker gets False and does a full run even when only orders were
            ' requested.
            If My.Settings.LastRun = Nothing Then
                Worker.RunWorkerAsync(False)
            Else
                Worker.RunWorkerAsync(importAll)        'Pass through whether this is a Contacts Refresh or an Orders/Invoice Refresh
            End If

        End If

    End Sub

    ''' <summary>
    ''' Brings the form back from the tray with the same four steps StartSync uses for manual runs.
    ''' </summary>
    Private Sub RestoreWindow(sender As Object, e As System.EventArgs) Handles ShowMenuItem.Click

        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Visible = True
        Me.BringToFront()
        Me.ShowInTaskbar = True

    End Sub

    ''' <summary>
    ''' Runs on the worker thread. e.Argument True limits the run to orders and payments, while
    ''' False or an unset LastRun adds customers, sales items and, when UploadInvoiceDate is set,
    ''' invoice upload.
    ''' </summary>
    Private Sub OnWorkerDoWork(sender As Object, e As DoWorkEventArgs) Handles Worker.DoWork

        Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, My.Resources.Progress_Refresh_Running))

        'Report the time that the polling cycle began
        Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, My.Resources.Progress_Started_At & Now))

        ' An empty message appends a blank separator line to the log box.
        Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, ""))

        'Capture the time of this Refresh, so that it can be saved as the last Refresh once everything is done
        Dim thisRunTime As Date = Now

        ' In ForceSync mode a start marker is written to the store log. Each InsertLog here is
        ' followed by Reconnect, which this file treats as the step that commits the entries.
        If AppHelpers.ForceSync Then
            AppHelpers.Store.GetClient().InsertLog(My.Resources.Caption_Debug, My.Resources.Debug_Tracking_PollStarted, My.Computer.Name, AppHelpers.Store.GetUserId())
            AppHelpers.Store.Reconnect()
        End If

        ' If the connection fails, none of the sync routines run and LastRun stays unchanged.
        If AppHelpers.Session.TryConnect(My.Settings.MYOB_Version, My.Settings.MYOB_Protocol, True) Then
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, My.Resources.Progress_Connected))

            AppHelpers.Store.GetClient().InsertLog(My.Resources.Caption_Debug, My.Resources.Debug_Tracking_Connected & My.Application.Info.Description, My.Computer.Name, AppHelpers.Store.GetUserId())
            AppHelpers.Store.Reconnect()

            Try

                'Call the Main Sync Logic
                SyncOrders()
                ' The order matters: orders and payments always run before the customer-side
                ' routines, which are gated on the argument.
                SyncOrderPayments()
                If Not e.Argument = True Then
                    SyncCustomers()
                    ImportSalesItems()
                    If Not My.Settings.UploadInvoiceDate = Nothing Then
                        UploadPelleNiavoices()
                    End If
                End If

                'Once all has run, stamp the LastRun time to the value at the beginning of this Refresh cycle. 
                'This is required to set a Look Backdate for detecting changes in MYOB Customer Profiles made after the beginning of the next Run. These are then brought Down during the next Import Run. 
                My.Settings.LastRun = thisRunTime
                ' LastRun is saved only when every routine finished without throwing. After a
                ' failure the next run still looks back from the older stamp, so no change window
                ' is lost.
                My.Settings.Save()

            Catch ex As Exception

                'Log to Event Viewer
                EventLog.WriteEntry(My.Resources.EventViewer_Source, My.Resources.EventViewer_Sync_Failed, EventLogEntryType.Error)
                ' The full message, stack trace and inner exception go to the Windows event log
                ' first, because the store may be the thing that failed.
                EventLog.WriteEntry(My.Resources.EventViewer_Entry_Point, ex.Message & vbCrLf & ex.StackTrace & vbCrLf & If(ex.InnerException Is Nothing, String.Empty, ex.InnerException.ToString), EventLogEntryType.Error)

                'Log to Application Event Log
                Try
                    AppHelpers.Store.GetClient().InsertLog(My.Resources.EventViewer_Entry_Point, ex.Message & vbCrLf & ex.StackTrace & vbCrLf & If(ex.InnerException Is Nothing, String.Empty, ex.InnerException.ToString), My.Computer.Name, AppHelpers.Store.GetUserId())
                    AppHelpers.Store.Reconnect()
                Catch
                    ' If store logging also fails, an empty event entry is written and the details
                    ' are shown in the log box instead.
                    EventLog.WriteEntry(My.Resources.Caption_Application_Error, String.Empty, EventLogEntryType.Error)
                    Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, My.Resources.Error_Issue_LoggingError & ex.Message & vbCrLf & ex.StackTrace & vbCrLf & If(ex.InnerException Is Nothing, String.Empty, ex.InnerException.ToString)))
                End Try

            Finally
                ' An empty txt_Errors message clears the status label that the routines used for
                ' per-record progress.
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_Errors, String.Empty))
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, My.Resources.Progress_Refresh_Complete & Now))

                AppHelpers.Store.GetClient().InsertLog(My.Resources.Caption_Debug, My.Resources.Debug_Tracking_PollComplete, My.Computer.Name, AppHelpers.Store.GetUserId())

                ' Resets the bar value only. Its Maximum stays at whatever the last routine set.
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.prg_Process, 0))   'Reset Progress Bar to 0

                AppHelpers.Store.Reconnect() 'Commit all those log entries we just made
            End Try
        Else
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, My.Resources.Progress_CantConnect))

            ' The connection settings are logged to help diagnose the failed connect, with the
            ' password replaced by a fixed mask.
            AppHelpers.Store.GetClient().InsertLog(My.Resources.Caption_Debug,
                My.Resources.Progress_CantConnect_DataPath & My.Settings.MYOB_Data_Path &
                My.Resources.Progress_CantConnect_Path & My.Settings.MYOB_Path &
                My.Resources.Progress_CantConnect_Version & My.Settings.MYOB_Version &
                My.Resources.Progress_CantConnect_Protocol & My.Settings.MYOB_Protocol &
                My.Resources.Progress_CantConnect_User & My.Settings.MYOB_User &
                My.Resources.Progress_CantConnect_Password & "********",
                My.Computer.Name, AppHelpers.Store.GetUserId())
            AppHelpers.Store.Reconnect()
        End If

        ' Reached after either branch, so the session is closed whether or not the connect
        ' succeeded.
        AppHelpers.Session.CloseConnection()

    End Sub

    ''' <summary>
    ''' Runs on the UI thread. MsgType routes each report to one control, and Message carries text
    ''' or a number depending on the kind.
    ''' </summary>
    Private Sub OnWorkerProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles Worker.ProgressChanged
        If TypeOf e.UserState Is ProgressReport Then
            Select Case CType(e.UserState, ProgressReport).MsgType
                Case ProgressKind.txt_UserProgress
                    With LogBox
                        ' The text is appended, then the caret is moved to the end and scrolled so
                        ' the newest line stays visible. Refresh repaints at once, so the log
                        ' updates even while many reports arrive.
                        .Text &= My.Resources.UI_Progress_NewLine & CType(e.UserState, ProgressReport).Message
                        LogBox.SelectionStart = LogBox.TextLength
                        LogBox.ScrollToCaret()
                        LogBox.Refresh()
                    End With

                Case ProgressKind.txt_Errors
                    StatusLabel.Text = CType(e.UserState, ProgressReport).Message
                    StatusLabel.Refresh()

                Case ProgressKind.prg_Process_Size
                    ' Message is converted to an Integer here, so a prg_Process_Size report must
                    ' carry a numeric value.
                    prg_Process.Maximum = CType(e.UserState, ProgressReport).Message

                Case ProgressKind.prg_Process
                    ' Values at or above Maximum are ignored. For example, with Maximum 10,
                    ' reports 1 to 9 move the bar but report 10 leaves it at 9.
                    If CType(e.UserState, ProgressReport).Message < prg_Process.Maximum Then
                        prg_Process.Value = CType(e.UserState, ProgressReport).Message
                    End If

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork returns, however it ended, and undoes the menu changes
    ''' StartSync made.
    ''' </summary>
    Private Sub OnWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles Worker.RunWorkerCompleted

        SettingsMenuItem.Enabled = True
        ViewLogMenuItem.Visible = True
        RunMenuItem.Visible = True
        ExitMenuItem.Visible = True

        ' Shows the balloon for 5000 ms.
        TrayIcon.ShowBalloonTip(5000, My.Resources.Caption_Scheduled_Import, My.Resources.Progress_Refresh_Complete, ToolTipIcon.Info)

        HeaderLabel.Text = My.Resources.Message_Refresh_Ready

        _isConfiguring = False    'Reset the Import Refresh Indicator. This will allow another refresh to take place the next time it is requested, either according to the Schedule, or via Immediate Start.
        ' Clears the scheduled-run marker so a later manual run shows the window again.
        If _isStarted Then _isStarted = False

        ' In ForceSync mode the process exits once the single run is done.
        If AppHelpers.ForceSync Then
            AppHelpers.Store.GetClient().InsertLog(My.Resources.Caption_Debug, My.Resources.Debug_Tracking_MinimizeOnExport, My.Computer.Name, AppHelpers.Store.GetUserId())
            CloseAndExit(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Also called with Nothing arguments from OnWorkerCompleted. Failure to close the connection
    ''' is ignored so the exit still happens.
    ''' </summary>
    Private Sub CloseAndExit(sender As Object, e As System.EventArgs) Handles ExitMenuItem.Click
        Try
            AppHelpers.Session.GetDbConnection().Close()
        Catch

        End Try
        AppHelpers.UpdateRequired = True
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Skipped while _isConfiguring is True. ScheduleFull passes a Nothing sender (full run);
    ''' otherwise it passes ViewLogMenuItem (orders and payments only).
    ''' </summary>
    Private Sub RunScheduled(sender As Object, e As System.EventArgs) Handles ScheduleTimer.Tick
        If Not _isConfiguring Then
            _isStarted = True
            If My.Settings.ScheduleFull Then
                StartSync(Nothing, New System.EventArgs)
            Else
                StartSync(ViewLogMenuItem, New System.EventArgs)

            End If

        End If

    End Sub

#End Region

#Region " Internal Functions "
    ''' <summary>
    ''' Builds the query by putting the integer code between two SQL resource parts. It advances the
    ''' reader to the first row before returning, without checking whether a row exists. The caller
    ''' owns the reader and its command.
    ''' </summary>
    Private Function ReadRecordById(ByVal fromCustomerCode As Integer) As System.Data.Odbc.OdbcDataReader

        Dim _readerCmd As System.Data.Odbc.OdbcCommand
        Dim _readerExecute As System.Data.Odbc.OdbcDataReader

        _readerCmd = AppHelpers.Session.GetDbConnection().CreateCommand
        _readerCmd.CommandText = My.Resources.SQL_ImportCustomers_Part1 & fromCustomerCode & My.Resources.SQL_ImportCustomers_Part2
        _readerExecute = _readerCmd.ExecuteReader(CommandBehavior.SingleResult)

        ' The Read result is not checked, so with no matching row the caller gets a reader
        ' positioned past the end.
        _readerExecute.Read()
        Return _readerExecute

    End Function

    ''' <summary>
    ''' True as soon as any of the six address fields is non-empty; an address with all six blank
    ''' returns False.
    ''' </summary>
    Private Function HasAddressLines(shippingAddress As Address) As Boolean

        If Not String.IsNullOrEmpty(shippingAddress.Address_Line_1) Then Return True
        If Not String.IsNullOrEmpty(shippingAddress.Address_Line_2) Then Return True
        If Not String.IsNullOrEmpty(shippingAddress.Suburb) Then Return True
        If Not String.IsNullOrEmpty(shippingAddress.State) Then Return True
        If Not String.IsNullOrEmpty(shippingAddress.Postcode) Then Return True
        If Not String.IsNullOrEmpty(shippingAddress.Country) Then Return True

        Return False

    End Function

    ''' <summary>
    ''' Reuses the customer's stored default shipping address, keeping its ID, or starts a new one.
    ''' Either way it overwrites the synced fields and marks it Pending. SyncCustomers uses ID &gt;
    ''' 0 to tell the two cases apart.
    ''' </summary>
    Private Function BuildDefaultShippingAddress(obdabexCustomer As Customer) As Address

        'Find currently attached defualt address object (If any) or create a new one
        Dim defaultAddressObj As Address = AppHelpers.Store.GetClient().GetDefaultShippingAddressForCustomer(obdabexCustomer.ID)

        If defaultAddressObj Is Nothing Then defaultAddressObj = New Address

        'Fields that need to be kept up to Sync
        defaultAddressObj.CustomerID = obdabexCustomer.ID
        defaultAddressObj.Name = obdabexCustomer.Name
        defaultAddressObj.Address_Type = Address_Type.Delivery
        ' LoadAddress fills the address fields from the source record with this remote code.
        LoadAddress(obdabexCustomer.Remote_Code, defaultAddressObj)
        defaultAddressObj.IsDefault = True
        defaultAddressObj.Status = enumActiveStatus.Pending

        Return defaultAddressObj

    End Function

    ''' <summary>
    ''' Each user's Remote_Code holds CRLF-separated prefixes. The first user with any prefix that
    ''' starts onAccountOf wins, and 0 means no match or empty input. A blank line gives an empty
    ''' prefix, which StartsWith treats as matching any value.
    ''' </summary>
    Private Function FindUserIdByPrefix(ByRef obdabexUsers As List(Of User), ByVal onAccountOf As String) As Integer

        ' A Nothing argument would throw here, because Length is read before any null test.
        If onAccountOf.Length = 0 Then Return 0

        For Each u As User In obdabexUsers
            If u.Remote_Code Is Nothing OrElse u.Remote_Code.Length = 0 Then Continue For
            Dim markers As String() = Split(u.Remote_Code, vbCrLf)
            For marker As Integer = 0 To markers.Length - 1
                If onAccountOf.StartsWith(markers(marker)) Then
                    Return u.ID
                End If
            Next
        Next

        Return 0

    End Function

    ''' <summary>
    ''' For each customer row from the ODBC source, this inserts or updates the store customer and
    ''' its default delivery address. Rows rejected by UpsertFirstEntry are skipped. Counts of new,
    ''' updated and ignored customers are reported at the end.
    ''' </summary>
    Private Sub SyncCustomers()

        Dim customerData As Customer
        Dim originalCustomer As Customer

        Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, My.Resources.Progress_Customer_Pre_Processing))
        Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.prg_Process, 0))
        Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_Errors, My.Resources.Progress_Customer_Matching_Customers_Header))

        Dim _odcCmd As System.Data.Odbc.OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand
        _odcCmd.CommandText = My.Resources.SQL_ImportCustomers_CountCustomers
        ' The count sets the progress bar Maximum. Combined with the < check in
        ' OnWorkerProgressChanged, the bar stops one step short of full.
        Dim noOfCustomers As Integer = _odcCmd.ExecuteScalar()
        Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.prg_Process_Size, noOfCustomers))

        Dim obdabexUsers As New List(Of User)
        ' Users and payment terms are loaded once and passed to MapCustomer for every row,
        ' avoiding a store call per customer.
        obdabexUsers.AddRange(AppHelpers.Store.GetClient().GetUsers)

        Dim obdabexPaymentTerms As New List(Of PaymentTerms)
        obdabexPaymentTerms.AddRange(AppHelpers.Store.GetClient().GetPaymentTerms)

        'Pass over all the Customers that appear in the MYOB, and insert stubs for everything not yet in the Tx Store
        _odcCmd.CommandText = My.Resources.SQL_ImportCustomers_ReadCustomers
        Dim dtrCustomers As Data.Odbc.OdbcDataReader = _odcCmd.ExecuteReader()

        Dim noOfNewCustomers As Integer = 0
        Dim noOfCustomers_Updated As Integer = 0
        Dim noOfCustomers_Ignored As Integer = 0
        Dim noOfCustomer_Processed As Integer = 0
        Dim shippingAddress As Address
        Dim isNewAddress As Boolean

        Do While dtrCustomers.Read

            ' A False result counts the row as ignored and skips all store work for it.
            If AppHelpers.Session.UpsertFirstEntry(dtrCustomers.Item(My.Resources.SQL_Field_ID), dtrCustomers.Item(My.Resources.SQL_Field_Name)) = False Then
                noOfCustomers_Ignored = noOfCustomers_Ignored + 1
            Else

                Dim customerID As Integer = dtrCustomers.Item(My.Resources.SQL_Field_ID)
                Dim isNewCustomer As Boolean = False

                customerData = AppHelpers.Store.GetClient().GetCustomerByRemote_Code(customerID)

                If customerData Is Nothing OrElse customerData.ID = 0 Then
                    isNewCustomer = True
                    customerData = New Customer
                Else
                    ' A copy is taken before MapCustomer changes customerData, so CustomersDiffer
                    ' compares the stored state with the mapped one.
                    originalCustomer = EntityHelper.Clone(customerData)
                End If

                ' A row is not inserted when it is new to the store and its status equals the
                ' SQL_Customer_Status_Active resource. Only existing customers, or new ones with
                ' other statuses, are mapped.
                If dtrCustomers.Item(My.Resources.SQL_Field_CustomerStatus) = My.Resources.SQL_Customer_Status_Active And isNewCustomer Then

                    noOfCustomers_Ignored = noOfCustomers_Ignored + 1

                Else

                    MapCustomer(dtrCustomers, customerData, obdabexPaymentTerms, obdabexUsers)

                    If isNewCustomer Then

                        'If this is a new customer inserting
                        Try
                            Dim newID As Integer = AppHelpers.Store.GetClient().InsertCustomer(customerData)
                            customerData.ID = newID
                            noOfNewCustomers = noOfNewCustomers + 1
                        Catch ex As Exception
                            Try
                                AppHelpers.Store.GetClient().InsertLog(My.Resources.Caption_MYOB_Import_Problem, My.Resources.Error_Ignoring_Customer_Problem_With_Data & ex.Message, My.Computer.Name, AppHelpers.Store.GetUserId())
                                AppHelpers.Store.Reconnect()
                            Catch
                            End Try
                            ' A failed insert skips the address step and SaveFirstEntry but still
                            ' counts the row as processed. For example, 3 rows with one failed
                            ' insert and two new rows finish with processed 3 and new 2.
                            GoTo NextCustomer
                        End Try

                    Else

                        'If this customer already exists, then we check to see if any information has changed, thus requiring an update
                        If CustomersDiffer(originalCustomer, customerData) Then
                            Try
                                AppHelpers.Store.GetClient().UpdateCustomer(customerData)
                                noOfCustomers_Updated = noOfCustomers_Updated + 1
                            Catch ex As Exception
                                Try
                                    AppHelpers.Store.GetClient().InsertLog(My.Resources.Caption_MYOB_Import_Problem, My.Resources.Error_Ignoring_Customer_Update_Problem_With_Data & ex.Message, My.Computer.Name, AppHelpers.Store.GetUserId())
                                    AppHelpers.Store.Reconnect()
                                Catch
                                End Try
                                GoTo NextCustomer
                            End Try
                        Else
                            ' Unchanged existing customers are counted as ignored, yet their
                            ' address is still checked below.
                            noOfCustomers_Ignored = noOfCustomers_Ignored + 1
                        End If

                    End If

                    Try

                        shippingAddress = BuildDefaultShippingAddress(customerData)
                        ' Despite its name, isNewAddress is True whenever any address field has
                        ' content.
                        isNewAddress = HasAddressLines(shippingAddress)

                        If Not isNewAddress Then
                            ' With no content, an address is marked Inactive. It is written only
                            ' if it already exists in the store (ID > 0); a blank new address is
                            ' never inserted.
                            shippingAddress.Status = enumActiveStatus.Inactive
                        End If

                        If isNewAddress OrElse shippingAddress.ID > 0 Then

                            If shippingAddress.ID > 0 Then
                                'Existing Defined address is already set.
                                Dim shippingAddressPriorStatepPendingState As Address = AppHelpers.Store.GetClient().GetDefaultShippingAddressForCustomer(customerData.ID)
                                AppHelpers.Store.Reconnect()

                                If AddressesDiffer(shippingAddressPriorStatepPendingState, shippingAddress) Then
                                    AppHelpers.Store.GetClient().UpdateAddress(shippingAddress)
                                End If

                            Else
                                AppHelpers.Store.GetClient().InsertAddress(shippingAddress)
                            End If

                        End If

                    Catch ex As Exception
                        Try
                            AppHelpers.Store.GetClient().InsertLog(My.Resources.Caption_MYOB_Import_Problem, My.Resources.Error_Ignoring_Address_Problem_With_Data & ex.Message, My.Computer.Name, AppHelpers.Store.GetUserId())
                            AppHelpers.Store.Reconnect()
                        Catch
                        End Try
                        ' A failed address write also skips SaveFirstEntry for this row.
                        GoTo NextCustomer
                    End Try

                    ' Reached only when the customer and its address steps completed.
                    AppHelpers.Session.SaveFirstEntry(dtrCustomers.Item(My.Resources.SQL_Field_ID), dtrCustomers.Item(My.Resources.SQL_Field_Name))
                    AppHelpers.Session.SaveData()

                End If

            End If

NextCustomer:
            ' Every row read passes here, including ignored and failed ones, so the progress count
            ' matches the rows read.
            noOfCustomer_Processed = noOfCustomer_Processed + 1
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.prg_Process, noOfCustomer_Processed))
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_Errors, My.Resources.Progress_Customer_Arrangment_Progress_Part1 & noOfCustomer_Processed & My.Resources.Progress_Customer_Arrangment_Progress_Part2 & noOfCustomers))
            AppHelpers.Store.Reconnect()    'Commit all those log entries we just made

        Loop

        'Cleanup
        dtrCustomers.Close()
        ' The reader is closed before the command is disposed.
        _odcCmd.Dispose()

        Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, My.Resources.Progress_Customer_Pre_Processing_Inserted & noOfNewCustomers))
        Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, My.Resources.Progress_Customer_Pre_Processing_Updated & noOfCustomers_Updated))
        Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, My.Resources.Progress_Customer_Pre_Processing_Ignored & noOfCustomers_Ignored))

        AppHelpers.Session.SaveData()

        ' The summary log uses the same three counters shown in the log box above.
        AppHelpers.Store.GetClient().InsertLog(My.Resources.Caption_MYOB_Import_Problem, My.Resources.Debug_Tracking_PreProcess_Customers & noOfNewCustomers & My.Resources.Debug_Tracking_PreProcess_Customers_Updated & noOfCustomers_Updated & My.Resources.Debug_Tracking_PreProcess_Customers_Ignored & noOfCustomers_Ignored, My.Computer.Name, AppHelpers.Store.GetUserId())
        AppHelpers.Store.Reconnect() 'Commit all those log entries we just made

    End Sub
#End Region

End Class
