Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SyteTia.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property cadenaoriginal_2_2() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("cadenaoriginal_2_2", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property cadenaoriginal_3_2() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("cadenaoriginal_3_2", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property cfdv22() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("cfdv22", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property cfdv32() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("cfdv32", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property detallista() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("detallista", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property divisas() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("divisas", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property donat11() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("donat11", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property ecb() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("ecb", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property ecc() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("ecc", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property iedu() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("iedu", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property implocal() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("implocal", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property leyendasFisc() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("leyendasFisc", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property libeay32() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("libeay32", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property nomina11() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("nomina11", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property nomina111() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("nomina111", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property openssl() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("openssl", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property pfic() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("pfic", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property psgcfdsp() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("psgcfdsp", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property psgecfd() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("psgecfd", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property ssleay32() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("ssleay32", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property terceros11() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("terceros11", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property TuristaPasajeroExtranjero() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("TuristaPasajeroExtranjero", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property utilerias() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("utilerias", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property ventavehiculos() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("ventavehiculos", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
    End Module
End Namespace
