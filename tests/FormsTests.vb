Imports RalbeVo.ws

''' <summary>The settings dialog (HostForm), the first-run wizard (MyobSetupForm) and the ODBC query window
''' against the stand-ins, shown and clicked as a user does; their message boxes and file dialogs are answered
''' by <see cref="Dialogs"/>. Hidden captions are blank, so buttons go by their designer names.</summary>
Public Class FormsTests
    Implements IClassFixture(Of ProgramStandIns), IDisposable

    Private ReadOnly StandIns As ProgramStandIns
    Private ReadOnly Settings As Global.RalbeVo.ws.My.MySettings = AppSettingsAccess.GetSettings()
    Private ReadOnly Before As Dictionary(Of String, Object)

    Public Sub New(ByVal fixture As ProgramStandIns)
        StandIns = fixture
        ProgramSettings.UseStandIns()
        Before = Snapshot()
        AppHelpers.Session = New OdbcDataStore
    End Sub

    Private Function Snapshot() As Dictionary(Of String, Object)
        Return Settings.Properties.Cast(Of Configuration.SettingsProperty)().ToDictionary(Function(p) p.Name, Function(p) Settings(p.Name))
    End Function

    ''' <summary>Puts the settings back as they were for the other tests, closes the company file and checks that
    ''' every dialog the test expected did open.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dim Unanswered As Integer = Dialogs.StopAnswering()
        AppHelpers.Session.CloseConnection()
        For Each Pair In Before
            Settings(Pair.Key) = Pair.Value
        Next
        Settings.Save()
        Assert.Equal(0, Unanswered)
    End Sub

    ''' <summary>The settings as the program's next start reads them from the file Save wrote.</summary>
    Private Function Reloaded() As Global.RalbeVo.ws.My.MySettings
        Settings.Reload()
        Settings("JobSync_MYOB_ws_Integration") = Before("JobSync_MYOB_ws_Integration")
        Return Settings
    End Function

    ''' <summary>The settings dialog as a user sees it, on this page (buttons answer clicks only when shown).</summary>
    Private Function ShownHostForm(Optional ByVal page As Integer = 0) As HostForm
        Dim Host As New HostForm
        Host.Show()
        Host.TabControl1.SelectedIndex = page
        Return Host
    End Function

    Private ReadOnly DataFile As String = Path.Combine(StandInProcess.Root, "stubs/TdsServer/company.sql")

    <Fact>
    Public Sub SettingsDialogOpensWithTheSavedSettingsAndOkSavesThemAll()
        ' As the wizard saves them: its version and protocol lists are hidden texts, and this dialog's lists hold other items.
        Settings.MYOB_Version = "" : Settings.MYOB_Protocol = ""
        Settings.Get_JobStatusID = 2 : Settings.Set_JobStatusID = 3 : Settings.ForceItemID = 2 : Settings.ForceItemPrice = 12.5D
        Settings.ForceItemQty = 3 : Settings.RoundingItemID = 3 : Settings.CreditHold = 1 : Settings.StockLevels = 1
        Settings.EmailAddress = "office@harbour.example" : Settings.UploadInvoiceDate = New Date(2025, 7, 1)
        Dim Saved As Dictionary(Of String, Object) = Snapshot()
        Using Host As HostForm = ShownHostForm()
            Assert.Equal("admin", Host.TextBox1.Text)
            Assert.Equal(Settings.MYOB_User, Host.TextBox5.Text)
            Assert.Equal("Ready for accounts", Host.FetchStatusComboBox.Text)
            Assert.Equal(2D, Host.ForceItemIdNumeric.Value)
            Assert.True(Host.RadioButton8.Checked)
            Host.NumericUpDown1.Value = 15 : Saved("ScheduleInterval") = 15
            Host.Button1.PerformClick()
            Assert.Equal(DialogResult.OK, Host.DialogResult)
        End Using
        Reloaded()
        For Each Pair In Saved
            Assert.Equal(Pair.Value, Settings(Pair.Key))
        Next
    End Sub

    <Fact>
    Public Sub OkRefusesAForcedItemTheServiceDoesNotHave()
        Settings.ForceItemID = 99
        Using Host As HostForm = ShownHostForm()
            Answer(Click("OK"))
            Host.Button1.PerformClick()
            Assert.Equal(DialogResult.None, Host.DialogResult)
        End Using
        Assert.Equal(0, Reloaded().ForceItemID)
    End Sub

    <Fact>
    Public Sub OkAfterARejectedLoginSavesTheCorrectedPasswordWithTheStatusListsEmpty()
        Settings.Password = "wrong"
        Answer(Click("OK"))
        Using Host As HostForm = ShownHostForm()
            Host.TextBox2.Text = "secret"
            Host.Button1.PerformClick()
            Assert.Equal(DialogResult.OK, Host.DialogResult)
        End Using
        Assert.Equal("secret", Reloaded().Password)
    End Sub

    <Fact>
    Public Sub SettingsFromTheTrayStopAtTheHiddenPaymentAccountQuery()
        Using Tray As New SyncForm
            Assert.True(Tray.TrayIcon.Visible)
            Dim Failure = Assert.Throws(Of InvalidOperationException)(Sub() Tray.SettingsMenuItem.PerformClick())
            Assert.Contains("CommandText", Failure.Message)
        End Using
    End Sub

    <Fact>
    Public Sub CancelSavesNothing()
        Using Host As HostForm = ShownHostForm()
            Host.TextBox1.Text = "clerk"
            Host.Button2.PerformClick()
            Assert.Equal(DialogResult.Cancel, Host.DialogResult)
        End Using
        Assert.Equal("admin", Settings.Username)
    End Sub

    <Fact>
    Public Sub TestLoginFillsBothOrderStatusListsAfterARejectedLogin()
        Settings.Password = "wrong"
        Answer(Click("OK"))
        Using Host As HostForm = ShownHostForm()
            Assert.Empty(Host.FetchStatusComboBox.Items)
            Host.TextBox2.Text = "secret"
            Answer(Click("OK"))
            Host.Button7.PerformClick()
            Assert.Equal(4, Host.FetchStatusComboBox.Items.Count)
            Assert.Equal(4, Host.ExportedStatusComboBox.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub BrowseFillsBothPathsThenStopsAtTheHiddenPaymentAccountQuery()
        Dim Program As String = Settings.MYOB_Path
        Using Host As HostForm = ShownHostForm()
            Host.TextBox3.Text = "" : Host.TextBox4.Text = ""
            Answer(OpenFile(Program))
            Host.Button6.PerformClick()
            Answer(OpenFile(DataFile))
            Dim Failure = Assert.Throws(Of InvalidOperationException)(Sub() Host.Button5.PerformClick())
            Assert.Contains("CommandText", Failure.Message)
            Assert.Equal(Program, Host.TextBox3.Text)
            Assert.Equal(DataFile, Host.TextBox4.Text)
            Assert.Empty(Host.ComboBox1.Items)
        End Using
    End Sub

    <Fact>
    Public Sub ItemStatusSyncRunsToItsHiddenQuery()
        StatusSyncRunsToItsHiddenQuery(Function(Host) Host.Button3)
    End Sub

    <Fact>
    Public Sub CustomerStatusSyncRunsToItsHiddenQuery()
        StatusSyncRunsToItsHiddenQuery(Function(Host) Host.Button8)
    End Sub

    ''' <summary>Confirmed twice, the sync saves the settings, opens the company file and stops at its hidden
    ''' query, before it tells the service anything.</summary>
    Private Sub StatusSyncRunsToItsHiddenQuery(ByVal button As Func(Of HostForm, Button))
        Using Host As HostForm = ShownHostForm(4)
            Answer(Click("Yes"), Click("OK"))
            Assert.Throws(Of InvalidOperationException)(Sub() button(Host).PerformClick())
            Assert.Equal(Data.ConnectionState.Open, AppHelpers.Session.GetDbConnection().State)
        End Using
        Assert.Empty(StandIns.Records("Log"))
    End Sub

    <Fact>
    Public Sub ResetClearsTheLocalSyncState()
        AppHelpers.Session.SaveData()
        Settings.UploadInvoiceLastSaleID = 7
        Dim Old As OdbcDataStore = AppHelpers.Session
        Using Host As HostForm = ShownHostForm(4)
            Answer(Click("Yes"))
            Host.Button4.PerformClick()
        End Using
        Assert.False(File.Exists(Old.DataFilePath))
        Assert.Equal(0, Reloaded().UploadInvoiceLastSaleID)
        Assert.NotSame(Old, AppHelpers.Session)
    End Sub

    <Fact>
    Public Sub TogglesEnableAndShowTheirOptions()
        Using Host As HostForm = ShownHostForm(3)
            Host.CheckBox1.Checked = False
            Assert.False(Host.NumericUpDown1.Enabled Or Host.RadioButton1.Enabled Or Host.RadioButton2.Enabled)
            Host.TabControl1.SelectedIndex = 1
            Host.RadioButton5.Checked = True
            Assert.False(Host.MultiLocationSupportCheckBox.Visible Or Host.LessCommittedCheckBox.Visible)
            Host.TabControl1.SelectedIndex = 2
            Host.ForceItemCheckBox.Checked = True : Host.RoundingItemRadio.Checked = True : Host.SalesPersonCheckBox.Checked = True
            Host.JobSyncItemNameCheckBox.Checked = True : Host.UploadInvoicesCheckBox.Checked = True
            Assert.True(Host.ForceItemPanel.Enabled And Host.RoundingItemPanel.Visible And Host.SalesPersonPanel.Enabled)
            Assert.True(Host.JobItemCommentsCheckBox.Visible And Host.StartDatePicker.Enabled)
        End Using
    End Sub

    ''' <summary>Opens the query window from the settings dialog's button, on the company file the dialog names
    ''' (SaveSettings gives it to the session, as OK does), and takes these steps in it before closing it.</summary>
    Private Sub InQueryWindow(ByVal steps As Action(Of OdbcQueryForm), ByVal ParamArray replies() As Action(Of Form))
        Using Host As HostForm = ShownHostForm(4)
            Host.SaveSettings()
            Dim Opened As Boolean = False
            Dim Window As Action(Of Form) = Sub(f)
                                                 Opened = True
                                                 steps(CType(f, OdbcQueryForm))
                                                 f.Close()
                                             End Sub
            Answer({Window}.Concat(replies).ToArray())
            Host.Button9.PerformClick()
            Assert.True(Opened)
        End Using
    End Sub

    <Fact>
    Public Sub QueryWindowSelectFillsTheGrid()
        InQueryWindow(Sub(Window)
                          Window.FilterBox.Focus()
                          Window.FilterBox.Text = "Customer"
                          Window.SearchButton.PerformClick()
                          Assert.Equal(3, CType(Window.DataGrid.DataSource, DataTable).Rows.Count)
                      End Sub)
    End Sub

    <Fact>
    Public Sub QueryWindowExecutesAStatement()
        InQueryWindow(Sub(Window)
                          Window.QueryBox.Text = "UPDATE Customer SET NAME = 'Harbour Plumbing & Gas' WHERE CARDID = 101"
                          Window.ExecuteButton.PerformClick()
                          Window.QueryBox.Text = "SELECT NAME FROM Customer WHERE CARDID = 101"
                          Window.ExecuteButton.PerformClick()
                          Assert.Equal("Harbour Plumbing & Gas", CType(Window.DataGrid.DataSource, DataTable).Rows(0)(0))
                      End Sub)
    End Sub

    <Fact>
    Public Sub QueryWindowShowsTheDriverErrorForABadTable()
        InQueryWindow(Sub(Window)
                          Window.FilterBox.Text = "NoSuchTable"
                          Window.SearchButton.PerformClick()
                          Assert.Null(Window.DataGrid.DataSource)
                      End Sub, Click("OK"))
    End Sub

    ''' <summary>The wizard as the program opens it on a first run, taken to its login page: both paths browsed,
    ''' the company file opened with the user typed.</summary>
    Private Function WizardOnLoginPage() As MyobSetupForm
        Settings.Username = "" : Settings.Password = "" : Settings.MYOB_Path = ""
        Dim Wizard As New MyobSetupForm
        Wizard.Show()
        Wizard.Button1.PerformClick()
        Answer(OpenFile(Before("MYOB_Path")))
        Wizard.Button10.PerformClick()
        Answer(OpenFile(DataFile))
        Wizard.Button9.PerformClick()
        Wizard.Button1.PerformClick()
        Wizard.TextBox1.Text = Before("MYOB_User")
        Wizard.Button1.PerformClick()
        Return Wizard
    End Function

    <Fact>
    Public Sub WizardGoesBackAndForthAndCancels()
        Using Wizard As New MyobSetupForm
            Wizard.Show()
            Assert.False(Wizard.Button3.Visible)
            Wizard.Button1.PerformClick()
            Assert.True(Wizard.Panel8.Visible)
            Answer(Click("OK"))
            Wizard.Button1.PerformClick()
            Assert.True(Wizard.Panel8.Visible)
            Wizard.Button3.PerformClick()
            Assert.True(Wizard.Panel2.Visible)
            Answer(Click("No"))
            Wizard.Button2.PerformClick()
            Assert.Equal(DialogResult.None, Wizard.DialogResult)
            Answer(Click("Yes"))
            Wizard.Button2.PerformClick()
            Assert.Equal(DialogResult.Cancel, Wizard.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub WizardOpensTheCompanyFileLogsInAndFinishSavesTheSettings()
        Using Wizard As MyobSetupForm = WizardOnLoginPage()
            Assert.True(Wizard.Panel4.Visible)
            Assert.Equal(Before("MYOB_Path"), AppHelpers.Session.GetDataPath())
            Assert.Equal(DataFile, AppHelpers.Session.GetUserName())
            Wizard.TextBox8.Text = "admin" : Wizard.TextBox9.Text = "secret"
            Wizard.Button1.PerformClick()
            Assert.Equal(1, AppHelpers.Store.GetUserId())
            For Page As Integer = 5 To 7
                Wizard.Button1.PerformClick()
            Next
            Assert.True(Wizard.Panel12.Visible)
            Dim Failure = Assert.Throws(Of InvalidOperationException)(Sub() Wizard.Button1.PerformClick())
            Assert.Contains("CommandText", Failure.Message)
        End Using
        Assert.Equal(Before("MYOB_Path"), Reloaded().MYOB_Path)
        Assert.Equal(DataFile, Settings.MYOB_Data_Path)
        Assert.Equal("secret", Settings.Password)
    End Sub

    <Fact>
    Public Sub WizardLoginTriesAgainThenShowsTheFirstError()
        Using Wizard As MyobSetupForm = WizardOnLoginPage()
            Settings("JobSync_MYOB_ws_Integration") = "http://127.0.0.1:" & StandInProcess.FreePort() & "/Integration.asmx"
            Wizard.TextBox8.Text = "admin" : Wizard.TextBox9.Text = "secret"
            Answer(Click("OK"))
            Wizard.Button1.PerformClick()
            Assert.True(Wizard.Panel4.Visible)
        End Using
    End Sub

End Class

''' <summary>Answers the dialogs the program shows modally, in turn, as a user would: each reply acts on the next
''' dialog that opens (a message box, a file dialog, the query window), from a timer on the test's thread.</summary>
Public Module Dialogs
    Private Ticker As Timer
    Private Pending As New Queue(Of Action(Of Form))

    Public Sub Answer(ByVal ParamArray replies() As Action(Of Form))
        Answer(Nothing, New Queue(Of Action(Of Form))(replies))
    End Sub

    Private Sub Answer(ByVal answered As Form, ByVal replies As Queue(Of Action(Of Form)))
        Dim Mine As New Timer With {.Interval = 100}
        Ticker = Mine
        Pending = replies
        AddHandler Mine.Tick, Sub()
                                  Dim Dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                                  If Dialog Is Nothing OrElse Dialog Is answered Then Return
                                  Mine.Dispose()
                                  Dim Reply As Action(Of Form) = replies.Dequeue()
                                  If replies.Count > 0 Then Answer(Dialog, replies)
                                  Reply(Dialog)
                              End Sub
        Mine.Start()
    End Sub

    ''' <summary>Stops answering; returns how many replies no dialog came for.</summary>
    Public Function StopAnswering() As Integer
        If Ticker IsNot Nothing Then Ticker.Dispose()
        StopAnswering = Pending.Count
        Pending.Clear()
    End Function

    ''' <summary>Clicks the dialog's button with this caption.</summary>
    Public Function Click(ByVal caption As String) As Action(Of Form)
        Return Sub(dialog) Descendants(dialog).OfType(Of Button)().First(Function(b) b.Text = caption).PerformClick()
    End Function

    ''' <summary>Types the file name into a file dialog and opens it.</summary>
    Public Function OpenFile(ByVal name As String) As Action(Of Form)
        Return Sub(dialog)
                   Descendants(dialog).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = name
                   Click("Open")(dialog)
               End Sub
    End Function

    Private Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) Descendants(c).Concat({c}))
    End Function
End Module
