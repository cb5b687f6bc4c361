Namespace My.Resources

    ''' <summary>
    '''  The project's strings (My/Resources.resx), one read-only property each.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("FXNewsAlert.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property smtp_server() As String
            Get
                Return ResourceManager.GetString("smtp_server", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property from_address() As String
            Get
                Return ResourceManager.GetString("from_address", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property none() As String
            Get
                Return ResourceManager.GetString("none", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property statup_string() As String
            Get
                Return ResourceManager.GetString("statup_string", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property send_alert_error() As String
            Get
                Return ResourceManager.GetString("send_alert_error", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property subject_separator() As String
            Get
                Return ResourceManager.GetString("subject_separator", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property subject_separator2() As String
            Get
                Return ResourceManager.GetString("subject_separator2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property subject_separator3() As String
            Get
                Return ResourceManager.GetString("subject_separator3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property body_header() As String
            Get
                Return ResourceManager.GetString("body_header", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property newLine() As String
            Get
                Return ResourceManager.GetString("newLine", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property same_time_events() As String
            Get
                Return ResourceManager.GetString("same_time_events", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property same_time_events2() As String
            Get
                Return ResourceManager.GetString("same_time_events2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property scheduled_notes() As String
            Get
                Return ResourceManager.GetString("scheduled_notes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mail_signature() As String
            Get
                Return ResourceManager.GetString("mail_signature", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property not_investment_advice() As String
            Get
                Return ResourceManager.GetString("not_investment_advice", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strdateShortTime() As String
            Get
                Return ResourceManager.GetString("strdateShortTime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_root_dir() As String
            Get
                Return ResourceManager.GetString("sound_root_dir", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property error_sound_file() As String
            Get
                Return ResourceManager.GetString("error_sound_file", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property check_upcomingnews() As String
            Get
                Return ResourceManager.GetString("check_upcomingnews", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property webRedirect1() As String
            Get
                Return ResourceManager.GetString("webRedirect1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property narwahl_beta_site() As String
            Get
                Return ResourceManager.GetString("narwahl_beta_site", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_00() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_00", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_01() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_02() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_03() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_04() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_05() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_06() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_07() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_08() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_09() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_10() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_11() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_12() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_13() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_13", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_14() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_14", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_15() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_15", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_16() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_16", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_17() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_17", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_18() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_18", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_19() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_19", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_20() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_20", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_21() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_21", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_22() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_22", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fxRatesTime_23() As String
            Get
                Return ResourceManager.GetString("fxRatesTime_23", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
