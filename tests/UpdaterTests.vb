Imports System.ComponentModel
Imports System.Data.SqlClient
Imports GarsaLix.LiveUpdate

''' <summary>Starts the TDS stand-in (stubs/TdsServer) on a free port with a fresh database made from updates.sql and
''' the built restarter as the Restarter.exe row; stops it and removes the database at the end.</summary>
Public Class UpdateServerFixture
    Implements IDisposable

    Public ReadOnly Home As String
    Public ReadOnly FileNames As New List(Of String)
    Private ReadOnly DbDir As String = Path.Combine(Path.GetTempPath(), "upd-" & Guid.NewGuid.ToString("N"))
    Private ReadOnly Server As Process

    Public Sub New()
        Dim Port As Integer = FreePort()
        Directory.CreateDirectory(DbDir)
        Server = Start("TdsServer", String.Format("{0} ""{1}"" ""{2}"" --blob ""Updates.DataZip:FileName=Restarter.exe:{3}""", Port,
            Path.Combine(DbDir, "updates.db"), Path.Combine(Root, "stubs/TdsServer/updates.sql"), Path.Combine(Root, "stubs/Restarter/bin/Debug/net48/Restarter.exe")))
        Home = "Server=127.0.0.1," & Port & ";Database=Updates;User ID=sa;Password=sa"
        Using Connection As New SqlConnection(Home), Command As New SqlCommand("SELECT FileName FROM Updates WHERE Application_ID = -1 AND Status <> 1", Connection)
            Connection.Open()
            Using Reader As SqlDataReader = Command.ExecuteReader()
                While Reader.Read()
                    FileNames.Add(Reader.GetString(0))
                End While
            End Using
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        [Stop](Server)
        Directory.Delete(DbDir, True)
    End Sub
End Class

''' <summary>The updater's public jobs against the update rows of application -1 in the TDS stand-in. The updater writes
''' Revision.dat and the files without AltPath beside the calling assembly (this test build's folder) and its downloads
''' under Application.UserAppDataPath\Updates: each test starts and ends without them.</summary>
Public Class UpdaterTests
    Implements IClassFixture(Of UpdateServerFixture), IDisposable

    Private ReadOnly Server As UpdateServerFixture
    Private ReadOnly AppDir As String = Path.GetDirectoryName(New Uri(GetType(UpdaterTests).Assembly.CodeBase).LocalPath)
    Private ReadOnly UpdateDir As String = Path.Combine(Application.UserAppDataPath, "Updates")
    Private ReadOnly LogPath As String = Path.Combine(AppDir, "Updates.log")

    Public Sub New(ByVal fixture As UpdateServerFixture)
        Server = fixture
        Clean()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Clean()
    End Sub

    Private Sub Clean()
        For Each Name As String In Server.FileNames.Concat({"Revision.dat", "Updates.log"})
            File.Delete(Path.Combine(AppDir, Name))
        Next
        If Directory.Exists(UpdateDir) Then Directory.Delete(UpdateDir, True)
    End Sub

    Private Function NewUpdater() As Updater
        Dim U As New Updater
        U.Home = Server.Home
        U.Silent = True
        Return U
    End Function

    Private Function Worker() As BackgroundWorker
        Return New BackgroundWorker With {.WorkerReportsProgress = True}
    End Function

    Private Function RowsWith(ByVal Table As DataTable, ByVal Overwritable As Boolean, ByVal Runnable As Boolean) As DataRow
        Return Table.Select(String.Format("Overwritable = {0} AND Runnable = {1}", Overwritable, Runnable)).First
    End Function

    ' Downloads the updates and lets the restarter put the waiting files in place, as closing the program would.
    Private Function UpdateAndRestart() As Updater
        Dim U As Updater = NewUpdater()
        U.GetUpdates(Worker())
        Assert.True(U.RestartCheck(True, False))
        Dim Waited As Integer = 0
        Do While File.Exists(Path.Combine(UpdateDir, "Filelist.dat")) AndAlso Waited < 30000
            Threading.Thread.Sleep(200)
            Waited += 200
        Loop
        Return U
    End Function

    <Fact>
    Public Sub GetHashIsBase64OfMd5()
        Dim FilePath As String = Path.GetTempFileName()
        File.WriteAllText(FilePath, "abc")
        ' MD5("abc") = 900150983cd24fb0d6963f7d28e17f72
        Assert.Equal("kAFQmDzST7DWlj99KOF/cg==", NewUpdater().GetHash(FilePath))
        Assert.Equal("kAFQmDzST7DWlj99KOF/cg==", NewUpdater().GetHash(Text.Encoding.ASCII.GetBytes("abc")))
        File.Delete(FilePath)
    End Sub

    <Fact>
    Public Sub VeltatiaITEncryptsWithTheIdentifierAndDecryptsBack()
        Dim U As Updater = NewUpdater()
        Dim Secret As String = U.VeltatiaIT("Server=127.0.0.1,1433")
        Assert.StartsWith("V9szVfRXwOqfFkcommosfA==", Secret)
        Assert.Equal("Server=127.0.0.1,1433", U.VeltatiaIT(Secret))
        Assert.Equal("", U.VeltatiaIT("V9szVfRXwOqfFkcommosfA==bm90IGEgY2lwaGVy"))
    End Sub

    <Fact>
    Public Sub UpdatesAvailableOnAFreshInstall()
        Dim RequiresRestart As Boolean
        Assert.True(NewUpdater().UpdatesAvailable(RequiresRestart))
        Assert.True(RequiresRestart)
    End Sub

    <Fact>
    Public Sub GetUpdateListNamesTheMissingFiles()
        Assert.Equal(Server.FileNames.OrderBy(Function(N) N), NewUpdater().GetUpdateList().OrderBy(Function(N) N))
    End Sub

    <Fact>
    Public Sub GetUpdateRowsMarksNewerRowsWithTheirSize()
        Dim Rows As DataTable = NewUpdater().GetUpdateRows()
        Assert.Equal(Server.FileNames.Count, Rows.Select("Newer = 1").Length)
        Assert.All(Rows.Rows.Cast(Of DataRow), Sub(R) Assert.True(CLng(R("FileSize")) > 0))
    End Sub

    <Fact>
    Public Sub GetUpdatesDownloadsAndQueuesFilesInUse()
        Dim U As Updater = NewUpdater()
        Dim Rows As DataTable = U.GetUpdateRows()
        Dim Progress As New List(Of Object)
        Dim W As BackgroundWorker = Worker()
        AddHandler W.ProgressChanged, Sub(s, e) Progress.Add(e.UserState)
        U.GetUpdates(W)

        Dim Plain As DataRow = RowsWith(Rows, True, False)
        Assert.Equal(Plain("Filehash"), U.GetHash(Path.Combine(AppDir, Plain("FileName"))))
        Dim InUse As DataRow = RowsWith(Rows, False, False)
        Dim Waiting As String = Path.Combine(UpdateDir, InUse("FileName"))
        Assert.Equal(InUse("Filehash"), U.GetHash(Waiting))
        Assert.False(File.Exists(Path.Combine(AppDir, InUse("FileName"))))
        Assert.Equal(Path.Combine(AppDir, InUse("FileName")), U.RestartFiles(Waiting))
        Assert.Contains(Waiting & "|" & Path.Combine(AppDir, InUse("FileName")), File.ReadAllLines(Path.Combine(UpdateDir, "Filelist.dat")))
        Assert.True(File.Exists(Path.Combine(UpdateDir, "Restarter.exe")))
        Assert.Equal(CDbl(Rows.Compute("MAX(Revision)", "")), CDbl(File.ReadAllText(Path.Combine(AppDir, "Revision.dat"))))
        Assert.Equal("Application restart required.", Progress.Last)
    End Sub

    <Fact>
    Public Sub RestartCheckStartsTheRestarterThatPutsWaitingFilesInPlace()
        Assert.False(NewUpdater().RestartCheck(True, False))
        Dim U As Updater = UpdateAndRestart()
        For Each Waiting As KeyValuePair(Of String, String) In U.RestartFiles
            Assert.True(File.Exists(Waiting.Value.TrimStart("*"c)))
            Assert.False(File.Exists(Waiting.Key))
        Next
        Assert.Contains("Replaced: ", File.ReadAllText(LogPath))
        Assert.False(NewUpdater().UpdatesAvailable())
    End Sub

    <Fact>
    Public Sub NoUpdatesPastTheNewestRevision()
        File.WriteAllText(Path.Combine(AppDir, "Revision.dat"), "3")
        Assert.False(NewUpdater().UpdatesAvailable())
        Assert.Empty(NewUpdater().GetUpdateRows().Select("Newer = 1"))
    End Sub

    <Fact>
    Public Sub UnderACommaDecimalCultureAFractionalRevisionStillFindsTheNewerRows()
        Dim Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            File.WriteAllText(Path.Combine(AppDir, "Revision.dat"), "1,5")
            Assert.True(NewUpdater().UpdatesAvailable())
            Assert.Equal(Server.FileNames.Count, NewUpdater().GetUpdateRows().Select("Newer = 1").Length)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Culture
        End Try
    End Sub

    <Fact>
    Public Sub AtTheSameRevisionAMissingFileCountsUnlessRunnable()
        File.WriteAllText(Path.Combine(AppDir, "Revision.dat"), "2")
        Dim Rows As DataTable = NewUpdater().GetUpdateRows()
        For Each R As DataRow In Rows.Rows
            Assert.Equal(Not CBool(R("Runnable")), Not IsDBNull(R("Newer")))
        Next
    End Sub

    <Fact>
    Public Sub AtTheSameRevisionAChangedFileCountsAndNeedsARestartUnlessOverwritable()
        UpdateAndRestart()
        Dim Rows As DataTable = NewUpdater().GetUpdateRows()
        Dim RequiresRestart As Boolean
        File.AppendAllText(Path.Combine(AppDir, RowsWith(Rows, True, False)("FileName")), "changed")
        Assert.True(NewUpdater().UpdatesAvailable(RequiresRestart))
        Assert.False(RequiresRestart)
        File.AppendAllText(Path.Combine(AppDir, RowsWith(Rows, False, False)("FileName")), "changed")
        Assert.True(NewUpdater().UpdatesAvailable(RequiresRestart))
        Assert.True(RequiresRestart)
    End Sub
End Class
