Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        ''' <summary>
        ''' Synchronized makes property access on this single shared instance thread-safe.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    ''' <summary>
    ''' Becomes True once AutoSaveSettings is attached to the application's Shutdown event. It is
    ''' only set inside the lock and never reset, so the handler is attached at most once per
    ''' process.
    ''' </summary>
    Private Shared addedHandler As Boolean

    ''' <summary>
    ''' Lock object used only by Default to serialize attaching the Shutdown handler. It guards
    ''' nothing else, so settings reads and writes never wait on it.
    ''' </summary>
    Private Shared addedHandlerLockObject As New Object

    ''' <summary>
    ''' Handler for My.Application.Shutdown, attached the first time Default is read. If nothing
    ''' ever reads Default, the handler is never attached and nothing is saved on exit.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        ' MyApplication sets this True, so settings are saved when the application shuts down.
        If My.Application.SaveMySettingsOnExit Then
            ' Save writes the user-scoped values through the settings provider and first raises
            ' SettingsSaving, which runs SaveDefaultValues below on this same shared instance.
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        ''' <summary>
        ''' Shared entry point for the settings. Every call returns the one synchronized instance,
        ''' and in WindowsForms builds the first call also hooks the save-on-exit handler.
        ''' </summary>
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               ' Checked again inside the lock so two threads first reading Default together
               ' cannot both attach the shutdown handler, which would save twice.
               If Not addedHandler Then
                    ' Only reached while the flag is still False, so once the handler is attached,
                    ' later reads return without ever taking the lock.
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            ' The handler is attached before the flag is set. If AddHandler
                            ' throws, the flag stays False, and a later read of Default tries
                            ' again instead of silently skipping the save.
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                ' Returns the wrapper made by Synchronized, not a fresh MySettings, so every
                ' caller shares one set of values and one save.
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' Mono saves a setting that still holds its default value as an empty value, which the next start
        ''' reads as empty; giving each loaded value to itself first makes it save the value itself.
        ''' </summary>
        Private Sub SaveDefaultValues(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            ' Runs on every Save, whether it comes from the shutdown handler or from a direct
            ' call. This handler never sets e.Cancel, so it does not stop the save.
            For Each value As Global.System.Configuration.SettingsPropertyValue In PropertyValues
                ' Setting PropertyValue, even to the object it already holds, marks the entry as
                ' changed and no longer using its default. The provider then writes the actual
                ' value.
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
        
        ''' <summary>
        ''' Each property reads and writes the base indexer by a name string, which must match the
        ''' property name exactly. The getter's CType unboxes the stored object to the declared
        ''' type. User scope makes the setting per-user and writable, and Save persists it.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property TZListSetting() As Integer
            Get
                ' When no saved value exists, the settings provider converts the default text 0
                ' into the Integer 0.
                Return CType(Me("TZListSetting"),Integer)
            End Get
            Set
                Me("TZListSetting") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any Integer is stored as given. Like every property here, no range or allowed values are
        ''' checked.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property DSTSetting() As Integer
            Get
                Return CType(Me("DSTSetting"),Integer)
            End Get
            Set
                Me("DSTSetting") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Declared as Double rather than Integer, so a fractional value such as 5.5 keeps its
        ''' fraction through a save and reload.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property UserTimeZoneSetting() As Double
            Get
                Return CType(Me("UserTimeZoneSetting"),Double)
            End Get
            Set
                Me("UserTimeZoneSetting") = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Point type converter turns the default text "0, 0" into a Point with X = 0 and Y =
        ''' 0.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property FormLocationSetting() As Global.System.Drawing.Point
            Get
                ' Point is a value type, so callers get a copy. Changing its X or Y does not
                ' change the stored setting until the whole Point is assigned back.
                Return CType(Me("FormLocationSetting"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FormLocationSetting") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Starts at 15 when no user value has been saved.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("15")>  _
        Public Property CandleAlarmSetting() As Integer
            Get
                Return CType(Me("CandleAlarmSetting"),Integer)
            End Get
            Set
                Me("CandleAlarmSetting") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Starts at 1 when no user value has been saved.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property UserAlarmTimeSetting() As Integer
            Get
                Return CType(Me("UserAlarmTimeSetting"),Integer)
            End Get
            Set
                Me("UserAlarmTimeSetting") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Starts at 60 when no user value has been saved.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("60")>  _
        Public Property AlarmRepeatSetting() As Integer
            Get
                Return CType(Me("AlarmRepeatSetting"),Integer)
            End Get
            Set
                Me("AlarmRepeatSetting") = value
            End Set
        End Property
        
        ''' <summary>
        ''' The string is returned exactly as stored. CType on a String value is only a reference
        ''' cast and converts nothing.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CurrencySetting() As String
            Get
                Return CType(Me("CurrencySetting"),String)
            End Get
            Set
                Me("CurrencySetting") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ImpactSetting() As String
            Get
                Return CType(Me("ImpactSetting"),String)
            End Get
            Set
                Me("ImpactSetting") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Defaults to the literal text N/A, so code reading it gets a non-empty value before the
        ''' user has ever chosen a file.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N/A")>  _
        Public Property UserSoundFileLocationSetting() As String
            Get
                Return CType(Me("UserSoundFileLocationSetting"),String)
            End Get
            Set
                Me("UserSoundFileLocationSetting") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Starts at 50 when no user value has been saved. The value is stored as given, with no
        ''' clamping here.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("50")>  _
        Public Property VolumeSetting() As Integer
            Get
                Return CType(Me("VolumeSetting"),Integer)
            End Get
            Set
                Me("VolumeSetting") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer kept per user, starting at 0. Nothing here ties it to how many radio buttons
        ''' exist.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ChosenDefaultSoundRdBtnSetting() As Integer
            Get
                Return CType(Me("ChosenDefaultSoundRdBtnSetting"),Integer)
            End Get
            Set
                Me("ChosenDefaultSoundRdBtnSetting") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer kept per user, starting at 0, and stored as given.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property WebsiteRdBtnSetting() As Integer
            Get
                Return CType(Me("WebsiteRdBtnSetting"),Integer)
            End Get
            Set
                Me("WebsiteRdBtnSetting") = value
            End Set
        End Property
        
        ''' <summary>
        ''' User-chosen text, returned unchanged, with no format check here.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property UserWebsiteSetting() As String
            Get
                Return CType(Me("UserWebsiteSetting"),String)
            End Get
            Set
                Me("UserWebsiteSetting") = value
            End Set
        End Property
        
        ''' <summary>
        ''' The password of the mail account AlertMailer sends from: by default the program's own
        ''' account's, which its resources held before; the user's settings may give another.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("fxnewsalert")>  _
        Public Property SmtpPasswordSetting() As String
            Get
                ' Returns whatever text the user's settings hold, and Save writes it back the same
                ' way.
                Return CType(Me("SmtpPasswordSetting"),String)
            End Get
            Set
                Me("SmtpPasswordSetting") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept per user, so the user's settings can point it to another feed address. The getter
        ''' returns the stored text unchanged.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://nfs.faireconomy.media/ff_calendar_thisweek.xml")>  _
        Public Property NewsFeedLocationSetting() As String
            Get
                Return CType(Me("NewsFeedLocationSetting"),String)
            End Get
            Set
                Me("NewsFeedLocationSetting") = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like the feed address, this is per-user text that Save writes back as given.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://product-page.example/date/")>  _
        Public Property InternetDateLocationSetting() As String
            Get
                Return CType(Me("InternetDateLocationSetting"),String)
            End Get
            Set
                Me("InternetDateLocationSetting") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    ''' <summary>
    ''' HideModuleName lets callers write My.Settings without naming this module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        ''' <summary>
        ''' Each read goes through MySettings.Default, so the first read in a WindowsForms build
        ''' also attaches the save-on-exit handler.
        ''' </summary>
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.FXNewsAlert.My.MySettings
            Get
                ' Always the same shared instance.
                Return Global.FXNewsAlert.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
