' Stands in for the updater's restarter program, whose bytes the update server hands out as Restarter.exe
' (the Updates row of Application_ID 0). Updater.RestartCheck starts it from the Updates folder with the argument
' "<log path>" or "<log path>"|"<exe path>". It reads Filelist.dat beside itself, one line per file as GetUpdates
' writes RestartFiles: <downloaded file>|<destination>, the destination marked * when the file is to be run.
' It puts each file in place (running the marked ones), appends what it did to the log and, when the exe path
' is given, starts the program again.
Module Restarter

    Private LogPath As String = ""

    Sub Main(ByVal args As String())
        Dim parts As String() = String.Join(" ", args).Split("|"c)
        LogPath = parts(0).Trim.Trim(""""c)
        Dim ListPath As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Filelist.dat")
        If File.Exists(ListPath) Then
            For Each Line As String In File.ReadAllLines(ListPath)
                Dim Pair As String() = Line.Split(New Char() {"|"c}, 2)
                If Pair.Length < 2 Then Continue For
                Dim RunIt As Boolean = Pair(1).StartsWith("*")
                Dim Destination As String = Pair(1).TrimStart("*"c)
                Try
                    PutInPlace(Pair(0), Destination)
                    Appendlog("Replaced: " & Destination)
                    If RunIt Then
                        Dim P As Process = Process.Start(New ProcessStartInfo(Destination) With {.UseShellExecute = True})
                        P.WaitForExit()
                        Appendlog("Executed: " & Destination)
                    End If
                Catch ex As Exception
                    Appendlog("Failed: " & Destination & " " & ex.Message)
                End Try
            Next
            File.Delete(ListPath)
        End If
        If parts.Length > 1 Then
            Dim ExePath As String = parts(1).Trim.Trim(""""c)
            Process.Start(New ProcessStartInfo(ExePath) With {.UseShellExecute = True})
            Appendlog("Restarted: " & ExePath)
        End If
    End Sub

    ' The program being updated may still hold the file while it closes: try again for a few seconds.
    Private Sub PutInPlace(ByVal Source As String, ByVal Destination As String)
        Directory.CreateDirectory(Path.GetDirectoryName(Destination))
        For Attempt As Integer = 1 To 20
            Try
                File.Copy(Source, Destination, True)
                File.Delete(Source)
                Exit Sub
            Catch ex As IOException When Attempt < 20
                Threading.Thread.Sleep(500)
            End Try
        Next
    End Sub

    Private Sub Appendlog(ByVal LogEntry As String)
        File.AppendAllText(LogPath, Now.ToString & vbTab & LogEntry & vbNewLine)
    End Sub

End Module
