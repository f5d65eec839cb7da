Imports RalbeVo.ws

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>SyncForm's start-up checks (its constructor) against the stand-ins.</summary>
Public Class StartupTests
    Implements IClassFixture(Of ProgramStandIns)

    Private ReadOnly StandIns As ProgramStandIns

    Public Sub New(ByVal fixture As ProgramStandIns)
        StandIns = fixture
        ProgramSettings.UseStandIns()
    End Sub

    <Fact>
    Public Sub StartsToTheTrayAndSchedulesWhenTheLoginIsAccepted()
        Using Form As New SyncForm
            Assert.NotEqual(0, AppHelpers.Store.GetUserId())
            Assert.True(Form.TrayIcon.Visible)
            Assert.True(Form.ScheduleTimer.Enabled)
            Assert.Equal(5 * 60000, Form.ScheduleTimer.Interval)
        End Using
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
            .MYOB_User = "Administrator;UID=Administrator"
            .MYOB_Password = ""
            .MYOB_Version = "Account Right"
            .MYOB_Protocol = "Clearwater"
            .ScheduleEnabled = True
            .ScheduleInterval = 5
        End With
    End Sub
End Module
