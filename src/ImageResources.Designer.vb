<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
Friend Module ImageResources
    
    Private resourceMan As Global.System.Resources.ResourceManager
    
    Private resourceCulture As Global.System.Globalization.CultureInfo
    
    '<summary>
    '  Returns the cached ResourceManager instance used by this class.
    '</summary>
    Friend Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("FXNewsAlert.ImageResources", GetType(ImageResources).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function
    
    '<summary>
    '  Returns the culture used for all resource lookups of this strongly typed resource class.
    '</summary>
    Friend Function GetCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function
    
    '<summary>
    '  Overrides the current thread's CurrentUICulture property for all
    '  resource lookups using this strongly typed resource class.
    '</summary>
    Friend Sub SetCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap01() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("calendar_12", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap02() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("calendar_16", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap03() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("calendar_alert_16", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap04() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("calendar_alert_48", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap05() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("calendar_highres_16", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap06() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("calendar_lowres_16", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap07() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("calendar_time_16", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap08() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("calendar_time_48", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap09() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("chart_16", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap10() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("cloud_blue_48", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap11() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("cloud_sun_48", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
    '</summary>
    Friend Function GetIcon() As System.Drawing.Icon
        Dim obj As Object = GetResourceManager().GetObject("earth", resourceCulture)
        Return CType(obj,System.Drawing.Icon)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap12() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("error_16", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap13() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("error_48", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap14() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("exclamation_16", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap15() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("exclamation_48", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap16() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("exclamation_octagon_16", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap17() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("fx_error_32", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap18() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("fx_ok_32", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap19() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("globe_48", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap20() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("globe_green_48", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap21() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("menu_16", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap22() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("money_dollar_48", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap23() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("newspaper_48", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap24() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("note_128", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap25() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("note_16", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap26() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("note_32", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap27() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("package_48", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap28() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("paper_16", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap29() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("paper_search_16", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap30() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("report_16", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap31() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("report_48", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap32() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("report_information_16", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap33() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("report_key_48", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap34() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("report_magnify_etc_48", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap35() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("server_24", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap36() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("server_48", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap37() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("server_red_48", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap38() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("stock_chart_42454", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap39() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("stock_chart_48", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap40() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("stock_chart_64", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
End Module
