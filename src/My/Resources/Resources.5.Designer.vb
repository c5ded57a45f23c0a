Namespace My.Resources
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '<summary>
        '  Returns the cached ResourceManager instance used by this class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '<summary>
        '  Overrides the current thread's CurrentUICulture property for all
        '  resource lookups using this strongly typed resource class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '</summary>
        Friend ReadOnly Property kisspng_web_scraping_computer_icons_link_scraping_lightni_3ad17c161376383_3005237515221814061636() As _
        Global.System.Drawing.Icon
            Get
                Dim obj As Object = Global.My.Resources.ResourceManager.GetObject("kisspng_web_scraping_computer_icons_link_scraping_lightni_3ad17c161376383_3005" &Global.Microsoft.VisualBasic.ChrW(50)&"3"&Global.Microsoft.VisualBasic.ChrW(55)&"52"&Global.Microsoft.VisualBasic.ChrW(49)&"5"&Global.Microsoft.VisualBasic.ChrW(50)&"2"&Global.Microsoft.VisualBasic.ChrW(50)&"18"&Global.Microsoft.VisualBasic.ChrW(49)&"4"&Global.Microsoft.VisualBasic.ChrW(48)&"6"&Global.Microsoft.VisualBasic.ChrW(49)&"_"&Global.Microsoft.VisualBasic.ChrW(51), resourceCulture)
                Return CType(obj,Global.System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
