Imports System.Data.Odbc
Imports KellermanSoftware.CompareNetObjects

Partial Public NotInheritable Class SyncForm
    Inherits Form


#Region "Upload Invoice and transactions from MYOB"

    ''' <summary>
    ''' Runs the whole upload. The reference lookups must succeed before any ODBC query runs,
    ''' because each imported order needs the invoice order type and the payment method ID that are
    ''' resolved here.
    ''' </summary>
    Private Sub UploadPelleNiavoices()
        Dim dbOdbcCommand As OdbcCommand

        Dim intRecordCount As Integer

        Dim strSQL As String

        Dim dbOdbcDataReader As OdbcDataReader
        Dim intCounter As Integer
        Dim intCounter2 As Integer

        ' Collects the SaleID that ImportOrder returns for each sale read. Rows are read in
        ' ascending SaleID order, so the last entry is the highest ID processed.
        Dim lngHighestTransID As List(Of Integer)

        Dim totalorderupdated As Integer
        Dim totalorderinserted As Integer
        Dim totalpaymentinserted As Integer
        Dim totalpaymentupdated As Integer
        Dim lngOrderTypeID As Integer = 0
        Dim arrOrderType As OrderType() = AppHelpers.Store.GetClient().GetOrderTypes()
        AppHelpers.Store.Reconnect()
        Dim lngPaymentMethodID As Integer = 0
        Dim intStatusId As Integer
        Dim intLocationID As Integer


        Dim errorOrderSaleIDs As List(Of String)

        ' The order type is matched by name without regard to case, and the first match wins. If
        ' no type is named invoice, the sub ends before touching the database or the settings.
        For Each tyrOrderType In arrOrderType
            If (tyrOrderType.Name.ToLower() = "invoice") Then
                lngOrderTypeID = tyrOrderType.ID
                Exit For
            End If
        Next
        If lngOrderTypeID = 0 Then
            Exit Sub
        End If

        Dim arrPaymentMethod As PaymentMethod() = AppHelpers.Store.GetClient().GetPaymentMethods()
        For Each objPaymentMethod In arrPaymentMethod
            ' Unlike the order type, the payment method name must match exactly, case included. A
            ' missing method also ends the sub silently.
            If (objPaymentMethod.Name = "Accounts Receivable") Then
                lngPaymentMethodID = objPaymentMethod.ID
                Exit For
            End If
        Next
        If lngPaymentMethodID = 0 Then
            Exit Sub
        End If
        Dim arrOrderStatus As OrderStatus() = AppHelpers.Store.GetClient().GetOrderStatuses()

        ' There is no Exit For here, so if several statuses are named closed, the last one wins.
        ' If none is, intStatusId stays 0, and new orders get status 0.
        For intCounter2 = 0 To arrOrderStatus.Length - 1
            Dim objOrderStatus As OrderStatus = arrOrderStatus(intCounter2)
            If (objOrderStatus.Name.ToLower() = "closed") Then
                intStatusId = objOrderStatus.ID
            End If
        Next
        Dim arrUsers As List(Of User) = New List(Of User)()
        arrUsers.AddRange(AppHelpers.Store.GetClient().GetUsers())

        Dim arrTerm As List(Of PaymentTerms) = New List(Of PaymentTerms)()
        arrTerm.AddRange(AppHelpers.Store.GetClient().GetPaymentTerms().ToArray())

        intLocationID = FindLocationId()

        strSQL = String.Empty

        ' A saved last SaleID of 0 means no incremental point exists yet, so the filter falls back
        ' to the update date setting. Otherwise only sales after that ID are taken. For example, a
        ' saved ID of 1200 gives " AND (Sale.SaleID >1200".
        If AppSettingsAccess.GetSettings().UploadInvoiceLastSaleID = 0 Then
            strSQL = " AND (Sale.UpdateDate >=" & Format(AppSettingsAccess.GetSettings().UploadInvoiceDate, StringDecoder.ResolveString(-86036648)) & StringDecoder.ResolveString(-86043057)
        Else
            strSQL = " AND (Sale.SaleID >" & AppSettingsAccess.GetSettings().UploadInvoiceLastSaleID
        End If

        ' SaleIDs saved by an earlier run are OR-ed into the filter through an IN clause, so those
        ' sales are read again even if they are below the last SaleID.
        If AppSettingsAccess.GetSettings().OrderSaleIDs IsNot Nothing AndAlso AppSettingsAccess.GetSettings().OrderSaleIDs.Length > 0 Then
            strSQL = strSQL & " OR (Sale.SaleID IN (" & AppSettingsAccess.GetSettings().OrderSaleIDs & StringDecoder.ResolveString(-86044290)
        End If
        strSQL = strSQL & StringDecoder.ResolveString(-86044290)

        dbOdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand()
        ' The same strSQL fragment follows the TypeCode condition here and in the read query
        ' below, so the progress total and the rows read share one filter.
        dbOdbcCommand.CommandText = "SELECT COUNT(SaleID) FROM Sale WHERE ((TypeCode='I' OR TypeCode='S')" & strSQL

        intRecordCount = dbOdbcCommand.ExecuteScalar()

        ' The first report sets the progress bar's maximum to the count, and the second resets its
        ' position to 0 before any rows are processed.
        Worker.ReportProgress(0, New ProgressReport(ProgressKind.prg_Process_Size, intRecordCount))
        Worker.ReportProgress(0, New ProgressReport(ProgressKind.prg_Process, 0))
        AppHelpers.Store.GetClient().InsertLog("Enter Upload Invoice", "There are " & intRecordCount & " Invoice in MYOB.", My.Computer.Name, AppHelpers.Store.GetUserId())
        AppHelpers.Store.Reconnect()
        intCounter = 0
        totalpaymentinserted = 0
        totalpaymentupdated = 0
        totalorderupdated = 0
        totalorderinserted = 0


        Dim arrItem As Item()
        ' Items, the item category and the location are only needed when there is something to
        ' import, so they are loaded only when the count is positive.
        If intRecordCount > 0 Then
            EnsureItemCategory()
            FindLocationId()
            arrItem = AppHelpers.Store.GetClient().GetItems()
            Dim lstitem As List(Of Item) = New List(Of Item)()
            lstitem.AddRange(arrItem)

            dbOdbcCommand.CommandText = "SELECT Sale.SaleID,Sale.Number,Sale.TypeCode,Sale.UpdateDate,Sale.Date,Sale.DueDate,Sale.HomeBalanceOwed,Sale.Comment,Customer.CardID,Customer.UpdateDate,Customer.Name FROM Sale,Customer" & " WHERE (Sale.CustomerID = Customer.CardID)" & " AND (Sale.TypeCode='I' OR Sale.TypeCode='S')" & strSQL
            dbOdbcCommand.CommandText = dbOdbcCommand.CommandText & " ORDER BY Sale.SaleID ASC"
            dbOdbcDataReader = dbOdbcCommand.ExecuteReader()
            lngHighestTransID = New List(Of Integer)
            ' Try/Finally closes the reader even if ImportOrder throws partway through. In that
            ' case the last SaleID setting is not advanced, and the next run starts from the old
            ' point.
            Try

            Do While dbOdbcDataReader.Read()
                ' The four totals are passed ByRef, so ImportOrder's increments build up across
                ' every sale in this loop.
                lngHighestTransID.Add(ImportOrder(dbOdbcDataReader.Item("SaleID"), AppHelpers.Store, lngOrderTypeID, intStatusId, lstitem, lngPaymentMethodID, arrTerm, arrUsers, intLocationID, totalorderinserted, totalorderupdated, totalpaymentinserted, totalpaymentupdated))

                intCounter = intCounter + 1
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.prg_Process, intCounter))
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_Errors, "Uploading (" & intCounter & " of " & intRecordCount))
                AppHelpers.Store.Reconnect()
            Loop
            Finally
            dbOdbcDataReader.Close()
            End Try
            If lngHighestTransID.Count > 0 Then


                ' This stores the highest SaleID, and the next run's filter then asks only for
                ' sales above it.
                AppSettingsAccess.GetSettings().UploadInvoiceLastSaleID = lngHighestTransID(lngHighestTransID.Count - 1)
            End If

        End If

        ' Here a second pass runs a count and a read that are both bounded by the upload date.
        ' Every SaleID it returns is collected, whether or not an invoice was imported above.
        errorOrderSaleIDs = New List(Of String)
        dbOdbcCommand.CommandText = StringDecoder.ResolveString(-86040088) & Format(AppSettingsAccess.GetSettings().UploadInvoiceDate, StringDecoder.ResolveString(-86036648)) & StringDecoder.ResolveString(-86040202)
        intRecordCount = dbOdbcCommand.ExecuteScalar()
        intCounter = 0
        dbOdbcCommand.CommandText = StringDecoder.ResolveString(-86040195) & Format(AppSettingsAccess.GetSettings().UploadInvoiceDate, StringDecoder.ResolveString(-86036648)) & StringDecoder.ResolveString(-86040202)
        dbOdbcDataReader = dbOdbcCommand.ExecuteReader()

        Do While dbOdbcDataReader.Read()
            errorOrderSaleIDs.Add(dbOdbcDataReader.Item("SaleID"))

            intCounter = intCounter + 1
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.prg_Process, intCounter))
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_Errors, StringDecoder.ResolveString(-86040332) & intCounter & " of " & intRecordCount))
            AppHelpers.Store.Reconnect()
        Loop

        dbOdbcDataReader.Close()
        dbOdbcCommand.Dispose()

        If errorOrderSaleIDs.Count > 0 Then
            AppSettingsAccess.GetSettings().OrderSaleIDs = Join(errorOrderSaleIDs.ToArray(), StringDecoder.ResolveString(-86044409))
        Else
            AppSettingsAccess.GetSettings().OrderSaleIDs = String.Empty
        End If

        ' The log entry and the two user progress messages report the order and payment totals
        ' gathered by ImportOrder across all sales.
        AppHelpers.Store.GetClient().InsertLog(StringDecoder.ResolveString(-86040361), StringDecoder.ResolveString(-86040372) & totalorderinserted & StringDecoder.ResolveString(-86040539) & totalorderupdated & StringDecoder.ResolveString(-86040575) & totalpaymentinserted & StringDecoder.ResolveString(-86040449) & totalpaymentupdated, My.Computer.Name, AppHelpers.Store.GetUserId())
        AppHelpers.Store.Reconnect()
        Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, StringDecoder.ResolveString(-86040485) & totalorderinserted))
        Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, StringDecoder.ResolveString(-86040500) & totalorderupdated))
    End Sub

    ''' <summary>
    ''' Imports one sale by its SaleID and returns that order's Remote_Code, which becomes an entry
    ''' in the caller's highest-ID list. Order, customer and item records are created or updated
    ''' through dataConnection, and the caller's counters are incremented ByRef.
    ''' </summary>
    Private Function ImportOrder(ByVal intRemoteInvoiceID As Integer, ByRef dataConnection As MyobConnection, ByVal lngOrderTypeID As Integer, ByVal lngStatusCode As Integer, ByVal arritems As List(Of Item), ByVal lngPaymentMethodID As Integer, ByRef arrTerms As List(Of PaymentTerms), ByRef arrUsers As List(Of User), ByVal intLocationID As Integer, ByRef totalorderinserted As Integer, ByRef totalorderupdated As Integer, ByRef totalpaymentinserted As Integer, ByRef totalpaymentupdated As Integer) As Integer
        Dim currentOrder As Order = dataConnection.GetClient().GetOrderByRemote_Code(intRemoteInvoiceID)
        Dim existingOrder As Order
        Dim isInsertOrder = False
        Dim currentPayment As OrderPayment

        If currentOrder Is Nothing Then
            currentOrder = New Order()
            isInsertOrder = True
        Else
            ' The snapshot is taken before any field below is overwritten. HasOrderChanged
            ' compares it with the rebuilt order to decide whether an update call is needed.
            existingOrder = EntityHelper.Clone(currentOrder)

            ' A type mismatch is only logged. The order type is still overwritten with the invoice
            ' type further down.
            If currentOrder.OrderTypeID <> lngOrderTypeID Then
                dataConnection.GetClient().InsertLog("Remote_Code unique", "Order remote code " & currentOrder.ID & " have multi type. ", My.Computer.Name, dataConnection.GetUserId())
                dataConnection.Reconnect()
            End If
        End If

        Dim cntCustomer As OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand()
        cntCustomer.CommandText = StringDecoder.ResolveString(-86039587) & intRemoteInvoiceID

        ' The sale row read here supplies CardID, Number, SaleID, dates and the balance field for
        ' the rest of this function. The Finally block at the end closes it.
        Dim drNextRecord As Odbc.OdbcDataReader = cntCustomer.ExecuteReader()
        Try

        drNextRecord.Read()

        Dim currentCustomer As Customer = dataConnection.GetClient().GetCustomerByRemote_Code(drNextRecord("CardID"))

        ' When no customer in the store carries this CardID as Remote_Code, the full remote
        ' customer row is mapped and inserted, and the new ID links the order.
        If currentCustomer Is Nothing Then
            currentCustomer = New Customer()

            Dim cntremoteCustomer As OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand()
            cntremoteCustomer.CommandText = "SELECT * FROM Customer Where CardID=" & drNextRecord("CardID")

            Dim drCustomer As Odbc.OdbcDataReader = cntremoteCustomer.ExecuteReader()
            drCustomer.Read()

            MapCustomer(drCustomer, currentCustomer, arrTerms, arrUsers)

            currentOrder.CustomerID = dataConnection.GetClient().InsertCustomer(currentCustomer)
            dataConnection.Reconnect()


            drCustomer.Close()
            cntremoteCustomer.Dispose()
        Else
            currentOrder.CustomerID = currentCustomer.ID
        End If

        If AppSettingsAccess.GetSettings().MYOBSalesPerson = True Then
            Dim firstname As String = String.Empty
            Dim lastname As String = String.Empty
            ' firstname and lastname start empty and are passed into LoadCodeAndName. If both are
            ' still empty after the call, no salesperson is assigned.
            LoadCodeAndName(currentCustomer.Remote_Code, firstname, lastname)

            If firstname.Length > 0 Or lastname.Length > 0 Then
                ' The stored names are lowered but firstname and lastname are compared as they
                ' came back. The loop does not exit on a match, so the last matching user becomes
                ' JSUserID.
                For Each user In arrUsers
                    If user.First_Name.ToLower() = firstname And user.Last_Name.ToLower() = lastname Then
                        currentOrder.JSUserID = user.ID
                    End If
                Next
            End If
        End If


        currentOrder.Custom_Text_1 = drNextRecord("Number")
        currentOrder.Remote_Code = drNextRecord("SaleID")
        currentOrder.OrderTypeID = lngOrderTypeID
        ' Only new orders get the closed status, the close date and the due date. Existing orders
        ' keep their status and due date.
        If isInsertOrder Then
            currentOrder.JobStatusID = lngStatusCode
            currentOrder.Date_Closed = Now()
            currentOrder.Date_Created = drNextRecord("Date")
            If Not TypeOf (drNextRecord("DueDate")) Is DBNull Then
                currentOrder.Date_Due = drNextRecord("DueDate")
            End If
        Else
            ' Only the calendar dates are compared, so a difference in time of day alone does not
            ' overwrite Date_Created or count as a change.
            If currentOrder.Date_Created.Date <> CDate(drNextRecord("Date")).Date Then
                currentOrder.Date_Created = drNextRecord("Date")
            End If

        End If


        If drNextRecord(StringDecoder.ResolveString(-86039825)) = 0 Then
            currentOrder.Tax_Payable = False
        Else
            currentOrder.Tax_Payable = True
        End If

        'change order item
        Dim arrOrderItems As List(Of OrderItem) = New List(Of OrderItem)()
        ' Existing lines are copied into a working list. Rows from the sale are matched to them by
        ' Remote_Code equal to SaleItemID; rows with no match get new lines.
        If Not isInsertOrder Then
            arrOrderItems.AddRange(currentOrder.OrderItems)
        End If

        Dim cntremote As Odbc.OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand()
        cntremote.CommandText = "SELECT * FROM SaleItem WHERE SaleID=" & intRemoteInvoiceID & ";"
        Dim dtTable As DataTable = New DataTable()
        Dim dba As OdbcDataAdapter = New OdbcDataAdapter(cntremote)

        dba.Fill(dtTable)
        cntremote.Dispose()

        For Each row As DataRow In dtTable.Rows

            ' Only sale lines of one LineType are imported, and all other lines are skipped.
            If row("LineType") <> StringDecoder.ResolveString(-86038073) Then
                Continue For
            End If
            Dim existItemLocationId As Integer = intLocationID
            Dim customOrder As Boolean = False
            Dim dataOrderItem As OrderItem = Nothing
            For Each lineItem As OrderItem In arrOrderItems
                If (lineItem.Remote_Code = CStr(row("SaleItemID"))) Then
                    dataOrderItem = lineItem
                    ' The item lookup below uses the location of the item already on the line.
                    ' When the line or its item is not found, the default intLocationID is used.
                    Dim existItem As Item = FindItemByID(arritems, dataOrderItem.ItemID)
                    If existItem IsNot Nothing Then
                        existItemLocationId = existItem.ItemLocationID
                    End If
                    Exit For

                End If

            Next
            If (dataOrderItem Is Nothing) Then

                dataOrderItem = New OrderItem()
                dataOrderItem.OrderID = currentOrder.ID
                customOrder = True

            End If

            ' A row whose ItemCode has no item at that location is skipped. Its existing line, if
            ' any, keeps its Remote_Code, so the deletion pass below leaves it alone.
            Dim intitem As Item = FindItemByCode(arritems, row("ItemCode"), existItemLocationId)
            If intitem Is Nothing Then
                Continue For
            End If

            ' If the matched line now points at a different item, the old line is flagged with
            ' Status 1 and loses its Remote_Code, the same marking the deletion pass uses. A new
            ' line is then built for the row.
            If (Not customOrder And Not dataOrderItem.ItemID = intitem.ID) Then
                dataOrderItem.Status = 1
                dataOrderItem.Remote_Code = String.Empty
                customOrder = True

            End If
            If customOrder Then
                customOrder = True
                dataOrderItem = New OrderItem()
                dataOrderItem.Remote_Code = row("SaleItemID")
                arrOrderItems.Add(dataOrderItem)
            End If
            dataOrderItem.ItemID = intitem.ID

            dataOrderItem.Quantity = row("ShipQuantity")
            dataOrderItem.Price = CDec(row("UnitPrice"))
            ' A nonzero Discount column is always taken as a percentage. With a zero discount, an
            ' existing line's discount fields are left as they were.
            If row("Discount") <> 0 Then
                dataOrderItem.Discount_Type = Discount_Type.ByPercentage
                dataOrderItem.Discount_Value = Convert.ToDouble(CDec(row("Discount")))

            End If
            If Not TypeOf (row("Cost")) Is DBNull Then
                dataOrderItem.Cost = CDec(row("Cost"))
            End If


        Next
        ' An existing line whose Remote_Code matches no SaleItemID in the sale is flagged with
        ' Status 1 and loses its Remote_Code. Lines that are already flagged have an empty code
        ' and stay flagged.
        If Not isInsertOrder Then
            'delete item

            For Each detail As OrderItem In arrOrderItems
                Dim rowItem = From objitem In dtTable.Rows Where objitem.Item("SaleItemID") = detail.Remote_Code
                If rowItem.Count = 0 Then
                    detail.Status = 1
                    detail.Remote_Code = String.Empty
                End If

            Next
        End If
        ' Every line first gets Sort_Order 9999. The next loop then gives each line that matches a
        ' sale row its row index. For example, rows with SaleItemIDs 51 and 52 give orders 0 and
        ' 1, while flagged lines keep 9999 and sort last.
        For Each detail As OrderItem In arrOrderItems
            detail.Sort_Order = 9999

        Next
        For row = 0 To dtTable.Rows.Count - 1
            For Each detail As OrderItem In arrOrderItems
                If (detail.Remote_Code = CStr(dtTable.Rows(row)("SaleItemID"))) Then
                    detail.Sort_Order = row
                    Exit For
                End If
            Next
        Next
        ' The working list replaces the order's lines, so the flagged lines go to the save along
        ' with the live ones.
        currentOrder.OrderItems = arrOrderItems.ToArray()

        ' A new order is replaced by what InsertOrder returns, so that the ID used in the log and
        ' the Remote_Code returned below come from the stored order.
        If isInsertOrder Then
            currentOrder = dataConnection.GetClient().InsertOrder(currentOrder)
            dataConnection.GetClient().InsertLog("Remote_Code unique", StringDecoder.ResolveString(-86039939) & currentOrder.ID, My.Computer.Name, dataConnection.GetUserId())
            dataConnection.Reconnect()
            totalorderinserted += 1
        Else
            ' An existing order is only saved and counted as updated when at least one difference
            ' outside the ignored properties is found.
            If HasOrderChanged(existingOrder, currentOrder) Then
                dataConnection.GetClient().UpdateOrderAndUpdateItemStock(currentOrder)
                dataConnection.GetClient().InsertLog("Remote_Code unique", StringDecoder.ResolveString(-86039990) & currentOrder.ID, My.Computer.Name, dataConnection.GetUserId())
                dataConnection.Reconnect()
                totalorderupdated += 1
            End If

        End If

        Dim decPaidAmount As Decimal = 0
        If drNextRecord("HomeBalanceOwed") = 0 And decPaidAmount > 0 Then
            currentOrder = dataConnection.GetClient().GetOrderByID(currentOrder.ID)
            For Each exPayment As OrderPayment In currentOrder.OrderPayments
                If exPayment.Remote_Code = "Prepaid_Sale" Then
                    currentPayment = exPayment
                    Exit For
                End If
            Next
            If currentPayment Is Nothing Then
                currentPayment = New OrderPayment()
                currentPayment.OrderID = currentOrder.ID

                currentPayment.Date_Received = Now()
                currentPayment.Remote_Code = "Prepaid_Sale"
                currentPayment.PaymentMethod_Name = "Accounts Receivable"
                currentPayment.PaymentMethodID = lngPaymentMethodID
                currentPayment.Status = 0
                currentPayment.Modified = Now().ToUniversalTime()
                currentPayment.ModifiedUserID = AppHelpers.Store.GetUserId()
                currentPayment.Cash_Rounding = 0.0
                currentPayment.Surcharge_Amount = 0.0
                currentPayment.Comments = "Prepaid Sale"
                currentPayment.Amount = Convert.ToDouble(decPaidAmount)

                dataConnection.GetClient().InsertPayment(currentPayment)

                totalpaymentinserted += 1
            Else
                currentPayment.Date_Received = Now()
                currentPayment.Amount = Convert.ToDouble(decPaidAmount) + currentPayment.Amount
                dataConnection.GetClient().UpdatePayment(currentPayment)

                totalpaymentupdated += 1
            End If

        End If



        Finally
        ' The sale reader and its command are released here on every path, including when a store
        ' call throws.
        drNextRecord.Close()
        cntCustomer.Dispose()
        End Try
        ' The value comes from Remote_Code, which was set from the sale's SaleID above. That makes
        ' it the ID the caller records as the highest processed.
        ImportOrder = currentOrder.Remote_Code
        Return ImportOrder
    End Function

    ''' <summary>
    ''' Linear search over the items. It returns the first item whose Remote_Code and location both
    ''' match, or Nothing, in which case the caller skips that sale line.
    ''' </summary>
    Private Function FindItemByCode(ByRef arritem As List(Of Item), remote_code As String, itemlocation As Integer) As Item

        For Each candidate In arritem
            If (candidate.Remote_Code = remote_code And (candidate.ItemLocationID = itemlocation)) Then
                Return candidate
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Linear search by ID. A Nothing result makes the caller keep the default location.
    ''' </summary>
    Private Function FindItemByID(ByRef arritem As List(Of Item), id As Integer) As Item

        For Each candidate In arritem
            If (candidate.ID = id) Then
                Return candidate
            End If

        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns True only if the comparison finds a property that is not in the ignored set. An
    ''' empty difference list or only ignored names give False.
    ''' </summary>
    Private Function HasOrderChanged(ByVal order1 As Order, ByVal order2 As Order) As Boolean
        ' create our configuration
        Dim config As New ComparisonConfig()

        ' Don't want to print a ton - only print the # specified
        config.MaxDifferences = 10
        Dim Compare = New CompareLogic(config)

        ' run our compare
        Dim result As ComparisonResult = Compare.Compare(order1, order2)
        Dim needUpdate As Boolean = False
        ' Each difference is checked by property name. The listed names are skipped, and any other
        ' name marks the order as needing an update.
        If result.AreEqual = False Then
            For i As Integer = 0 To result.Differences.Count - 1
                Dim res = result.Differences(i)
                Select Case res.PropertyName
                    Case StringDecoder.ResolveString(-86039074), StringDecoder.ResolveString(-86039090)
                        Continue For
                    Case StringDecoder.ResolveString(-86039261)
                        Continue For
                End Select
                needUpdate = True
            Next
        End If
        Return needUpdate
    End Function


    ''' <summary>
    ''' Handles CloseButton.Click by showing or hiding the log box. The form is resized to match,
    ''' 147 pixels tall without the log and 321 with it, and the caption is set to the action the
    ''' next click will perform.
    ''' </summary>
    Private Sub ToggleDetailsPanel(sender As Object, e As EventArgs) Handles CloseButton.Click
        If LogBox.Visible Then

            LogBox.Visible = False
            Me.Size = New System.Drawing.Size(431, 147)
            CloseButton.Text = "Show"
        Else

            LogBox.Visible = True
            Me.Size = New System.Drawing.Size(431, 321)
            CloseButton.Text = "Hide"
        End If

    End Sub

#End Region

End Class
