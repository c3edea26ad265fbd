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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("KalendarSpace.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property _01Day() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_01Day", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _02Undo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_02Undo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _03Redo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_03Redo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _12Key() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_12Key", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _13about() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_13about", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _16Checked() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_16Checked", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _17Crossed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_17Crossed", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Disketa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Disketa", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Find() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Find", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Konec() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Konec", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NajdiDatum() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NajdiDatum", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NajdiJmeno() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NajdiJmeno", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NajdiNaroz() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NajdiNaroz", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Narozeniny() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Narozeniny", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Sluzby() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sluzby", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Spousteni() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Spousteni", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tisk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tisk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Upominky() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Upominky", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
