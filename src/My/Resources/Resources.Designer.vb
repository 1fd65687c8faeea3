Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("WindowsApplication1.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BHconn_popup() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BHconn-popup", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BHconn_popupRDY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BHconn-popupRDY", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BHconn_popupRDY1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BHconn-popupRDY1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BHconn_popupRDY2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BHconn-popupRDY2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BHconn_popupRDY3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BHconn-popupRDY3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BHSSconn_popupRDY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BHSSconn-popupRDY", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BHSSTconn_popupRDY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BHSSTconn-popupRDY", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BIDc() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BIDc", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BIDc1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BIDc1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BIDc2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BIDc2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BIDc21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BIDc21", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BMconn_popupRDY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BMconn-popupRDY", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property C8c() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("C8c", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property C8c2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("C8c2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property flagDE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("flagDE", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property flagEN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("flagEN", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GPSinfo_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GPSinfo_small", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GPSmpx_c() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GPSmpx_c", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GPSmpx_c1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GPSmpx_c1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GPSmpxL_c() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GPSmpxL_c", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GPSsingle_c() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GPSsingle_c", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GPSsingle_c1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GPSsingle_c1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GPSsingle_c2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GPSsingle_c2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property HTconn_popupRDY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HTconn-popupRDY", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property HTconn_popupRDY1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HTconn-popupRDY1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property HTconn_popupRDY2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HTconn-popupRDY2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property HTTconn_popupRDY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HTTconn-popupRDY", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property HTtel_popupRDY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HTtel-popupRDY", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property incognito_smaller() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("incognito_smaller", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog_basiclogo_smaller() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog-basiclogo-smaller", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog11", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog1photo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog1photo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog1photo2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog1photo2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog1small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog1small", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog1small1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog1small1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog2_Pins() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog2-Pins", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog2_single() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog2-single", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog2_single_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog2-single-small", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog2_single_small1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog2-single-small1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog21_2S_2A_Adaptor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog21-2S-2A-Adaptor", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog21_2S_2A_Adaptor_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog21-2S-2A-Adaptor-small", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog21_2S_2A_Adaptor_small1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog21-2S-2A-Adaptor-small1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog21_2S_2A_Adaptor_small2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog21-2S-2A-Adaptor-small2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog21_2S_2A_Adaptor_small3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog21-2S-2A-Adaptor-small3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog21_2S_2A_Adaptor_small4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog21-2S-2A-Adaptor-small4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog21_2S_2A_Adaptor1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog21-2S-2A-Adaptor1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog21_2S_2A_Adaptor2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog21-2S-2A-Adaptor2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog21_2S_2A_Adaptor3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog21-2S-2A-Adaptor3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog21_2S_2A_Adaptor4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog21-2S-2A-Adaptor4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog21_2S_2A_Adaptor5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog21-2S-2A-Adaptor5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog21_Pins() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog21-Pins", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property JLog21_Pins1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JLog21-Pins1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property KLog_Configurator() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("KLog_Configurator", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property P1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property P1c() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P1c", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property P2c() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P2c", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property powercrocoCMT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("powercrocoCMT", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SMmodellbau() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SMmodellbau", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SMmodellbau1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SMmodellbau1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property T() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("T", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tc() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tc", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V4T0adapter() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V4T0adapter", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property V4T0adapter1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("V4T0adapter1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property XBee_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("XBee-small", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
