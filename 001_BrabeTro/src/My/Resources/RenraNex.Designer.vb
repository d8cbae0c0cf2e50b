Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Class RenraNex
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("BrabeTro.RenraNex", GetType(RenraNex).Assembly)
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
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Point similar to (Ninguna) &lt;System.Drawing.Point&gt;.
        '''</summary>
        Friend Shared ReadOnly Property Ayuda_TrayLocation() As System.Drawing.Point
            Get
                Dim obj As Object = ResourceManager.GetObject("Ayuda.TrayLocation", resourceCulture)
                If (Not (obj) Is Nothing) Then
                    Return CType(obj,System.Drawing.Point)
                Else
                    Return CType(Nothing,System.Drawing.Point)
                End If
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Point similar to (Ninguna) &lt;System.Drawing.Point&gt;.
        '''</summary>
        Friend Shared ReadOnly Property CartaBanca_TrayLocation() As System.Drawing.Point
            Get
                Dim obj As Object = ResourceManager.GetObject("CartaBanca.TrayLocation", resourceCulture)
                If (Not (obj) Is Nothing) Then
                    Return CType(obj,System.Drawing.Point)
                Else
                    Return CType(Nothing,System.Drawing.Point)
                End If
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property CartaFondo_Image() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CartaFondo.Image", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Point similar to (Ninguna) &lt;System.Drawing.Point&gt;.
        '''</summary>
        Friend Shared ReadOnly Property CartaJugada1_TrayLocation() As System.Drawing.Point
            Get
                Dim obj As Object = ResourceManager.GetObject("CartaJugada1.TrayLocation", resourceCulture)
                If (Not (obj) Is Nothing) Then
                    Return CType(obj,System.Drawing.Point)
                Else
                    Return CType(Nothing,System.Drawing.Point)
                End If
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Point similar to (Ninguna) &lt;System.Drawing.Point&gt;.
        '''</summary>
        Friend Shared ReadOnly Property CartaJugada2_TrayLocation() As System.Drawing.Point
            Get
                Dim obj As Object = ResourceManager.GetObject("CartaJugada2.TrayLocation", resourceCulture)
                If (Not (obj) Is Nothing) Then
                    Return CType(obj,System.Drawing.Point)
                Else
                    Return CType(Nothing,System.Drawing.Point)
                End If
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property Imagen2_BackgroundImage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Imagen2.BackgroundImage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Point similar to (Ninguna) &lt;System.Drawing.Point&gt;.
        '''</summary>
        Friend Shared ReadOnly Property MainMenu1_TrayLocation() As System.Drawing.Point
            Get
                Dim obj As Object = ResourceManager.GetObject("MainMenu1.TrayLocation", resourceCulture)
                If (Not (obj) Is Nothing) Then
                    Return CType(obj,System.Drawing.Point)
                Else
                    Return CType(Nothing,System.Drawing.Point)
                End If
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Point similar to (Ninguna) &lt;System.Drawing.Point&gt;.
        '''</summary>
        Friend Shared ReadOnly Property SaveFileDialog_TrayLocation() As System.Drawing.Point
            Get
                Dim obj As Object = ResourceManager.GetObject("SaveFileDialog.TrayLocation", resourceCulture)
                If (Not (obj) Is Nothing) Then
                    Return CType(obj,System.Drawing.Point)
                Else
                    Return CType(Nothing,System.Drawing.Point)
                End If
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Point similar to (Ninguna) &lt;System.Drawing.Point&gt;.
        '''</summary>
        Friend Shared ReadOnly Property Temporizador_TrayLocation() As System.Drawing.Point
            Get
                Dim obj As Object = ResourceManager.GetObject("Temporizador.TrayLocation", resourceCulture)
                If (Not (obj) Is Nothing) Then
                    Return CType(obj,System.Drawing.Point)
                Else
                    Return CType(Nothing,System.Drawing.Point)
                End If
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.__ComObject.
        '''</summary>
        Friend Shared ReadOnly Property WebPropaganda_OcxState() As Object
            Get
                Dim obj As Object = ResourceManager.GetObject("WebPropaganda.OcxState", resourceCulture)
                Return obj
            End Get
        End Property
    End Class
End Namespace
