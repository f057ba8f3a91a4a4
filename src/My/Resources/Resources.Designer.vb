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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("讲义输入.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property aa1b4caadcf9dd1f4366ced26498c99() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("aa1b4caadcf9dd1f4366ced26498c99", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bb0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bb0", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bb1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bb1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bb2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bb2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ee29499b063deb1df303dae888898fc() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ee29499b063deb1df303dae888898fc", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tishianniu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tishianniu", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tishianniu2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tishianniu2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tishikuang1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tishikuang1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 佳宝() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("佳宝", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 演示背景() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("演示背景", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 白大哭() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("白大哭", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 白小笑() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("白小笑", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 白棋3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("白棋3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 白沮丧() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("白沮丧", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 背景1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 背景2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 背景3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 问号() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("问号", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 黑3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("黑3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 黑大哭() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("黑大哭", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 黑小笑() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("黑小笑", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 黑沮丧() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("黑沮丧", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
