Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("EasySet_Xpress.Resources", GetType(Resources).Assembly)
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
        
        Friend ReadOnly Property B121x64Green() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B121x64Green", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B121x64GreenRound() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B121x64GreenRound", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B121x64GreenWhite() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B121x64GreenWhite", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B121x64Orange() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B121x64Orange", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B121x64OrangeRound() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B121x64OrangeRound", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B121x64OrangeWhite() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B121x64OrangeWhite", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B196x28Green() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B196x28Green", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B269x28Green() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B269x28Green", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B269x28Trans() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B269x28Trans", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B28x28Green() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B28x28Green", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B28x28GreenWhite() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B28x28GreenWhite", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B28x28Orange() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B28x28Orange", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B428x28Green() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B428x28Green", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B70x35Green() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B70x35Green", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B70x35Orange() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B70x35Orange", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B80x40Green() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B80x40Green", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B80x40GreenRounded() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B80x40GreenRounded", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B80x40GreenWhite() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B80x40GreenWhite", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B80x40GreenWhite1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B80x40GreenWhite1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B80x40GreenWhite2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B80x40GreenWhite2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B80x40GreenWhiteRounded() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B80x40GreenWhiteRounded", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B80x40Orange() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B80x40Orange", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B80x40OrangeWhite() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B80x40OrangeWhite", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BarcodeBlur1D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BarcodeBlur1D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BarcodeBlur2D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BarcodeBlur2D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property button__5_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button (5)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property DocumentBackGround() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DocumentBackGround", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property EasySetDB() As String
            Get
                Return ResourceManager.GetString("EasySetDB", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property magnify20x20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("magnify20x20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property N_ScanHubDll() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("N_ScanHubDll", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property N_ScanHubLib() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("N_ScanHubLib", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property Callanex_AIDC_main_logo_white() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Callanex-AIDC-main-logo-white", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Callanex_full_logo_White_background() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Callanex full logo White background", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property callanex_logo_transparant_no_made_simple() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("callanex logo transparant no made simple", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Noread() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Noread", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PNG_Callanex_EMEA_logo_white_orange() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PNG-Callanex_EMEA_logo-white-orange", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property resize_bottom_right() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resize-bottom-right", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property zint_exe() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("zint_exe", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
    End Module
End Namespace
