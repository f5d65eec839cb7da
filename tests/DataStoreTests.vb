Imports System.Data.Odbc
Imports RalbeVo.ws

''' <summary>The company-file session (OdbcDataStore) as a sync run and the settings dialog use it, against the TDS
''' stand-in, and its local sync-state rows.</summary>
Public Class DataStoreTests
    Implements IClassFixture(Of ProgramStandIns)

    Public Sub New(ByVal fixture As ProgramStandIns)
        ProgramSettings.UseStandIns()
        ' Set up as SyncForm's constructor does.
        AppHelpers.Session = New OdbcDataStore
        With AppSettingsAccess.GetSettings()
            AppHelpers.Session.SetUserName(.MYOB_Data_Path)
            AppHelpers.Session.SetDataPath(.MYOB_Path)
            AppHelpers.Session.SetDataSource(.MYOB_User)
            AppHelpers.Session.SetHostName(.MYOB_Password)
        End With
    End Sub

    <Fact>
    Public Sub SyncRunConnectsAndReadsTheCompanyFile()
        Assert.True(AppHelpers.Session.TryConnect(AppSettingsAccess.GetSettings().MYOB_Version, AppSettingsAccess.GetSettings().MYOB_Protocol, True))
        Assert.Equal("Cash Sale", AppHelpers.Session.GetDefaultCardName())
        Using Command As OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand()
            Command.CommandText = "Select NAME From Customer Where CARDID = 101"
            Assert.Equal("Harbour Plumbing", Command.ExecuteScalar())
        End Using
        AppHelpers.Session.CloseConnection()
        Assert.Equal(ConnectionState.Closed, AppHelpers.Session.GetDbConnection().State)
    End Sub

    <Fact>
    Public Sub AnyOtherVersionTextOpensTheAccountRightDriver()
        ' The settings dialog passes its version combo's text, whose items are none of the five labels.
        Assert.True(AppHelpers.Session.TryConnect("Inventory Desc", AppSettingsAccess.GetSettings().MYOB_Protocol, False))
        Assert.StartsWith("DRIVER={MYOB AccountRight v14};", AppHelpers.Session.GetDbConnection().ConnectionString)
        AppHelpers.Session.CloseConnection()
        Assert.Equal(ConnectionState.Closed, AppHelpers.Session.GetDbConnection().State)
    End Sub

    <Fact>
    Public Sub StoppedCompanyFileFailsAndTellsOnlyWhenPrompting()
        Dim Port As String = Environment.GetEnvironmentVariable("TDSPORT")
        Environment.SetEnvironmentVariable("TDSPORT", CStr(FreePort()))
        Try
            Dim Shown As List(Of String) = ClosingMessageBoxes(Sub() Assert.False(AppHelpers.Session.TryConnect(AppSettingsAccess.GetSettings().MYOB_Version, AppSettingsAccess.GetSettings().MYOB_Protocol, True)))
            Assert.Empty(Shown)
            Shown = ClosingMessageBoxes(Sub() Assert.False(AppHelpers.Session.TryConnect("Inventory Desc", AppSettingsAccess.GetSettings().MYOB_Protocol, False)))
            Assert.Equal({"Missing File"}, Shown)
        Finally
            Environment.SetEnvironmentVariable("TDSPORT", Port)
        End Try
    End Sub

    <Fact>
    Public Sub DriverErrorIsLookedUpInTheCompanyFile()
        Assert.True(AppHelpers.Session.TryConnect(AppSettingsAccess.GetSettings().MYOB_Version, AppSettingsAccess.GetSettings().MYOB_Protocol, True))
        Using Command As OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand()
            Command.CommandText = "Select * From NoSuchTable"
            Dim Failure As OdbcException = Assert.Throws(Of OdbcException)(Sub() Command.ExecuteReader())
            Dim Message As String = AppHelpers.Session.GetErrorMessage(Failure)
            Assert.StartsWith(". (1). Report to", Message)
            Assert.EndsWith("SQL error or missing table", Message)
        End Using
        AppHelpers.Session.CloseConnection()
    End Sub

    <Fact>
    Public Sub SyncStateKeepsOneRowPerCustomer()
        Dim Store As OdbcDataStore = AppHelpers.Session
        Store.DataFilePath = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".xml")
        Try
            Assert.True(Store.UpsertFirstEntry(101, "Harbour Plumbing"))
            Assert.False(Store.UpsertFirstEntry(101, "Harbour Plumbing"))
            Assert.True(Store.UpsertFirstEntry(101, "Harbour Plumbing Pty"))
            Store.SaveFirstEntry(101, "Harbour Plumbing Pty")
            Store.SaveFirstEntry(102, "Bluegum Cafe")
            Assert.Equal(2, Store.Data.Tables("NumericSettings").Rows.Count)
            Assert.False(Store.UpsertFirstEntry(101, "Harbour Plumbing Pty"))
            ' The next start reads the saved file back (its values come back as text).
            Store.SaveData()
            Dim NextRun As New OdbcDataStore
            NextRun.Data.ReadXml(Store.DataFilePath)
            Assert.False(NextRun.UpsertFirstEntry(102, "Bluegum Cafe"))
            NextRun.SaveFirstEntry(102, "Bluegum")
            Assert.Equal(2, NextRun.Data.Tables("NumericSettings").Rows.Count)
        Finally
            File.Delete(Store.DataFilePath)
        End Try
    End Sub

    ''' <summary>Runs the action and clicks OK on each message box it shows, as a user would; returns their titles.</summary>
    Private Function ClosingMessageBoxes(ByVal action As Action) As List(Of String)
        Dim Titles As New List(Of String)
        Using Clicker As New Timer With {.Interval = 200}
            AddHandler Clicker.Tick, Sub()
                                         For Each Box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso TypeOf f.AcceptButton Is Button).ToList()
                                             Titles.Add(Box.Text)
                                             CType(Box.AcceptButton, Button).PerformClick()
                                         Next
                                     End Sub
            Clicker.Start()
            action()
        End Using
        Return Titles
    End Function
End Class
