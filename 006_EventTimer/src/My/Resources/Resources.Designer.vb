Option Strict On
Option Explicit On


Namespace My.Resources
   
   <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
    Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

      Private resourceMan As Global.System.Resources.ResourceManager

      Private resourceCulture As Global.System.Globalization.CultureInfo

      '<summary>
      '  Returns the cached ResourceManager instance used by this class.
      '</summary>
      <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
      Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
         Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
               Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("EventTimer.Resources", GetType(Resources).Assembly)
               resourceMan = temp
            End If
            Return resourceMan
         End Get
      End Property

      '<summary>
      '  Overrides the current thread's CurrentUICulture property for all
      '  resource lookups using this strongly typed resource class.
      '</summary>
      <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
      Friend Property Culture() As Global.System.Globalization.CultureInfo
         Get
            Return resourceCulture
         End Get
         Set(ByVal value As Global.System.Globalization.CultureInfo)
            resourceCulture = value
         End Set
      End Property

      Friend ReadOnly Property MenuPlay() As System.Drawing.Bitmap
         Get
            Dim obj As Object = ResourceManager.GetObject("MenuPlay", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
         End Get
      End Property

      Friend ReadOnly Property MenuPause() As System.Drawing.Bitmap
         Get
            Dim obj As Object = ResourceManager.GetObject("MenuPause", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
         End Get
      End Property

      Friend ReadOnly Property play_active() As System.Drawing.Bitmap
         Get
            Dim obj As Object = ResourceManager.GetObject("play_active", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
         End Get
      End Property

      Friend ReadOnly Property pause_active() As System.Drawing.Bitmap
         Get
            Dim obj As Object = ResourceManager.GetObject("pause_active", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
         End Get
      End Property

      Friend ReadOnly Property play_hover() As System.Drawing.Bitmap
         Get
            Dim obj As Object = ResourceManager.GetObject("play_hover", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
         End Get
      End Property

      Friend ReadOnly Property pause_hover() As System.Drawing.Bitmap
         Get
            Dim obj As Object = ResourceManager.GetObject("pause_hover", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
         End Get
      End Property

      Friend ReadOnly Property gray_background() As System.Drawing.Bitmap
         Get
            Dim obj As Object = ResourceManager.GetObject("gray_background", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
         End Get
      End Property

      Friend ReadOnly Property red_background() As System.Drawing.Bitmap
         Get
            Dim obj As Object = ResourceManager.GetObject("red_background", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
         End Get
      End Property

      Friend ReadOnly Property systray_timer_red() As System.Drawing.Icon
         Get
            Dim obj As Object = ResourceManager.GetObject("systray_timer_red", resourceCulture)
            Return CType(obj, System.Drawing.Icon)
         End Get
      End Property

      Friend ReadOnly Property systray_timer_blue() As System.Drawing.Icon
         Get
            Dim obj As Object = ResourceManager.GetObject("systray_timer_blue", resourceCulture)
            Return CType(obj, System.Drawing.Icon)
         End Get
      End Property
   End Module
End Namespace
