' Mirrors every row of an ODBC source table into the remote store as an Item, inserting new ones,
' updating changed ones and counting the rest as skipped, with progress sent through Worker
' throughout. ImportSalesItems drives the run: it counts rows for the progress bar, prepares
' category, location, tax codes and optional discounts, then walks a data reader row by row.
' LoadTaxCode fills a TaxCode from the source tax table for each row. The pattern of calling
' AppHelpers.Store.Reconnect after store calls runs through the whole import. The session's
' second-entry records decide which rows are handled and are saved as each row finishes.
Imports System.ComponentModel
Imports System.Data.Odbc
Imports System.Text

Partial Public NotInheritable Class SyncForm
    Inherits Form

    ''' <summary>
    ''' Any exception ends the whole import. The Catch below closes the reader and command, then
    ''' reports and logs the message, so rows already saved stay saved and later rows are not read.
    ''' </summary>
    Private Sub ImportSalesItems()
        Dim cmd As OdbcCommand = Nothing
        Dim dr As OdbcDataReader = Nothing
        Try
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Database: Customer"))
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.prg_Process, 0))

            Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_Errors, "Reading Data into SysaVio..."))

            cmd = AppHelpers.Session.GetDbConnection().CreateCommand()
            ' Uses the same table and Where filter as the main select, so prg_Process_Size equals
            ' the number of rows the loop will read.
            cmd.CommandText = "Select COUNT(*) From _BTName With (NoLock) Where CO_Cust_Acc = -1"

            Dim recordCount As Integer = CInt(cmd.ExecuteScalar)
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.prg_Process_Size, recordCount))
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.prg_Process, 0))

            ' The loop reads each column by these aliases, so renaming an alias means changing
            ' every matching dr(...) lookup. Rows come ordered by branch.
            cmd.CommandText = "Select Co_UID AS 'Remote_Code', Co_Name AS 'Name', Co_Regd_For_GST_Yorn AS 'Status', Co_Sales_Anal1 AS 'Custom_String_11', Co_Sales_Anal2 AS 'Custom_String_12', Co_Sales_Anal3 AS 'Custom_String_13', Co_Sales_Price_Level AS 'Custom_String_15', Co_Branch_Co_UID AS 'Branch', Co_Visible_on_Web 'Custom_String_29', Co_Float_5 AS 'Custom_Float_5', Co_Float_6 AS 'Custom_Float_6', Co_Float_7 AS 'Custom_Float_7', Co_Float_10 AS 'Custom_Float_10', Co_Float_14 AS 'Custom_Float_14', Co_String_16 AS 'Custom_String_16', Co_String_23 AS 'Custom_String_23' From _BTName With (NoLock) Where CO_Cust_Acc = -1 Order By Co_Branch_Co_UID"

            ' The returned value becomes ItemCategoryID of every newly created item.
            Dim existingCustomerCount As Integer = EnsureItemCategory()
            ' Becomes ItemLocationID of every newly created item, and is passed on when
            ' multi-location support is on.
            Dim multiLocationID As Integer = FindLocationId()

            Dim multiloc As Boolean = AppSettingsAccess.GetSettings().MultiLocationSupport
            If multiloc = True Then
                GetOtherItemLocationIds(multiLocationID)
            End If

            ' The reader reuses cmd after the count, so the CommandText set above must already
            ' hold the main select.
            dr = cmd.ExecuteReader()

            ' d0 to d5 are the live discounts that ApplyDiscountToItems changes during the loop.
            ' They stay Nothing when discounts are off.
            Dim d0 As Discount = Nothing
            Dim d1 As Discount = Nothing
            Dim d2 As Discount = Nothing
            Dim d3 As Discount = Nothing
            Dim d4 As Discount = Nothing
            Dim d5 As Discount = Nothing

            ' discount0 to discount5 hold copies taken before the loop. Afterwards
            ' RemoveUnchangedItems compares each copy with its live counterpart.
            Dim discount0 As Discount = Nothing
            Dim discount1 As Discount = Nothing
            Dim discount2 As Discount = Nothing
            Dim discount3 As Discount = Nothing
            Dim discount4 As Discount = Nothing
            Dim discount5 As Discount = Nothing

            Dim discounts As Boolean = AppSettingsAccess.GetSettings().Discounts
            If discounts = True Then
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_Errors, "Reading Data into SysaVio - Discounts..."))
                ' SyncDiscounts runs before the six GetDiscount calls, so the fetched discounts
                ' already reflect the sync.
                SyncDiscounts()

                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Discount A..."))
                ' Progress labels run A to F in order, while the codes fetched are A, B, L, G, D
                ' and F. The letter shown marks the slot, not the code.
                d0 = GetDiscount("A")
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Discount B..."))
                d1 = GetDiscount("B")
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Discount C..."))
                d2 = GetDiscount("L")
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Discount D..."))
                d3 = GetDiscount("G")
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Discount E..."))
                d4 = GetDiscount("D")
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Discount F..."))
                d5 = GetDiscount("F")

                ' Copies must be taken after fetching and before any ApplyDiscountToItems call.
                ' Otherwise they would already contain this run's changes.
                discount0 = CopyDiscount(d0)
                discount1 = CopyDiscount(d1)
                discount2 = CopyDiscount(d2)
                discount3 = CopyDiscount(d3)
                discount4 = CopyDiscount(d4)
                discount5 = CopyDiscount(d5)
            End If

            ' Tax codes are loaded once. FindTaxCode searches this array for every row, and new
            ' codes are appended below so later rows reuse them.
            Dim myobTaxCodes() As TaxCode = AppHelpers.Store.GetClient().GetTaxCodes()

            Dim insertCount As Integer = 0
            Dim updateCount As Integer = 0
            Dim skipCount As Integer = 0
            Dim currentRecordNumber As Integer = 0
            While dr.Read()

                ' When UpsertSecondEntry returns False for this Remote_Code and Branch, the row
                ' only counts as skipped. No store lookup or write happens, and control falls
                ' through to NextRecord.
                If AppHelpers.Session.UpsertSecondEntry(CInt(dr("Remote_Code")), CStr(dr("Branch"))) = False Then

                    skipCount += 1

                Else

                    Dim existingRecordID As Integer = CInt(dr("Remote_Code"))
                    Dim ctr As Boolean = False
                    ' The source key, as a string, finds the store item. existingRecordID is also
                    ' handed to the discount calls later.
                    Dim salesItem As Item = AppHelpers.Store.GetClient().GetItemByRemote_Code(CStr(existingRecordID))
                    AppHelpers.Store.Reconnect()
                    Dim originalItem As Item = Nothing
                    ' A Nothing result and an ID of 0 both count as not in the store. ctr then
                    ' marks the row as new for the rest of the loop, and only new items get
                    ' category, location and remote code.
                    If salesItem Is Nothing OrElse salesItem.ID = 0 Then
                        ctr = True
                        salesItem = New Item()
                        salesItem.ItemCategoryID = existingCustomerCount
                        salesItem.ItemLocationID = multiLocationID
                        salesItem.Remote_Code = CStr(dr("Remote_Code"))
                    Else
                        ' This clone is the baseline ItemChanged compares against, so it must be
                        ' taken before any field below is overwritten.
                        originalItem = EntityHelper.Clone(salesItem)
                        AppHelpers.Store.Reconnect()
                    End If

                    ' The column that must be non-empty depends on ItemDescriptionForName: Name
                    ' normally, Custom_String_15 otherwise. GoTo NextRecord still advances the
                    ' progress counter.
                    If AppSettingsAccess.GetSettings().ItemDescriptionForName = False Then
                        If dr("Name") = String.Empty Then
                            skipCount += 1
                            GoTo NextRecord
                        End If
                    Else
                        If dr("Custom_String_15") = String.Empty Then
                            skipCount += 1
                            GoTo NextRecord
                        End If
                    End If

                    ' A new item whose Status column is "Y" is skipped, so such rows only ever
                    ' update items already in the store.
                    If dr("Status") = "Y" And ctr Then skipCount += 1 : GoTo NextRecord

                    ' "Y" maps to Status 1 and anything else to 0.
                    If dr("Status") = "Y" Then
                        salesItem.Status = 1
                    Else
                        salesItem.Status = 0
                    End If

                    ' When the description setting is off, Name comes from Name. A second setting
                    ' also copies Custom_String_15 into Description.
                    If AppSettingsAccess.GetSettings().ItemDescriptionForName = False Then
                        salesItem.Name = CStr(dr("Name"))
                        If AppSettingsAccess.GetSettings().UseMYOBItemDescription = True Then
                            salesItem.Description = CStr(dr("Custom_String_15"))
                        End If
                    Else
                        salesItem.Name = CStr(dr("Custom_String_15"))
                        ' A value longer than 100 characters is cut to its first 99. For example,
                        ' 150 characters become 99, while exactly 100 stay unchanged.
                        If salesItem.Name.Length > 100 Then
                            salesItem.Name = salesItem.Name.Substring(0, 99)
                        End If
                    End If

                    ' Only in quiet mode are Name and Description converted between the two code
                    ' pages. A failed conversion is logged and leaves that field as it was, so the
                    ' row continues.
                    If AppHelpers.QuietMode = True Then

                        Dim encMYOB As Encoding = Encoding.GetEncoding(1252)
                        Dim encSysaVio As Encoding = Encoding.GetEncoding(950)

                        Try
                            salesItem.Name = AppHelpers.ConvertEncoding(salesItem.Name, encMYOB, encSysaVio)
                        Catch ex As Exception
                            AppHelpers.Store.GetClient().InsertLog("Information", "Customer - Name - " & ex.Message, My.Computer.Name, AppHelpers.Store.GetUserId())
                            AppHelpers.Store.Reconnect()
                        End Try

                        Try
                            salesItem.Description = AppHelpers.ConvertEncoding(salesItem.Description, encMYOB, encSysaVio)
                        Catch ex As Exception
                            AppHelpers.Store.GetClient().InsertLog("Information", "Customer - Description - " & ex.Message, My.Computer.Name, AppHelpers.Store.GetUserId())
                            AppHelpers.Store.Reconnect()
                        End Try

                    End If

                    ' These conversions throw on DBNull or non-numeric text, and the outer Catch
                    ' then ends the import.
                    salesItem.Sales_Units = CDec(dr("Custom_String_11"))
                    salesItem.Unit_Of_Sale = CStr(dr("Custom_String_12"))
                    salesItem.Code = CStr(dr("Custom_String_13"))

                    ' With QuantityOnHandLessCommitted on, Custom_Float_14 is subtracted. For
                    ' example, 50 on hand and 8 committed give newStock 42.
                    Dim newStock As Double = CDbl(dr("Custom_Float_7"))
                    If AppSettingsAccess.GetSettings().QuantityOnHandLessCommitted = True Then
                        newStock -= dr("Custom_Float_14")
                    End If
                    ' historicStock and currentStock feed the multi-location log and the stock
                    ' history record below. currentStock stays 0 whenever no stock change applies.
                    Dim historicStock As Double = 0.0

                    Dim currentStock As Double = 0.0
                    ' Stock is touched only when StockLevels is 0.
                    If AppSettingsAccess.GetSettings().StockLevels = 0 Then
                        If AppSettingsAccess.GetSettings().MultiLocationSupport = False Then
                            ' Comparing a Nothing In_Stock yields Nothing, which If treats as
                            ' False, hence the explicit Nothing test. With In_Stock 30 and
                            ' newStock 42, currentStock is 12 and In_Stock becomes 42. A new item
                            ' (ID 0) gets no delta.
                            If salesItem.In_Stock <> newStock OrElse (salesItem.In_Stock Is Nothing AndAlso newStock <> 0) Then
                                If salesItem.In_Stock Is Nothing Then
                                    salesItem.In_Stock = 0D
                                End If
                                If salesItem.ID <> 0 Then
                                    currentStock = CDbl(newStock - salesItem.In_Stock)
                                    salesItem.In_Stock += currentStock
                                End If
                            End If
                        Else
                            ' In multi-location mode, only existing items change. The delta is
                            ' measured against the store's stock total from GetItemIn_StockTotal
                            ' and added to this item. For example, a total of 100 and newStock 90
                            ' give currentStock -10.
                            If Not ctr Then
                                historicStock = AppHelpers.Store.GetClient().GetItemIn_StockTotal(salesItem.ID)
                                currentStock = 0.0
                                If historicStock <> newStock Then
                                    currentStock = newStock - historicStock
                                    salesItem.In_Stock += currentStock
                                End If
                            End If
                        End If

                        ' Custom_Float_1 and Custom_Float_2 both take Custom_Float_14, and
                        ' Custom_Float_3 takes Custom_Float_10. This only happens when StockLevels
                        ' is 0.
                        salesItem.Custom_Float_1 = DirectCast(dr("Custom_Float_14"), Double?)
                        salesItem.Custom_Float_2 = DirectCast(dr("Custom_Float_14"), Double?)
                        salesItem.Custom_Float_3 = DirectCast(dr("Custom_Float_10"), Double?)
                    End If

                    'Tax-Code is now retrieved locally to save on webserver calls.
                    Dim tc As TaxCode = FindTaxCode(myobTaxCodes, CStr(dr("Custom_String_16")))

                    ' insertTaxCode marks a code missing from the local array. For a found code,
                    ' TempTaxCode is the clone TaxCodeChanged compares against.
                    Dim insertTaxCode As Boolean = False
                    Dim TempTaxCode As TaxCode = Nothing
                    If tc Is Nothing Then
                        tc = New TaxCode()
                        insertTaxCode = True
                    Else
                        TempTaxCode = EntityHelper.Clone(tc)
                    End If

                    ' When no in-use source row matches, tc stays as found. A new TaxCode then
                    ' keeps an empty Name and the item is skipped below, while a known one keeps
                    ' its stored values.
                    LoadTaxCode(CStr(dr("Custom_String_16")), tc)

                    ' A row skipped here never reaches SaveSecondEntry, so its entry is not
                    ' recorded.
                    If tc.Name Is Nothing OrElse tc.Name = String.Empty Then

                        AppHelpers.Store.GetClient().InsertLog("Information", "Item '" & salesItem.Name & "' (with code '" & salesItem.Code & "') was linked with an empty Tax Code, and thus skipped.", My.Computer.Name, AppHelpers.Store.GetUserId())
                        AppHelpers.Store.Reconnect()
                        skipCount += 1

                    Else

                        ' The store assigns the ID. The code is appended to the local array
                        ' (rebuilt through a list, since arrays are fixed size) so later rows with
                        ' this code find it.
                        If insertTaxCode = True Then
                            tc.ID = AppHelpers.Store.GetClient().InsertTaxCode(tc)
                            salesItem.TaxCodeID = tc.ID

                            Dim myList As New List(Of TaxCode)
                            myList.AddRange(myobTaxCodes)
                            myList.Add(tc)
                            myobTaxCodes = myList.ToArray()

                        Else
                            salesItem.TaxCodeID = tc.ID
                            ' The tax row is written back only when LoadTaxCode changed it
                            ' compared with the clone.
                            If TaxCodeChanged(TempTaxCode, tc) Then
                                AppHelpers.Store.GetClient().UpdateTaxCode(tc)
                                AppHelpers.Store.Reconnect()
                            End If
                        End If

                        ' When Custom_String_23 is "Y", ExcludeTax removes tax at tc.Percentage.
                        ' The result is rounded to 2 places away from zero, so 10.125 becomes
                        ' 10.13.
                        Dim finalPritce As Double = CDbl(dr("Custom_Float_6"))
                        If dr("Custom_String_23") = "Y" Then
                            finalPritce = ExcludeTax(CDbl(dr("Custom_Float_6")), tc.Percentage)
                        End If

                        salesItem.Sales_Unit_Price = Decimal.Round(CDec(finalPritce), 2, MidpointRounding.AwayFromZero)

                        ' A DBNull cost leaves the item's existing Cost untouched.
                        If Not TypeOf dr("Custom_Float_5") Is DBNull Then salesItem.Cost = CDec(dr("Custom_Float_5"))

                        If ctr = True Then
                            ' A new tax code may already have been inserted above by the time a
                            ' new item with non-zero Status is skipped here.
                            If salesItem.Status <> 0 Then skipCount += 1 : GoTo NextRecord

                            ' Both settings take the same path: the store returns the new ID, and
                            ' SetRelatedItemIDs gets a one-element array holding it.
                            If AppSettingsAccess.GetSettings().MultiLocationSupport = False Then
                                salesItem.ID = AppHelpers.Store.GetClient().InsertItem(salesItem)
                                AppHelpers.Store.GetClient().SetRelatedItemIDs(New Integer() {salesItem.ID})
                            Else
                                salesItem.ID = AppHelpers.Store.GetClient().InsertItem(salesItem)
                                AppHelpers.Store.GetClient().SetRelatedItemIDs(New Integer() {salesItem.ID})
                            End If
                            AppHelpers.Store.Reconnect()
                            insertCount += 1
                        Else
                            ' Existing items are written only when ItemChanged sees a difference
                            ' from the clone. Multi-location mode uses UpdateItemAndRelatedItems
                            ' and logs the stock figures used.
                            If ItemChanged(originalItem, salesItem) Then
                                If AppSettingsAccess.GetSettings().MultiLocationSupport = False Then
                                    AppHelpers.Store.GetClient().UpdateItem(salesItem)
                                Else
                                    AppHelpers.Store.GetClient().UpdateItemAndRelatedItems(salesItem)
                                    AppHelpers.Store.GetClient().InsertLog("Information", "Item ID '" & salesItem.ID & "' New Stock set to'" & newStock & "', ItemStockTotal set to '" & historicStock & "', original current Stock set to'" & currentStock & "', e.In_Stock new is'" & salesItem.In_Stock, My.Computer.Name, AppHelpers.Store.GetUserId())
                                    AppHelpers.Store.Reconnect()
                                End If

                                AppHelpers.Store.Reconnect()
                                updateCount += 1

                                ' A history record is written only for updated items with stock
                                ' and a non-zero delta. Its Quantity is the signed delta, for
                                ' example -10.
                                If salesItem.In_Stock IsNot Nothing And currentStock <> 0.0 Then
                                    Dim itemHistory As New ItemStockHistory
                                    itemHistory.ItemID = salesItem.ID
                                    itemHistory.Quantity = currentStock
                                    itemHistory.CompanyID = AppHelpers.Store.GetCompanyId()
                                    itemHistory.ModifiedUserID = AppHelpers.Store.GetUserId()
                                    itemHistory.Status = CStr(0)

                                    Dim itemHistoryID As Integer = AppHelpers.Store.GetClient().InsertItemStockHistory(itemHistory)
                                    AppHelpers.Store.Reconnect()
                                    AppHelpers.Store.GetClient().InsertLog("Information", "Item ID '" & salesItem.ID & "' created Item_Stock_History_ID '" & itemHistoryID & "' with '" & itemHistory.Quantity & "'.", My.Computer.Name, AppHelpers.Store.GetUserId())
                                    AppHelpers.Store.Reconnect()
                                End If

                            Else
                                ' Unchanged items count as skipped, yet discounts and
                                ' SaveSecondEntry below still run for them.
                                skipCount += 1
                            End If
                        End If

                        ' Every row reaching this point, whether inserted, updated or unchanged,
                        ' has all six discounts applied using its source key, store ID and tax
                        ' code.
                        If AppSettingsAccess.GetSettings().Discounts = True Then

                            ApplyDiscountToItems(d0, existingRecordID, salesItem.ID, tc)
                            ApplyDiscountToItems(d1, existingRecordID, salesItem.ID, tc)
                            ApplyDiscountToItems(d2, existingRecordID, salesItem.ID, tc)
                            ApplyDiscountToItems(d3, existingRecordID, salesItem.ID, tc)
                            ApplyDiscountToItems(d4, existingRecordID, salesItem.ID, tc)
                            ApplyDiscountToItems(d5, existingRecordID, salesItem.ID, tc)

                        End If

                        ' The entry is saved only after the store writes succeed. An exception
                        ' earlier in the row leaves it unrecorded.
                        AppHelpers.Session.SaveSecondEntry(CInt(dr("Remote_Code")), CStr(dr("Branch")))
                        AppHelpers.Session.SaveData()
                    End If

                End If

' Every row read reaches this label, whether skipped or not, so progress counts rows read rather
' than rows written.
NextRecord:
                currentRecordNumber += 1
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.prg_Process, currentRecordNumber))
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_Errors, "Inserting " & currentRecordNumber & " / " & recordCount))
                AppHelpers.Store.Reconnect()
            End While
            dr.Close()
            cmd.Dispose()

            Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Number of Records Inserted: " & insertCount))
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Number of Records Updated: " & updateCount))
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Number of Records Skipped: " & skipCount))

            ' The summary log carries inserts and updates but not the skip count.
            AppHelpers.Store.GetClient().InsertLog("Information", "New Customer Added: " & insertCount & " Customer Updated: " & updateCount, My.Computer.Name, AppHelpers.Store.GetUserId())
            AppHelpers.Store.Reconnect()

            ' Each copy is compared with its live discount before the six live discounts are
            ' pushed with UpdateDiscount, in slot order A to F.
            If AppSettingsAccess.GetSettings().Discounts = True Then
                RemoveUnchangedItems(discount0, d0)
                RemoveUnchangedItems(discount1, d1)
                RemoveUnchangedItems(discount2, d2)
                RemoveUnchangedItems(discount3, d3)
                RemoveUnchangedItems(discount4, d4)
                RemoveUnchangedItems(discount5, d5)
                AppHelpers.Store.Reconnect()
                AppHelpers.Store.GetClient().UpdateDiscount(d0)
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Discount A updated."))
                AppHelpers.Store.Reconnect()
                AppHelpers.Store.GetClient().UpdateDiscount(d1)
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Discount B updated."))
                AppHelpers.Store.Reconnect()
                AppHelpers.Store.GetClient().UpdateDiscount(d2)
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Discount C updated."))
                AppHelpers.Store.Reconnect()
                AppHelpers.Store.GetClient().UpdateDiscount(d3)
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Discount D updated."))
                AppHelpers.Store.Reconnect()
                AppHelpers.Store.GetClient().UpdateDiscount(d4)
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Discount E updated."))
                AppHelpers.Store.Reconnect()
                AppHelpers.Store.GetClient().UpdateDiscount(d5)
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Discount F updated."))
                AppHelpers.Store.GetClient().InsertLog("Information", "All Discount Codes set", My.Computer.Name, AppHelpers.Store.GetUserId())
                AppHelpers.Store.Reconnect()
                Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Item Prices updated."))
            End If
            ' A final save that the failure path never reaches.
            AppHelpers.Session.SaveData()
        Catch ex As Exception
            Dim LocalStackTrace As String = ex.Message
            If dr IsNot Nothing Then dr.Close()
            If cmd IsNot Nothing Then cmd.Dispose()
            Worker.ReportProgress(0, New ProgressReport(ProgressKind.txt_UserProgress, "Import stopped: " & ex.Message))
            ' The inner Try swallows any failure while logging, so the Catch itself cannot throw.
            Try
                AppHelpers.Store.GetClient().InsertLog("Information", "Customer - Import stopped - " & ex.Message, My.Computer.Name, AppHelpers.Store.GetUserId())
                AppHelpers.Store.Reconnect()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' ODBC placeholders are positional: the single ? takes the one parameter, whatever its name.
    ''' The Finally block closes the reader and disposes the command even when reading a column
    ''' throws.
    ''' </summary>
    Private Sub LoadTaxCode(ByVal code As String, ByRef target As TaxCode)
        Dim cmd As OdbcCommand = New OdbcCommand()
        cmd.Connection = AppHelpers.Session.GetDbConnection()
        cmd.CommandText = "SELECT * FROM _BTTaxCode WITH (NOLOCK) Where TC_Is_In_Use_Flag = 'Y' AND TC_Code = ?"
        cmd.Parameters.AddWithValue("@TC_Code", code)
        Dim dr As OdbcDataReader = cmd.ExecuteReader()
        Try

        ' Only the first matching row is used. With no match, target keeps every field it had,
        ' including Name.
        Dim ctr As Boolean = dr.Read()
        If ctr = True Then
            target.Name = CStr(dr("TC_Code"))
            target.Description = CStr(dr("TC_Description"))
            target.Percentage = CDbl(dr("TC_Rate"))
            target.Remote_Code = CStr(dr("TC_UID"))
            target.Status = 0
        End If

        Finally
        dr.Close()
        cmd.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True at the first of four differing fields. VB's string &lt;&gt; treats Nothing and
    ''' an empty string as equal, so changing a Name from Nothing to "" is not reported.
    ''' </summary>
    Private Function IsItemCategoryChanged(original As ItemCategory, current As ItemCategory) As Boolean
        If original.Remote_Code <> current.Remote_Code Then Return True
        If original.Name <> current.Name Then Return True
        If original.Description <> current.Description Then Return True
        If original.Status <> current.Status Then Return True
        Return False
    End Function

End Class
