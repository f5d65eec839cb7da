''' <summary>
''' Returns the application's shared default My.MySettings instance, so other code reads every
''' setting through GetSettings.
''' </summary>
<HideModuleName()>
<DebuggerNonUserCode()>
Friend Module AppSettingsAccess
    Friend Function GetSettings() As My.MySettings
        Return My.MySettings.Default
    End Function
End Module
