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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("CalraVik.Resources", GetType(Resources).Assembly)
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
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property devcon_exe() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("devcon_exe", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property InstallUpdateCapsule() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("InstallUpdateCapsule", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Beltaro1020_8300_delta_cat() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Beltaro1020_8300_delta_cat", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Beltaro1020_8300_InsydeSystemFirmware_bin() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Beltaro1020_8300_InsydeSystemFirmware_bin", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Beltaro1020_8300_InsydeSystemFirmware_inf() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Beltaro1020_8300_InsydeSystemFirmware_inf", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Beltaro1020_8350_delta_cat() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Beltaro1020_8350_delta_cat", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Beltaro1020_8350_InsydeSystemFirmware_bin() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Beltaro1020_8350_InsydeSystemFirmware_bin", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Beltaro1020_8350_InsydeSystemFirmware_inf() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Beltaro1020_8350_InsydeSystemFirmware_inf", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Beltaro1020E_delta_cat() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Beltaro1020E_delta_cat", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Beltaro1020E_InsydeSystemFirmware_bin() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Beltaro1020E_InsydeSystemFirmware_bin", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Beltaro1020E_InsydeSystemFirmware_inf() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Beltaro1020E_InsydeSystemFirmware_inf", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Beltaro820_8300_delta_cat() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Beltaro820_8300_delta_cat", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Beltaro820_8300_InsydeSystemFirmware_bin() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Beltaro820_8300_InsydeSystemFirmware_bin", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Beltaro820_8300_InsydeSystemFirmware_inf() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Beltaro820_8300_InsydeSystemFirmware_inf", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Beltaro820_delta_cat() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Beltaro820_delta_cat", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Beltaro820_InsydeSystemFirmware_bin() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Beltaro820_InsydeSystemFirmware_bin", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Beltaro820_InsydeSystemFirmware_inf() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Beltaro820_InsydeSystemFirmware_inf", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property CalraVik_exe_config() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("CalraVik_exe_config", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property
    End Module
End Namespace
