' Runs once when the application starts. It migrates saved settings first and then reads the
' command-line switches, which either show the configuration dialog and stop startup or set flags
' in AppHelpers.
Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic.ApplicationServices


Namespace My
    
    Partial Friend Class MyApplication
        
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            AppHelpers.ImportSettingsFromXml()

            If e.CommandLine.Count > 0 Then
                ' The dialog opens only when -c is the first argument, compared
                ' case-insensitively. If -c appears later in the list, nothing happens and the
                ' other switches are not checked.
                If e.CommandLine.Contains("-c") Then
                    If LCase(e.CommandLine(0)) = "-c" Then
                        Dim newConfig As New HostForm

                        newConfig.ShowDialog()
                        e.Cancel = True
                    End If
                ElseIf e.CommandLine.Contains("-startupnow") Then
                    AppHelpers.ForceSync = True
                ElseIf e.CommandLine.Contains("-startupbackground") Then
                    AppHelpers.QuietMode = True
                End If
            End If
        End Sub

    End Class
End Namespace
