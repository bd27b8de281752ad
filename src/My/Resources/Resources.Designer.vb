Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  ѕредставл¤ющий класс ресурса со строготипизированным поиском, используемый дл¤ локализации строк и т.д.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  ¬озвращает кэшированный экземпл¤р ResourceManager, использованный этим классом.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SolleRel.Shooter.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  ѕереопредел¤ет свойство CurrentUICulture текущего потока дл¤ вевих поисков ресурсов с помощью
        '''  строго типизированного класса ресурса.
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
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (значок).
        '''</summary>
        Friend ReadOnly Property _00() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("00", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property _1449419224_cloud_photo_camera() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("1449419224_cloud-photo-camera", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property _1449421078_camera() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("1449421078_camera", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property _1449421078_camera2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("1449421078_camera2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property Actions_configure_toolbars_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Actions-configure-toolbars-icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property Actions_draw_calligraphic_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Actions-draw-calligraphic-icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property Actions_window_close_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Actions-window-close-icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property border10px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("border10px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property border1px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("border1px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property border3px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("border3px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property border5px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("border5px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property cancel24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cancel24px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property Clipping_Pictures_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Clipping-Pictures-icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property copy24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("copy24px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property cur_eraser() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("cur_eraser", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (–исунок).
        '''</summary>
        Friend ReadOnly Property cur_marker() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("cur_marker", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property cur_marker16px() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("cur_marker16px", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (–исунок).
        '''</summary>
        Friend ReadOnly Property cur_pen() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("cur_pen", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property cur_pen16px() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("cur_pen16px", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property Cursor_Select_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cursor-Select-icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property eraser24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("eraser24px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property facebook40px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("facebook40px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property Folder_Black_Web_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Folder-Black-Web-icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (–исунок).
        '''</summary>
        Friend ReadOnly Property foxshooter() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("foxshooter", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property full_0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("full.0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property full_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("full.1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property gplus40px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gplus40px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property logo2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property mailru40px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mailru40px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property marker24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("marker24px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property nb_0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nb.0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property nb_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nb.1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property ok40px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ok40px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property palette50px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("palette50px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property pen_0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pen.0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property pen_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pen.1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property pen24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pen24px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property pixelize24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pixelize24px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property progress64px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("progress64px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property save24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("save24px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property settings24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("settings24px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property shape24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shape24px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property share24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("share24px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property shareft24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shareft24px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property sharezz24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sharezz24px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property shooter24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shooter24px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property sq_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sq_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property sq_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sq_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property ST_0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ST.0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property ST_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ST.1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property text24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("text24px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property twitter40px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("twitter40px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (»нтеллектуальный).
        '''</summary>
        Friend ReadOnly Property vk40px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vk40px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Ћокализованный ресурс, подобный (ѕредупреждение).
        '''</summary>
        Friend ReadOnly Property warning() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("warning", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
