Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("zalmeRo.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property Calendar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Calendar", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chart1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chart1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Chart11() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Chart11", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property chart16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("chart16", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property chart2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("chart2", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Chemical() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Chemical", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property chemical1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chemical1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Clear() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Clear", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clock", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property codes() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("codes", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ControlStrips() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ControlStrips", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ControlStrips1() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ControlStrips1", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ControlStripsOverlay() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ControlStripsOverlay", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ControlStripsOverlay1() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ControlStripsOverlay1", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Cut() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cut", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property densitometer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("densitometer", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property densitometer1() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("densitometer1", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property DownloadDocument() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DownloadDocument", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EditAims() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EditAims", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EditTable() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EditTable", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EquipmentHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EquipmentHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property film_gif() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("film_gif", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property film_icon2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("film_icon2", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property film_icon21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("film_icon21", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property film_iconBW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("film_iconBW", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property filmBW() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("filmBW", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property History() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("History", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Invert() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Invert", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LabHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LabHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Locked1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Locked1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print_gif() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("print_gif", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print_icon() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("print_icon", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property printBW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("printBW", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printBW1() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("printBW1", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property PrintTest() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("PrintTest", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property PrintTest1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PrintTest1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PublishToWebHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PublishToWebHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reversal_gif() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reversal_gif", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reversal_icon() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("reversal_icon", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property UNLocked1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UNLocked1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UPload_00() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UPload_00", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
