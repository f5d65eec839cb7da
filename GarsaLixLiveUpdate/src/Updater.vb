Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Drawing.Imaging

''' <summary>
''' Component that checks a SQL Server database for newer files belonging to the running executable,
''' downloads them, and either writes them straight into place or stages them for Restarter.exe to
''' apply once the application closes. The designer-created controls below are never placed on this
''' component; frmUpdate borrows them to show download progress. InitializeData must run before any
''' lookup that uses m_ID, m_Home or m_Revision; Open, CheckForUpdates and UpdatesAvailable trigger
''' it on first use.
''' </summary>
<Serializable()> <System.ComponentModel.DisplayName("GarsaLix Update")> <System.Drawing.ToolboxBitmap(GetType(BackgroundWorker))> Public Class Updater
    Inherits Component

#Region " Private Variables"
    ''' <summary>
    ''' Single connection reused by Open, Close, GetDataTable and ExecuteCommand. Open creates it on
    ''' first use and points it at m_Home.
    ''' </summary>
    Private m_Connection As SqlConnection
    ''' <summary>
    ''' While True, Close leaves m_Connection open. GetUpdates sets it so that the GetDataTable call
    ''' inside GetUpdateRows does not close the connection the download loop still needs.
    ''' </summary>
    Private Hold_Open As Boolean
    ''' <summary>
    ''' Directory of the calling assembly taken from its CodeBase. TrimStart removes any leading
    ''' characters from the set f, i, l, e, colon and backslash rather than the literal "file:\"
    ''' prefix. Target paths for updated files are built from this value.
    ''' </summary>
    Private AppPath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetCallingAssembly.GetName.CodeBase).TrimStart("file:\".ToCharArray)
    Private UserDataPath As String = Application.UserAppDataPath
    ''' <summary>
    ''' Staging folder for files that cannot be overwritten while the application runs. GetUpdates
    ''' deletes it at the start of each download run and later writes staged files, Restarter.exe
    ''' and Filelist.dat into it. RestartCheck launches Restarter.exe from here.
    ''' </summary>
    Private UpdateDirectory As String = System.IO.Path.Combine(UserDataPath, "Updates")
    ''' <summary>
    ''' VeltatiaIT sees the identifier prefix on this argument, so it strips the prefix and decrypts
    ''' the rest. The result is used only as the connection string for the lookup in InitializeData.
    ''' If decryption fails, VeltatiaIT returns an empty string.
    ''' </summary>
    Private m_GarsaLixHome As String = VeltatiaIT("V9szVfRXwOqfFkcommosfA==zj/Qj7DLoxRMfYFzND1sFrVCroZ2lKBT6ZqD6qoSKBbu7pkgrvAeSN7W0UlrLlaehJGYoCaeVw+rEyRQBlXpF1+3ZUg4RtIi4sf+trYFkZa5jP4yyJFVPrXVmZy7d8GHUPXnO0IJAPzrI9qsDxAQMDA4jLo2kRQZqQjzUcag+Gl7bVhT8BTqz9v0OIcxxede")
    ''' <summary>
    ''' Connection string that Open actually uses. It starts equal to the built-in one, and
    ''' InitializeData may replace it with a redirected home.
    ''' </summary>
    Private m_Home As String = m_GarsaLixHome  'Set the default value

    ''' <summary>
    ''' Set at the end of InitializeData so that the application lookup, the redirection and the
    ''' revision load happen once per instance.
    ''' </summary>
    Private m_Home_Initialized As Boolean
    ''' <summary>
    ''' Locally installed revision. It stays 1.0 when Revision.dat is missing, and it is compared
    ''' with Updates.Revision to decide what to download.
    ''' </summary>
    Private m_Revision As Double = 1.0#
    Private m_RevisionPath As String = System.IO.Path.Combine(AppPath, "Revision.dat")
    ''' <summary>
    ''' Maps each staged file path to the path it must replace. The target is prefixed with "*" when
    ''' the row is Runnable. A non-empty list means a restart is pending: CheckForUpdates refuses
    ''' new checks and RestartCheck launches the restarter. Keys are unique, so a repeated staged
    ''' path keeps its first entry.
    ''' </summary>
    Public RestartFiles As New SortedList(Of String, String)
    ''' <summary>
    ''' Applications.ID of this executable. It stays -1 when no matching row is found or the lookup
    ''' fails, and every Updates and Redirection query is then filtered on Application_ID = -1.
    ''' </summary>
    Private m_ID As Integer = -1
    ''' <summary>
    ''' Declared WithEvents so that whichever form is assigned here has its FormClosing routed to
    ''' ClosingForm_FormClosing, which calls RestartCheck.
    ''' </summary>
    Private WithEvents m_ClosingForm As Form
    ''' <summary>
    ''' Silent and SilentRestart are read only by the FormClosing handler, which passes them to
    ''' RestartCheck.
    ''' </summary>
    Private m_Silent As Boolean = False
    Private m_SilentRestart As Boolean = False
#End Region

#Region " Component Designer generated code"

    ''' <summary>
    ''' Adding the component to the designer container makes the form that owns the container
    ''' dispose it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally ensures the base component is disposed even if disposing the child container
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Updater))
        Me.btnCancel = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblPB = New System.Windows.Forms.Label
        Me.PB = New System.Windows.Forms.ProgressBar
        Me.clmSize = New System.Windows.Forms.ColumnHeader
        Me.LV = New System.Windows.Forms.ListView
        Me.clmIcon = New System.Windows.Forms.ColumnHeader
        Me.clmFile = New System.Windows.Forms.ColumnHeader
        Me.clmDescription = New System.Windows.Forms.ColumnHeader
        Me.DownloadWorker = New System.ComponentModel.BackgroundWorker
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(358, 282)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(84, 26)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "forward20xp.ico")
        Me.ImageList1.Images.SetKeyName(1, "Down20.ico")
        Me.ImageList1.Images.SetKeyName(2, "check16.ico")
        '
        'lblPB
        '
        Me.lblPB.AutoSize = True
        Me.lblPB.Location = New System.Drawing.Point(12, 229)
        Me.lblPB.Name = "lblPB"
        Me.lblPB.Size = New System.Drawing.Size(0, 13)
        Me.lblPB.TabIndex = 3
        '
        'PB
        '
        Me.PB.Location = New System.Drawing.Point(12, 245)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(430, 23)
        Me.PB.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PB.TabIndex = 1
        '
        'clmSize
        '
        Me.clmSize.Width = 71
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmIcon, Me.clmFile, Me.clmDescription, Me.clmSize})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LV.Location = New System.Drawing.Point(12, 12)
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(430, 204)
        Me.LV.SmallImageList = Me.ImageList1
        Me.LV.TabIndex = 0
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'clmIcon
        '
        Me.clmIcon.Width = 29
        '
        'clmFile
        '
        Me.clmFile.Width = 133
        '
        'clmDescription
        '
        Me.clmDescription.Width = 184
        '
        'DownloadWorker
        '
        Me.DownloadWorker.WorkerReportsProgress = True
        Me.DownloadWorker.WorkerSupportsCancellation = True

    End Sub
    ''' <summary>
    ''' These controls belong to no visual parent here. frmUpdate's constructor adds the same
    ''' instances to its own Controls collection.
    ''' </summary>
    Friend WithEvents clmSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmIcon As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lblPB As System.Windows.Forms.Label
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents LV As System.Windows.Forms.ListView
    ''' <summary>
    ''' Reports progress and supports cancellation, both of which GetUpdates relies on when
    ''' frmUpdate runs it as this worker's DoWork.
    ''' </summary>
    Friend WithEvents DownloadWorker As System.ComponentModel.BackgroundWorker

#End Region

#Region " Properties"


    ''' <summary>
    ''' Assigning a form hooks its FormClosing event through the WithEvents field, so staged updates
    ''' are handed to Restarter.exe when that form closes.
    ''' </summary>
    Public Property ClosingForm() As Form
        Get
            Return m_ClosingForm
        End Get
        Set(ByVal value As Form)
            m_ClosingForm = value
        End Set
    End Property

    ''' <summary>
    ''' Fallback and default connection string. After InitializeData runs it may hold the redirected
    ''' home instead. Open applies it only when the connection is not already open.
    ''' </summary>
    Public Property Home() As String
        Get
            Return m_Home
        End Get
        Set(ByVal value As String)
            m_Home = value
        End Set
    End Property

    ''' <summary>
    ''' Affects only the automatic RestartCheck call made when ClosingForm closes; the public
    ''' RestartCheck takes its own flags.
    ''' </summary>
    Public Property Silent() As Boolean
        Get
            Return m_Silent
        End Get
        Set(ByVal value As Boolean)
            m_Silent = value
        End Set
    End Property

    Public Property SilentRestart() As Boolean
        Get
            Return m_SilentRestart
        End Get
        Set(ByVal value As Boolean)
            m_SilentRestart = value
        End Set
    End Property
#End Region


    ''' <summary>
    ''' Looks up this executable's ID by its file name without extension (for example
    ''' "C:\App\Foo.exe" gives "Foo"), using the built-in connection string. It then reads an
    ''' optional redirected home for that ID. Any failure keeps the existing m_Home. The revision is
    ''' loaded afterwards and the initialized flag is set last.
    ''' </summary>
    Private Sub InitializeData()

        Dim RedirectedHome As String = m_Home
        ' A separate connection is used so that the lookup always goes to the built-in home,
        ' independent of what Home was set to.
        Dim GarsaLixConnection As New SqlConnection(m_GarsaLixHome)


        Try
            GarsaLixConnection.Open()
            Dim ComText As New System.Text.StringBuilder
            ComText.AppendLine("SELECT ID")
            ComText.AppendLine("FROM Applications")
            ComText.AppendLine("WHERE Name = @Name AND Status <> 1")
            Dim GarsaLixCommand As New SqlCommand(ComText.ToString, GarsaLixConnection)
            GarsaLixCommand.Parameters.AddWithValue("@Name", System.IO.Path.GetFileNameWithoutExtension(Application.ExecutablePath))
            ' Only the first matching row is read. If no row exists, m_ID keeps its current value,
            ' -1 on the first run.
            Dim GarsaLixReader As SqlDataReader = GarsaLixCommand.ExecuteReader(CommandBehavior.SingleResult)
            If GarsaLixReader.HasRows Then
                GarsaLixReader.Read()
                If Not IsDBNull(GarsaLixReader("ID")) Then
                    m_ID = GarsaLixReader("ID")
                Else
                    m_ID = -1
                End If
            End If


            GarsaLixReader.Close()
            ' The same command object is reused with m_ID concatenated into the text; the @Name
            ' parameter is still attached but the new text does not reference it.
            GarsaLixCommand.CommandText = "SELECT Home FROM Redirection WHERE Application_ID = " & m_ID & " AND Status <> 1"
            GarsaLixReader = GarsaLixCommand.ExecuteReader(CommandBehavior.SingleResult)
            If GarsaLixReader.HasRows Then
                GarsaLixReader.Read()
                If Not IsDBNull(GarsaLixReader("Home")) Then
                    RedirectedHome = GarsaLixReader("Home")
                Else
                End If
                ' A redirection row whose Home is blank or whitespace does not redirect; the
                ' previous m_Home is kept.
                If RedirectedHome.Trim.Length = 0 Then
                    RedirectedHome = m_Home
                End If

            End If
            GarsaLixReader.Close()
            GarsaLixCommand.Dispose()

            GarsaLixConnection.Close()

        Catch ex As Exception
            ' Any exception, whether from connecting, querying or casting, discards a partly read
            ' redirection and keeps m_Home.
            RedirectedHome = m_Home
        Finally
            ' Runs on both paths. Calling Close on an already closed SqlConnection has no effect,
            ' so the earlier Close on the success path is harmless.
            GarsaLixConnection.Close()
        End Try

        ' The redirected value replaces m_Home, so the Home property and every later Open use it.
        m_Home = RedirectedHome


        InitializeRevision()
        m_Home_Initialized = True
    End Sub

    ''' <summary>
    ''' Loads the installed revision from Revision.dat. Text that IsNumeric accepts (for example
    ''' "2.5") is converted and stored. Non-numeric text leaves the current value, and a missing
    ''' file resets it to 1.0. Both IsNumeric and CDec follow the current culture's decimal
    ''' separator.
    ''' </summary>
    Private Sub InitializeRevision()
        If System.IO.File.Exists(m_RevisionPath) Then
            Dim mRevision As String = System.IO.File.ReadAllText(m_RevisionPath)
            If IsNumeric(mRevision) Then
                m_Revision = CDec(mRevision)
            End If
        Else
            m_Revision = 1.0#
        End If
    End Sub

    ''' <summary>
    ''' The setter persists the value by replacing Revision.dat. The Double is written through an
    ''' implicit string conversion in the current culture, which InitializeRevision reads back in
    ''' the same culture. GetUpdates is the only caller that sets it.
    ''' </summary>
    Private Property Revision() As Double
        Get
            Return m_Revision
        End Get
        Set(ByVal value As Double)
            m_Revision = value
            If System.IO.File.Exists(m_RevisionPath) Then
                System.IO.File.Delete(m_RevisionPath)
            End If
            System.IO.File.WriteAllText(m_RevisionPath, m_Revision)
        End Set
    End Property

#Region " Designer Properties"
    ''' <summary>
    ''' Shared and evaluated once, from the assembly that first triggers this type's initialization,
    ''' using the same CodeBase trimming as AppPath. Appendlog writes here, and RestartCheck passes
    ''' the path to Restarter.exe.
    ''' </summary>
    Private Shared m_UpdatesLogPath As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetCallingAssembly.GetName.CodeBase).TrimStart("file:\".ToCharArray), "Updates.log")

    ''' <summary>
    ''' Every message string below is Shared, so setting a property on one Updater instance changes
    ''' it for all instances in the process.
    ''' </summary>
    Private Shared m_MessageBox_Title As String = "GarsaLix Live Update"
    <System.ComponentModel.Category("Message Strings")> <System.ComponentModel.DefaultValue("GarsaLix Web Update")> <System.ComponentModel.Description("The title shown on message boxes.")> Public Property MessageBox_Title() As String
        Get
            Return m_MessageBox_Title
        End Get
        Set(ByVal value As String)
            m_MessageBox_Title = value
        End Set
    End Property

    Private Shared m_Update_Complete_Message_Prompt As String = "Update complete."
    <System.ComponentModel.Category("Message Strings")> <System.ComponentModel.DefaultValue("Update complete.")> <System.ComponentModel.Description("Informs the user that updates completed successfully. This is shown when a restart is not required.")> Public Property Update_Complete_Message_Prompt() As String
        Get
            Return m_Update_Complete_Message_Prompt
        End Get
        Set(ByVal value As String)
            m_Update_Complete_Message_Prompt = value
        End Set
    End Property

    Private Shared m_Restart_Required_Message_Prompt As String = "Update complete. Application restart required."
    <System.ComponentModel.Category("Message Strings")> <System.ComponentModel.DefaultValue("Update complete. Application restart required.")> <System.ComponentModel.Description("Informs the user that a restart will be required to complete the update at a time of thier choosing.")> Public Property Restart_Required_Message_Prompt() As String
        Get
            Return m_Restart_Required_Message_Prompt
        End Get
        Set(ByVal value As String)
            m_Restart_Required_Message_Prompt = value
        End Set
    End Property


    Private Shared m_Restart_After_Update As Boolean = False
    <System.ComponentModel.Description("If set to False, the user will not be asked to automatically restart the application once updates have completed.")> <System.ComponentModel.Category("Message Strings")> <System.ComponentModel.DefaultValue(True)> Public Property Restart_After_Update() As Boolean
        Get
            Return m_Restart_After_Update
        End Get
        Set(ByVal value As Boolean)
            m_Restart_After_Update = value
        End Set
    End Property

    Private Shared m_Restart_Forced_Message_Prompt As String = "Update complete. Application will restart now."
    <System.ComponentModel.Category("Message Strings")> <System.ComponentModel.DefaultValue("Update complete. Application will restart now.")> <System.ComponentModel.Description("Tells the user that updates are complete and a restart is mandatory.")> Public Property Restart_Forced_Message_Prompt() As String
        Get
            Return m_Restart_Forced_Message_Prompt
        End Get
        Set(ByVal value As String)
            m_Restart_Forced_Message_Prompt = value
        End Set
    End Property


    Private Shared m_Update_Aborted_Message_Prompt As String = "Update aborted."
    <System.ComponentModel.Description("Tells the user that the udate procedure has been aborted.")> <System.ComponentModel.Category("Message Strings")> <System.ComponentModel.DefaultValue("Update aborted.")> Public Property Update_Aborted_Message_Prompt() As String
        Get
            Return m_Update_Aborted_Message_Prompt
        End Get
        Set(ByVal value As String)
            m_Update_Aborted_Message_Prompt = value
        End Set
    End Property

    Private Shared m_Updates_Available_Message_Prompt As String = "New updates are available. Would you like to perform an update now ?"
    <System.ComponentModel.Category("Message Strings")> <System.ComponentModel.DefaultValue("New updates are available. Would you like to perform an update now ?")> <System.ComponentModel.Description("This message is displayed when updates are detected.")> Public Property Updates_Available_Message_Prompt() As String
        Get
            Return m_Updates_Available_Message_Prompt
        End Get
        Set(ByVal value As String)
            m_Updates_Available_Message_Prompt = value
        End Set
    End Property

    Private Shared m_No_Updates_Available_Message_Prompt As String = "No new updates are available."
    <System.ComponentModel.Category("Message Strings")> <System.ComponentModel.DefaultValue("No new updates are available.")> <System.ComponentModel.Description("Informs the user that no updates are available")> Public Property No_Updates_Available_Message_Prompt() As String
        Get
            Return m_No_Updates_Available_Message_Prompt
        End Get
        Set(ByVal value As String)
            m_No_Updates_Available_Message_Prompt = value
        End Set
    End Property

    Private Shared m_Existing_Updates_Pending_Message_Prompt As String = "There are updates pending that require the application to be restarted. Please restart the application before do any further updates."
    <System.ComponentModel.Category("Message Strings")> <System.ComponentModel.DefaultValue("There are updates pending that require the application to be restarted. Please restart the application before do any further updates.")> <System.ComponentModel.Description("This message is displayed if the user checks for updates when updates have already been downloaded but the application needs to restart to complete those updates.")> Public Property Existing_Updates_Pending_Message_Prompt() As String
        Get
            Return m_Existing_Updates_Pending_Message_Prompt
        End Get
        Set(ByVal value As String)
            m_Existing_Updates_Pending_Message_Prompt = value
        End Set
    End Property


    Private Shared m_Update_Pending_Application_Restart_Request_Message_Prompt As String = "Updates pending. Do you want to start the application again when updates are complete?"
    <System.ComponentModel.Category("Message Strings")> <System.ComponentModel.DefaultValue("Updates pending. Do you want to start the application again when updates are complete?")> <System.ComponentModel.Description("Prompt to ask user whether they want to restart the application after shutting down to enable updates.")> Public Property Update_Pending_Application_Restart_Request_Message_Prompt() As String
        Get
            Return m_Update_Pending_Application_Restart_Request_Message_Prompt
        End Get
        Set(ByVal value As String)
            m_Update_Pending_Application_Restart_Request_Message_Prompt = value
        End Set
    End Property

    Private Shared m_Update_Pending_Application_Restart_Message As String = "Updates will be applied automatically when you close this application. You will then need to restart this application manually."
    <System.ComponentModel.Description("Displays to the user when Restart_After_Update=False and updates are about to be applied.")> <System.ComponentModel.Category("Message Strings")> <System.ComponentModel.DefaultValue("Updates will be applied automatically when you close this application. You will then need to restart this application manually.")> Public Property Update_Pending_Application_Restart_Message() As String
        Get
            Return m_Update_Pending_Application_Restart_Message
        End Get
        Set(ByVal value As String)
            m_Update_Pending_Application_Restart_Message = value
        End Set
    End Property

    ''' <summary>
    ''' True once GetUpdates has staged at least one file that must be swapped in after the
    ''' application exits.
    ''' </summary>
    Public ReadOnly Property IsPendingRestart() As Boolean
        Get
            Return RestartFiles.Count > 0
        End Get
    End Property
#End Region

#Region " Interchange Operations"

    ''' <summary>
    ''' Returns True when the shared connection is already open or opens successfully. On an
    ''' SqlException it puts the exception text into ErrorMessage and falls through to End Function,
    ''' which returns False. Exceptions of other types propagate to the caller. The first call also
    ''' runs InitializeData so that m_Home is settled before it is used.
    ''' </summary>
    Private Function Open(Optional ByRef ErrorMessage As String = "") As Boolean
        If Not m_Home_Initialized Then
            InitializeData()
        End If '!m_Home_Initialized
        If m_Connection Is Nothing Then
            m_Connection = New SqlConnection
        End If
        If m_Connection.State = ConnectionState.Open Then
            Return True
        Else
            ' ConnectionString can only be changed while the connection is closed, which is why it
            ' is assigned in this branch only.
            m_Connection.ConnectionString = m_Home
            Try
                m_Connection.Open()
                Return True
            Catch ex As SqlException
                ErrorMessage = ex.ToString
                Exit Try
            End Try
        End If
    End Function

    ''' <summary>
    ''' Closes the shared connection unless Hold_Open is set. SqlExceptions raised by the close are
    ''' swallowed.
    ''' </summary>
    Private Sub Close()
        Try
            If Not Hold_Open Then
                m_Connection.Close()
            End If
        Catch ex As SqlException

        End Try
    End Sub

    ''' <summary>
    ''' Fills a new DataTable from SelectString on the shared connection. Returns Nothing when Open
    ''' fails. On an SqlException it clears Hold_Open, closes the connection and rethrows. On
    ''' success it closes the connection, unless Hold_Open is set, and names the table when
    ''' TableName is not blank.
    ''' </summary>
    Private Function GetDataTable(ByVal SelectString As String, Optional ByVal TableName As String = "") As DataTable
        Dim mDataTable As DataTable
        Dim ErrorMessage As String = ""
        If Open(ErrorMessage) Then
            mDataTable = New DataTable
            Dim mCommand As New SqlCommand()
            Dim mAdapter As New SqlDataAdapter(mCommand)
            mCommand.Connection = m_Connection
            mCommand.CommandText = SelectString
            Try
                mAdapter.Fill(mDataTable)
                Exit Try
            Catch ex As SqlException
                ' Clearing Hold_Open before Close guarantees the connection is released even when
                ' the failure happens inside GetUpdates, which had set it.
                Hold_Open = False
                Close()
                Throw
            End Try
            Close()
            If TableName.Trim.Length > 0 Then mDataTable.TableName = TableName
            Return mDataTable
        Else
            'Don't close the connection if there is an error, as this might be an attempt to re-establish the connection.
            Return Nothing
        End If
    End Function

    Private Function GetDataTable(ByVal SelectString As System.Text.StringBuilder, Optional ByVal TableName As String = "") As DataTable
        Return GetDataTable(SelectString.ToString, TableName)
    End Function

    ''' <summary>
    ''' With OpenAndClose it opens the connection first. Otherwise the caller must already have
    ''' m_Connection open. Success returns True immediately after ExecuteNonQuery, so the Close
    ''' after the Try runs only when an SqlException was caught. Failures return False with the
    ''' message and the SQL text in ErrorMessage.
    ''' </summary>
    Private Function ExecuteCommand(ByVal SqlCommText As String, Optional ByRef ErrorMessage As String = "", Optional ByVal OpenAndClose As Boolean = False) As Boolean
        If OpenAndClose Then
            If Open() Then
                Try
                    Dim COM As New SqlCommand(SqlCommText, m_Connection)
                    COM.ExecuteNonQuery()
                    COM.Dispose()
                    Return True
                Catch sqlexc As SqlException
                    ErrorMessage = "ExecOleDb Err: " & sqlexc.Message & vbNewLine & SqlCommText
                End Try
                Close()
            End If
        Else
            Try
                Dim COM As New SqlCommand(SqlCommText, m_Connection)
                COM.ExecuteNonQuery()
                COM.Dispose()
                Return True
            Catch sqlexc As SqlException
                ErrorMessage = "ExecOleDb Err: " & sqlexc.Message & vbNewLine & vbNewLine & SqlCommText
            End Try
        End If
    End Function

    ''' <summary>
    ''' Same flow as the string overload, but the caller supplies a command that must already have
    ''' its Connection set; this overload never assigns one.
    ''' </summary>
    Private Function ExecuteCommand(ByVal cmd As SqlCommand, Optional ByRef ErrorMessage As String = "", Optional ByVal OpenAndClose As Boolean = False) As Boolean
        If OpenAndClose Then
            If Open() Then
                Try
                    cmd.ExecuteNonQuery()
                    Return True
                Catch sqlexc As SqlException
                    ErrorMessage = "ExecSQL Err: " & sqlexc.Message & vbNewLine & cmd.CommandText
                End Try
                Close()
            End If
        Else
            Try
                cmd.ExecuteNonQuery()
                Return True
            Catch sqlexc As SqlException

                ErrorMessage = "ExecSQL Err: " & sqlexc.Message & vbNewLine & cmd.CommandText
            End Try
        End If
    End Function

    ''' <summary>
    ''' Turns text into a single-quoted SQL literal. Blank input gives ''. Embedded quotes are
    ''' doubled, then quotes are added only where missing. Example: O'Neil becomes 'O''Neil'. Input
    ''' 'abc' becomes ''abc'' because the doubled quotes already satisfy both checks.
    ''' </summary>
    Private Function SQLString(ByVal InPutString As String) As String
        If InPutString.Trim.Length = 0 Then Return "''"
        InPutString = Replace(InPutString, "'", "''")
        If Not InPutString.StartsWith("'") Then
            InPutString = "'" & InPutString
        End If
        If Not InPutString.EndsWith("'") Then
            InPutString &= "'"
        End If

        Return InPutString
    End Function
#End Region

    ''' <summary>
    ''' Returns True and launches the staged Restarter.exe with elevation when files are waiting in
    ''' RestartFiles. Otherwise it returns False and does nothing. The arguments are the quoted log
    ''' path and, when a restart is wanted, a "|" followed by the quoted executable path, for
    ''' example "C:\App\Updates.log"|"C:\App\App.exe". Interactive mode asks the user; silent mode
    ''' lets SilentRestart decide.
    ''' </summary>
    Public Function RestartCheck(ByVal Silent As Boolean, ByVal SilentRestart As Boolean) As Boolean
        RestartCheck = False
        If RestartFiles.Count > 0 Then
            RestartCheck = True
            Dim RestarterCom As New System.Diagnostics.Process
            RestarterCom.StartInfo.FileName = System.IO.Path.Combine(UpdateDirectory, "Restarter.exe")
            ' The runas verb only takes effect through the shell, which is why UseShellExecute is
            ' True.
            RestarterCom.StartInfo.Verb = "runas"
            RestarterCom.StartInfo.UseShellExecute = True

            If Not Silent Then

                If MsgBox(m_Update_Pending_Application_Restart_Request_Message_Prompt, MsgBoxStyle.Question + MsgBoxStyle.YesNo, m_MessageBox_Title) = MsgBoxResult.Yes Then
                    RestarterCom.StartInfo.Arguments = """" & m_UpdatesLogPath & """|""" & Application.ExecutablePath & """"
                    Appendlog("Restarter executed: Update and restart mode")
                Else
                    RestarterCom.StartInfo.Arguments = """" & m_UpdatesLogPath & """"
                    Appendlog("Restarter executed: Update mode only")
                End If 'MsgResult=MsgBoxResult.Yes
            ElseIf SilentRestart Then
                RestarterCom.StartInfo.Arguments = """" & m_UpdatesLogPath & """|""" & Application.ExecutablePath & """"
                Appendlog("Restarter executed: Update and restart mode (silent)")
            Else
                RestarterCom.StartInfo.Arguments = """" & m_UpdatesLogPath & """"
                Appendlog("Restarter executed: Update mode only (silent)")

            End If
            ' Start does not wait, so the application continues closing while the restarter works.
            RestarterCom.Start()

        End If
    End Function

    ''' <summary>
    ''' Entry point for a user-driven check. When a restart is already pending, it reports that and
    ''' returns. Otherwise it remembers the main form for the closing hook, asks whether to update
    ''' when UpdatesAvailable finds work, and shows frmUpdate modally. UserResponse is only ever set
    ''' to True here, once the user agrees or prompts are skipped. SkipPrompts suppresses every
    ''' message box but still shows the progress dialog.
    ''' </summary>
    Public Sub CheckForUpdates(Optional ByVal ApplicationMainForm As System.Windows.Forms.Form = Nothing, Optional ByRef UserResponse As Boolean = False, Optional ByVal SkipPrompts As Boolean = False)
        If Not m_Home_Initialized Then InitializeData()
        If RestartFiles.Count > 0 Then
            If Not SkipPrompts Then
                MsgBox(m_Existing_Updates_Pending_Message_Prompt, MsgBoxStyle.Information, m_MessageBox_Title)

            End If
            Exit Sub
        End If


        If ApplicationMainForm IsNot Nothing Then
            ' Hooking the main form here means RestartCheck runs automatically when the
            ' application closes after staging files.
            m_ClosingForm = ApplicationMainForm
        End If

        If UpdatesAvailable() Then
            If Not SkipPrompts Then
                If MsgBox(m_Updates_Available_Message_Prompt, MsgBoxStyle.Question + MsgBoxStyle.YesNo, m_MessageBox_Title) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            UserResponse = True


            ' The dialog starts the download itself when shown, and ShowDialog blocks until the
            ' user closes it.
            Dim UpdateForm As New frmUpdate(Me)
            UpdateForm.ShowDialog()
        Else
            If Not SkipPrompts Then
                MsgBox(m_No_Updates_Available_Message_Prompt, MsgBoxStyle.Information, m_MessageBox_Title)
            End If
        End If 'UpdatesAvailable
    End Sub

    Private Sub ClosingForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles m_ClosingForm.FormClosing
        RestartCheck(m_Silent, m_SilentRestart)
    End Sub

#Region " Update Methods"
    ''' <summary>
    ''' Returns True when at least one row needs downloading. A row counts when its Revision is
    ''' above the local one, or equal and either the target file's MD5 differs from Filehash or the
    ''' file is missing and the row is not Runnable. RequiresRestart is set to True for any counted
    ''' row that is not Overwritable and is never reset here. A failed connection or an empty result
    ''' returns False. Example: local 3.0, a row at 3.0 whose file hash matches is skipped, and a
    ''' row at 3.5 is counted.
    ''' </summary>
    Public Function UpdatesAvailable(Optional ByRef RequiresRestart As Boolean = False) As Boolean

        Dim UpdatesDataTable As DataTable = Nothing
        If Not m_Home_Initialized Then
            InitializeData()
        End If '!m_Home_Initialized

        ' The invariant culture makes the revision literal use "." as decimal separator whatever
        ' the machine's culture, so 2.5 is sent as 2.5 and not 2,5.
        UpdatesDataTable = GetDataTable("SELECT Revision,FileName,AltPath,Filehash,Overwritable,Runnable FROM Updates WHERE Application_ID = " & m_ID & " AND Revision >= " & m_Revision.ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND Status <> 1")

        If UpdatesDataTable Is Nothing Then Return False
        If UpdatesDataTable.Rows.Count > 0 Then
            Dim FilePath As String
            With UpdatesDataTable
                For X As Integer = 0 To UpdatesDataTable.Rows.Count - 1
                    ' Each row targets AppPath\FileName unless AltPath holds a non-blank full
                    ' path.
                    FilePath = System.IO.Path.Combine(AppPath, UpdatesDataTable.Rows(X).Item("FileName"))
                    If Not IsDBNull(UpdatesDataTable.Rows(X).Item("AltPath")) Then
                        If UpdatesDataTable.Rows(X).Item("AltPath").ToString.Trim.Length > 0 Then
                            FilePath = UpdatesDataTable.Rows(X).Item("AltPath")
                        End If
                    End If
                    If System.IO.File.Exists(FilePath) Then
                        ' Rows below the local revision are already excluded by the query, so only
                        ' the greater and equal cases need handling.
                        Select Case CDec(UpdatesDataTable.Rows(X).Item("Revision"))
                            Case Is > m_Revision
                                UpdatesAvailable = True
                                If Not CBool(UpdatesDataTable.Rows(X).Item("Overwritable")) Then
                                    RequiresRestart = True
                                End If
                            Case Is = m_Revision
                                If Not GetHash(FilePath) = CStr(UpdatesDataTable.Rows(X).Item("Filehash")) Then
                                    UpdatesAvailable = True
                                    If Not CBool(UpdatesDataTable.Rows(X).Item("Overwritable")) Then
                                        RequiresRestart = True
                                    End If
                                End If
                        End Select
                    Else
                        Select Case CDec(UpdatesDataTable.Rows(X).Item("Revision"))
                            Case Is > m_Revision
                                UpdatesAvailable = True
                                If Not CBool(UpdatesDataTable.Rows(X).Item("Overwritable")) Then
                                    RequiresRestart = True
                                End If
                            Case Is = m_Revision
                                If UpdatesDataTable.Rows(X).Item("Runnable") Then

                                Else
                                    UpdatesAvailable = True
                                    If Not CBool(UpdatesDataTable.Rows(X).Item("Overwritable")) Then
                                        RequiresRestart = True
                                    End If
                                End If
                        End Select
                    End If
                Next
            End With

        End If
    End Function

    ''' <summary>
    ''' Returns the FileName of each row that differs locally, across all revisions. A row is listed
    ''' when its target file is missing, when its revision is higher, or, for any other revision,
    ''' when the file's hash differs. m_ID is concatenated before GetDataTable opens the connection,
    ''' so InitializeData must already have run for the looked-up ID to be used. A failed connection
    ''' returns an empty list.
    ''' </summary>
    Public Function GetUpdateList(Optional ByRef RequiresRestart As Boolean = False) As List(Of String)
        Dim mList As New List(Of String)
        Dim UpdatesDataTable As DataTable = Nothing
        Dim ComText As New System.Text.StringBuilder
        ComText.AppendLine("SELECT  Revision,FileName,AltPath,Filehash,Overwritable")
        ComText.AppendLine("FROM Updates")
        ComText.AppendLine("WHERE Application_ID = " & m_ID & " AND Status <> 1")
        UpdatesDataTable = GetDataTable(ComText)

        If UpdatesDataTable Is Nothing Then Return mList

        If UpdatesDataTable.Rows.Count > 0 Then
            Dim FilePath As String
            With UpdatesDataTable
                For X As Integer = 0 To UpdatesDataTable.Rows.Count - 1
                    FilePath = System.IO.Path.Combine(AppPath, UpdatesDataTable.Rows(X).Item("FileName"))
                    If Not IsDBNull(UpdatesDataTable.Rows(X).Item("AltPath")) AndAlso UpdatesDataTable.Rows(X).Item("AltPath").ToString.Trim.Length > 0 Then
                        FilePath = UpdatesDataTable.Rows(X).Item("AltPath")
                    End If


                    If System.IO.File.Exists(FilePath) Then
                        If CDec(UpdatesDataTable.Rows(X).Item("Revision")) > m_Revision Then
                            mList.Add(UpdatesDataTable.Rows(X).Item("FileName"))
                            If Not CBool(UpdatesDataTable.Rows(X).Item("Overwritable")) Then
                                RequiresRestart = True
                            End If
                        Else
                            If System.IO.File.Exists(FilePath) Then
                                If Not GetHash(FilePath) = CStr(UpdatesDataTable.Rows(X).Item("Filehash")) Then
                                    mList.Add(UpdatesDataTable.Rows(X).Item("FileName"))
                                    If Not CBool(UpdatesDataTable.Rows(X).Item("Overwritable")) Then
                                        RequiresRestart = True
                                    End If
                                End If
                            End If
                        End If
                    Else
                        mList.Add(UpdatesDataTable.Rows(X).Item("FileName"))
                        If Not CBool(UpdatesDataTable.Rows(X).Item("Overwritable")) Then
                            RequiresRestart = True
                        End If
                    End If
                Next
            End With
        End If
        Return mList

    End Function

    ''' <summary>
    ''' Returns every row at or above the local revision, ordered by Run_Order. Rows are marked with
    ''' Newer = 1 using the same rules as UpdatesAvailable, and unmarked rows keep Newer as DBNull.
    ''' FileSize comes from DATALENGTH of the stored data so the total download size is known before
    ''' any bytes are read. Returns Nothing when the connection cannot be opened.
    ''' </summary>
    Public Function GetUpdateRows(Optional ByRef RequiresRestart As Boolean = False) As DataTable
        GetUpdateRows = Nothing
        ' "NULL AS Newer" creates an empty column that this loop fills and GetUpdates filters with
        ' Select("Newer = 1").
        Dim UpdatesDataTable As DataTable = GetDataTable("SELECT ID,Revision,FileName,Description,AltPath,Filehash,Overwritable,Runnable,DATALENGTH(DataZip) AS FileSize,NULL AS Newer FROM Updates WHERE Application_ID = " & m_ID & " AND Revision >= " & m_Revision.ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND Status <> 1 ORDER BY Run_Order")
        If UpdatesDataTable Is Nothing Then Return Nothing

        If UpdatesDataTable.Rows.Count > 0 Then
            Dim FilePath As String
            For X As Integer = 0 To UpdatesDataTable.Rows.Count - 1
                FilePath = System.IO.Path.Combine(AppPath, UpdatesDataTable.Rows(X).Item("FileName"))
                If Not IsDBNull(UpdatesDataTable.Rows(X).Item("AltPath")) AndAlso UpdatesDataTable.Rows(X).Item("AltPath").ToString.Trim.Length > 0 Then FilePath = UpdatesDataTable.Rows(X).Item("AltPath")

                If System.IO.File.Exists(FilePath) Then
                    Select Case CDec(UpdatesDataTable.Rows(X).Item("Revision"))
                        Case Is > m_Revision
                            UpdatesDataTable.Rows(X).Item("Newer") = 1
                            If Not CBool(UpdatesDataTable.Rows(X).Item("Overwritable")) Then
                                RequiresRestart = True
                            End If
                        Case Is = m_Revision
                            If System.IO.File.Exists(FilePath) Then
                                If Not (GetHash(FilePath) = CStr(UpdatesDataTable.Rows(X).Item("Filehash"))) Then
                                    UpdatesDataTable.Rows(X).Item("Newer") = 1
                                    If Not CBool(UpdatesDataTable.Rows(X).Item("Overwritable")) Then
                                        RequiresRestart = True
                                    End If
                                End If
                            End If
                    End Select
                Else
                    Select Case CDec(UpdatesDataTable.Rows(X).Item("Revision"))
                        Case Is > m_Revision
                            UpdatesDataTable.Rows(X).Item("Newer") = 1
                            If Not CBool(UpdatesDataTable.Rows(X).Item("Overwritable")) Then
                                RequiresRestart = True
                            End If
                        Case Is = m_Revision
                            If UpdatesDataTable.Rows(X).Item("Runnable") Then

                            Else
                                UpdatesDataTable.Rows(X).Item("Newer") = 1
                                If Not CBool(UpdatesDataTable.Rows(X).Item("Overwritable")) Then
                                    RequiresRestart = True
                                End If
                            End If
                    End Select
                End If
            Next
        End If
        Return UpdatesDataTable

    End Function

    ''' <summary>
    ''' Runs on the BackgroundWorker thread started by frmUpdate. It keeps one connection open and
    ''' collects rows marked Newer. It streams each file's DataZip to its destination in 64 KB
    ''' chunks and fetches Restarter.exe when anything was staged. It then runs runnable in-place
    ''' files elevated one at a time, saves the highest revision seen and writes Filelist.dat.
    ''' ReportProgress carries byte counts in the percentage slot, and the UserState type tells the
    ''' form what the call means.
    ''' </summary>
    Public Sub GetUpdates(ByVal Downloader As BackgroundWorker)
        If Open() Then
            System.Windows.Forms.Application.DoEvents()
            ' Keeps the connection open through GetUpdateRows' GetDataTable call so the download
            ' loop can reuse it.
            Hold_Open = True

            Dim UpdatesDataTable As DataTable = GetUpdateRows()
            If UpdatesDataTable Is Nothing Then
                Hold_Open = False
                Close()
                Exit Sub
            End If
            ' Only marked rows are downloaded. DataTable.Select keeps the table's order, which is
            ' the Run_Order from the query.
            Dim NewerRows() As DataRow = UpdatesDataTable.Select("Newer = 1")

            Dim Rows As New List(Of DataRow)
            Rows.AddRange(NewerRows)

            If Rows.Count = 0 Then
                'No downloads necessary.
                Hold_Open = False
                Close()
                Exit Sub
            End If
            ' RestartFiles is cleared only when there is something new to download, so an earlier
            ' staged set survives a run that finds nothing.
            RestartFiles.Clear()
            Dim UpdateFiles As New SortedList(Of Integer, String)
            If System.IO.Directory.Exists(UpdateDirectory) Then
                ' Deleting recursively discards any files staged by an earlier, unapplied run
                ' before the new set is written.
                System.IO.Directory.Delete(UpdateDirectory, True)
            End If

            Dim DownloadedBytes As Long = 0
            Dim TotalDataSize As Long = 0
            Dim BW As System.IO.BinaryWriter = Nothing
            Dim File_Stream As System.IO.FileStream = Nothing
            Dim Com As New SqlCommand
            Dim Dr As SqlClient.SqlDataReader = Nothing
            ' Starts at the local revision and rises to the highest row revision, so a run with
            ' rows at 3.2 and 3.5 saves 3.5.
            Dim newRevision As Double = m_Revision
            For RowNumber As Integer = 0 To Rows.Count - 1
                If Not IsDBNull(Rows(RowNumber).Item("FileSize")) Then
                    TotalDataSize += CInt(Rows(RowNumber).Item("FileSize"))
                End If
            Next
            ' Later reused as the final progress value, and replaced by the patch count when
            ' runnable files are installed.
            Dim TotalSize As Integer = TotalDataSize
            ' Order matters: the Long total sets the form's progress maximum before any byte
            ' counts arrive, and the row list then fills the list view.
            Downloader.ReportProgress(0, TotalDataSize)
            Downloader.ReportProgress(0, Rows)

            Com.Connection = m_Connection

            For RowNumber As Integer = 0 To Rows.Count - 1
                ' A connection can have only one open data reader, so the previous file's reader
                ' is closed before the next query.
                If Dr IsNot Nothing Then
                    If Not Dr.IsClosed Then
                        Dr.Close()
                    End If
                End If
                ' Cancellation is checked only between files. Clearing RestartFiles stops the
                ' closing hook from launching the restarter for a partial set, and the revision is
                ' left unchanged.
                If Downloader.CancellationPending Then
                    RestartFiles.Clear()
                    Com.Dispose()
                    Hold_Open = False
                    m_Connection.Close()
                    Exit Sub
                End If
                Downloader.ReportProgress(DownloadedBytes, "Downloading " & CStr(Rows(RowNumber).Item("FileName")))
                Dim DestinationFile As String = System.IO.Path.Combine(UpdateDirectory, Rows(RowNumber).Item("FileName"))
                ' Overwritable rows are written directly to AltPath or AppPath\FileName. Other
                ' rows are written into UpdateDirectory and recorded in RestartFiles as staged
                ' path to real target. Example: non-overwritable Core.dll without AltPath is
                ' staged as Updates\Core.dll and mapped to AppPath\Core.dll. A DBNull Overwritable
                ' keeps the staging path but adds no RestartFiles entry.
                If Not IsDBNull(Rows(RowNumber).Item("Overwritable")) Then
                    If Rows(RowNumber).Item("Overwritable") Then
                        If Not IsDBNull(Rows(RowNumber).Item("AltPath")) Then
                            If Rows(RowNumber).Item("AltPath").ToString.Trim.Length > 0 Then
                                DestinationFile = Rows(RowNumber).Item("AltPath")
                            Else
                                DestinationFile = System.IO.Path.Combine(AppPath, Rows(RowNumber).Item("FileName"))
                            End If
                        Else
                            DestinationFile = System.IO.Path.Combine(AppPath, Rows(RowNumber).Item("FileName"))
                        End If
                    Else

                        ' Needed because the staging folder was deleted at the start of this run.
                        If Not System.IO.Directory.Exists(UpdateDirectory) Then System.IO.Directory.CreateDirectory(UpdateDirectory)
                        DestinationFile = System.IO.Path.Combine(UpdateDirectory, Rows(RowNumber).Item("FileName"))
                        Dim TargetReplacement As String = ""
                        If Not IsDBNull(Rows(RowNumber).Item("AltPath")) Then
                            If Rows(RowNumber).Item("AltPath").ToString.Trim.Length > 0 Then
                                TargetReplacement = Rows(RowNumber).Item("AltPath")
                            Else
                                TargetReplacement = System.IO.Path.Combine(AppPath, Rows(RowNumber).Item("FileName"))
                            End If
                        Else
                            TargetReplacement = System.IO.Path.Combine(AppPath, Rows(RowNumber).Item("FileName"))
                        End If
                        If Rows(RowNumber).Item("Runnable") Then
                            ' The "*" prefix on the target marks a staged file that is Runnable,
                            ' as opposed to one that only replaces its target.
                            If Not RestartFiles.ContainsKey(DestinationFile) Then RestartFiles.Add(DestinationFile, "*" & TargetReplacement)
                        Else
                            If Not RestartFiles.ContainsKey(DestinationFile) Then RestartFiles.Add(DestinationFile, TargetReplacement)
                        End If

                    End If
                End If


                If CDec(Rows(RowNumber).Item("Revision")) > newRevision Then
                    newRevision = CDec(Rows(RowNumber).Item("Revision"))
                End If

                ' Only in-place files that are also Runnable are queued to execute after
                ' downloading. They are keyed by row index so they run in Run_Order.
                If CBool(Rows(RowNumber).Item("Runnable")) And CBool(Rows(RowNumber).Item("Overwritable")) Then UpdateFiles.Add(RowNumber, DestinationFile)
                ' The stream below uses CreateNew, which throws if the file exists, so any
                ' existing copy is deleted first.
                If System.IO.File.Exists(DestinationFile) Then System.IO.File.Delete(DestinationFile)
                If Not System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(DestinationFile)) Then System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(DestinationFile))
                ' The stream is opened before the Try so the Finally can always close it, even if
                ' the query or a write throws.
                File_Stream = New System.IO.FileStream(DestinationFile, System.IO.FileMode.CreateNew, System.IO.FileAccess.Write, System.IO.FileShare.Write)
                Try
                Dim FileSizeInBytes As Integer = Rows(RowNumber).Item("FileSize")
                Dim Buffer(FileSizeInBytes - 1) As Byte

                ' 2^16 is 65536 bytes. A smaller file uses a single chunk of exactly its size, so
                ' the first full-buffer write below never pads the file.
                Dim ChunkSize As Integer = 2 ^ 16
                If ChunkSize >= FileSizeInBytes Then ChunkSize = FileSizeInBytes
                Dim ChunkBuffer(ChunkSize - 1) As Byte
                Dim LongFileIndex As Long = 0
                Dim RetVal As Long
                Com.CommandText = "SELECT DataZip FROM Updates WHERE ID = " & Rows(RowNumber).Item("ID")
                ' SequentialAccess streams the blob instead of loading it whole, which requires
                ' GetBytes to be called with increasing offsets as this loop does.
                Dr = Com.ExecuteReader(CommandBehavior.SequentialAccess)

                Dim ReadCount As Integer = 1
                If Dr.Read() Then
                    BW = New IO.BinaryWriter(File_Stream)
                    LongFileIndex = 0
                    RetVal = Dr.GetBytes(0, LongFileIndex, ChunkBuffer, 0, ChunkSize)
                    BW.Write(ChunkBuffer)
                    BW.Flush()
                    ' The loop continues while each read fills the chunk. Example: a 150000-byte
                    ' file reads 65536 at offset 0, 65536 at 65536, then 18464 at 131072, which
                    ' ends the loop. A 131072-byte file exits on the offset check instead.
                    While RetVal = ChunkSize
                        LongFileIndex += ChunkSize
                        If LongFileIndex >= FileSizeInBytes Then
                            Exit While
                        End If
                        RetVal = Dr.GetBytes(0, LongFileIndex, ChunkBuffer, 0, ChunkSize)
                        BW.Write(ChunkBuffer, 0, CInt(RetVal))
                        BW.Flush()
                        ' Progress grows in whole chunks, excluding each file's first chunk, and
                        ' is capped at the total, so the bar tracks the download approximately.
                        If DownloadedBytes + ChunkSize <= TotalDataSize Then
                            DownloadedBytes += ChunkSize
                        Else
                            DownloadedBytes = TotalDataSize
                        End If

                        Downloader.ReportProgress(DownloadedBytes, "Downloading " & CStr(Rows(RowNumber).Item("FileName")))
                        System.Windows.Forms.Application.DoEvents()

                    End While
                    ' Closing the BinaryWriter also closes File_Stream. The Finally's second Close
                    ' on the stream has no further effect.
                    BW.Close()
                End If
                Finally
                    File_Stream.Close()
                End Try
                Dr.Close()

                Appendlog("ID = " & Rows(RowNumber).Item("ID") & " " & Rows(RowNumber).Item("FileName") & " downloaded")
            Next
            If RestartFiles.Count > 0 Then
                ' Restarter.exe is stored under Application_ID 0 and is fetched only when files
                ' were staged. It is written into UpdateDirectory, where RestartCheck launches it.
                Com.CommandText = "SELECT DATALENGTH(DataZip) AS File_Size, DataZip FROM Updates WHERE Application_ID = 0 AND FileName = 'Restarter.exe'"

                Dr = Com.ExecuteReader(CommandBehavior.SingleResult)

                If Dr.Read Then
                    Dim ActualPath As String = System.IO.Path.Combine(UpdateDirectory, "Restarter.exe")
                    If System.IO.File.Exists(ActualPath) Then System.IO.File.Delete(ActualPath)
                    File_Stream = New System.IO.FileStream(ActualPath, System.IO.FileMode.CreateNew, System.IO.FileAccess.Write, System.IO.FileShare.Write)
                    ' Without SequentialAccess the whole blob is read at once through Item, and
                    ' File_Size bounds how many bytes are written.
                    File_Stream.Write(Dr.Item("DataZip"), 0, CInt(Dr.Item("File_Size")))
                    File_Stream.Close()
                    Appendlog("Restarter downloaded")

                End If
            End If
            Dr.Close()
            Com.Dispose()
            ' The connection is closed directly rather than through Close because Hold_Open is
            ' still True at this point.
            m_Connection.Close()
            Hold_Open = False


            ' Each queued file is started with elevation and waited on before the next one starts,
            ' so patches never overlap. The Integer count sent first matches none of the form's
            ' UserState branches.
            If UpdateFiles.Count > 0 Then
                TotalSize = UpdateFiles.Count
                Downloader.ReportProgress(0, UpdateFiles.Count)
                For Y As Integer = 0 To UpdateFiles.Count - 1
                    Downloader.ReportProgress(Y + 1, "Installing updates...")
                    Dim updateI As New Process
                    updateI.StartInfo.FileName = UpdateFiles.Values(Y)
                    updateI.StartInfo.Verb = "runas"
                    updateI.StartInfo.UseShellExecute = True
                    updateI.Start()
                    updateI.WaitForExit()
                    Appendlog("Patch executed: " & UpdateFiles.Values(Y))
                Next
            End If


            ' The revision is written to Revision.dat only after downloads and patches finish, so
            ' a cancelled run leaves the old revision in place.
            Me.Revision = newRevision



            ' Filelist.dat holds one "staged|target" line per entry with no trailing newline, for
            ' example Updates\Core.dll|C:\App\Core.dll, and the target carries the "*" prefix for
            ' runnable files.
            If RestartFiles.Count > 0 Then
                Dim FilelistString As New System.Text.StringBuilder
                For fx As Integer = 0 To RestartFiles.Count - 1
                    If fx = RestartFiles.Count - 1 Then
                        FilelistString.Append(RestartFiles.Keys(fx) & "|" & RestartFiles.Values(fx))
                    Else
                        FilelistString.Append(RestartFiles.Keys(fx) & "|" & RestartFiles.Values(fx) & vbNewLine)
                    End If
                Next
                Dim FilelistPath As String = System.IO.Path.Combine(UpdateDirectory, "Filelist.dat")
                If System.IO.File.Exists(FilelistPath) Then System.IO.File.Delete(FilelistPath)
                System.IO.File.WriteAllText(FilelistPath, FilelistString.ToString)
                Downloader.ReportProgress(TotalSize, "Application restart required.")
            Else
                Downloader.ReportProgress(TotalSize, "Update complete.")
            End If


        Else

        End If
    End Sub

    ''' <summary>
    ''' Appends a timestamp, a tab and the entry to the shared log. Any I/O error is swallowed so
    ''' logging never interrupts an update.
    ''' </summary>
    Private Shared Sub Appendlog(ByVal LogEntry As String)
        Try
            System.IO.File.AppendAllText(m_UpdatesLogPath, Now.ToString & vbTab & LogEntry & vbNewLine)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the whole file into memory and hashes it. The length is converted with CInt, so a file
    ''' of 2 GB or more overflows.
    ''' </summary>
    Public Function GetHash(ByVal mPath As String) As String
        Dim fs As New System.IO.FileStream(mPath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Dim binaryData() As Byte
        Dim FileSize As Integer = CInt(fs.Length)
        ReDim binaryData(FileSize - 1)
        fs.Read(binaryData, 0, FileSize)
        fs.Close()
        Return GetHash(binaryData)
    End Function

    ''' <summary>
    ''' Base64 of the 16-byte MD5 digest, always 24 characters. The Filehash column is compared
    ''' against exactly this form.
    ''' </summary>
    Public Function GetHash(ByVal mBytes As Byte()) As String
        Dim MD5Coder As New System.Security.Cryptography.MD5CryptoServiceProvider
        Return Convert.ToBase64String(MD5Coder.ComputeHash(mBytes))
    End Function

#End Region

    ''' <summary>
    ''' Encrypts or decrypts with Rijndael, using the fixed key and IV below. Input that starts with
    ''' the identifier has the identifier's first occurrence removed, is Base64-decoded, decrypted
    ''' and decoded with the system default encoding. Any other input is encrypted and returned as
    ''' identifier plus Base64. Passing the encrypted result back in returns the original text. Any
    ''' exception, such as bad Base64 or padding, yields an empty string.
    ''' </summary>
    Public Function VeltatiaIT(ByVal StringInput As String) As String
        Dim Key() As Byte = System.Text.Encoding.ASCII.GetBytes("KEY_PLACEHOLDER!")
        Dim IV() As Byte = System.Text.Encoding.ASCII.GetBytes("IV_PLACEHOLDER!!")
        Dim crypto As System.Security.Cryptography.SymmetricAlgorithm
        Dim Temp(15) As Byte
        ReDim Temp(128 - 1)
        Dim Bytes() As Byte
        Dim memoryStream As System.IO.MemoryStream
        Dim cryptoStream As System.Security.Cryptography.CryptoStream
        Dim cryptoTransform As System.Security.Cryptography.ICryptoTransform
        Dim bytesRead As Integer

        Dim result As String = ""
        Dim Identifier As String = "V9szVfRXwOqfFkcommosfA=="
        memoryStream = New System.IO.MemoryStream()
        Bytes = New Byte(127) {}
        crypto = System.Security.Cryptography.SymmetricAlgorithm.Create("Rijndael")
        Dim data As New System.IO.MemoryStream()
        crypto.IV = IV
        crypto.Key = Key
        Try

            If StringInput.StartsWith(Identifier) Then
                ' The Start of 1 keeps the whole string, and the Count of 1 removes only the first
                ' occurrence, which is the prefix.
                Bytes = Convert.FromBase64String(Replace(StringInput, Identifier, "", 1, 1))
                data.Write(Bytes, 0, Bytes.Length)
                data.Position = 0
                cryptoTransform = crypto.CreateDecryptor
                cryptoStream = New System.Security.Cryptography.CryptoStream(data, cryptoTransform, System.Security.Cryptography.CryptoStreamMode.Read)
                ' Decrypted bytes are drained in 128-byte reads until the CryptoStream returns 0.
                bytesRead = cryptoStream.Read(Temp, 0, Temp.Length)
                Do While bytesRead > 0
                    memoryStream.Write(Temp, 0, bytesRead)
                    bytesRead = cryptoStream.Read(Temp, 0, Temp.Length)
                Loop

                result = (System.Text.Encoding.Default.GetString(memoryStream.ToArray))
            Else
                Bytes = System.Text.Encoding.Default.GetBytes(StringInput)
                data.Write(Bytes, 0, Bytes.Length)
                data.Position = 0
                cryptoTransform = crypto.CreateEncryptor
                cryptoStream = New System.Security.Cryptography.CryptoStream(memoryStream, cryptoTransform, System.Security.Cryptography.CryptoStreamMode.Write)
                bytesRead = data.Read(Temp, 0, Temp.Length)
                Do While bytesRead > 0
                    cryptoStream.Write(Temp, 0, bytesRead)
                    bytesRead = data.Read(Temp, 0, Temp.Length)
                Loop
                ' FlushFinalBlock writes the padded last block; without it the output would be
                ' short and fail to decrypt.
                cryptoStream.FlushFinalBlock()
                result = Identifier & Convert.ToBase64String(memoryStream.ToArray)

            End If
            cryptoStream.Close()
            cryptoStream = Nothing
            data.Close()
            data = Nothing
            memoryStream.Close()
            memoryStream = Nothing
        Catch ex As Exception
        End Try
        Return result
    End Function
#Region " frmUpdate Form Class"
    ''' <summary>
    ''' Modal progress dialog for one download run. It adopts the owner's pre-built controls and
    ''' worker, starts GetUpdates on that worker once shown, and turns progress reports into list,
    ''' label and bar updates on the UI thread.
    ''' </summary>
    Private Class frmUpdate
        Inherits System.Windows.Forms.Form
        Friend WithEvents LV As ListView
        Friend WithEvents PB As ProgressBar
        Friend WithEvents lblPB As Label
        Friend WithEvents btnCancel As Button
        Friend WithEvents DownloadWorker As BackgroundWorker
        Friend WithEvents ImageList1 As ImageList
        Private m_Owner As Updater
        Public Declare Function LockWindowUpdate Lib "user32.dll" (ByVal hwndLock As Integer) As Integer


        <System.Runtime.InteropServices.DllImport("shell32", EntryPoint:="SHGetFileInfo", CharSet:=System.Runtime.InteropServices.CharSet.Unicode)> _
        Private Shared Function SHGetFileInfo(ByVal pszPath As String, ByVal dwFileAttributes As Integer, ByRef psfib As SHFILEINFO, ByVal cbFileInfo As Integer, ByVal uFlags As Integer) As Integer
        End Function
        Private Declare Function DestroyIcon Lib "user32" (ByVal hIcon As System.IntPtr) As Integer

        Private Declare Function GetIconInfo Lib "user32" (ByVal hIcon As IntPtr, ByRef piconinfo As ICONINFO) As Integer
        Private Declare Function DeleteObject Lib "gdi32" Alias "DeleteObject" (ByVal hObject As IntPtr) As Integer
        Private Declare Function LoadCursorFromFile Lib "user32.dll" Alias "LoadCursorFromFileA" (ByVal lpFileName As String) As IntPtr
        ''' <summary>
        ''' Flags for SHGetFileInfo. FileIcon combines ICON and SMALLICON, and adds
        ''' USEFILEATTRIBUTES when the path does not exist.
        ''' </summary>
        Private Const SHGFI_ICON As Integer = &H100
        Private Const SHGFI_LARGEICON As Integer = &H0 ' large icon 
        Private Const SHGFI_SMALLICON As Integer = &H1 ' small icon 
        Private Const SHGFI_SYSICONINDEX As Integer = &H4000
        Private Const SHGFI_USEFILEATTRIBUTES As Integer = &H10
        Private Const SHGFI_TYPENAME As Integer = &H400

        ''' <summary>
        ''' Rows received from the worker. An index in this list matches the ListView item built for
        ''' that row.
        ''' </summary>
        Private Rows As List(Of DataRow) = Nothing
        ''' <summary>
        ''' Adding the owner's controls to this form's Controls moves them into this form, so they
        ''' are shared with the owner component rather than copied.
        ''' </summary>
        Public Sub New(ByVal Owner As Updater)
            m_Owner = Owner
            Me.SuspendLayout()
            Me.LV = Owner.LV
            Me.PB = Owner.PB
            Me.lblPB = Owner.lblPB
            Me.btnCancel = Owner.btnCancel
            Me.DownloadWorker = Owner.DownloadWorker
            Me.ImageList1 = Owner.ImageList1
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(454, 320)
            Me.Controls.Add(Me.btnCancel)
            Me.Controls.Add(Me.lblPB)
            Me.Controls.Add(Me.PB)
            Me.Controls.Add(Me.LV)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "frmUpdate"
            Me.ShowIcon = False
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "GarsaLix Updates"
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

        ''' <summary>
        ''' Starting the worker on Shown ensures the dialog is visible before progress reports
        ''' arrive.
        ''' </summary>
        Private Sub frmUpdate_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
            DownloadWorker.RunWorkerAsync()
        End Sub


        ''' <summary>
        ''' Runs on a thread-pool thread. Copying CancellationPending into e.Cancel lets
        ''' RunWorkerCompleted report a cancelled run, and an exception from GetUpdates arrives
        ''' there as e.Error.
        ''' </summary>
        Private Sub DownloadWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles DownloadWorker.DoWork
            m_Owner.GetUpdates(DownloadWorker)
            e.Cancel = DownloadWorker.CancellationPending

        End Sub

        ''' <summary>
        ''' Runs on the UI thread and dispatches on the UserState type. A Long sets the bar maximum
        ''' (total bytes), a row list fills the list view, and a String updates the label and bar
        ''' value. The percentage slot carries a byte count here, not a percentage.
        ''' </summary>
        Private Sub DownloadWorker_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles DownloadWorker.ProgressChanged
            If TypeOf e.UserState Is Long Then
                PB.Maximum = CInt(CLng(e.UserState))
            ElseIf TypeOf e.UserState Is List(Of DataRow) Then
                Rows = CType(e.UserState, List(Of DataRow))

                LV.Items.Clear()
                For X As Integer = 0 To Rows.Count - 1
                    Dim ext As String = System.IO.Path.GetExtension(Rows(X).Item("FileName")).ToLower
                    Dim IL As New ListViewItem("")

                    ' Icons are cached per lowercase extension. FileIcon receives just the file
                    ' name, which does not exist as a local path, so the shell returns the icon
                    ' for the extension.
                    If Not ImageList1.Images.ContainsKey(ext) Then ImageList1.Images.Add(ext, FileIcon(Rows(X).Item("FileName")))
                    IL.ImageIndex = ImageList1.Images.IndexOfKey(ext)
                    IL.SubItems.Add(Rows(X).Item("FileName"))
                    IL.SubItems.Add(Rows(X).Item("Description"))
                    IL.SubItems.Add(GetFileSizeString(Rows(X).Item("FileSize")))
                    LV.Items.Add(IL)
                Next
            ElseIf TypeOf e.UserState Is DataRow Then
                Dim CurrentRow As DataRow = CType(e.UserState, DataRow)
                Select Case e.ProgressPercentage
                    Case -1
                        lblPB.Text = "Downloading " & CurrentRow.Item("FileName")
                        LV.Items(Rows.IndexOf(CurrentRow)).ForeColor = Color.Blue
                    Case -2
                        LV.Items(Rows.IndexOf(CurrentRow)).ImageIndex = 2
                        LV.Items(Rows.IndexOf(CurrentRow)).ForeColor = Me.ForeColor
                    Case Else
                        PB.Value = e.ProgressPercentage
                End Select
            ElseIf TypeOf e.UserState Is String Then
                lblPB.Text = CStr(e.UserState)
                PB.Value = e.ProgressPercentage
            End If

        End Sub

        ''' <summary>
        ''' On error or cancellation the label shows the aborted message. Otherwise any staged
        ''' entries are written, one per line, to Filelist.dat under the user app-data path and the
        ''' completion text is shown. The button text "Close" then marks the run as finished.
        ''' </summary>
        Private Sub DownloadWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles DownloadWorker.RunWorkerCompleted
            PB.Visible = False
            If e.Error IsNot Nothing OrElse e.Cancelled Then
                lblPB.Text = m_Owner.Update_Aborted_Message_Prompt
                btnCancel.Text = "Close"
                Exit Sub
            End If

            If m_Owner.RestartFiles.Count > 0 Then
                Dim FilelistString As New System.Text.StringBuilder
                For fx As Integer = 0 To m_Owner.RestartFiles.Count - 1
                    FilelistString.AppendLine(m_Owner.RestartFiles.Keys(fx) & "|" & m_Owner.RestartFiles.Values(fx))
                Next
                Dim FilelistPath As String = System.IO.Path.Combine(Application.UserAppDataPath, "Filelist.dat")
                If System.IO.File.Exists(FilelistPath) Then System.IO.File.Delete(FilelistPath)
                System.IO.File.WriteAllText(FilelistPath, FilelistString.ToString)

                lblPB.Text = "Update complete. Application restart required."
            Else
                lblPB.Text = "Update complete."
            End If
            btnCancel.Text = "Close"

        End Sub

        ''' <summary>
        ''' The button's DialogResult is Cancel, so a click also closes the modal dialog. The
        ''' handler adds a cancellation request only while the run has not finished.
        ''' </summary>
        Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
            If Not btnCancel.Text = "Close" Then DownloadWorker.CancelAsync()
        End Sub

        ''' <summary>
        ''' Sequential layout for GetIconInfo's output. The two bitmap handles it receives must be
        ''' deleted by the caller.
        ''' </summary>
        Private Structure ICONINFO
            Public fIcon As Integer
            Public xHotspot As Integer
            Public yHotspot As Integer
            Public hbmMask As System.IntPtr
            Public hbmColor As System.IntPtr
        End Structure

        ''' <summary>
        ''' Fixed-length strings of 260 and 80 characters reproduce the native structure's inline
        ''' buffers so Marshal.SizeOf matches what the shell expects.
        ''' </summary>
        <System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, CharSet:=System.Runtime.InteropServices.CharSet.Auto)> _
        Private Structure SHFILEINFO
            Public hIcon As System.IntPtr          ' : icon 
            Public iIcon As Integer                ' : icon index 
            Public dwAttributes As Integer         ' : SFGAO_ flags 
            <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=260)> <VBFixedString(260)> Public szDisplayName As String
            <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=80)> <VBFixedString(80)> Public szTypeName As String
        End Structure

        ''' <summary>
        ''' Returns a 16x16 bitmap of the shell's small icon for a path. If the colour bitmap has
        ''' fewer than 32 bits per pixel, Icon.ToBitmap is used. Otherwise the pixels are scanned
        ''' for partial alpha, and the raw ARGB pixels are drawn when found or the icon is drawn
        ''' when not. The icon handle is destroyed on both paths.
        ''' </summary>
        Public Function FileIcon(ByVal mPath As String) As Bitmap
            Dim shfi As SHFILEINFO = New SHFILEINFO()
            Dim uFlags As Integer = SHGFI_ICON Or SHGFI_SMALLICON

            If Not (System.IO.File.Exists(mPath) Or System.IO.Directory.Exists(mPath)) Then
                ' add the "use attributes" flag to the dwFileAttribute flags 
                uFlags = uFlags Or SHGFI_USEFILEATTRIBUTES
            End If
            SHGetFileInfo(mPath, 0, shfi, System.Runtime.InteropServices.Marshal.SizeOf(shfi), uFlags)
            Dim iconInfo As ICONINFO = New ICONINFO()
            GetIconInfo(shfi.hIcon, iconInfo)
            Dim bmp As Bitmap = System.Drawing.Bitmap.FromHbitmap(iconInfo.hbmColor)
            ' GetIconInfo creates copies of the icon's bitmaps that the caller owns. FromHbitmap
            ' has already copied the colour one, so both handles can be deleted.
            DeleteObject(iconInfo.hbmColor)
            DeleteObject(iconInfo.hbmMask)

            If System.Drawing.Bitmap.GetPixelFormatSize(bmp.PixelFormat) < 32 Then
                Dim iconBitmap As Bitmap = System.Drawing.Icon.FromHandle(shfi.hIcon).ToBitmap()
                DestroyIcon(shfi.hIcon)
                Return iconBitmap
            End If

            Dim nRect As Rectangle = New Rectangle(0, 0, bmp.Width, bmp.Height)
            Dim bmpData As BitmapData = bmp.LockBits(nRect, ImageLockMode.ReadOnly, bmp.PixelFormat)
            ' Wraps the locked pixel memory without copying and reads it as 32bppArgb so the alpha
            ' bytes become visible. It must be drawn before UnlockBits, which is why the unlock
            ' comes after drawing.
            Dim b As Bitmap = New Bitmap(bmpData.Width, bmpData.Height, bmpData.Stride, PixelFormat.Format32bppArgb, bmpData.Scan0)
            Dim IsAlpha As Boolean = False

            For xL As Integer = 0 To bmpData.Height - 1

                For xP As Integer = 0 To bmpData.Width - 1
                    ' Each pixel sits at Stride times the row plus 4 times the column. An alpha
                    ' strictly between 0 and 255 proves real transparency; pixels that are all 0
                    ' or all 255 do not.
                    Dim nClr As Color = Color.FromArgb(System.Runtime.InteropServices.Marshal.ReadInt32(bmpData.Scan0, bmpData.Stride * xL + 4 * xP))

                    If nClr.A > 0 And nClr.A < 255 Then
                        IsAlpha = True
                        Exit For
                    End If
                Next

                If IsAlpha Then
                    Exit For
                End If
            Next

            Dim retval As Bitmap = New Bitmap(bmp.Width, bmp.Height)
            Dim g As Graphics = Graphics.FromImage(retval)
            g.Clear(Color.Transparent)

            If IsAlpha Then
                g.DrawImage(b, 0, 0)
            Else
                ' Without partial alpha, DrawIcon applies the icon's mask, which gives correct
                ' transparency for icons that have no alpha channel.
                g.DrawIcon(System.Drawing.Icon.FromHandle(shfi.hIcon), 0, 0)
            End If

            g.Dispose()
            bmp.UnlockBits(bmpData)
            DestroyIcon(shfi.hIcon)

            Return retval
        End Function

        ''' <summary>
        ''' Formats a byte count with two decimals. Example: 1536 gives "1.50 KB" and 5242880 gives
        ''' "5.00 MB". The GB case is strictly greater than 1024^3, so exactly 1073741824 falls to
        ''' Case Else and gives "1024.00 MB".
        ''' </summary>
        Private Function GetFileSizeString(ByVal zLen As Integer) As String
            Dim returnString As String = ""
            Select Case zLen
                Case Is < 1024
                    returnString = Format(zLen) & " bytes"
                Case Is < 1024 ^ 2
                    returnString = Format(zLen / 1024, "0.00") & " KB"
                Case Is > 1024 ^ 3
                    returnString = Format(zLen / 1024 ^ 3, "0.00") & " GB"
                Case Else
                    returnString = Format(zLen / 1024 ^ 2, "0.00") & " MB"
            End Select
            Return returnString
        End Function
    End Class
#End Region

End Class
