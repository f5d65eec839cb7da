' Maps card rows read over ODBC onto Customer and Address objects, covering contacts, sales
' history and payment terms, and decides whether stored records changed. MapCustomer handles one
' card row. It calls LoadCustomerAddress, GetYearlyAmount and FindItemByID, each of which runs its
' own command on the shared session connection. It may also insert payment terms into the store
' and append them to the caller's list so later customers reuse them. CustomersDiffer and
' AddressesDiffer compare an existing record with a freshly mapped one field by field, while the
' remaining members get or create the Discount item category and copy discount codes from the
' DISCOUNT table into the store.
Imports System.Data.Odbc
Imports System.Text

Partial Public NotInheritable Class SyncForm
    Inherits Form

#Region "MYOB Functions"

    ''' <summary>
    ''' Fills cust from the current row of reader; the method never calls Read, so the caller
    ''' positions the reader. termsList is searched and may grow with newly inserted payment terms,
    ''' and users is searched to resolve the job-status user. Fields whose setting is off, such as
    ''' Discount_Group, JSUserID or the hold flags, keep whatever value cust already had.
    ''' </summary>
    Private Sub MapCustomer(ByRef reader As OdbcDataReader, ByRef cust As Customer, ByRef termsList As List(Of PaymentTerms), ByRef users As List(Of User))

        ' Only the value "0" marks the card active; any other value deactivates it.
        If reader("DISABLED") = "0" Then
            cust.Status = Status.Active
        Else
            cust.Status = Status.Deactive
        End If

        If My.Settings.Discounts Then
            ' The literal "NONE" means no discount group, in which case Discount_Group is left
            ' unchanged rather than cleared.
            If CStr(reader("DISCOUNT")) <> "NONE" Then
                cust.Discount_Group = CStr(reader("DISCOUNT"))
            End If
        End If

        cust.Name = CStr(reader("NAME"))
        cust.Remote_Code = CStr(reader("CARDID"))
        cust.Comments = CStr(reader("NOTE"))
        ' JSUserID is rebuilt as an array holding at most one ID. It is empty when CARDJOBSTAT is
        ' null or no matching user is found, and otherwise holds the matched user's ID.
        If My.Settings.CustomerJSUsers = 1 Then
            Dim newJSUserIDs As New List(Of Integer)
            If Not TypeOf reader("CARDJOBSTAT") Is DBNull Then
                Dim jsuser As User = FindItemByID(users, CInt(reader("CARDJOBSTAT")))
                If Not jsuser Is Nothing Then newJSUserIDs.Add(jsuser.ID)
            End If
            cust.JSUserID = newJSUserIDs.ToArray
        End If

        cust.Default_Tax_Payable = True

        ' With CreditHold.Disable neither flag is touched. Enable maps a BCSTOPSALE of "H" to
        ' Hold_Credit, EnableStop maps it to Hold_Freeze instead, and in each case the other flag
        ' keeps its previous value.
        Select Case My.Settings.CreditHold
            Case CreditHold.Disable
            Case CreditHold.Enable
                If reader("BCSTOPSALE") = "H" Then
                    cust.Hold_Credit = True
                Else
                    cust.Hold_Credit = False
                End If
            Case CreditHold.EnableStop
                If reader("BCSTOPSALE") = "H" Then
                    cust.Hold_Freeze = True
                Else
                    cust.Hold_Freeze = False
                End If
        End Select

        cust.Custom_Text_1 = CStr(reader("ALTERNATENAME"))
        LoadCustomerAddress(cust)
        ' The arguments give two decimals, a leading zero, a minus sign rather than parentheses
        ' for negatives, and digit grouping. The currency symbol comes from the current culture,
        ' so 1500 becomes "$1,500.00" under a US culture.
        cust.Custom_Text_2 = FormatCurrency(reader("CREDITLIMIT"), 2, TriState.True, TriState.False, TriState.True)

        ' Three lookups, one query each, give sales for this, last and the year before last.
        ' "#,##0.00" turns 1234.5 into "1,234.50" and a missing row into "0.00".
        cust.Custom_Text_3 = Format(GetYearlyAmount(reader("FREESALESYR"), FinancialYear.ThisYear), "#,##0.00")
        cust.Custom_Text_4 = Format(GetYearlyAmount(reader("FREESALESYR"), FinancialYear.LastYear), "#,##0.00")
        cust.Custom_Text_5 = Format(GetYearlyAmount(reader("FREESALESYR"), FinancialYear.IYearBack), "#,##0.00")


        Dim pttime As Integer
        Dim ptmmonth As Boolean
        Dim useEom As Boolean

        ' LoadFlagState fills the three terms values for the card. When it returns False, the
        ' customer gets the last term named "COD" in termsList, and if there is none the ID is
        ' left unchanged.
        If Not LoadFlagState(cust.Remote_Code, pttime, ptmmonth, useEom) Then

            For Each term In termsList
                If term.Name = "COD" Then cust.Default_PaymentTermsID = term.ID
            Next

        ElseIf useEom Then

            ' With the EOM flag set, the first term named "EOM" is used. If there is none, one is
            ' inserted into the store with zero days and appended to termsList, so later customers
            ' in the same run find it instead of inserting another.
            Dim testbool As Boolean = False
            For Each term In termsList
                If term.Name = "EOM" Then
                    testbool = True
                    cust.Default_PaymentTermsID = term.ID
                    Exit For
                End If
            Next
            If Not testbool Then
                Dim newpaymentterms As New PaymentTerms
                newpaymentterms.Days = 0
                newpaymentterms.End_Of_Month = False
                newpaymentterms.Name = "EOM"
                newpaymentterms.Status = Status.Active
                newpaymentterms.Modified = Now.ToUniversalTime
                ' The store returns the new record's ID, which is set before the term is appended
                ' to termsList so later matches resolve to a real ID.
                newpaymentterms.ID = AppHelpers.Store.GetClient().InsertPaymentTerms(newpaymentterms)
                AppHelpers.Store.Reconnect()
                cust.Default_PaymentTermsID = newpaymentterms.ID
                termsList.Add(newpaymentterms)
            End If

        Else

            ' Otherwise a term must match both End_Of_Month and Days, and the first match in list
            ' order wins.
            Dim testbool As Boolean = False
            For Each term In termsList
                If term.End_Of_Month = ptmmonth And term.Days = pttime Then
                    testbool = True
                    cust.Default_PaymentTermsID = term.ID
                    Exit For
                End If
            Next
            If Not testbool Then
                Dim newpaymentterms As New PaymentTerms
                newpaymentterms.Days = pttime
                newpaymentterms.End_Of_Month = ptmmonth
                ' The name is built from the two values: End_Of_Month with 0 days gives "COD",
                ' End_Of_Month with 30 days gives "EOM + 30 Days", and 30 days without
                ' End_Of_Month gives "30 Days".
                If ptmmonth And pttime = 0 Then
                    newpaymentterms.Name = "COD"
                End If
                If ptmmonth And pttime > 0 Then
                    newpaymentterms.Name = "EOM + " & pttime & " Days"
                End If
                If Not ptmmonth And pttime > 0 Then
                    newpaymentterms.Name = pttime & " Days"
                End If
                newpaymentterms.Status = Status.Active
                newpaymentterms.Modified = Now.ToUniversalTime
                newpaymentterms.ID = AppHelpers.Store.GetClient().InsertPaymentTerms(newpaymentterms)
                AppHelpers.Store.Reconnect()
                cust.Default_PaymentTermsID = newpaymentterms.ID
                termsList.Add(newpaymentterms)
            End If
        End If

        ' In quiet mode the comments are re-encoded from code page 1252 to code page 950 via
        ' AppHelpers.ConvertEncoding. If that throws, the failure is written to the store log and
        ' Comments keeps the unconverted text.
        If AppHelpers.QuietMode Then
            Dim asciimyob As System.Text.Encoding = System.Text.Encoding.GetEncoding(1252)
            Dim asciijs As System.Text.Encoding = System.Text.Encoding.GetEncoding(950)

            Try
                cust.Comments = AppHelpers.ConvertEncoding(cust.Comments, asciimyob, asciijs)
            Catch ex As Exception
                AppHelpers.Store.GetClient().InsertLog("Customer", "Conversion Job Comment for Customer Failed.<br>" & ex.Message, My.Computer.Name, AppHelpers.Store.GetUserId())
                AppHelpers.Store.Reconnect()
            End Try
        End If

    End Sub


    ''' <summary>
    ''' Looks up the EMPLOYEE row with the given AUTOID. It returns the first user in list order
    ''' whose First_Name equals EMPNAME and whose Last_Name equals EMPID, with both checked
    ''' together. It returns Nothing when the row is missing, when both columns are null or empty,
    ''' or when no user matches. The users list is only read.
    ''' </summary>
    Private Function FindItemByID(ByRef users As List(Of User), autoId As Integer) As User
        Dim cmd As New OdbcCommand
        cmd.Connection = AppHelpers.Session.GetDbConnection()

        cmd.CommandText = "SELECT EMPNAME, EMPID FROM EMPLOYEE WHERE AUTOID = " & autoId

        Dim reader As OdbcDataReader = cmd.ExecuteReader

        Dim Firstname As String
        Dim lastname As String
        Firstname = String.Empty
        lastname = String.Empty

        If reader.Read Then

            If Not TypeOf reader("EMPNAME") Is DBNull Then
                Firstname = CStr(reader("EMPNAME"))
            End If
            If Not TypeOf reader("EMPID") Is DBNull Then
                lastname = CStr(reader("EMPID"))
            End If

        End If
        reader.Close()
        cmd.Dispose()

        Dim noName As Boolean = If(Firstname = String.Empty And lastname = String.Empty, True, False)

        If noName Then
            Return Nothing
        End If
        For co = 0 To users.Count - 1
            If users(co).First_Name = Firstname And users(co).Last_Name = lastname Then
                Return users(co)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' autoId selects the FREESALESYR rows. The method returns FREESALES for the chosen financial
    ''' year, or 0 when no row exists or the value is null.
    ''' </summary>
    Private Function GetYearlyAmount(autoId As Integer, yearKind As FinancialYear) As Double
        Dim lastYear As Integer = 0
        lastYear = Now.Year
        ' The year number advances after June. In month 8 of year Y this year is Y+1, and in month
        ' 3 it is Y; LastYear and IYearBack subtract 1 and 2 from that.
        If Now.Month > 6 Then lastYear += 1
        Select Case yearKind
            Case FinancialYear.ThisYear
            Case FinancialYear.LastYear
                lastYear -= 1
            Case FinancialYear.IYearBack
                lastYear -= 2
        End Select

        Dim cmd As New OdbcCommand
        cmd.Connection = AppHelpers.Session.GetDbConnection()
        cmd.CommandText = "SELECT FREESALES FROM FREESALESYR WHERE AUTOID = " & autoId & " AND FINALYR = " & lastYear

        Dim reader As OdbcDataReader = cmd.ExecuteReader
        Dim value As Double = 0
        If reader.Read Then
            If Not TypeOf reader(0) Is DBNull Then
                value = CDbl(reader(0))
            End If
        End If
        reader.Close()
        cmd.Dispose()
        Return value
    End Function

    ''' <summary>
    ''' Copies address, phones, email and contact name from the card's default contact row
    ''' (ISDEFAULT = 1) into cust. When no such row exists, all of these fields are cleared to
    ''' empty, so a removed contact shows up as a change in CustomersDiffer. Null columns become
    ''' empty strings through ToString.
    ''' </summary>
    Private Sub LoadCustomerAddress(cust As Customer)

        'contactinfo
        Dim cmd As New OdbcCommand
        cmd.Connection = AppHelpers.Session.GetDbConnection()
        ' Single quotes in the card ID are doubled so the value fits inside the quoted SQL string
        ' literal.
        cmd.CommandText = "SELECT * FROM CARD_CONT WHERE CARDID = '" & Replace(cust.Remote_Code, "'", "''") & "' AND ISDEFAULT = 1"

        Dim reader As OdbcDataReader = cmd.ExecuteReader
        If reader.Read Then
            cust.Address_Line_1 = reader("BADDR1").ToString
            cust.Address_Line_2 = reader("BADDR2").ToString
            cust.Suburb = reader("BADDR3").ToString
            cust.State = reader("BADDR4").ToString
            cust.Country = reader("BADDR5").ToString
            cust.Postcode = reader("BADDR6").ToString
            cust.Business_Phone = reader("CPHONE1").ToString
            cust.Home_Phone = reader("CPHONE2").ToString
            cust.Mobile_Phone = reader("CPHONE3").ToString
            cust.Fax = reader("CFAX").ToString
            cust.Email = reader("CEMAIL").ToString
            ' CNAME is split at the first space, so "Anne Marie Smith" gives First_Name "Anne" and
            ' Last_Name "Marie Smith". A name without a space fills First_Name alone and clears
            ' Last_Name.
            If reader("CNAME").ToString.Contains(" ") Then
                Dim NameSplit As List(Of String) = New List(Of String)
                NameSplit.AddRange(Split(reader("CNAME").ToString, " "))

                cust.First_Name = NameSplit.Item(0)
                NameSplit.RemoveAt(0)
                If NameSplit.Count > 0 Then
                    cust.Last_Name = Join(NameSplit.ToArray, " ")
                End If
            Else
                cust.First_Name = reader("CNAME").ToString
                cust.Last_Name = String.Empty
            End If

        Else
            cust.Address_Line_1 = String.Empty
            cust.Address_Line_2 = String.Empty
            cust.Suburb = String.Empty
            cust.State = String.Empty
            cust.Country = String.Empty
            cust.Postcode = String.Empty
            cust.Business_Phone = String.Empty
            cust.Home_Phone = String.Empty
            cust.Mobile_Phone = String.Empty
            cust.Fax = String.Empty
            cust.Email = String.Empty
            cust.First_Name = String.Empty
            cust.Last_Name = String.Empty
        End If

        reader.Close()
        cmd.Dispose()

    End Sub

    ''' <summary>
    ''' Like LoadCustomerAddress, but reads the first contact row for the card with no default
    ''' filter and no ORDER BY, so the row used depends on the source's return order. Phone, Email
    ''' and the name parts are assigned only when their columns are non-null, so a null column
    ''' leaves addr's previous value in place. Without any row, every field is cleared.
    ''' </summary>
    Private Sub LoadAddress(remotecode As String, addr As Address)
        Dim cmd As New OdbcCommand
        cmd.Connection = AppHelpers.Session.GetDbConnection()
        cmd.CommandText = "SELECT * FROM CARD_CONT WHERE CARDID = '" & Replace(remotecode, "'", "''") & "'"

        Dim reader As OdbcDataReader = cmd.ExecuteReader
        If reader.Read Then
            addr.Address_Line_1 = reader("BADDR1").ToString
            addr.Address_Line_2 = reader("BADDR2").ToString
            addr.Suburb = reader("BADDR3").ToString
            addr.State = reader("BADDR4").ToString
            addr.Country = reader("BADDR5").ToString
            addr.Postcode = reader("BADDR6").ToString
            If Not TypeOf reader("CPHONE1") Is DBNull Then
                addr.Phone = CStr(reader("CPHONE1"))
            End If
            If Not TypeOf reader("CEMAIL") Is DBNull Then
                addr.Email = CStr(reader("CEMAIL"))
            End If
            If Not TypeOf reader("CNAME") Is DBNull Then
                If reader("CNAME").ToString.Contains(" ") Then
                    Dim NameSplit As List(Of String) = New List(Of String)
                    NameSplit.AddRange(Split(reader("CNAME").ToString, " "))

                    addr.First_Name = NameSplit.Item(0)
                    NameSplit.RemoveAt(0)
                    If NameSplit.Count > 0 Then
                        addr.Last_Name = Join(NameSplit.ToArray, " ")
                    End If
                Else
                    addr.First_Name = CStr(reader("CNAME"))
                    addr.Last_Name = String.Empty

                End If
            End If

        Else
            addr.Address_Line_1 = String.Empty
            addr.Address_Line_2 = String.Empty
            addr.Suburb = String.Empty
            addr.State = String.Empty
            addr.Country = String.Empty
            addr.Postcode = String.Empty
            addr.First_Name = String.Empty
            addr.Last_Name = String.Empty
            addr.Phone = String.Empty
            addr.Email = String.Empty

        End If

        reader.Close()
        cmd.Dispose()

    End Sub


    ''' <summary>
    ''' Returns True at the first compared field that differs and False when all match. Strings
    ''' compare with the VB &lt;&gt; operator, under which Nothing and an empty string count as
    ''' equal.
    ''' </summary>
    Private Function AddressesDiffer(oldAddress As Address, newAddress As Address) As Boolean
        If oldAddress.CustomerID <> newAddress.CustomerID Then Return True
        If oldAddress.IsDefault <> newAddress.IsDefault Then Return True
        If oldAddress.Name <> newAddress.Name Then Return True
        If oldAddress.Address_Line_1 <> newAddress.Address_Line_1 Then Return True
        If oldAddress.Address_Line_2 <> newAddress.Address_Line_2 Then Return True
        If oldAddress.Suburb <> newAddress.Suburb Then Return True
        If oldAddress.State <> newAddress.State Then Return True
        If oldAddress.Country <> newAddress.Country Then Return True
        If oldAddress.Postcode <> newAddress.Postcode Then Return True
        If oldAddress.First_Name <> newAddress.First_Name Then Return True
        If oldAddress.Last_Name <> newAddress.Last_Name Then Return True
        If oldAddress.Phone <> newAddress.Phone Then Return True
        If oldAddress.Email <> newAddress.Email Then Return True
        If oldAddress.Status <> newAddress.Status Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Uses the same first-difference scheme for customers. Home_Phone, Mobile_Phone, Country and
    ''' Comments are not compared, so a change confined to them returns False.
    ''' </summary>
    Private Function CustomersDiffer(oldCustomer As Customer, newCustomer As Customer) As Boolean

        If oldCustomer.Remote_Code <> newCustomer.Remote_Code Then Return True
        If oldCustomer.Name <> newCustomer.Name Then Return True
        If oldCustomer.First_Name <> newCustomer.First_Name Then Return True
        If oldCustomer.Last_Name <> newCustomer.Last_Name Then Return True
        If oldCustomer.Address_Line_1 <> newCustomer.Address_Line_1 Then Return True
        If oldCustomer.Address_Line_2 <> newCustomer.Address_Line_2 Then Return True
        If oldCustomer.Suburb <> newCustomer.Suburb Then Return True
        If oldCustomer.State <> newCustomer.State Then Return True
        If oldCustomer.Postcode <> newCustomer.Postcode Then Return True
        If oldCustomer.Business_Phone <> newCustomer.Business_Phone Then Return True
        If oldCustomer.Fax <> newCustomer.Fax Then Return True
        If oldCustomer.Email <> newCustomer.Email Then Return True
        If oldCustomer.WatchOutNotes <> newCustomer.WatchOutNotes Then Return True
        If oldCustomer.Status <> newCustomer.Status Then Return True
        If oldCustomer.Custom_Text_1 <> newCustomer.Custom_Text_1 Then Return True
        If oldCustomer.Discount_Group <> newCustomer.Discount_Group Then Return True
        If oldCustomer.Hold_Freeze <> newCustomer.Hold_Freeze Then Return True
        If oldCustomer.Hold_Credit <> newCustomer.Hold_Credit Then Return True
        If oldCustomer.Default_PaymentTermsID <> newCustomer.Default_PaymentTermsID Then Return True
        ' Both JSUserID arrays must be non-null here, since Length is read on each. After the
        ' length check they are compared element by element in order, so {3,5} and {5,3} differ.
        If oldCustomer.JSUserID.Length <> newCustomer.JSUserID.Length Then Return True
        If oldCustomer.JSUserID.Length = 0 And newCustomer.JSUserID.Length = 0 Then
        Else
            If Not oldCustomer.JSUserID.SequenceEqual(newCustomer.JSUserID) Then Return True
        End If
        If oldCustomer.Custom_Text_1 <> newCustomer.Custom_Text_1 Then Return True
        If oldCustomer.Custom_Text_2 <> newCustomer.Custom_Text_2 Then Return True
        If oldCustomer.Custom_Text_3 <> newCustomer.Custom_Text_3 Then Return True
        If oldCustomer.Custom_Text_4 <> newCustomer.Custom_Text_4 Then Return True
        If oldCustomer.Custom_Text_5 <> newCustomer.Custom_Text_5 Then Return True

        Return False

    End Function

#End Region

#Region "ItemCategory"

    ''' <summary>
    ''' Returns the ID of the item category named "Discount", inserting it first when the store has
    ''' none. Repeated calls therefore resolve to the same category.
    ''' </summary>
    Public Function EnsureItemCategory() As Integer

        Dim nr As ItemCategory = AppHelpers.Store.GetClient().GetItemCategoryByName("Discount")
        AppHelpers.Store.Reconnect()
        If Not nr Is Nothing Then
            Return nr.ID
        Else
            nr = New ItemCategory
            nr.Status = Status.Active
            nr.Name = "Discount"
            nr.Description = "Items with MarkUp will be Parent"
            Dim ID As Integer = AppHelpers.Store.GetClient().InsertItemCategory(nr)
            AppHelpers.Store.Reconnect()
            Return ID
        End If

    End Function

#End Region

#Region "Discounts"

    ''' <summary>
    ''' Treats disc as a percentage rate and removes it, so 110 with 10 gives 100.
    ''' </summary>
    Function ExcludeTax(incl As Double, disc As Double) As Double
        Dim orignal = incl / (1 + (disc / 100))
        Return orignal
    End Function

    ''' <summary>
    ''' Inverse of ExcludeTax: 100 with 10 gives 110, subject to floating-point rounding.
    ''' </summary>
    Function AddTax(orignal As Double, disc As Double) As Double
        Dim incl = orignal * (1 + (disc / 100))
        Return incl
    End Function

    ''' <summary>
    ''' Linear scan returning the first discount whose Remote_Code equals remoteCode. A Nothing or
    ''' empty array, or no match, yields Nothing.
    ''' </summary>
    Private Function FindDiscount(ByRef discountList As Discount(), remoteCode As String) As Discount

        If discountList Is Nothing Then
            Return Nothing

        ElseIf discountList.Length = 0 Then
            Return Nothing

        Else
            For co = 0 To discountList.Length - 1
                If discountList(co).Remote_Code = remoteCode Then
                    Return discountList(co)
                End If
            Next
            Return Nothing

        End If

    End Function

    ''' <summary>
    ''' Copies every row of the DISCOUNT table into the store. The store's discounts are fetched
    ''' once before the loop, and each row whose code is not in that snapshot becomes a new discount
    ''' with a fixed start date and is inserted. Every other row has its Name and Status overwritten
    ''' and is updated, whether or not they changed. Discounts that exist only in the store are left
    ''' untouched.
    ''' </summary>
    Private Sub SyncDiscounts()

        Dim change As Boolean = False
        Dim cmd As OdbcCommand
        cmd = AppHelpers.Session.GetDbConnection().CreateCommand
        cmd.CommandText = "SELECT * FROM DISCOUNT ORDER BY AUTOID"

        Dim Discounts As Discount() = AppHelpers.Store.GetClient().GetDiscounts(False)

        Dim reader As OdbcDataReader = cmd.ExecuteReader

        While reader.Read

            change = False
            Dim nDiscount = FindDiscount(Discounts, CStr(reader("DISCOUNT")))
            If nDiscount Is Nothing Then
                nDiscount = New Discount
                nDiscount.Remote_Code = CStr(reader("DISCOUNT"))
                nDiscount.Start_Date = New Date(2013, 1, 1)
                change = True
            End If
            nDiscount.Name = CStr(reader("DISCDESC"))
            nDiscount.Status = Status.Active
            ' Here Reconnect comes before the insert or update call, whereas elsewhere in this
            ' file it follows the store call.
            AppHelpers.Store.Reconnect()

            If change Then
                AppHelpers.Store.GetClient().InsertDiscount(nDiscount)
            Else
                AppHelpers.Store.GetClient().UpdateDiscount(nDiscount)
            End If
        End While

        reader.Close()
        cmd.Dispose()

    End Sub

    ''' <summary>
    ''' Reconnects first, then fetches one discount from the store by its remote code.
    ''' </summary>
    Private Function GetDiscount(remoteCode As String) As Discount

        AppHelpers.Store.Reconnect()
        Dim dScount As Discount = AppHelpers.Store.GetClient().GetDiscountByRemote_Code(remoteCode)
        Return dScount

    End Function

#End Region


End Class
