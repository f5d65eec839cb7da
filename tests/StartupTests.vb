Imports System.Collections.ObjectModel
Imports Microsoft.VisualBasic.ApplicationServices
Imports RalbeVo.ws

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The program's start: the start-up handler (switches, settings migration), SyncForm's start-up checks
''' (its constructor and Load) and its tray handlers, against the stand-ins.</summary>
Public Class StartupTests
    Implements IClassFixture(Of ProgramStandIns), IDisposable

    Private ReadOnly StandIns As ProgramStandIns

    Public Sub New(ByVal fixture As ProgramStandIns)
        StandIns = fixture
        ProgramSettings.UseStandIns()
        AppHelpers.Session = New OdbcDataStore
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        AppHelpers.UpdateRequired = False
        AppHelpers.ForceSync = False
        AppHelpers.QuietMode = False
    End Sub

    <Fact>
    Public Sub StartsToTheTrayAndSchedulesWhenTheLoginIsAccepted()
        Using Dialogs As New DialogCloser, Form As New SyncForm
            Assert.NotEqual(0, AppHelpers.Store.GetUserId())
            Assert.True(Form.TrayIcon.Visible)
            Assert.True(Form.ScheduleTimer.Enabled)
            Assert.Equal(5 * 60000, Form.ScheduleTimer.Interval)
            ' Every check passed (StartupState 0, TestIntegration true): Load shows nothing and the form stays.
            Form.Show()
            Assert.Empty(Dialogs.Seen)
            Assert.False(Form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub OpensTheFirstRunWizardWhenTheSettingsAreEmpty()
        RalbeVo.ws.My.MySettings.Default.Username = ""
        AppHelpers.Store = Nothing
        Using Dialogs As New DialogCloser, Form As New SyncForm
            Assert.Equal({"MyobSetupForm"}, Dialogs.Seen)
            ' The wizard was cancelled: no login and no tray icon.
            Assert.Null(AppHelpers.Store)
            Assert.False(Form.TrayIcon.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub OpensTheSettingsDialogWhenTheLoginIsRejected()
        RalbeVo.ws.My.MySettings.Default.Password = "wrong"
        Using Dialogs As New DialogCloser, Form As New SyncForm
            Assert.Contains("HostForm", Dialogs.Seen)
            Assert.Equal(0, AppHelpers.Store.GetUserId())
            Assert.False(Form.TrayIcon.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ShowsTheProgramsMessageAndClosesWhenOffline()
        ' Mono reads http_proxy once per process, so the dead proxy is also set as the default one.
        Dim Proxy As String = Environment.GetEnvironmentVariable("http_proxy"), DefaultProxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & FreePort())
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy(Environment.GetEnvironmentVariable("http_proxy"))
        Try
            Using Dialogs As New DialogCloser, Form As New SyncForm
                Assert.False(Form.TrayIcon.Visible)
                Form.Show()
                Assert.Equal({RalbeVo.ws.My.Resources.Integration_Service}, Dialogs.Captions)
                Assert.True(Form.IsDisposed)
            End Using
        Finally
            Environment.SetEnvironmentVariable("http_proxy", Proxy)
            Net.WebRequest.DefaultWebProxy = DefaultProxy
        End Try
    End Sub

    <Fact>
    Public Sub TrayMenuShowsTheWindowTogglesTheLogAndClosesToTheTray()
        Using Form As New SyncForm
            Form.Show()
            Form.ShowMenuItem.PerformClick()
            Assert.Equal(FormWindowState.Normal, Form.WindowState)
            Assert.True(Form.ShowInTaskbar)
            Form.CloseButton.PerformClick()
            Assert.True(Form.LogBox.Visible)
            Assert.Equal("Hide", Form.CloseButton.Text)
            Form.CloseButton.PerformClick()
            Assert.False(Form.LogBox.Visible)
            ' Closing only hides it to the tray (a window manager would iconify it).
            Form.Close()
            Assert.False(Form.IsDisposed)
            Assert.False(Form.ShowInTaskbar)
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindowForGood()
        Dim Form As New SyncForm
        Form.Show()
        Form.ExitMenuItem.PerformClick()
        ' Application.Exit posted a quit message; take it, as the program's message loop would.
        Application.DoEvents()
        Assert.True(AppHelpers.UpdateRequired)
        Assert.True(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub SettingsSwitchOpensOnlyTheSettingsDialog()
        Using Dialogs As New DialogCloser
            Assert.False(New StartingApplication().Start("-c"))
            Assert.Equal({"HostForm"}, Dialogs.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub BackgroundSwitchOnlySetsQuietMode()
        Assert.True(New StartingApplication().Start("-startupbackground"))
        Assert.True(AppHelpers.QuietMode)
        Assert.False(AppHelpers.ForceSync)
    End Sub

    <Fact>
    Public Sub SettingsSwitchAfterTheFirstArgumentBlocksTheOthers()
        Using Dialogs As New DialogCloser
            Assert.True(New StartingApplication().Start("-startupbackground", "-c"))
            Assert.Empty(Dialogs.Seen)
            Assert.False(AppHelpers.QuietMode)
        End Using
    End Sub

    <Fact>
    Public Sub MigratesVersion18SettingsOnce()
        ' Where the migration looks (the local data folder with the version replaced by 1.8), in a v1.8 folder.
        Dim Dir As String = Path.Combine(Replace(Application.LocalUserAppDataPath, Application.ProductVersion, "1.8"), "v1.8")
        Dim Config As String = Path.Combine(Dir, "user.config")
        Dim Url As Object = RalbeVo.ws.My.MySettings.Default("JobSync_MYOB_ws_Integration")
        Directory.CreateDirectory(Dir)
        File.WriteAllText(Config, "<configuration><userSettings><RalbeVo.ws.My.MySettings>" &
            "<setting name=""Username"" serializeAs=""String""><value>clerk</value></setting>" &
            "<setting name=""ScheduleInterval"" serializeAs=""String""><value>15</value></setting>" &
            "<setting name=""LastRun"" serializeAs=""String""><value>2013/05/04 10:20:30</value></setting>" &
            "</RalbeVo.ws.My.MySettings></userSettings></configuration>")
        Try
            AppHelpers.ImportSettingsFromXml()
            With RalbeVo.ws.My.MySettings.Default
                Assert.Equal("clerk", .Username)
                Assert.Equal(15, .ScheduleInterval)
                Assert.Equal(New Date(2013, 5, 4, 10, 20, 30), .LastRun)
                Assert.Equal("secret", .Password)
                Assert.True(File.Exists(Config & ".migrated"))
                .Username = "admin"
                AppHelpers.ImportSettingsFromXml()
                Assert.Equal("admin", .Username)
            End With
        Finally
            Directory.Delete(Dir, True)
            RalbeVo.ws.My.MySettings.Default.LastRun = Nothing
            RalbeVo.ws.My.MySettings.Default.Save()
            RalbeVo.ws.My.MySettings.Default("JobSync_MYOB_ws_Integration") = Url
        End Try
    End Sub
End Class

''' <summary>The program's start-up as Main runs it: Startup raised with the command line; False means cancelled.</summary>
Friend Class StartingApplication
    Inherits RalbeVo.ws.My.MyApplication

    Public Function Start(ByVal ParamArray arguments() As String) As Boolean
        Return OnStartup(New StartupEventArgs(New ReadOnlyCollection(Of String)(arguments)))
    End Function
End Class

''' <summary>Closes every dialog the program opens on this thread, as a user dismissing it would, and notes each.</summary>
Friend Class DialogCloser
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Public ReadOnly Captions As New List(Of String)
    Private ReadOnly Known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
    Private WithEvents Ticker As New Timer With {.Interval = 200, .Enabled = True}

    Private Sub CloseDialogs() Handles Ticker.Tick
        For Each Dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Dialog.Modal AndAlso Known.Add(Dialog) Then
                Seen.Add(Dialog.GetType().Name)
                Captions.Add(Dialog.Text)
                Dialog.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class

''' <summary>Settings as a user who finished the first-run wizard against the stand-ins has them.</summary>
Public Module ProgramSettings
    Public Sub UseStandIns()
        With RalbeVo.ws.My.MySettings.Default
            .Username = "admin"
            .Password = "secret"
            .MYOB_Path = Path.Combine(StandInProcess.Root, "stubs/TdsServer/bin/Debug/net48/TdsServer.exe")
            .MYOB_Data_Path = "Clearwater.myo"
            .MYOB_User = "Administrator;UID=Administrator;MARS_Connection=Yes"
            .MYOB_Password = ""
            .MYOB_Version = "Account Right"
            .MYOB_Protocol = "Clearwater"
            .ScheduleEnabled = True
            .ScheduleInterval = 5
        End With
    End Sub
End Module
