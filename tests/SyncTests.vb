Imports RalbeVo.ws
Imports Res = RalbeVo.ws.My.Resources

''' <summary>Sync runs (StartSync, Worker, OnWorkerDoWork) started the ways the program starts them, on fresh stand-in
''' data for each test. A step failing outside a Try skips the later ones, so each test picks the settings that let its
''' step run: job statuses 0 end SyncOrders, no payment account ends SyncOrderPayments, no upload date skips invoices.</summary>
Public Class SyncTests
    Implements IDisposable

    Private ReadOnly Settings As RalbeVo.ws.My.MySettings = RalbeVo.ws.My.MySettings.Default
    Private ReadOnly Before As Dictionary(Of String, Object) = Settings.Properties.Cast(Of Configuration.SettingsProperty)().ToDictionary(Function(p) p.Name, Function(p) Settings(p.Name))
    Private ReadOnly StandIns As New ProgramStandIns
    Private ReadOnly State As String = Path.Combine(StandIns.Dir, "Settings.xml")

    Public Sub New()
        ProgramSettings.UseStandIns()
        With Settings
            .Get_JobStatusID = 0
            .Set_JobStatusID = 0
            .EmailAddress = ""
            .PaymentAccountNumber = ""
            .UploadInvoiceDate = Nothing
            .LastRun = Nothing
            .Discounts = False
            .CustomerJSUsers = 1
        End With
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        StandIns.Dispose()
        For Each Pair In Before
            Settings(Pair.Key) = Pair.Value
        Next
    End Sub

    ''' <summary>Starts the program's form with its local sync state beside the stand-ins' data, lets start begin a run
    ''' and pumps messages until the run has completed.</summary>
    Private Function Run(ByVal start As Action(Of SyncForm)) As SyncForm
        Dim Form As New SyncForm
        Dim Done As Boolean
        AddHandler Form.Worker.RunWorkerCompleted, Sub()
                                                       Done = True
                                                       Form.ScheduleTimer.Enabled = False
                                                   End Sub
        AppHelpers.Session.DataFilePath = State
        AppHelpers.Session.Data = New DataSet
        If File.Exists(State) Then AppHelpers.Session.Data.ReadXml(State)
        start(Form)
        Dim Limit As Date = Now.AddMinutes(1)
        Do Until Done OrElse Now > Limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.True(Done, "the run did not complete")
        Return Form
    End Function

    ''' <summary>Runs one statement on the company file through the program's ODBC driver; returns its first value.</summary>
    Private Function Company(ByVal sql As String) As Object
        Using Connection As New Odbc.OdbcConnection("DRIVER={MYOB AccountRight v14};UID=Administrator"), Command As New Odbc.OdbcCommand(sql, Connection)
            Connection.Open()
            Return Command.ExecuteScalar()
        End Using
    End Function

    ''' <summary>The service's records of a type, each as its field values by name.</summary>
    Private Function Records(ByVal type As String) As List(Of Dictionary(Of String, String))
        Return StandIns.Records(type).Where(Function(r) r.Parent.Parent Is Nothing).Select(Function(r) r.Elements().GroupBy(Function(f) f.Name.LocalName).ToDictionary(Function(g) g.Key, Function(g) g.First().Value)).ToList()
    End Function

    Private Function Record(ByVal type As String, ByVal field As String, ByVal value As String) As Dictionary(Of String, String)
        Return Records(type).SingleOrDefault(Function(r) r.ContainsKey(field) AndAlso r(field) = value)
    End Function

    Private Function Logged(ByVal text As String) As Boolean
        Return Records("Log").Any(Function(l) l("Message").Contains(text))
    End Function

    <Fact>
    Public Sub ImportContactsRunsTheFullSyncInTheWindowInsertingCustomersAndItemsThenUpdatesChangesOnTheNextRun()
        ' A main contact with no home phone holds NULL there.
        Company("UPDATE CARD_CONT SET CPHONE2 = NULL WHERE CARDID = '102'")
        Using Form As SyncForm = Run(Sub(f) f.RunMenuItem.PerformClick())
            Assert.True(Form.Visible)
            Assert.Contains(Res.Progress_Customer_Pre_Processing_Inserted & 2, Form.LogBox.Text)
            Assert.Contains("Number of Records Inserted: 2", Form.LogBox.Text)
            Assert.Contains(Res.Progress_Refresh_Complete, Form.LogBox.Text)
            ' With no payment account the payment step ends before it reports anything.
            Assert.DoesNotContain("Commencing Payment Import", Form.LogBox.Text)
            Assert.Equal(3, Form.ProgressBar.Maximum)
            Assert.NotEqual(Nothing, Settings.LastRun)
        End Using
        ' 103 is an inactive card not yet in the service, so it is not created.
        Assert.Null(Record("Customer", "Remote_Code", "103"))
        Dim Terms = Records("PaymentTerms")
        Dim Harbour = Record("Customer", "Remote_Code", "101")
        ' 101 pays by BPay 30 days after the end of the month, an existing term; 102 has no terms row and gets EOM.
        Assert.Equal("2", Harbour("Default_PaymentTermsID"))
        Assert.Equal("3", Harbour("JSUserID"))
        Assert.Equal(Record("PaymentTerms", "Name", "EOM")("ID"), Record("Customer", "Remote_Code", "102")("Default_PaymentTermsID"))
        Assert.Equal("12 Wharf St", Record("Address", "CustomerID", Harbour("ID"))("Address_Line_1"))
        Assert.Equal(3, XElement.Load(State).Elements("NumericSettings").Count())
        Dim Pipe = Record("Item", "Remote_Code", "201")
        Dim Tap = Record("Item", "Remote_Code", "202")
        ' 201's price includes 10% GST, 202's does not.
        Assert.Equal("25", Pipe("Sales_Unit_Price"))
        Assert.Equal("40", Tap("Sales_Unit_Price"))
        Assert.Equal(Record("TaxCode", "Remote_Code", "GST")("ID"), Pipe("TaxCodeID"))
        Assert.Equal(Record("TaxCode", "Remote_Code", "N-T")("ID"), Tap("TaxCodeID"))
        Assert.Equal(Record("ItemCategory", "Name", "Discount")("ID"), Pipe("ItemCategoryID"))
        Assert.Equal("12.5", Pipe("Cost"))
        Assert.Equal("20", Pipe("Custom_Float_1"))
        ' New items get their stock on the next run; no service location has the hidden name FindLocationId asks for.
        Assert.Equal("0", Pipe("In_Stock"))
        Assert.Equal("-1", Pipe("ItemLocationID"))
        Assert.Null(Record("Item", "Remote_Code", "203"))

        ' With the local sync state reset, every card and item is compared with the service again.
        Company("UPDATE CARD_CONT SET BADDR1 = '7 Gum Tree Ln' WHERE CARDID = '102'")
        File.Delete(State)
        Using Form As SyncForm = Run(Sub(f) f.RunMenuItem.PerformClick())
            Assert.Contains(Res.Progress_Customer_Pre_Processing_Updated & 1, Form.LogBox.Text)
            Assert.Contains(Res.Progress_Customer_Pre_Processing_Ignored & 2, Form.LogBox.Text)
            Assert.Contains("Number of Records Updated: 2", Form.LogBox.Text)
        End Using
        Dim Bluegum = Record("Customer", "Remote_Code", "102")
        Assert.Equal("7 Gum Tree Ln", Bluegum("Address_Line_1"))
        Assert.Equal("7 Gum Tree Ln", Record("Address", "CustomerID", Bluegum("ID"))("Address_Line_1"))
        Assert.Equal(Terms.Count, Records("PaymentTerms").Count)
        Assert.Equal(3, XElement.Load(State).Elements("NumericSettings").Count())
        Assert.Equal("120", Record("Item", "Remote_Code", "201")("In_Stock"))
        Assert.Contains(Records("ItemStockHistory"), Function(h) h("ItemID") = Pipe("ID") AndAlso h("Quantity") = "120")
    End Sub

    <Fact>
    Public Sub DiscountsAreSyncedAndTheItemPassStopsAtTheHiddenDiscountRuleQuery()
        Settings.Discounts = True
        Using Form As SyncForm = Run(Sub(f) f.RunMenuItem.PerformClick())
            Assert.DoesNotContain("Number of Records Inserted", Form.LogBox.Text)
        End Using
        Assert.Equal({"A", "B", "L", "G", "D", "F"}, Records("Discount").Select(Function(d) d("Remote_Code")))
        Assert.Equal("Trade customers", Record("Discount", "Remote_Code", "A")("Name"))
        Assert.Equal("A", Record("Customer", "Remote_Code", "101")("Discount_Group"))
        Assert.NotNull(Record("Item", "Remote_Code", "201"))
        Assert.Null(Record("Item", "Remote_Code", "202"))
    End Sub

    <Fact>
    Public Sub ImportOrdersRunsOrdersAndPaymentsOnlyAndTheExportStopsAtTheHiddenSaleInsert()
        With Settings
            .LastRun = #12/1/2026#
            .Get_JobStatusID = 2
            .Set_JobStatusID = 3
            .EmailAddress = "accounts@harbour.example"
        End With
        Using Form As SyncForm = Run(Sub(f) f.ViewLogMenuItem.PerformClick())
            Assert.DoesNotContain(Res.Progress_Customer_Pre_Processing, Form.LogBox.Text)
        End Using
        Assert.True(Logged("SaleInvoiceWriter"))
        Assert.Equal("2", Record("Order", "ID", "1")("JobStatusID"))
        Assert.Empty(Records("Email"))
        Assert.Equal(2, CInt(Company("SELECT COUNT(*) FROM sales")))
        Assert.Null(Record("Customer", "Remote_Code", "101"))
        Assert.True(Settings.LastRun > #12/1/2026#)
    End Sub

    <Fact>
    Public Sub AScheduledRunLogsAndMailsTheOrderWhoseCustomerCannotBeSavedToTheCompanyFile()
        With Settings
            .LastRun = #12/1/2026#
            .ScheduleFull = True
            .Get_JobStatusID = 1
            .Set_JobStatusID = 3
            .EmailAddress = "accounts@harbour.example"
        End With
        Using Form As SyncForm = Run(Sub(f)
                                         f.ScheduleTimer.Interval = 1
                                         f.ScheduleTimer.Enabled = True
                                     End Sub)
            Assert.False(Form.Visible)
        End Using
        Assert.True(Logged("Export Failure - Customer ID 2"))
        Assert.True(Logged("Exception occured on Sales Order: 2,Could not save customer to MYOB"))
        Assert.Equal("accounts@harbour.example", Records("Email").Single()("To_Email_Address"))
        Assert.Equal("1", Record("Order", "ID", "2")("JobStatusID"))
    End Sub

    <Fact>
    Public Sub WithAPaymentAccountThePaymentStepStopsAtTheHiddenOperationKeyAndLaterStepsWait()
        Settings.PaymentAccountNumber = "1-1100"
        Using Form As SyncForm = Run(Sub(f) f.RunMenuItem.PerformClick())
            Assert.Contains("Commencing Payment Import", Form.LogBox.Text)
        End Using
        Assert.True(Logged("GetOrderPaymentsWithNoRemoteCode"))
        Assert.Null(Record("Customer", "Remote_Code", "101"))
        Assert.Equal(Nothing, Settings.LastRun)
    End Sub

    <Fact>
    Public Sub WithAnUploadDateTheInvoiceStepRunsLastAndStopsAtItsHiddenDateFormat()
        Settings.UploadInvoiceDate = #12/1/2026#
        Run(Sub(f) f.RunMenuItem.PerformClick()).Dispose()
        Assert.NotNull(Record("Customer", "Remote_Code", "101"))
        Assert.True(Logged("UploadPelleNiavoices"))
        Assert.Equal(2, Records("Order").Count)
        Assert.Equal(Nothing, Settings.LastRun)
    End Sub

    <Fact>
    Public Sub StartupNowRunsTheFullSyncOnLoadAndThenExits()
        AppHelpers.ForceSync = True
        Try
            Using Form As SyncForm = Run(Sub(f) f.Show())
                Assert.True(Form.IsDisposed)
            End Using
            Assert.True(AppHelpers.UpdateRequired)
            Assert.True(Logged(Res.Debug_Tracking_PollStarted))
            Assert.NotNull(Record("Customer", "Remote_Code", "101"))
        Finally
            AppHelpers.ForceSync = False
            AppHelpers.UpdateRequired = False
        End Try
    End Sub
End Class
