Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''Returns the cached ResourceManager instance used by this class.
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
        '''Overrides the current thread's CurrentUICulture property for all
        '''resource lookups using this strongly typed resource class.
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

        Friend ReadOnly Property bacl51() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bacl51", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("close", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property closedown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("closedown", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property closeover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("closeover", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property full2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("full2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fulldown2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fulldown2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fullover2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fullover2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fullw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fullw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fullwdown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fullwdown", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fullwover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fullwover", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property k4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("k4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property M1down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("M1down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property M1norm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("M1norm", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property M1over() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("M1over", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("menu", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property min2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("min2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mindown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mindown", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property minover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("minover", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nor", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nordown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nordown", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property norover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("norover", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pause1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pause1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pausedown1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pausedown1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pauseover1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pauseover1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property play1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("play1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property playdown1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("playdown1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property playover1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("playover1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seec1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("seec1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seecdown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("seecdown", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seecover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("seecover", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property siZe2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("siZe2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property siZe2___Copy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("siZe2___Copy", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stop1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("stop1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stopdown1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("stopdown1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stopover1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("stopover1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property v51() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("v51", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VE", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property vedown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vedown", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property veover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("veover", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property volume1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volume1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property volumedown1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volumedown1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property volumeover1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volumeover1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VSO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VSO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VSoffO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VSoffO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property x2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("x2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property X3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("X3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property z21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("z21", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
