' Exports web orders into the accounting company file and records the outcome back through the
' store client. SyncOrders reads two job-status settings and the store's order statuses and order
' types, and then fetches the orders to send. Each order goes through ExportOrder, which writes
' the order lines and a [sales] row on one ODBC transaction on the session connection. The order
' then receives the remote ID, the reference and the new status, or a log entry and an optional
' email are queued. The store client is reset with Reconnect after nearly every call. The
' remaining functions compare records or read single values over the same ODBC connection.
Imports System.Text
Imports System.Data.Odbc

Partial Public Class SyncForm
    Inherits Form

#Region "Methods"

    ''' <summary>
    ''' Runs in stages, and each stage can end the run early with a message to the user: settings
    ''' check, order-type lookup, order fetch, then one export per order. Progress is reported
    ''' through Worker throughout, so the method expects to run where Worker.ReportProgress is
    ''' valid.
    ''' </summary>
    Private Sub SyncOrders()
        Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Retrieving Sales Orders from Intergrator"))
        Worker.ReportProgress(0, New ProgressReport(ProgressKind.prg_Process, "0"))
        Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_Errors, "Getting Jobs"))

        Dim result As String = String.Empty
        ' Get_JobStatusID selects which orders are exported. Set_JobStatusID is the status written
        ' onto each order that exports successfully.
        Dim MYOBJobStatusID As Integer = AppSettingsAccess.GetSettings().Get_JobStatusID
        Dim IntegratorJobStatusID As Integer = AppSettingsAccess.GetSettings().Set_JobStatusID


        'Find the ID of the closed order status
        Dim OrderStatusIDClosed As Integer
        ' The status is matched by its lowercased name. If no status is named closed,
        ' OrderStatusIDClosed stays 0, and if several are, the last one wins.
        Dim _OrderStatuses() As OrderStatus = AppHelpers.Store.GetClient().GetOrderStatuses
        Dim os As OrderStatus
        For x As Integer = 0 To _OrderStatuses.Length - 1
            os = _OrderStatuses(x)
            If os.Name.ToLower = "closed" Then OrderStatusIDClosed = os.ID
        Next
        ' A setting of 0 is treated as not configured, and the run stops before any order is
        ' touched.
        If MYOBJobStatusID = 0 Or IntegratorJobStatusID = 0 Then
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Setup issue. Please ensure the Default Job Status and the Unsent Job Status have been specified in the system settings."))
            Exit Sub
        ElseIf MYOBJobStatusID = 0 Or IntegratorJobStatusID = 0 Then
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Setup issue, please ensure a status for the Default Job Status and the Unsent Job Status have been specified in the system settings."))
            Exit Sub
        End If


        'Get a list of the order type IDs that are set up in MYOB
        Dim MYOBOrderTypeIDDelivery As Integer = 0
        Dim MYOBOrderTypeIDDispatch As Integer = 0
        Dim MYOBOrderTypeIDCollection As Integer = 0
        Dim MYOBOrderTypeIDPickup As Integer = 0
        Dim MYOBOrderTypeIDWillcall As Integer = 0
        ' The order types are fetched once here and reused inside the loop to give each order its
        ' type name.
        Dim _OrderTypes() As OrderType = AppHelpers.Store.GetClient().GetOrderTypes
        ' Every store call in this file is followed by Reconnect, which keeps each request on a
        ' freshly reset client connection.
        AppHelpers.Store.Reconnect()
        ' Only these five names are exported, matched exactly after lowercasing, so "Will Call"
        ' matches but "Willcall" does not. For a repeated name, the last ID seen is kept.
        For Each ot As OrderType In _OrderTypes
            If ot.Name.ToLower = "delivery" Then
                MYOBOrderTypeIDDelivery = ot.ID
            ElseIf ot.Name.ToLower = "dispatch" Then
                MYOBOrderTypeIDDispatch = ot.ID
            ElseIf ot.Name.ToLower = "collection" Then
                MYOBOrderTypeIDCollection = ot.ID
            ElseIf ot.Name.ToLower = "pickup" Then
                MYOBOrderTypeIDPickup = ot.ID
            ElseIf ot.Name.ToLower = "will call" Then
                MYOBOrderTypeIDWillcall = ot.ID
            End If
        Next
        'Create List of MYOB OrderTypeIDs that we want
        Dim MYOBOrderTypeIDs As New List(Of Integer)
        ' An ID of 0 means that type was not found, so it is left out of the query. For example,
        ' Delivery=3 and Pickup=7 with nothing else give the list {3, 7}.
        If MYOBOrderTypeIDDelivery <> 0 Then MYOBOrderTypeIDs.Add(MYOBOrderTypeIDDelivery)
        If MYOBOrderTypeIDDispatch <> 0 Then MYOBOrderTypeIDs.Add(MYOBOrderTypeIDDispatch)
        If MYOBOrderTypeIDCollection <> 0 Then MYOBOrderTypeIDs.Add(MYOBOrderTypeIDCollection)
        If MYOBOrderTypeIDPickup <> 0 Then MYOBOrderTypeIDs.Add(MYOBOrderTypeIDPickup)
        If MYOBOrderTypeIDWillcall <> 0 Then MYOBOrderTypeIDs.Add(MYOBOrderTypeIDWillcall)
        If MYOBOrderTypeIDs.Count = 0 Then
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "No order types found for export. Please ensure you have Delivery, Dispatch or Pickup entities setup in MYOB."))
            Exit Sub
        Else
            Dim sIDs As String = String.Empty
            For i As Integer = 0 To MYOBOrderTypeIDs.Count - 1
                sIDs &= MYOBOrderTypeIDs(i) & " "
            Next
            ' The trailing space is trimmed, so {3, 7} logs as "3 7". The list is known to be
            ' non-empty here, so the Substring length cannot go negative.
            sIDs = sIDs.Substring(0, sIDs.Length - 1)
            AppHelpers.Store.GetClient().InsertLog(StringDecoder.ResolveString(-86032863), "Jobs with Statusid:" & MYOBJobStatusID & " and Connote:" & sIDs & "-", My.Computer.Name, AppHelpers.Store.GetUserId())
            AppHelpers.Store.Reconnect()
        End If

        Dim UploadOrders As New List(Of Order)
        ' Selects the orders whose type is in the list and whose status is the Get_JobStatusID
        ' setting.
        UploadOrders.AddRange(AppHelpers.Store.GetClient().GetOrdersByOrderTypeIDAndOrderStatusID(MYOBOrderTypeIDs.ToArray, MYOBJobStatusID, True, False))
        ' The progress bar is sized to the order count before the loop, which then reports 1 to N
        ' against it.
        Worker.ReportProgress(0, New ProgressReport(ProgressKind.prg_Process_Size, UploadOrders.Count))

        If UploadOrders.Count = 0 Then
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "No Jobs retrieved from Intergrator"))
            AppHelpers.Store.GetClient().InsertLog(StringDecoder.ResolveString(-86032863), "No Jobs retrieved from Intergrator", My.Computer.Name, AppHelpers.Store.GetUserId())
            AppHelpers.Store.Reconnect()
            Exit Sub
        End If


        ' oc is a 1-based counter, so the third of five orders shows "Processing Job 3 of 5".
        Dim oc As Integer = 0
        For Each o As Order In UploadOrders
            oc += 1
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.prg_Process, oc))
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_Errors, "Processing Job " & oc & " of " & UploadOrders.Count))

            ' Returns an empty name when the order's type ID is not among the fetched types.
            Dim OrderTypeName As String = Me.GetOrderTypeName(_OrderTypes, o.OrderTypeID)

            Dim remoteId As Integer = 0
            Dim orderReference As String = String.Empty
            ' An exception aborts the whole run, and later orders wait for the next run. A
            ' non-empty result only skips this order and the loop continues.
            Try
                result = Me.ExportOrder(o, OrderTypeName, remoteId, orderReference)
            Catch ex As Exception
                AppHelpers.Store.GetClient().InsertLog(StringDecoder.ResolveString(-86032863), StringDecoder.ResolveString(-86036053) & ex.Message & StringDecoder.ResolveString(-86045119) & ex.StackTrace, My.Computer.Name, AppHelpers.Store.GetUserId())
                AppHelpers.Store.Reconnect()
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, StringDecoder.ResolveString(-86036092)))
                Exit Sub
            End Try
            ' An empty result means the export committed. The order then takes the new [sales] ID,
            ' the reference and the Set_JobStatusID status. When that status differs from
            ' Get_JobStatusID, the order no longer matches the fetch above on later runs.
            If result.Length = 0 Then
                o.Remote_Code = remoteId
                o.Custom_Text_1 = orderReference
                o.JobStatusID = IntegratorJobStatusID
                ' The close date is stamped only when the target status is the one found by the
                ' name closed, and never when no such status exists.
                If IntegratorJobStatusID = OrderStatusIDClosed Then
                    o.Date_Closed = Now
                End If
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_Errors, "Update Job in Intergrator Database"))
                AppHelpers.Store.GetClient().UpdateOrder(o)
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, OrderTypeName & " number " & o.ID & StringDecoder.ResolveString(-86036216) & orderReference))
                AppHelpers.Store.GetClient().InsertLog(StringDecoder.ResolveString(-86032863), "Updated Sales Order:" & o.ID & StringDecoder.ResolveString(-86036121) & OrderTypeName & StringDecoder.ResolveString(-86036216) & orderReference, My.Computer.Name, AppHelpers.Store.GetUserId())
                AppHelpers.Store.Reconnect()
            Else
                'Create log in WS
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, StringDecoder.ResolveString(-86036131) & OrderTypeName & " could not be synchronized." & result))
                AppHelpers.Store.GetClient().InsertLog(StringDecoder.ResolveString(-86032863), "Exception occured on Sales Order: " & o.ID & "," & result, My.Computer.Name, AppHelpers.Store.GetUserId())
                AppHelpers.Store.Reconnect()
                ' A notification email is queued only when an address is configured. It is
                ' inserted with Status 0 and a UTC modified time.
                If AppSettingsAccess.GetSettings().EmailAddress.Length > 0 Then
                    Dim email As New Email
                    email.CompanyID = AppHelpers.Store.GetCompanyId()
                    email.From_JSUserID = AppHelpers.Store.GetUserId()
                    email.Body = "Hi, " & OrderTypeName & " & cannot be synchronized. Reason is: Sales order no: " & o.ID & ", " & result
                    email.Name = "Oh no! Sales Order could not be synchronized."
                    email.Status = 0
                    email.Subject = "Oh no! " & OrderTypeName & " could not be synchronized."
                    email.To_Email_Address = AppSettingsAccess.GetSettings().EmailAddress
                    email.Modified = DateTime.Now.ToUniversalTime
                    AppHelpers.Store.GetClient().InsertEmail(email)
                    AppHelpers.Store.Reconnect()
                End If
            End If

            ' Lets pending window messages be handled between orders before the connection is
            ' reset for the next one.
            Application.DoEvents() 'Redraw gui
            AppHelpers.Store.Reconnect() 'reset connection
        Next
    End Sub

#End Region


#Region "Functions"

    ''' <summary>
    ''' Returns True at the first field that differs. Each nullable field counts as changed when
    ''' only one side has a value. For example, In_Stock 5 against no value gives True, no value on
    ''' both sides is equal, and 5 against 5 falls through to the next field.
    ''' </summary>
    Private Function ItemChanged(ByVal newItem As Item, ByVal oldItem As Item) As Boolean
        If newItem.Remote_Code <> oldItem.Remote_Code Then Return True
        If newItem.Code <> oldItem.Code Then Return True
        If newItem.Name <> oldItem.Name Then Return True
        If newItem.Barcode <> oldItem.Barcode Then Return True
        If newItem.Description <> oldItem.Description Then Return True
        If newItem.TaxCodeID <> oldItem.TaxCodeID Then Return True
        If newItem.Sales_Unit_Price <> oldItem.Sales_Unit_Price Then Return True
        If newItem.Unit_Of_Sale <> oldItem.Unit_Of_Sale Then Return True
        If newItem.Status <> oldItem.Status Then Return True

        If newItem.In_Stock.HasValue Then
            If oldItem.In_Stock.HasValue Then
                If newItem.In_Stock <> oldItem.In_Stock Then Return True
            Else
                Return True
            End If
        ElseIf oldItem.In_Stock.HasValue Then
            Return True
        End If

        If newItem.Custom_Float_1.HasValue Then
            If oldItem.Custom_Float_1.HasValue Then
                If newItem.Custom_Float_1 <> oldItem.Custom_Float_1 Then Return True
            Else
                Return True
            End If
        ElseIf oldItem.Custom_Float_1.HasValue Then
            Return True
        End If

        If newItem.Custom_Float_2.HasValue Then
            If oldItem.Custom_Float_2.HasValue Then
                If newItem.Custom_Float_2 <> oldItem.Custom_Float_2 Then Return True
            Else
                Return True
            End If
        ElseIf oldItem.Custom_Float_2.HasValue Then
            Return True
        End If

        If newItem.Custom_Float_3.HasValue Then
            If oldItem.Custom_Float_3.HasValue Then
                If newItem.Custom_Float_3 <> oldItem.Custom_Float_3 Then Return True
            Else
                Return True
            End If
        ElseIf oldItem.Custom_Float_3.HasValue Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Compares the same fields in a fixed order and stops at the first difference. False means
    ''' every listed field is equal.
    ''' </summary>
    Private Function TaxCodeChanged(ByVal newTaxCode As TaxCode, ByVal oldTaxCode As TaxCode) As Boolean
        If newTaxCode.Remote_Code <> oldTaxCode.Remote_Code Then Return True
        If newTaxCode.Name <> oldTaxCode.Name Then Return True
        If newTaxCode.Description <> oldTaxCode.Description Then Return True
        If newTaxCode.Percentage <> oldTaxCode.Percentage Then Return True
        If newTaxCode.Status <> oldTaxCode.Status Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Returns the ID of the first location whose lowercased name equals the resolved text, or -1
    ''' when none matches, so callers must check for -1.
    ''' </summary>
    Private Function FindLocationId() As Integer
        Dim locations() As ItemLocation = AppHelpers.Store.GetClient().GetItemLocations
        Dim location As ItemLocation
        For i As Integer = 0 To locations.Length - 1
            location = locations(i)
            If location.Name.ToLower = StringDecoder.ResolveString(-86033335) Then
                Return location.ID
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Single quotes are stripped from both values before they are placed in the SQL text, so
    ''' "O'Brien" is searched as "OBrien". The result is True when the query returns at least one
    ''' row.
    ''' </summary>
    Private Function HasMatchingRecord(ByVal firstValue As String, ByVal secondValue As String) As Boolean
        Dim found As Boolean = False
        Dim dr As OdbcDataReader
        Dim cmd As OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand
        Dim sql As New StringBuilder(StringDecoder.ResolveString(-86032453))
        sql.AppendLine()
        sql.AppendLine(StringDecoder.ResolveString(-86032492) & Replace(firstValue, "'", "") & StringDecoder.ResolveString(-86032404) & Replace(secondValue, "'", "") & "'")
        cmd.CommandText = sql.ToString
        dr = cmd.ExecuteReader
        If dr.Read Then
            found = True
        End If
        dr.Close()
        cmd.Dispose()
        Return found
    End Function

    ''' <summary>
    ''' Returns the name of the first type whose ID matches, or an empty string. The array is passed
    ''' ByRef but never reassigned.
    ''' </summary>
    Private Function GetOrderTypeName(ByRef OrderTypes() As OrderType, ByVal OrderTypeID As Integer) As String
        Dim _found As Boolean
        For Each z As OrderType In OrderTypes
            _found = z.ID = OrderTypeID
            If _found Then
                Return z.Name
            End If
        Next
        Return String.Empty
    End Function

    ''' <summary>
    ''' SUM over no matching rows still returns one row holding NULL, so both no lines and all-NULL
    ''' quantities give Nothing. The Finally block closes the reader even if the conversion throws.
    ''' </summary>
    Private Function ReadNullableValue(ByVal orderId As Integer, ByVal orderTypeId As Integer) As System.Nullable(Of Double)
        Dim dr As OdbcDataReader
        Dim _QuoteTotalItemQty As System.Nullable(Of Double) = Nothing
        Dim cmd As New OdbcCommand
        cmd.Connection = AppHelpers.Session.GetDbConnection()
        cmd.CommandText = "SELECT SUM(Quantity) AS sumst FROM OrderItemRecord WHERE OrderID=" & orderId & " AND OrderTypeID=" & orderTypeId
        dr = cmd.ExecuteReader
        Dim Qty As System.Nullable(Of Double)
        Try
            If dr.Read Then
                If Not TypeOf dr(0) Is DBNull Then
                    Qty = CType(dr(0), System.Nullable(Of Double))
                End If
                _QuoteTotalItemQty = Qty
            End If
        Finally
            dr.Close()
            cmd.Dispose()
        End Try
        Return _QuoteTotalItemQty
    End Function

    ''' <summary>
    ''' Gives Nothing both when the customer row is missing and when Custom_Float_5 is NULL, so
    ''' callers cannot tell these cases apart.
    ''' </summary>
    Private Function ReadNullableValueById(ByVal customerId As Integer) As System.Nullable(Of Double)
        Dim dr As OdbcDataReader
        Dim _CustomerQuantityOfGoodsToShip As System.Nullable(Of Double) = Nothing
        Dim cmd As New OdbcCommand
        cmd.Connection = AppHelpers.Session.GetDbConnection()
        cmd.CommandText = "SELECT Custom_Float_5 FROM Customer WHERE ID=" & customerId
        dr = cmd.ExecuteReader
        Dim Qty As System.Nullable(Of Double)
        If dr.Read Then
            If Not TypeOf dr(0) Is DBNull Then
                Qty = CType(dr(0), System.Nullable(Of Double))
            End If
            _CustomerQuantityOfGoodsToShip = Qty
        End If
        dr.Close()
        cmd.Dispose()
        Return _CustomerQuantityOfGoodsToShip
    End Function

    ''' <summary>
    ''' True only when the first column of the first row equals the resolved text. No row and NULL
    ''' both give False.
    ''' </summary>
    Private Function HasFlagSet(ByVal recordId As Integer) As Boolean
        Dim cmd As New OdbcCommand
        cmd.Connection = AppHelpers.Session.GetDbConnection()
        cmd.CommandText = StringDecoder.ResolveString(-86044314) & recordId
        Dim dr As OdbcDataReader = cmd.ExecuteReader
        Dim flagSet As Boolean
        If dr.Read Then
            If Not TypeOf dr(0) Is DBNull Then
                If dr(0) = StringDecoder.ResolveString(-86044484) Then
                    flagSet = True
                End If
            End If
        End If
        dr.Close()
        cmd.Dispose()
        Return flagSet
    End Function

    ''' <summary>
    ''' True when any export record exists for the order, whatever its Remote_Code holds, including
    ''' NULL.
    ''' </summary>
    Private Function RecordExists(ByVal _OrderID As Integer) As Boolean
        Dim CheckExportedIDReturn As Boolean = False
        Dim dr As OdbcDataReader
        Dim cmd As New OdbcCommand
        cmd.Connection = AppHelpers.Session.GetDbConnection()
        cmd.CommandText = "SELECT Remote_Code FROM SalesOrderExportRecord WHERE OrderID =" & _OrderID
        dr = cmd.ExecuteReader
        If dr.Read Then
            CheckExportedIDReturn = True
        End If
        dr.Close()
        cmd.Dispose()
        Return CheckExportedIDReturn
    End Function

    ''' <summary>
    ''' Totals the quantities of open lines (Status 0) that share the search line's
    ''' Item_Remote_Code, including the search line itself if it is in the array. Open lines for A
    ''' of 2 and 4, plus a closed line of 3, give 6. The Double total is widened to Decimal on
    ''' return.
    ''' </summary>
    Private Function SumQuantity(ByVal _SearchOrderItem As OrderItem, ByVal _OrderItemsToSearch() As OrderItem) As Decimal
        Dim qty As Double = 0
        For i As Integer = 0 To _OrderItemsToSearch.Length - 1
            'First we want to exclude the closed order items
            If _OrderItemsToSearch(i).Status <> 0 Then Continue For
            'secondly we look for any matches and start tallying the qty
            If _SearchOrderItem.Item_Remote_Code = _OrderItemsToSearch(i).Item_Remote_Code Then
                qty = qty + _OrderItemsToSearch(i).Quantity
            End If
        Next
        Return qty
    End Function

    ''' <summary>
    ''' Walks to the index _quantity_to_update + _quantity_started. A line with Status 1 there bumps
    ''' _quantity_started, which moves the target to the next index, so closed lines are skipped.
    ''' With 2 and 0, a closed line at index 2 makes index 3 the target, and index 3 gets the memo
    ''' if it is open. The caller sees the updated skip count through ByRef.
    ''' </summary>
    Private Sub AssignRemoteCode(ByRef _MainOrder As Order, ByVal _quantity_to_update As Integer, ByRef _quantity_started As Integer, ByVal _JournalMemo As String)
        'This updates the order items and connects them to the order record created in MYOB
        Dim ItemCount As Integer = 0
        For ItemCount = 0 To _MainOrder.OrderItems.Count - 1
            If ItemCount = _quantity_to_update + _quantity_started Then
                If _MainOrder.OrderItems(ItemCount).Status = 1 Then
                    _quantity_started += 1
                Else
                    _MainOrder.OrderItems(ItemCount).Remote_Code = _JournalMemo
                    Exit For
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads one export record's Remote_Code for the customer. Only a code containing "-" is
    ''' followed further. The text before the first dash is trimmed, so "1042 - A" gives "1042", and
    ''' the order whose Custom_Text_1 ends with that text supplies the ID. A LIKE '%1042' pattern
    ''' also matches "51042". The result is 0 when any step finds nothing.
    ''' </summary>
    Private Function ReadRemoteId(ByVal customerId As Integer) As Integer
        Dim dr As OdbcDataReader
        Dim RecentCreatedOrderID As Integer = 0
        Dim _invoiceNumber As String = String.Empty
        Dim cmd As OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand
        Dim sql As New StringBuilder
        sql.AppendLine("SELECT top 1 Remote_Code FROM SalesOrderExportRecord WHERE CustomerID = " & customerId)
        cmd.CommandText = sql.ToString
        dr = cmd.ExecuteReader
        If dr.Read Then
            If dr(0) Is DBNull.Value = False Then
                _invoiceNumber = dr(0)
            End If
        End If
        dr.Close()
        If _invoiceNumber.Length > 0 Then
            If _invoiceNumber.Contains("-") Then
                Dim parts As String() = Split(_invoiceNumber, "-")
                Dim _invoiceNumberPrefix As String = parts(0).Trim
                cmd.CommandText = "SELECT Remote_Code FROM [Order] WHERE Custom_Text_1 LIKE '%" & Replace(_invoiceNumberPrefix, "'", "") & "'"
                dr = cmd.ExecuteReader
                If dr.Read Then
                    If dr(0) Is DBNull.Value = False Then
                        RecentCreatedOrderID = CInt(dr(0))
                    End If
                End If
                dr.Close()
            End If
        End If
        cmd.Dispose()
        Return RecentCreatedOrderID
    End Function

    ''' <summary>
    ''' Returns the order's exported Remote_Code, or an empty string when there is no record or the
    ''' value is NULL.
    ''' </summary>
    Private Function ReadRemoteCode(ByVal _OrderID As Integer) As String
        Dim m_sReturn As String = String.Empty
        Dim dr As OdbcDataReader
        Dim cmd As OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand
        Dim sql As New StringBuilder
        sql.AppendLine("SELECT Remote_Code FROM SalesOrderExportRecord WHERE OrderID=" & _OrderID)
        cmd.CommandText = sql.ToString
        dr = cmd.ExecuteReader
        If dr.Read Then
            If dr(0) Is DBNull.Value = False Then
                m_sReturn = dr(0)
            End If
        End If
        dr.Close()
        cmd.Dispose()
        Return m_sReturn
    End Function


    ''' <summary>
    ''' Exports one web order into the company file. A customer with no remote code is exported
    ''' first. Each order line goes in through SaleInvoiceWriter on one transaction, and the [sales]
    ''' row that SyncOrderPayments later finds by the order reference is written with it. Returns an
    ''' empty string on success, with remoteId and orderReference set, or the reason it failed.
    ''' </summary>
    Private Function ExportOrder(ByVal o As Order, ByVal OrderTypeName As String, ByRef remoteId As Integer, ByRef orderReference As String) As String
        Dim Cust As Customer = AppHelpers.Store.GetClient().GetCustomerByID(o.CustomerID)
        AppHelpers.Store.Reconnect()
        ' Known failures come back as reason strings rather than exceptions, and SyncOrders logs
        ' and emails these without stopping the run.
        If Cust Is Nothing Then Return "Customer " & o.CustomerID & " was not found"
        ' A customer without a remote code is exported first, and a non-empty result from
        ' ExportCustomer ends this order with that reason.
        If String.IsNullOrEmpty(Cust.Remote_Code) Then
            Dim CustomerResult As String = ExportCustomer(Cust)
            If CustomerResult.Length > 0 Then Return CustomerResult
        End If

        Dim JobUser As User = Nothing
        ' The loop does not stop at a match, so if user IDs repeated, the last match would be
        ' used.
        For Each u As User In AppHelpers.Store.GetClient().GetUsers()
            If u.ID = o.JSUserID Then JobUser = u
        Next
        AppHelpers.Store.Reconnect()
        If JobUser Is Nothing Then Return "User " & o.JSUserID & " was not found"

        ' The invoice number rule of SaleInvoiceWriter: the order number, or its ID when blank.
        If String.IsNullOrEmpty(o.Number) Then orderReference = CStr(o.ID) Else orderReference = o.Number

        ' Every write for this order shares this transaction, so a failed line leaves none of the
        ' order's rows in the company file.
        Dim Trans As OdbcTransaction = AppHelpers.Session.GetDbConnection().BeginTransaction()
        Try
            Dim SaleCommand As OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand()
            SaleCommand.Transaction = Trans
            ' The tax rounding left over from one line is carried into the next.
            Dim Remainder As Double = 0
            For Each Line As OrderItem In o.OrderItems
                ' Lines with a Status other than 0 are closed (removed from the order), as in SumQuantity.
                If Line.Status <> 0 Then Continue For
                ' CInt throws if the customer's Remote_Code is not numeric. The Catch below then
                ' rolls back and rethrows, which stops SyncOrders.
                Dim Writer As New SaleInvoiceWriter(o, CInt(Cust.Remote_Code), JobUser, AppHelpers.Store.GetCompanyId(), o.ID, OrderTypeName, Line, SaleCommand, Remainder)
                ' The writer has rolled the transaction back when it reports a failure.
                If Writer.GetStatusText().Length > 0 Then Return Writer.GetStatusText()
                ' Each writer starts from the remainder left by the previous open line, so
                ' rounding is spread across the whole order rather than lost per line.
                Remainder = Writer.RoundingRemainder
            Next

            ' The [sales] row is inserted with the reference and read back by the same reference
            ' inside the transaction. The largest matching ID becomes remoteId, which SyncOrders
            ' stores on the order.
            Dim SalesCommand As OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand()
            SalesCommand.Transaction = Trans
            SalesCommand.CommandText = "INSERT INTO [sales] ([Item_Number]) VALUES (?)"
            SalesCommand.Parameters.AddWithValue("Item_Number", orderReference)
            SalesCommand.ExecuteNonQuery()
            SalesCommand.CommandText = "SELECT MAX(ID) FROM [sales] WHERE [Item_Number] = ?"
            remoteId = CInt(SalesCommand.ExecuteScalar())
            SalesCommand.Dispose()
            ' Nothing is committed until every line and the [sales] row are written, so remoteId
            ' and orderReference are valid only when an empty string is returned.
            Trans.Commit()
        Catch
            ' Roll back only while the transaction is still attached to a connection, then rethrow
            ' so SyncOrders logs the exception and ends the run.
            If Trans.Connection IsNot Nothing Then Trans.Rollback()
            Throw
        End Try
        Return String.Empty
    End Function

#End Region

End Class
