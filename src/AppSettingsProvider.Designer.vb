<Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Module AppSettingsProvider
    
    Friend Function GetSettings() As Global.FXNewsAlert.My.MySettings
        Return Global.FXNewsAlert.My.MySettings.Default
    End Function
End Module
