' Runs a chain of startup checks while the form is being built: internet reachability, a test call
' to the integration service, an update check, stored credentials, a user id lookup and an
' integration test. Failures are only recorded in _startupState and _closeAfterError. The Load
' handler then reports them and closes the form, or starts a sync at once when
' AppHelpers.ForceSync is set. Closing is turned into minimising to the tray unless
' AppHelpers.UpdateRequired is set, which Load sets before its own Close. AppHelpers.Store and
' AppHelpers.Session are created here for later sync steps to use.
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class SyncForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by the constructor whenever a check fails or a setup dialog is cancelled; OnFormLoad
    ''' reads it to decide whether to close.
    ''' </summary>
    Private _closeAfterError As Boolean
    Private _isConfiguring As Boolean
    Private _isStarted As Boolean
    ''' <summary>
    ''' Chooses which message OnFormLoad shows; it is left at its default when no connection or
    ''' service check fails.
    ''' </summary>
    Private _startupState As StartupState

    ''' <summary>
    ''' The constructor cannot close the form, so each failure path sets flags and returns early,
    ''' leaving every later step undone.
    ''' </summary>
    Sub New()

        _isConfiguring = False
        _isStarted = False
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        TrayIcon.Visible = False
        StatusLabel.Text = String.Empty
        HintLabel.Text = My.Resources.TRD0101
        ' Only the reachability check fills _startupState with ConnectionError, which Load answers
        ' with a warning box.
        If IsOnline() = False Then
            _startupState = StartupState.ConnectionError
            _closeAfterError = True
            Exit Sub
        End If

        Try

            Dim PervasiveConnection As IntegrationSoapClient

            PervasiveConnection = New IntegrationSoapClient
            PervasiveConnection.Proxy = AppHelpers.GetProxyForUrl(PervasiveConnection.GetServiceUrl())

            PervasiveConnection.TestConnection("<test-login>", "<test-login>", 0)
        Catch ex As Exception
            ' Any exception from the service test call is treated as ProgramUpdated, so Load
            ' offers to open the newest download page.
            _startupState = StartupState.ProgramUpdated
            _closeAfterError = True
            Exit Sub
        End Try
        ' Forced runs skip the update check; an exception from the check is swallowed, so a
        ' failing check lets startup continue.
        If AppHelpers.ForceSync = False Then

            Try
                If AppHelpers.CheckForUpdatesAndRestart() = False Then
                    _closeAfterError = True
                    Exit Sub
                End If
            Catch ex As Exception
            End Try
        End If
        ' An empty user name, password or data path counts as unconfigured; interactively the
        ' setup dialog is offered, and forced runs just close.
        If AppSettingsAccess.GetSettings().Username.Length = 0 Or AppSettingsAccess.GetSettings().Password.Length = 0 Or AppSettingsAccess.GetSettings().MYOB_Path.Length = 0 Then
            If AppHelpers.ForceSync = False Then

                Dim SettingsForm As New MyobSetupForm
                If SettingsForm.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then
                    'End Integration
                    _closeAfterError = True

                    Exit Sub

                End If
            Else
                _closeAfterError = True

                Exit Sub

            End If

        End If
        ' Hit integration 


        AppHelpers.Store = New MyobConnection(AppSettingsAccess.GetSettings().Username, AppHelpers.ComputeMd5Hash(AppSettingsAccess.GetSettings().Password), AppSettingsAccess.GetSettings().Proxy)

        ' A user id of 0 means the stored login was not accepted; cancelling HostForm ends
        ' startup.
        If AppHelpers.Store.GetUserId() = 0 Then

            If AppHelpers.ForceSync = False Then


                Dim aSettingsForm As New HostForm
                If aSettingsForm.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then
                    'End Integration
                    _closeAfterError = True
                    Exit Sub
                End If
            Else
                _closeAfterError = True
                Exit Sub
            End If
        End If

        ' On failure _closeAfterError is set but there is no early exit, so the session and timer
        ' below are still set up before Load closes the form.
        If AppHelpers.Store.GetClient().TestIntegration(Path.GetFileNameWithoutExtension(Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase)) = False Then
            MsgBox(My.Resources.WRN0021, MsgBoxStyle.Critical, My.Resources.Integration_Service)
            _closeAfterError = True
        End If

        AppHelpers.Session = New OdbcDataStore

        AppHelpers.Session.SetUserName(AppSettingsAccess.GetSettings().MYOB_Data_Path)
        AppHelpers.Session.SetDataPath(AppSettingsAccess.GetSettings().MYOB_Path)
        AppHelpers.Session.SetDataSource(AppSettingsAccess.GetSettings().MYOB_User)
        AppHelpers.Session.SetHostName(AppSettingsAccess.GetSettings().MYOB_Password)
        ' The tray icon stays hidden until every earlier check has passed.
        TrayIcon.Visible = True


        If AppHelpers.ForceSync = False Then

            If AppSettingsAccess.GetSettings().ScheduleEnabled = True Then

                ' The setting is in minutes and Interval is in milliseconds, so a value of 15
                ' gives 900000; an interval below 1 ms is rejected by Timer.
                ScheduleTimer.Interval = AppSettingsAccess.GetSettings().ScheduleInterval * 60000
                ScheduleTimer.Enabled = True

            Else

                ScheduleTimer.Enabled = False

            End If

            ' An unset LastRun shows a one-off balloon tip, shown only on interactive runs.
            If AppSettingsAccess.GetSettings().LastRun = Nothing Then
                TrayIcon.ShowBalloonTip(15000, My.Resources.ProductName, My.Resources.TLP0005, ToolTipIcon.Info)
            End If

        End If
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
                ' Mono's NotifyIcon does not join the container it is given; left to its finalizer it fails at exit.
                TrayIcon.Dispose()
            End If
        Finally
            ' Running the base Dispose in Finally means it still happens if disposing a component
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SyncForm))
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.LogBox = New System.Windows.Forms.TextBox()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.Worker = New System.ComponentModel.BackgroundWorker()
        Me.TrayIcon = New System.Windows.Forms.NotifyIcon(Me._components)
        Me.TrayMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ShowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RunMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewLogMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScheduleTimer = New System.Windows.Forms.Timer(Me._components)
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.TrayMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(12, 57)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(401, 23)
        Me.ProgressBar.TabIndex = 0
        '
        'StatusLabel
        '
        Me.StatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Location = New System.Drawing.Point(9, 39)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(396, 17)
        Me.StatusLabel.TabIndex = 2
        Me.StatusLabel.Text = "StatusLabel"
        '
        'LogBox
        '
        Me.LogBox.BackColor = System.Drawing.Color.White
        Me.LogBox.Location = New System.Drawing.Point(14, 128)
        Me.LogBox.Multiline = True
        Me.LogBox.Name = "LogBox"
        Me.LogBox.ReadOnly = True
        Me.LogBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LogBox.Size = New System.Drawing.Size(400, 149)
        Me.LogBox.TabIndex = 4
        Me.LogBox.Visible = False
        '
        'HintLabel
        '
        Me.HintLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HintLabel.Location = New System.Drawing.Point(9, 9)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(396, 17)
        Me.HintLabel.TabIndex = 5
        Me.HintLabel.Text = "Please select your Status Filter"
        '
        'Worker
        '
        Me.Worker.WorkerReportsProgress = True
        '
        'TrayIcon
        '
        Me.TrayIcon.ContextMenuStrip = Me.TrayMenu
        Me.TrayIcon.Icon = CType(resources.GetObject("TrayIcon.Icon"), System.Drawing.Icon)
        Me.TrayIcon.Text = "RalbeVo"
        Me.TrayIcon.Visible = True
        '
        'TrayMenu
        '
        Me.TrayMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowMenuItem, Me.RunMenuItem, Me.ViewLogMenuItem, Me.SettingsMenuItem, Me.ExitMenuItem})
        Me.TrayMenu.Name = "TrayMenu"
        Me.TrayMenu.Size = New System.Drawing.Size(186, 114)
        '
        'ShowMenuItem
        '
        Me.ShowMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowMenuItem.Name = "ShowMenuItem"
        Me.ShowMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.ShowMenuItem.Text = "Import Products"
        '
        'RunMenuItem
        '
        Me.RunMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RunMenuItem.Name = "RunMenuItem"
        Me.RunMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.RunMenuItem.Text = "Import Contacts"
        '
        'ViewLogMenuItem
        '
        Me.ViewLogMenuItem.Name = "ViewLogMenuItem"
        Me.ViewLogMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.ViewLogMenuItem.Text = "Import Orders"
        '
        'SettingsMenuItem
        '
        Me.SettingsMenuItem.Name = "SettingsMenuItem"
        Me.SettingsMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.SettingsMenuItem.Text = "Export Products"
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Name = "ExitMenuItem"
        Me.ExitMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.ExitMenuItem.Text = "Exit"
        '
        'ScheduleTimer
        '
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.Gainsboro
        Me.CloseButton.Location = New System.Drawing.Point(329, 85)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(85, 23)
        Me.CloseButton.TabIndex = 6
        Me.CloseButton.Text = "Minimize"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'SyncForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(425, 119)
        Me.Controls.Add(Me.HintLabel)
        Me.Controls.Add(Me.LogBox)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.StatusLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SyncForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RalbeVo"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.TrayMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents LogBox As System.Windows.Forms.TextBox
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents Worker As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Hidden in the constructor and made visible only after setup succeeds, then hidden again
    ''' while the settings dialog is open.
    ''' </summary>
    Friend WithEvents TrayIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents TrayMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RunMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewLogMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScheduleTimer As System.Windows.Forms.Timer
    Friend WithEvents CloseButton As System.Windows.Forms.Button

    ' The sync steps name the top label and the bar by these names.
    Private ReadOnly Property HeaderLabel() As System.Windows.Forms.Label
        Get
            Return HintLabel
        End Get
    End Property
    Private ReadOnly Property prg_Process() As System.Windows.Forms.ProgressBar
        Get
            Return ProgressBar
        End Get
    End Property

    ''' <summary>
    ''' Every close is cancelled and the form is minimised out of the taskbar, unless UpdateRequired
    ''' lets it really close.
    ''' </summary>
    Private Sub OnFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not AppHelpers.UpdateRequired Then
            WindowState = FormWindowState.Minimized
            ShowInTaskbar = False
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Opening the stream is enough to prove connectivity; any exception, including one from the
    ''' proxy lookup, gives False.
    ''' </summary>
    Public Function IsOnline() As Boolean


        Try

            Using myWebClient As New Net.WebClient
                myWebClient.Proxy = AppHelpers.GetProxyForUrl("http://www.google.com")

                Using stream As IO.Stream = myWebClient.OpenRead("http://www.google.com")
                    ' All you need to do here is test if no exception was thrown:
                    Return True
                End Using
            End Using
        Catch
            Return False
        End Try

    End Function
    Private Sub OnInvalidated(ByVal sender As Object, ByVal e As System.Windows.Forms.InvalidateEventArgs) Handles Me.Invalidated

    End Sub


    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load




        ' Messages are shown only on interactive runs; forced runs close silently.
        Select Case _startupState

            Case StartupState.ConnectionError

                If AppHelpers.ForceSync = False Then

                    MsgBox(My.Resources.WRN0030, MsgBoxStyle.Critical, My.Resources.Integration_Service)

                End If

            Case StartupState.ProgramUpdated
                If AppHelpers.ForceSync = False Then


                    If MsgBox(My.Resources.WRN0019, MsgBoxStyle.YesNo + MsgBoxStyle.Question, My.Resources.Integration_Service) = MsgBoxResult.Yes Then
                        Process.Start(My.Resources.Web_Newest)
                    End If

                End If



        End Select

        If _closeAfterError Then
            ' Setting UpdateRequired first is what lets OnFormClosing allow this Close instead of
            ' cancelling it.
            AppHelpers.UpdateRequired = True
            ' Mono cannot close a minimised form from its Load event.
            WindowState = FormWindowState.Normal
            Close()
        ElseIf AppHelpers.ForceSync = True Then
            ' A forced run starts the sync straight from Load, and the schedule timer is not
            ' started for it.
            StartSync(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking the tray icon brings the window back through the same handler the menu uses.
    ''' </summary>
    Private Sub OnTrayDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrayIcon.DoubleClick

        RestoreWindow(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Settings are refused while offline, because the dialog needs the service.
    ''' </summary>
    Private Sub OpenSettings(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingsMenuItem.Click

        If IsOnline() = False Then
            MsgBox(My.Resources.WRN0030, MsgBoxStyle.Critical, My.Resources.Integration_Service)
            Exit Sub
        End If

        ' _isConfiguring is held true for as long as the modal dialog is open.
        _isConfiguring = True
        TrayIcon.Visible = False
        Dim SettingForm As New HostForm

        SettingForm.ShowDialog(Me)
        SettingForm.Dispose()

        TrayIcon.Visible = True

        _isConfiguring = False
        ' The schedule is reapplied after the dialog closes, so a changed interval or enabled flag
        ' takes effect without a restart.
        ScheduleTimer.Interval = AppSettingsAccess.GetSettings().ScheduleInterval * 60000
        ScheduleTimer.Enabled = AppSettingsAccess.GetSettings().ScheduleEnabled


    End Sub

End Class
