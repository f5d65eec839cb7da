' Builds one sale line for an order item on a command supplied by the caller, then executes it.
' The constructor fills header parameters from the order, user and settings. InsertSaleItem
' appends line parameters with unit price, tax and totals, and the constructor then assembles the
' command text and runs it. Parameters are unnamed and positional, so the Add order must match the
' text joined from the Server, UserId, DatabaseName and Password pieces. RoundingRemainder carries
' the sub-cent residue of exclusive-tax rounding, seeded from the ItemDiscount argument.
Partial Public NotInheritable Class SaleInvoiceWriter
    Inherits OdbcCommandBase

    ''' <summary>
    ''' Used only for SaleDateParam, applied to the order's creation date with its time part
    ''' removed.
    ''' </summary>
    Private DateFormat As String = StringDecoder.ResolveString(-86041560)

#Region "Odbc Command Parameters"
    ''' <summary>
    ''' Each parameter object is created once per instance. Only those added to Command in the
    ''' constructor or in InsertSaleItem are sent, and they bind by position.
    ''' </summary>
    Private CustomerIDParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.Int, 10)
    Private CustomerNameParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 50)
    Private DeliveryNameParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 100)
    Private DeliveryAddressParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 100)
    Private DeliveryAddress2Param As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 100)
    Private DeliveryAddress3Param As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 100)
    Private TaxInclusiveParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 1)
    Private SaleStatusParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 1)
    Private SaleDateParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 11)
    Private PurchaseOrderParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 20)
    Private PaymentMethodParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 1)
    Private CommentsParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 255)
    Private JobFNParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 30)
    Private JobLNParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 20)
    Private ShipToAddressParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 255)
    Private InvoiceNumberParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 8)
    Private SaleTaxCodeParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 3)
    Private ItemParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 30)
    Private UnitDescriptionParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 255)
    Private UnitQtyParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.Double, 8)
    Private DiscountParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.Double, 5)
    Private UnitPriceParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.Double, 9)
    Private TotalPriceInParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.Double, 9)
    Private TotalPriceExParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.Double, 9)
    Private TotalAmountParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.Double, 9)
    Private TaxCodeParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 3)
    Private TaxAmountParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 9)
    Private TaxRateParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.Double, 5)
    Private FullTaxRateParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.Double, 5)
    Private TaxCodeIDParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.Int, 3)
    Private UnitIDNumberParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.Int, 30)
    Private JobNumberParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar)
    Private CustomDimensionParam As Odbc.OdbcParameter = New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 255)
#End Region

    ''' <summary>
    ''' Starts as ItemDiscount and is updated by each GetRoundedValueFraction call; it stays
    ''' readable after construction.
    ''' </summary>
    Public RoundingRemainder As Double

#Region "Constructors"
    ' Creates the incoming sale
    Sub New(ByVal Order As Order,
            ByVal MYOBCustomerID As Integer,
            ByVal User As User,
            ByVal CompanyNumber As Integer,
            ByVal JobID As Integer,
            ByVal JobType As String,
            ByVal OrderItem As OrderItem,
            ByVal SaleCommand As Odbc.OdbcCommand,
            ByVal ItemDiscount As Double)

        ' The inherited Server, DatabaseName, UserId and Password are used here as text pieces.
        ' They start from fixed values, gain prefixes or suffixes by setting, and are joined into
        ' the command text at the end.
        Server = StringDecoder.ResolveString(-86041569)
        DatabaseName = StringDecoder.ResolveString(-86040634)

        ' This version test picks the Server prefix, and the same test below decides whether
        ' CustomerIDParam or CustomerNameParam is sent, so the two branches must stay in step.
        If GetSettings().MYOB_Version = StringDecoder.ResolveString(-86040796) Then
            Server = StringDecoder.ResolveString(-86040814) & Server
            DatabaseName = StringDecoder.ResolveString(-86040830) & DatabaseName
        Else
            Server = StringDecoder.ResolveString(-86040823) & Server
            DatabaseName = StringDecoder.ResolveString(-86040830) & DatabaseName
        End If

        UserId = StringDecoder.ResolveString(-86040705)
        Password = StringDecoder.ResolveString(-86040634)

        ' This setting extends UserId and Password, and InsertSaleItem adds UnitDescriptionParam
        ' under the same setting, so the text and the parameter list change together.
        If GetSettings().UseJobSyncItemNameInSale Then
            UserId = StringDecoder.ResolveString(-86041031) & UserId
            Password = StringDecoder.ResolveString(-86040830) & Password
        End If

        ' Clearing drops parameters from any earlier use of the caller's command, so the
        ' positional list starts empty.
        Command = SaleCommand
        Command.Parameters.Clear()

        Dim tmpComments As String
        Dim invnumber As String
        Dim IsCredit As Boolean = False

        ' JobType is matched case-insensitively by lower-casing it. One type marks a credit, which
        ' negates the quantity in InsertSaleItem; an unknown type throws after the parameters were
        ' already cleared.
        Select Case JobType.ToLower()
            Case StringDecoder.ResolveString(-86041043)
                SaleStatusParam.Value = StringDecoder.ResolveString(-86041057)
            Case StringDecoder.ResolveString(-86041081)
                SaleStatusParam.Value = StringDecoder.ResolveString(-86041057)
                IsCredit = True
            Case StringDecoder.ResolveString(-86040971), StringDecoder.ResolveString(-86040991)
                SaleStatusParam.Value = StringDecoder.ResolveString(-86041004)
            Case StringDecoder.ResolveString(-86040996)
                SaleStatusParam.Value = StringDecoder.ResolveString(-86041016)
            Case Else
                Throw New Exception(StringDecoder.ResolveString(-86044240))
        End Select

        ' A null purchase order number is replaced on the caller's Order object itself, not only
        ' in the parameter.
        If Order.Purchase_Order_No Is Nothing Then
            Order.Purchase_Order_No = String.Empty
        End If
        PurchaseOrderParam.Value = Order.Purchase_Order_No

        Dim DefaultTaxCode As TaxCode
        ' Only the first company returned is used. A found tax code name must have at least three
        ' characters, or Substring(0, 3) throws; no tax code sends an empty string.
        Dim DefaultCompany As Company = AppHelpers.Store.GetClient().GetCompany()(0)
        DefaultTaxCode = AppHelpers.Store.GetClient().GetTaxCodeByID(DefaultCompany.Default_TaxCodeID)
        If DefaultTaxCode Is Nothing Then
            SaleTaxCodeParam.Value = String.Empty
        Else
            SaleTaxCodeParam.Value = DefaultTaxCode.Name.Substring(0, 3)
        End If

        CustomerNameParam.Value = Order.Customer_Name
        CustomerIDParam.Value = MYOBCustomerID
        DeliveryNameParam.Value = Order.Customer_Delivery_Name
        DeliveryAddressParam.Value = Order.Customer_Delivery_Address_Line_1
        DeliveryAddress2Param.Value = Order.Customer_Delivery_Address_Line_2 & StringDecoder.ResolveString(-86044248) & Order.Customer_Delivery_Suburb & StringDecoder.ResolveString(-86044248) & Order.Customer_Delivery_State & StringDecoder.ResolveString(-86044248) & Order.Customer_Delivery_Postcode
        DeliveryAddress3Param.Value = Order.Customer_Delivery_Country
        ' InsertSaleItem compares this value again to choose how tax and the tax-inclusive price
        ' are rounded, so both places must use the same resolved string.
        If GetSettings().TaxInclusive Then
            TaxInclusiveParam.Value = StringDecoder.ResolveString(-86044265)
        Else
            TaxInclusiveParam.Value = String.Empty
        End If
        SaleDateParam.Value = Format(Order.Date_Created.Date, DateFormat)

        ' Comments become one line, with CR and LF each turned into a space, and are cut to 254
        ' characters when longer than 255; e.g. 300 characters become 254, while exactly 255 stay
        ' whole.
        If GetSettings().IncludeJobComments Then
            tmpComments = Order.Comments
            If tmpComments Is Nothing Then tmpComments = String.Empty
            tmpComments = tmpComments.Replace(StringDecoder.ResolveString(-86044257), StringDecoder.ResolveString(-86044282))
            tmpComments = tmpComments.Replace(ControlChars.Cr, " "c)
            tmpComments = tmpComments.Replace(ControlChars.Lf, " "c)
            If tmpComments.Length > 255 Then
                tmpComments = tmpComments.Substring(0, 254)
            End If
            CommentsParam.Value = tmpComments
        Else
            CommentsParam.Value = String.Empty
        End If
        JobFNParam.Value = User.First_Name
        JobLNParam.Value = User.Last_Name
        PaymentMethodParam.Value = StringDecoder.ResolveString(-86044274)
        ShipToAddressParam.Value = StringDecoder.ResolveString(-86044170) & CStr(Order.ID)

        If GetSettings().MYOB_Version = StringDecoder.ResolveString(-86040796) Then
            Command.Parameters.Add(CustomerIDParam)
        Else
            Command.Parameters.Add(CustomerNameParam)
        End If

        ' This order must match the command text; putting a parameter in the middle shifts every
        ' later binding.
        Command.Parameters.Add(DeliveryNameParam)
        Command.Parameters.Add(DeliveryAddressParam)
        Command.Parameters.Add(DeliveryAddress2Param)
        Command.Parameters.Add(DeliveryAddress3Param)
        Command.Parameters.Add(TaxInclusiveParam)
        Command.Parameters.Add(SaleDateParam)
        Command.Parameters.Add(PurchaseOrderParam)
        Command.Parameters.Add(SaleTaxCodeParam)
        Command.Parameters.Add(SaleStatusParam)
        Command.Parameters.Add(CommentsParam)
        Command.Parameters.Add(JobFNParam)
        Command.Parameters.Add(JobLNParam)
        Command.Parameters.Add(PaymentMethodParam)
        Command.Parameters.Add(ShipToAddressParam)

        ' Mode 1 extends Server and DatabaseName and adds the invoice number as the last header
        ' parameter. The number is the order number, or the order ID when that is empty; over 8
        ' characters it is cut to its first 7, e.g. 10 become 7, while 8 stay whole.
        If GetSettings().InvoiceNumbering = 1 Then
            Server &= StringDecoder.ResolveString(-86044186)
            DatabaseName &= StringDecoder.ResolveString(-86044199)
            invnumber = String.Empty
            If Order.Number Is Nothing OrElse Order.Number = String.Empty Then
                invnumber = CStr(Order.ID)
            Else
                invnumber = Order.Number
            End If
            If invnumber.Length > 8 Then
                invnumber = invnumber.Substring(0, 7)
            End If
            InvoiceNumberParam.Value = invnumber
            Command.Parameters.Add(InvoiceNumberParam)
        End If

        ' The rounding of this line's exclusive tax starts from this offset, e.g. 0.004 added to a
        ' tax of 1.003 makes 1.007, which rounds to 1.01.
        RoundingRemainder = ItemDiscount

        ' Line parameters are appended after all header parameters on the same command.
        InsertSaleItem(Order, OrderItem, CompanyNumber, JobID, IsCredit, Command)

        ' Inserts the custom dimension item
        If AppHelpers.Session.IsValid() And Not JobType.ToLower() = StringDecoder.ResolveString(-86040996) Then
            Dim DimensionItem As Item = AppHelpers.Store.GetClient().GetItemByID(OrderItem.ItemID)
            ' On a positive flag, UserId and Password gain suffixes and the version label becomes
            ' the very last parameter, so text and parameters again change as a pair.
            If IsAutoInsertIntoSale(CInt(DimensionItem.Remote_Code), Command.Transaction) Then
                UserId &= StringDecoder.ResolveString(-86044224)
                Password &= StringDecoder.ResolveString(-86044361)
                CustomDimensionParam.Value = AppHelpers.Session.GetVersionLabel()
                Command.Parameters.Add(CustomDimensionParam)
            End If
        End If

        ' The pieces are joined in a fixed pattern of literal, Server, literal, UserId, literal,
        ' DatabaseName, literal, Password and a closing literal, so every conditional change above
        ' lands in a fixed slot.
        Command.CommandText = StringDecoder.ResolveString(-86044355) & Server & StringDecoder.ResolveString(-86044409) & UserId &
            StringDecoder.ResolveString(-86044401) & DatabaseName & StringDecoder.ResolveString(-86044409) & Password &
            StringDecoder.ResolveString(-86044290)

        ' On an ODBC error the caller's transaction is rolled back and the message goes to
        ' StatusText with no rethrow, so callers must check StatusText. Command.Transaction must
        ' be set for Rollback to work.
        Try
            Command.ExecuteNonQuery()
        Catch ex As Odbc.OdbcException
            Command.Transaction.Rollback()
            Dim exeMsg As String = AppHelpers.Session.GetErrorMessage(ex)
            StatusText = exeMsg
        End Try
    End Sub

    ''' <summary>
    ''' True only when the first row's first column is non-null and equals the expected value; no
    ''' row or a null gives False. The command enlists in Trans when one is given.
    ''' </summary>
    Private Function IsAutoInsertIntoSale(ByVal DimensionID As Integer,
                                          ByVal Trans As Odbc.OdbcTransaction) As Boolean
        Dim cmd As Odbc.OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand
        Dim reader As Odbc.OdbcDataReader
        If Trans IsNot Nothing Then cmd.Transaction = Trans
        cmd.CommandText = StringDecoder.ResolveString(-86044314) & DimensionID

        reader = cmd.ExecuteReader
        Dim AutoInsert As Boolean
        If reader.Read Then
            If Not TypeOf reader(0) Is DBNull Then
                If reader(0) = StringDecoder.ResolveString(-86044484) Then
                    AutoInsert = True
                End If
            End If
        End If
        reader.Close()
        cmd.Dispose()
        Return AutoInsert
    End Function

#End Region

#Region "Insert Methods"
    ''' <summary>
    ''' Computes one line's figures from the order item and appends fourteen parameters, or fifteen
    ''' with the description, to Command, which is the same command the constructor passes.
    ''' </summary>
    Private Sub InsertSaleItem(ByVal Order As Order, ByVal OrderItem As OrderItem, ByVal CompanyNumber As Integer, ByVal JobID As Integer, ByVal IsCredit As Boolean, ByVal SaleCommand As Odbc.OdbcCommand)
        Command = SaleCommand
        Dim UnitID As Integer = CompanyNumber

        Dim qty As Double = OrderItem.Quantity
        ' A credit negates the quantity, so tax, the ex-tax total and the total amount all come
        ' out negative, e.g. quantity 3 becomes -3.
        If IsCredit Then qty = qty * -1
        Dim UntPrice As Double = GetItemRealUnitPrice(System.Convert.ToDouble(CDec(OrderItem.Price)), CType(OrderItem.Discount_Type, DiscountType), OrderItem.Discount_Value)
        ' Example: unit price 10, quantity 3 and a 10 percent tax code give 10 * 3 * 0.10 = 3.
        Dim TaxValue As Double = UntPrice * qty * (OrderItem.TaxCode_Percentage / 100)
        Dim ItemMYOB As Item = AppHelpers.Store.GetClient().GetItemByID(OrderItem.ItemID)

        Dim ItemFeatureLog As String

        ' Export ItemFeatureLog as Item Description instead of Comments
        ItemFeatureLog = OrderItem.Comments

        If ItemFeatureLog Is Nothing Then ItemFeatureLog = String.Empty
        ItemFeatureLog = ItemFeatureLog.Replace(StringDecoder.ResolveString(-86044257), StringDecoder.ResolveString(-86044282))
        ItemFeatureLog = ItemFeatureLog.Replace(ControlChars.Cr, " "c)
        ItemFeatureLog = ItemFeatureLog.Replace(ControlChars.Lf, " "c)

        ' With non-empty comments and the append setting on, the description is name, separator
        ' and comments, cut to 254 characters when over 255. Otherwise the name alone is cut the
        ' same way, so OrderItem.Name must not be Nothing there.
        If ItemFeatureLog.Length > 0 And GetSettings().AppendJobItemComments Then
            ItemFeatureLog = OrderItem.Name & StringDecoder.ResolveString(-86044508) & ItemFeatureLog
            If ItemFeatureLog.Length > 255 Then
                ItemFeatureLog = ItemFeatureLog.Substring(0, 254)
            End If
            UnitDescriptionParam.Value = ItemFeatureLog
        Else
            If OrderItem.Name.Length > 255 Then
                UnitDescriptionParam.Value = OrderItem.Name.Substring(0, 254)
            Else
                UnitDescriptionParam.Value = OrderItem.Name
            End If
        End If

        ' The item's Remote_Code must be numeric; the looked-up item number is sent, or an empty
        ' string when no row matches.
        ItemParam.Value = LookupItemCode(CInt(ItemMYOB.Remote_Code), Command.Transaction)

        UnitQtyParam.Value = qty
        UnitPriceParam.Value = UntPrice

        ' Zero tax is sent as 0 and leaves RoundingRemainder alone. Inclusive tax rounds to cents
        ' on its own, e.g. 2.345 to 2.35; exclusive tax goes through GetRoundedValueFraction so
        ' that cent residues carry over.
        If TaxValue = 0 Then
            TaxAmountParam.Value = 0
        Else
            If TaxInclusiveParam.Value = StringDecoder.ResolveString(-86044265) Then
                TaxAmountParam.Value = Decimal.Round(CDec(TaxValue), 2, MidpointRounding.AwayFromZero)
            Else
                TaxAmountParam.Value = GetRoundedValueFraction(TaxValue)
            End If
        End If

        Dim RoundedTaxPerUnit As Decimal = 0

        ' The division is reached only with non-zero tax, and that needs a non-zero qty because
        ' TaxValue is a multiple of qty; e.g. a tax of 3.00 over 3 units gives 1.00 per unit.
        If TaxAmountParam.Value <> 0 Then
            RoundedTaxPerUnit = CDec(TaxAmountParam.Value / qty)
        End If

        ' Example: a unit price of 10 plus 1.00 tax per unit gives 11; only the inclusive case
        ' rounds this sum to cents.
        If TaxInclusiveParam.Value = StringDecoder.ResolveString(-86044265) Then
            TotalPriceInParam.Value = Decimal.Round(CDec(UntPrice + System.Convert.ToDouble(RoundedTaxPerUnit)), 2, MidpointRounding.AwayFromZero)
        Else
            TotalPriceInParam.Value = UntPrice + System.Convert.ToDouble(RoundedTaxPerUnit)
        End If

        ' Example: 10 * 3 gives 30 ex-tax, and adding a tax of 3 gives a total amount of 33; for a
        ' credit both are negative.
        TotalPriceExParam.Value = UntPrice * qty
        TotalAmountParam.Value = TotalPriceExParam.Value + TaxAmountParam.Value

        TaxCodeParam.Value = OrderItem.TaxCode_Name
        ' These default to 0. Because the parameter Value properties are passed ByRef, Visual
        ' Basic copies any looked-up values back into them, and they stay 0 when no row matches.
        ' The lookup uses CustomerIDParam's value even when that parameter itself is not sent.
        DiscountParam.Value = 0
        JobNumberParam.Value = JobID
        UnitIDNumberParam.Value = UnitID
        TaxCodeIDParam.Value = 0
        TaxRateParam.Value = 0
        FullTaxRateParam.Value = 0
        Me.GetItemTaxCodeAndTax(CInt(CustomerIDParam.Value), TaxCodeIDParam.Value, TaxRateParam.Value, FullTaxRateParam.Value, Command.Transaction)

        ' Added only under the same setting that extended UserId and Password in the constructor;
        ' when present it is the first line parameter.
        If GetSettings().UseJobSyncItemNameInSale Then
            Command.Parameters.Add(UnitDescriptionParam)
        End If
        Command.Parameters.Add(ItemParam)
        Command.Parameters.Add(UnitQtyParam)
        Command.Parameters.Add(DiscountParam)
        Command.Parameters.Add(UnitPriceParam)
        Command.Parameters.Add(TotalPriceInParam)
        Command.Parameters.Add(TotalPriceExParam)
        Command.Parameters.Add(TotalAmountParam)
        Command.Parameters.Add(TaxCodeParam)
        Command.Parameters.Add(TaxAmountParam)
        Command.Parameters.Add(TaxRateParam)
        Command.Parameters.Add(FullTaxRateParam)
        Command.Parameters.Add(TaxCodeIDParam)
        Command.Parameters.Add(UnitIDNumberParam)
        Command.Parameters.Add(JobNumberParam)

    End Sub

    ''' <summary>
    ''' Adds the carried remainder before rounding to cents and keeps the new residue, so rounded
    ''' values sum like their total. Example from a zero remainder: 1.005 rounds to 1.01 and leaves
    ''' -0.005; a second 1.005 becomes about 1.000 and rounds to 1.00, and 1.01 + 1.00 equals 2.01.
    ''' </summary>
    Private Function GetRoundedValueFraction(ByRef val As Double) As Double
        Dim FullVal As Double = val + RoundingRemainder
        Dim RoundedVal As Double = System.Convert.ToDouble(Decimal.Round(CDec(FullVal), 2, MidpointRounding.AwayFromZero))
        RoundingRemainder = FullVal - RoundedVal
        Return RoundedVal
    End Function

    ''' <summary>
    ''' dollar_amount takes Discount_Value as the final unit price, and dollar_value subtracts it.
    ''' percentage subtracts the discount rounded to cents, e.g. 19.99 at 15 percent gives 2.9985,
    ''' which rounds to 3.00, leaving 16.99. Any other type keeps the price.
    ''' </summary>
    Private Function GetItemRealUnitPrice(ByVal Unit_Price As Double, ByVal Discount_Type As DiscountType, ByVal Discount_Value As Double) As Double
        Dim tmpd As Double
        If Discount_Type = DiscountType.dollar_amount Then
            tmpd = Discount_Value
        ElseIf Discount_Type = DiscountType.dollar_value Then
            tmpd = Unit_Price - Discount_Value
        ElseIf Discount_Type = DiscountType.percentage Then
            tmpd = Unit_Price * (Discount_Value / 100)
            tmpd = Unit_Price - Decimal.Round(CDec(tmpd), 2, MidpointRounding.AwayFromZero)
        Else
            tmpd = Unit_Price
        End If
        Return tmpd
    End Function

#End Region

#Region "Get Methods"
    ''' <summary>
    ''' Queries by the numeric code on the session connection, enlisting in trans when given.
    ''' Returns the named column of the first row, or an empty string when there is no row.
    ''' </summary>
    Public Function LookupItemCode(ByVal itemCode As Integer, ByVal trans As Odbc.OdbcTransaction) As String
        Dim cmd As Odbc.OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand
        Dim reader As Odbc.OdbcDataReader
        If trans IsNot Nothing Then
            cmd.Transaction = trans
        End If
        cmd.Connection = AppHelpers.Session.GetDbConnection()
        cmd.CommandText = StringDecoder.ResolveString(-86044526) & itemCode

        reader = cmd.ExecuteReader(Data.CommandBehavior.SingleResult)
        Dim ItemNumber As String = String.Empty
        If reader.Read Then
            ItemNumber = CStr(reader(StringDecoder.ResolveString(-86044424)))
        End If
        reader.Close()
        cmd.Dispose()
        Return ItemNumber
    End Function

    ''' <summary>
    ''' Looks up tax details by customer ID. The three ByRef outputs are written only when a row is
    ''' returned, so callers must preset them, as InsertSaleItem does with zeros.
    ''' </summary>
    Private Sub GetItemTaxCodeAndTax(ByVal id As Integer, ByRef TaxCodeID As Integer, ByRef taxRate As Decimal, ByRef fullTaxRate As Decimal, ByVal trans As Odbc.OdbcTransaction)
        Dim cmd As Odbc.OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand
        Dim reader As Odbc.OdbcDataReader
        If trans IsNot Nothing Then
            cmd.Transaction = trans
        End If
        cmd.Connection = AppHelpers.Session.GetDbConnection()
        cmd.CommandText = StringDecoder.ResolveString(-86044433) & id & StringDecoder.ResolveString(-86044290)

        reader = cmd.ExecuteReader(Data.CommandBehavior.SingleResult)
        If reader.Read Then
            TaxCodeID = CInt(reader(StringDecoder.ResolveString(-86044662)))
            taxRate = CDec(reader(StringDecoder.ResolveString(-86044545)))
            fullTaxRate = CDec(reader(StringDecoder.ResolveString(-86044579)))
        End If
        reader.Close()
        cmd.Dispose()

    End Sub
#End Region

End Class
