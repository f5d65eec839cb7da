' Moves sales data between the store client reached through AppHelpers.Store and an ODBC database
' reached through AppHelpers.Session. SyncOrderPayments is the main path: it reads every order
' payment that has no remote code, skips the ones that cannot be posted, and writes each remaining
' one as a ReceiptRecord. Before a payment is written, CountMatchingRecords checks that its order
' reference is unique. ExportCustomer follows the same write-then-record-the-new-ID pattern for
' customers. Each lookup helper opens a command on the shared session connection, reads at most
' the first row, then closes the reader and disposes the command but leaves the connection open.
Imports System.ComponentModel
Imports System.Text
Imports System.Web.Services.Protocols

Partial Public NotInheritable Class SyncForm
    Inherits System.Windows.Forms.Form

#Region "Status IDs"

    ''' <summary>
    ''' Fills the caller's PaymentTypeID and PaymentMode from the Payment row with this ID. If no
    ''' row is found, both ByRef values keep whatever the caller passed in.
    ''' </summary>
    Private Sub LoadStatusCodes(ByVal PaymentID As Integer, ByRef PaymentTypeID As Integer, ByRef PaymentMode As Integer)
        Dim IsNull As Boolean

        Dim XeroConnection As System.Data.Odbc.OdbcConnection = AppHelpers.Session.GetDbConnection()
        Dim XeroCommand As System.Data.Odbc.OdbcCommand = XeroConnection.CreateCommand()

        Dim [Lib] As New System.Text.StringBuilder("SELECT *")
        [Lib].AppendLine()
        [Lib].AppendLine("FROM Payment P")
        [Lib].AppendLine("WHERE P.ID = " & PaymentID)
        XeroCommand.CommandText = [Lib].ToString

        Dim XeroDataReader As System.Data.Odbc.OdbcDataReader = XeroCommand.ExecuteReader()

        If XeroDataReader.Read = True Then

            ' IsNull is True when the column holds a value, so the assignment below runs only for
            ' a non-DBNull PaymentTypeID.
            IsNull = Not (TypeOf (XeroDataReader("PaymentTypeID")) Is DBNull)

            If IsNull = True Then
                PaymentTypeID = XeroDataReader("PaymentTypeID")
            End If

            IsNull = Not (TypeOf (XeroDataReader("PaymentMode")) Is DBNull)

            If IsNull = True Then

                ' Maps the mode text to a number from 0 to 5, for example "Cheque" gives 1 and
                ' "BPay" gives 4. Text that matches no case leaves PaymentMode unchanged.
                Select Case XeroDataReader("PaymentMode")

                    Case "Electronic"
                        PaymentMode = 0

                    Case "Cheque"
                        PaymentMode = 1

                    Case "Bank"
                        PaymentMode = 2

                    Case "ReverseCredit"
                        PaymentMode = 3

                    Case "BPay"
                        PaymentMode = 4

                    Case "GiftCard"
                        PaymentMode = 5

                End Select

            Else
                ' A DBNull mode is treated like "Bank" and gets the same code, 2.
                PaymentMode = 2

            End If

        End If

        XeroDataReader.Close()
        XeroCommand.Dispose()

    End Sub

    ''' <summary>
    ''' Returns True when the payment's mode is Electronic, Bank or BPay, and sets IsElectronic and
    ''' IsBPay to match. For any other mode both flags keep the caller's values. The check after the
    ''' reader closes can still force a True result.
    ''' </summary>
    Private Function LoadFlagState(ByVal PaymentID As Integer, ByRef PaymentTypeID As Integer, ByRef IsBPay As Boolean, ByRef IsElectronic As Boolean) As Boolean
        Dim ReturnVal As Boolean = False

        Dim XeroConnection As System.Data.Odbc.OdbcConnection = AppHelpers.Session.GetDbConnection()
        Dim XeroCommand As System.Data.Odbc.OdbcCommand = XeroConnection.CreateCommand()

        Dim [Lib] As New System.Text.StringBuilder("SELECT *")
        [Lib].AppendLine()
        [Lib].AppendLine("FROM Payment P")
        [Lib].AppendLine("WHERE P.ID = " & PaymentID)
        XeroCommand.CommandText = [Lib].ToString

        Dim XeroDataReader As System.Data.Odbc.OdbcDataReader = XeroCommand.ExecuteReader()
        Dim IsNull As Boolean

        ' When no row exists, ReturnVal stays False and PaymentTypeID keeps the caller's value,
        ' which feeds the final check.
        If XeroDataReader.Read = True Then

            IsNull = Not (TypeOf (XeroDataReader("PaymentTypeID")) Is DBNull)

            If IsNull = True Then
                PaymentTypeID = XeroDataReader("PaymentTypeID")
            Else
                ReturnVal = False
            End If

            IsNull = Not (TypeOf (XeroDataReader("PaymentMode")) Is DBNull)

            If IsNull = True Then

                Select Case XeroDataReader("PaymentMode")
                    Case "Electronic"
                        IsElectronic = True
                        IsBPay = False
                        ReturnVal = True

                    Case "Bank"
                        IsElectronic = False
                        IsBPay = False
                        ReturnVal = True

                    Case "BPay"
                        IsElectronic = False
                        IsBPay = True
                        ReturnVal = True

                    Case Else
                        ReturnVal = False
                End Select

            Else
                ReturnVal = False
            End If

        End If

        XeroDataReader.Close()
        XeroCommand.Dispose()

        ' This override runs after the lookup. Example: the caller passes 0, the row's
        ' PaymentTypeID is DBNull and its mode is "Cheque". Case Else sets False, then this check
        ' sets IsElectronic True and returns True. A row with no PaymentTypeID is treated as
        ' electronic unless it is BPay.
        If PaymentTypeID = 0 And Not IsBPay Then
            IsElectronic = True
            ReturnVal = True
        End If
        Return ReturnVal


    End Function

#End Region

    ''' <summary>
    ''' Copies the Product row's Code into ItemNumber and its Name into Description. A DBNull
    ''' column, or a missing row, leaves the caller's value in place.
    ''' </summary>
    Private Sub LoadCodeAndName(ByVal ID As Integer, ByRef ItemNumber As String, ByRef Description As String)

        Dim XeroConnection As System.Data.Odbc.OdbcConnection = AppHelpers.Session.GetDbConnection()
        Dim XeroCommand As System.Data.Odbc.OdbcCommand = XeroConnection.CreateCommand()
        Dim [Lib] As New System.Text.StringBuilder("SELECT *")

        [Lib].AppendLine()
        [Lib].AppendLine("FROM Product P")
        [Lib].AppendLine("WHERE P.ID = " & ID)
        XeroCommand.CommandText = [Lib].ToString

        Dim XeroDataReader As System.Data.Odbc.OdbcDataReader = XeroCommand.ExecuteReader()

        If XeroDataReader.Read = True Then

            Dim IsNull As Boolean

            IsNull = Not (TypeOf (XeroDataReader("Code")) Is DBNull)
            If IsNull = True Then
                ItemNumber = XeroDataReader("Code")
            End If

            IsNull = Not (TypeOf (XeroDataReader("Name")) Is DBNull)
            If IsNull = True Then
                Description = XeroDataReader("Name")
            End If

        End If

        XeroDataReader.Close()
        XeroCommand.Dispose()

    End Sub

    ''' <summary>
    ''' Builds a RecordStore entry from the customer and saves it. Returns an empty string on
    ''' success, or an error message when no new ID was produced. Cust is ByRef, and on success its
    ''' Remote_Code is set to the new ID and sent back through UpdateCustomer.
    ''' </summary>
    Private Function ExportCustomer(ByRef Cust As Customer) As String

        Dim ObjCustomer As New RecordStore(AppHelpers.Session.GetDbConnection())

        ' Forms the key as "CU" followed by the customer ID, for example customer 42 gives "CU42".
        ObjCustomer.SetPrimaryPhone("CU" & Cust.ID)
        ObjCustomer.SetPrimaryName(Cust.Name)
        ' Strips carriage returns, line feeds and tabs so the note stays on one line. The Nothing
        ' check that follows covers the case where this chain returns Nothing.
        ObjCustomer.SetPrimaryNote(Replace(Replace(Replace(Cust.Comments, Chr(13), String.Empty), Chr(10), String.Empty), Chr(9), String.Empty))

        If ObjCustomer.GetPrimaryNote() Is Nothing Then
            ObjCustomer.SetPrimaryNote(String.Empty)
        End If

        ' Only a status of 0 counts as Active; every other value is stored as Archived.
        If Cust.Status = 0 Then
            ObjCustomer.SetPrimaryFlag("Active")
        Else
            ObjCustomer.SetPrimaryFlag("Archived")
        End If


        ObjCustomer.SetRemark("1")
        ' Each IIf turns a missing field into an empty string before it is stored.
        ObjCustomer.SetDetail01(IIf(Cust.Address_Line_1 Is Nothing, String.Empty, Cust.Address_Line_1))
        ObjCustomer.SetDetail02(IIf(Cust.Address_Line_2 Is Nothing, String.Empty, Cust.Address_Line_2))
        ObjCustomer.SetDetail05(IIf(Cust.Suburb Is Nothing, String.Empty, Cust.Suburb))
        ObjCustomer.SetDetail06(IIf(Cust.Postcode Is Nothing, String.Empty, Cust.Postcode))
        ObjCustomer.SetDetail08(IIf(Cust.State Is Nothing, String.Empty, Cust.State))
        ObjCustomer.SetDetail07(IIf(Cust.Country Is Nothing, String.Empty, Cust.Country))
        ObjCustomer.SetDetail13(IIf(Cust.Email Is Nothing, String.Empty, Cust.Email))
        ' Detail15 starts empty so the name-building steps below can append to it safely.
        ObjCustomer.SetDetail15(String.Empty)

        If Cust.First_Name Is Nothing = False AndAlso Cust.First_Name.Length > 0 Then
            ObjCustomer.SetDetail15(Cust.First_Name)
        End If

        ' A space is added only when a first name is already present. For example, "Ann" and "Lee"
        ' give "Ann Lee", while a missing first name with "Lee" gives just "Lee".
        If Cust.Last_Name Is Nothing = False AndAlso Cust.Last_Name.Length > 0 Then

            If ObjCustomer.GetDetail15().Length > 0 Then
                ObjCustomer.SetDetail15(ObjCustomer.GetDetail15() & " ")
            End If

            ObjCustomer.SetDetail15(ObjCustomer.GetDetail15() & Cust.Last_Name)

        End If

        ObjCustomer.SetDetail09(IIf(Cust.Business_Phone Is Nothing, String.Empty, Cust.Business_Phone))
        ObjCustomer.SetDetail10(IIf(Cust.Home_Phone Is Nothing, String.Empty, Cust.Home_Phone))
        ObjCustomer.SetDetail11(IIf(Cust.Mobile_Phone Is Nothing, String.Empty, Cust.Mobile_Phone))

        ' Uses the default shipping address if there is one; otherwise falls back to the first
        ' address whose type is Delivery.
        Dim Addr As Address = AppHelpers.Store.GetClient().GetDefaultShippingAddressForCustomer(Cust.ID)

        If Addr Is Nothing Then

            Dim Addresses() As Address = AppHelpers.Store.GetClient().GetAddressesForCustomer(Cust.ID)

            If Addresses Is Nothing = False AndAlso Addresses.Length > 0 Then

                Dim Count As Integer

                For Count = 0 To Addresses.Length - 1

                    If Addresses(Count).Address_Type = Address_Type.Delivery Then
                        Addr = Addresses(Count) : Exit For
                    End If

                Next

            End If

        End If


        ' The Summary fields are set only when some address was found; otherwise they are left as
        ' they were.
        If Addr Is Nothing = False Then
            ObjCustomer.SetSummary01(IIf(Addr.Address_Line_1 Is Nothing, String.Empty, Addr.Address_Line_1))
            ObjCustomer.SetSummary02(IIf(Addr.Address_Line_2 Is Nothing, String.Empty, Addr.Address_Line_2))
            ObjCustomer.SetSummary05(IIf(Addr.Suburb Is Nothing, String.Empty, Addr.Suburb))
            ObjCustomer.SetSummary06(IIf(Addr.Postcode Is Nothing, String.Empty, Addr.Postcode))
            ObjCustomer.SetSummary08(IIf(Addr.State Is Nothing, String.Empty, Addr.State))
            ObjCustomer.SetSummary07(IIf(Addr.Country Is Nothing, String.Empty, Addr.Country))
            ObjCustomer.SetSummary13(IIf(Addr.Email Is Nothing, String.Empty, Addr.Email))
            ObjCustomer.SetSummary15(String.Empty)

            If Addr.First_Name Is Nothing = False AndAlso Addr.First_Name.Length > 0 Then
                ObjCustomer.SetSummary15(Addr.First_Name)
            End If

            If Addr.Last_Name Is Nothing = False AndAlso Addr.Last_Name.Length > 0 Then

                If ObjCustomer.GetSummary15().Length > 0 Then
                    ObjCustomer.SetSummary15(ObjCustomer.GetSummary15() & " ")
                End If

                ObjCustomer.SetSummary15(ObjCustomer.GetSummary15() & Addr.Last_Name)

            End If

            ObjCustomer.SetSummary09(IIf(Addr.Phone Is Nothing, String.Empty, Addr.Phone))
        End If

        ' A save failure is logged and the store connection is re-established. The method does not
        ' rethrow, so the GetNewId check below decides the result.
        Try
            ObjCustomer.SaveRecord()

        Catch ex As Exception
            AppHelpers.Store.GetClient().InsertLog("Connector", "Export Failure - Customer ID " & Cust.ID & " - " & ex.Message, My.Computer.Name, AppHelpers.Store.GetUserId())
            AppHelpers.Store.Reconnect()
        End Try

        ' A new ID of 0 means nothing was saved, whether the save threw or simply returned.
        If ObjCustomer.GetNewId() = 0 Then
            ExportCustomer = "Could not save customer to MYOB"
        Else
            Cust.Remote_Code = ObjCustomer.GetNewId()
            AppHelpers.Store.GetClient().UpdateCustomer(Cust)
            ExportCustomer = String.Empty
        End If


    End Function

    ''' <summary>
    ''' Returns the ContactID of the invoice with this ID, or an empty string if there is no such
    ''' invoice.
    ''' </summary>
    Private Function GetRemoteCode(ByVal InvoiceID As Integer) As String

        Dim XeroCommand As System.Data.Odbc.OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand()

        XeroCommand.CommandText = "SELECT ContactID from Invoice where ID = " & InvoiceID _
            & ";"
        Dim DataReader As System.Data.Odbc.OdbcDataReader = XeroCommand.ExecuteReader(CommandBehavior.SingleResult)
        Dim CustID As String = String.Empty
        Dim Found As Boolean = DataReader.Read()

        If Found = True Then
            CustID = DataReader(0)
        End If

        DataReader.Close()
        XeroCommand.Dispose()

        Return CustID
    End Function

#Region "Import Payments"

    ''' <summary>
    ''' Stops silently when PaymentAccountNumber is empty. Progress is reported through Worker: the
    ''' bar size is the payment count, and the position is the 1-based index of the payment being
    ''' processed.
    ''' </summary>
    Private Sub SyncOrderPayments()

        Dim ObjPayment As ReceiptRecord
        Dim StrBuilder As New System.Text.StringBuilder

        If My.Settings.PaymentAccountNumber.Length = 0 Then
            Exit Sub
        End If

        Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Commencing Payment Import"))
        Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.prg_Process, CStr(0)))
        Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_Errors, "Establishing Database connections"))

        Dim TypeID As Integer = 0

        ' The type name is compared in lower case, so "Wholesale Order" and "WHOLESALE ORDER" both
        ' match. The loop stops at the first match.
        For Each OrderType As OrderType In AppHelpers.Store.GetClient().GetOrderTypes

            If OrderType.Name.ToLower = "wholesale order" Then
                TypeID = OrderType.ID : Exit For
            End If

        Next

        If TypeID = 0 Then
            Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Cannot find ""Wholesale Order"" type for orders; cannot continue"))
            Exit Sub
        End If

        Dim Payments As New List(Of OrderPayment)
        ' Only payments that have no remote code yet are read, so a payment that was saved in an
        ' earlier run is not picked up again.
        Payments.AddRange(AppHelpers.Store.GetClient().GetOrderPaymentsWithNoRemoteCode)

        Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.prg_Process_Size, CStr(Payments.Count)))

        If Payments.Count = 0 Then
            Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "No payments found to import"))
            AppHelpers.Store.GetClient().InsertLog("Connector", "No payments found to import", My.Computer.Name, AppHelpers.Store.GetUserId())
            AppHelpers.Store.Reconnect()
            Exit Sub
        End If

        Dim Count As Integer = 0

        For Each Pmt As OrderPayment In Payments

            Count += 1
            Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.prg_Process, CStr(Count)))
            Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_Errors, "Processing Payment " & Count & " of " & Payments.Count))

            Dim Ord As Order = AppHelpers.Store.GetClient().GetOrderByID(Pmt.OrderID)

            ' A payment whose order has no Remote_Code is skipped, because that order has not been
            ' exported yet.
            If Ord.Remote_Code Is Nothing OrElse Ord.Remote_Code = String.Empty Then

                Dim StrMessage As String = "Payment " & Pmt.ID & " references Order " & Ord.ID & " which has not been exported"
                Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, StrMessage))
                AppHelpers.Store.GetClient().InsertLog("Connector", "Payment " & Pmt.ID & StringDecoder.ResolveString(-86037352), My.Computer.Name, AppHelpers.Store.GetUserId())
                AppHelpers.Store.Reconnect()
                StrBuilder.AppendLine(StrMessage)

            ElseIf CountMatchingRecords(Ord.Custom_Text_1) > 1 Then


                Dim StrMessage As String = "Payment " & Pmt.ID & " cannot be imported as the original order reference for order " & Ord.ID & " (" & Ord.Custom_Text_1 & ") is not unique. Delete the exported order for this order in MYOB, and re-export all pending orders to resolve this issue."
                Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, StrMessage))
                AppHelpers.Store.GetClient().InsertLog("Connector", StrMessage, My.Computer.Name, AppHelpers.Store.GetUserId())
                AppHelpers.Store.Reconnect()
                StrBuilder.AppendLine(StrMessage)

            ElseIf Pmt.Amount = 0 Then

                Dim StrMessage As String = "Payment " & Pmt.ID & " for order " & Ord.ID & " looks like a credit note, so no further work is being done."
                Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, StrMessage))
                AppHelpers.Store.GetClient().InsertLog("Connector", StrMessage, My.Computer.Name, AppHelpers.Store.GetUserId())
                AppHelpers.Store.Reconnect()
                StrBuilder.AppendLine(StrMessage)

            Else

                Dim Cust As Customer = AppHelpers.Store.GetClient().GetCustomerByID(Ord.CustomerID)

                ObjPayment = New ReceiptRecord(AppHelpers.Session.GetDbConnection())
                ObjPayment.Reference = Cust.Name
                ' Rounds to cents with halves going away from zero. For example, 10.005 becomes
                ' 10.01 and -2.345 becomes -2.35.
                ObjPayment.Amount = Decimal.Round(Pmt.Amount, 2, MidpointRounding.AwayFromZero)
                ' Stores the configured account number with every occurrence of the resolved
                ' string removed.
                ObjPayment.Quantity = Replace(My.Settings.PaymentAccountNumber, StringDecoder.ResolveString(-86036508), String.Empty)

                ' Dates are written as yyyy-MM-dd text, for example "2020-03-07".
                ObjPayment.StatusKey = Format(Ord.Date_Created, "yyyy-MM-dd")
                ObjPayment.StatusCode = Ord.Custom_Text_1
                ObjPayment.Period = Ord.Remote_Code

                ObjPayment.Phone = Pmt.PaymentMethod_Name

                ' Comments longer than 255 characters are cut to fit before saving.
                ObjPayment.Email = AppHelpers.Truncate(Pmt.Comments, 255)

                ObjPayment.GroupKey = Format(Pmt.Date_Received, "yyyy-MM-dd")

                ' On success, the new RecordId is written back to the payment so it is not picked
                ' up on the next run. On failure, the error is logged and added to the collected
                ' messages.
                If ObjPayment.Save() = True Then
                    Pmt.Remote_Code = ObjPayment.RecordId
                    AppHelpers.Store.GetClient().UpdatePayment(Pmt)
                    AppHelpers.Store.Reconnect()
                Else
                    Dim StrMessage As String = "Could not insert payment for order " & Pmt.ID & ". Message: " & ObjPayment.GetLastError()
                    Me.Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, StrMessage))
                    AppHelpers.Store.GetClient().InsertLog("Connector", StrMessage, My.Computer.Name, AppHelpers.Store.GetUserId())
                    AppHelpers.Store.Reconnect()
                    StrBuilder.AppendLine(StrMessage)

                End If


                ' Reached only for payments that were actually sent for saving. It lets the form
                ' pump pending messages and then reconnects the store client.
                Application.DoEvents() : AppHelpers.Store.Reconnect()

            End If

        Next

    End Sub

    ''' <summary>
    ''' Counts the sales rows whose Item_Number equals the given order reference. Returns 0 when the
    ''' query yields no row.
    ''' </summary>
    Private Function CountMatchingRecords(ByVal OriginalOrder As String) As Integer
        Dim ReturnValue As Integer = 0

        Dim XeroCommand As System.Data.Odbc.OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand()

        ' Single quotes are doubled so the reference stays inside the SQL literal. For example,
        ' O'Neil becomes 'O''Neil'.
        XeroCommand.CommandText = "SELECT COUNT(ID) from [sales] where [Item_Number]='" & Replace(OriginalOrder, "'", "''") _
            & "';"
        Dim DataReader As System.Data.Odbc.OdbcDataReader = XeroCommand.ExecuteReader(CommandBehavior.SingleResult)
        Dim Found As Boolean = DataReader.Read()

        If Found = True Then
            ReturnValue = DataReader(0)
        End If

        DataReader.Close()
        XeroCommand.Dispose()

        Return ReturnValue

    End Function

#End Region

End Class
