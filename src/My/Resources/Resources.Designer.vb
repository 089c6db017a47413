Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  一個強型別的資源類別，用以查詢當地語系化的字串等等...
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  傳回這個類別使用的快取的 ResourceManager 執行個體。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SeltaRia.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  覆寫目前執行緒的 CurrentUICulture 屬性，對象是所有
        '''  使用這個強型別資源類別的資源查閱。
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
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property CD上下標平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CD上下標平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Icon 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property seltariaicon7() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("seltariaicon7", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property N摺() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("N摺", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pci_斜蓋盒勾插底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pci_斜蓋盒勾插底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_一體成型手提盒勾插底右糊() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_一體成型手提盒勾插底右糊", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_一體成型手提盒勾插底左糊() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_一體成型手提盒勾插底左糊", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_一體成型手提盒勾插底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_一體成型手提盒勾插底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_一體成型手提盒型二勾插右糊平面() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_一體成型手提盒型二勾插右糊平面", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_一體成型手提盒型二勾插左糊平面() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_一體成型手提盒型二勾插左糊平面", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_三角盒金字塔型平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_三角盒金字塔型平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_三角盒金字塔型立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_三角盒金字塔型立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_三角盒開放式平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_三角盒開放式平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_三角盒開放式立體() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_三角盒開放式立體", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_上掀式襯底盒內插式() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_上掀式襯底盒內插式", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_上掀式襯底盒外插有舌扣() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_上掀式襯底盒外插有舌扣", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_上掀式襯底盒平面型有舌扣() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_上掀式襯底盒平面型有舌扣", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_上掀式襯底盒平面型無耳朵() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_上掀式襯底盒平面型無耳朵", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_上掀式襯底盒標準型無舌扣() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_上掀式襯底盒標準型無舌扣", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_上掀式黏貼盒() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_上掀式黏貼盒", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property Pic_上蓋勾插右糊有舌扣平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pic_上蓋勾插右糊有舌扣平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property Pic_上蓋勾插右糊無舌扣平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pic_上蓋勾插右糊無舌扣平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property Pic_上蓋勾插左糊無舌扣平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pic_上蓋勾插左糊無舌扣平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property Pic_上蓋勾插左糊舌扣平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pic_上蓋勾插左糊舌扣平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_上蓋勾插底盒() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_上蓋勾插底盒", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_中式信封中糊2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_中式信封中糊2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_中式信封側糊2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_中式信封側糊2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_依體成型手提盒型一右糊插底1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_依體成型手提盒型一右糊插底1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_依體成型手提盒型一右糊糊底1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_依體成型手提盒型一右糊糊底1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_依體成型手提盒型一左糊插抵1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_依體成型手提盒型一左糊插抵1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_依體成型手提盒型一左糊糊底1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_依體成型手提盒型一左糊糊底1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_卷宗夾型二有摺邊() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_卷宗夾型二有摺邊", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_卷宗夾型二無摺邊() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_卷宗夾型二無摺邊", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_卷宗夾行一單右() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_卷宗夾行一單右", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_卷宗夾行一單左() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_卷宗夾行一單左", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_卷宗夾行一雙右() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_卷宗夾行一雙右", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_卷宗夾行一雙左1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_卷宗夾行一雙左1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_吊掛斜邊盒勾插底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_吊掛斜邊盒勾插底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_吊掛斜邊盒左糊勾插底() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_吊掛斜邊盒左糊勾插底", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_吊掛斜邊盒左糊插底() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_吊掛斜邊盒左糊插底", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_吊掛斜邊盒左糊糊底() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_吊掛斜邊盒左糊糊底", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_吊掛斜邊盒左糊蓋底() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_吊掛斜邊盒左糊蓋底", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_吊掛盒勾插底型立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_吊掛盒勾插底型立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_吊掛盒右插底() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_吊掛盒右插底", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_吊掛盒右糊底() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_吊掛盒右糊底", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_吊掛盒右蓋底舌扣() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_吊掛盒右蓋底舌扣", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_吊掛盒右雙蓋() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_吊掛盒右雙蓋", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_吊掛盒左插底() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_吊掛盒左插底", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_吊掛盒左糊底() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_吊掛盒左糊底", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_吊掛盒左蓋底舌扣() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_吊掛盒左蓋底舌扣", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_吊掛盒左雙蓋() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_吊掛盒左雙蓋", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_塑膠提把右糊插底1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_塑膠提把右糊插底1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_塑膠提把右糊糊底2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_塑膠提把右糊糊底2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_塑膠提把左糊插底1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_塑膠提把左糊插底1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_塑膠提把左糊糊底1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_塑膠提把左糊糊底1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_塑膠提把手提盒勾插底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_塑膠提把手提盒勾插底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_塑膠提把手提盒插底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_塑膠提把手提盒插底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_塑膠提把手提盒糊底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_塑膠提把手提盒糊底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_外箱A1A5平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_外箱A1A5平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_外箱A1型斜邊手指孔立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_外箱A1型斜邊手指孔立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_外箱A1型斜邊立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_外箱A1型斜邊立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_外箱A1型立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_外箱A1型立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_外箱A1平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_外箱A1平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_外箱A1斜邊平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_外箱A1斜邊平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_外箱A1斜邊手指孔平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_外箱A1斜邊手指孔平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_外箱A5型立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_外箱A5型立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_外箱A5平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_外箱A5平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_外箱上A1下A5立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_外箱上A1下A5立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_多邊酒盒平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_多邊酒盒平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_多邊酒盒立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_多邊酒盒立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_屋頂盒平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_屋頂盒平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_屋頂盒立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_屋頂盒立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_展示盒_勾插底平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_展示盒_勾插底平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_展示盒_勾插底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_展示盒_勾插底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_展示盒_插底平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_展示盒_插底平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_展示盒_插底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_展示盒_插底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_展示盒_糊底平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_展示盒_糊底平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_展示盒_糊底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_展示盒_糊底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_心鎖盒勾插立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_心鎖盒勾插立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_心鎖盒左糊勾插底平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_心鎖盒左糊勾插底平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_心鎖盒左糊插底平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_心鎖盒左糊插底平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_心鎖盒左糊糊底平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_心鎖盒左糊糊底平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_心鎖盒左糊蓋底平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_心鎖盒左糊蓋底平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_手提盒II一體成型勾插底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_手提盒II一體成型勾插底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_手提袋穿繩() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_手提袋穿繩", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_支架型二() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_支架型二", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_斜邊蓋盒勾插底左糊平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_斜邊蓋盒勾插底左糊平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_書本封面有書背() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_書本封面有書背", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_書本封面無書背() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_書本封面無書背", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_書衣() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_書衣", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_格板襯底() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_格板襯底", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_橫式吊掛盒平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_橫式吊掛盒平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_橫式吊掛盒立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_橫式吊掛盒立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_歐式信封1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_歐式信封1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_畚箕盒平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_畚箕盒平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_畚箕盒平面圖型2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_畚箕盒平面圖型2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_立方盒平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_立方盒平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_立方盒立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_立方盒立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_笨斗盒立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_笨斗盒立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_笨斗盒立體圖2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_笨斗盒立體圖2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_袖套右糊() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_袖套右糊", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_袖套左糊() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_袖套左糊", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_西式信封() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_西式信封", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_錐形盒平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_錐形盒平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_錐形盒立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_錐形盒立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_開放盒型平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_開放盒型平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_開放盒型立體圖cdr() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_開放盒型立體圖cdr", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property Pic_開窗蓋盒() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pic_開窗蓋盒", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property PIC_開窗蓋盒上蓋對摺立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PIC_開窗蓋盒上蓋對摺立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_雙蓋盒立體圖不同邊() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_雙蓋盒立體圖不同邊", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic_雙蓋盒立體圖同邊() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic_雙蓋盒立體圖同邊", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic上掀式內插型() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic上掀式內插型", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic上掀式外插式有舌扣1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic上掀式外插式有舌扣1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic上掀式外插式無舌扣1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic上掀式外插式無舌扣1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic上掀式平面型有舌扣1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic上掀式平面型有舌扣1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic上掀式平面型無舌扣() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic上掀式平面型無舌扣", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic外插式無舌扣() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic外插式無舌扣", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property pic無耳朵有舌扣() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pic無耳朵有舌扣", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 一體成型手提盒型二插底右糊() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("一體成型手提盒型二插底右糊", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 一體成型手提盒型二插底左糊() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("一體成型手提盒型二插底左糊", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 一體成型手提盒型二糊底右糊() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("一體成型手提盒型二糊底右糊", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 一體成型手提盒型二糊底左糊() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("一體成型手提盒型二糊底左糊", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 一體成型手提盒插底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("一體成型手提盒插底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 一體成型手提盒糊底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("一體成型手提盒糊底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 三角盒() As String
            Get
                Return ResourceManager.GetString("三角盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 三角盒平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("三角盒平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 三角盒立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("三角盒立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 三角盒金字塔型() As String
            Get
                Return ResourceManager.GetString("三角盒金字塔型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 三角盒開放式() As String
            Get
                Return ResourceManager.GetString("三角盒開放式", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 上掀式展示盒() As String
            Get
                Return ResourceManager.GetString("上掀式展示盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 上掀式展示盒內插型() As String
            Get
                Return ResourceManager.GetString("上掀式展示盒內插型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 上掀式展示盒內插型立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("上掀式展示盒內插型立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 上掀式展示盒平面型() As String
            Get
                Return ResourceManager.GetString("上掀式展示盒平面型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 上掀式展示盒平面型立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("上掀式展示盒平面型立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 上掀式展示盒標準型() As String
            Get
                Return ResourceManager.GetString("上掀式展示盒標準型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 上掀式展示盒標準型立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("上掀式展示盒標準型立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 上掀式襯底盒() As String
            Get
                Return ResourceManager.GetString("上掀式襯底盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 上掀式襯底盒內插型() As String
            Get
                Return ResourceManager.GetString("上掀式襯底盒內插型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 上掀式襯底盒內插型立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("上掀式襯底盒內插型立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 上掀式襯底盒平面型() As String
            Get
                Return ResourceManager.GetString("上掀式襯底盒平面型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 上掀式襯底盒平面型立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("上掀式襯底盒平面型立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 上掀式襯底盒標準型() As String
            Get
                Return ResourceManager.GetString("上掀式襯底盒標準型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 上掀式襯底盒標準型立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("上掀式襯底盒標準型立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 上掀式黏貼盒() As String
            Get
                Return ResourceManager.GetString("上掀式黏貼盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 上掀式黏貼盒立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("上掀式黏貼盒立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 上掀盒母子扣平面型() As String
            Get
                Return ResourceManager.GetString("上掀盒母子扣平面型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 上掀盒母子扣平面型單舌扣平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("上掀盒母子扣平面型單舌扣平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 上掀盒母子扣平面型立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("上掀盒母子扣平面型立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 上掀盒母子扣平面型雙舌扣平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("上掀盒母子扣平面型雙舌扣平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 上掀盒母子扣標準型() As String
            Get
                Return ResourceManager.GetString("上掀盒母子扣標準型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 上掀盒母子扣標準型單舌扣平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("上掀盒母子扣標準型單舌扣平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 上掀盒母子扣標準型立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("上掀盒母子扣標準型立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 上掀盒母子扣標準型雙舌扣平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("上掀盒母子扣標準型雙舌扣平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 上蓋勾插底盒() As String
            Get
                Return ResourceManager.GetString("上蓋勾插底盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 上蓋插底盒() As String
            Get
                Return ResourceManager.GetString("上蓋插底盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 上蓋插底盒立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("上蓋插底盒立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 上蓋糊底盒() As String
            Get
                Return ResourceManager.GetString("上蓋糊底盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 上蓋糊底盒立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("上蓋糊底盒立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 中式10K() As String
            Get
                Return ResourceManager.GetString("中式10K", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 中式12K() As String
            Get
                Return ResourceManager.GetString("中式12K", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 中式15K() As String
            Get
                Return ResourceManager.GetString("中式15K", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 中式20K() As String
            Get
                Return ResourceManager.GetString("中式20K", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 中式6K() As String
            Get
                Return ResourceManager.GetString("中式6K", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 中式8K() As String
            Get
                Return ResourceManager.GetString("中式8K", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 中式9K() As String
            Get
                Return ResourceManager.GetString("中式9K", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 中式信封() As String
            Get
                Return ResourceManager.GetString("中式信封", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 中式信封立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("中式信封立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 你要重設序號嗎() As String
            Get
                Return ResourceManager.GetString("你要重設序號嗎", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 使用許可文件() As String
            Get
                Return ResourceManager.GetString("使用許可文件", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 信封() As String
            Get
                Return ResourceManager.GetString("信封", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 光碟上下標() As String
            Get
                Return ResourceManager.GetString("光碟上下標", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 光碟上下標1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("光碟上下標1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 光碟元標平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("光碟元標平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 光碟圓標() As String
            Get
                Return ResourceManager.GetString("光碟圓標", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 光碟圓標立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("光碟圓標立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 六面盒() As String
            Get
                Return ResourceManager.GetString("六面盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 六面盒平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("六面盒平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 六面盒立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("六面盒立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 其他() As String
            Get
                Return ResourceManager.GetString("其他", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 凹槽寬度() As String
            Get
                Return ResourceManager.GetString("凹槽寬度", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 凹槽深度() As String
            Get
                Return ResourceManager.GetString("凹槽深度", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 凹槽高度() As String
            Get
                Return ResourceManager.GetString("凹槽高度", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 出血圖層() As String
            Get
                Return ResourceManager.GetString("出血圖層", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 列() As String
            Get
                Return ResourceManager.GetString("列", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 包摺() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("包摺", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 包摺必須三片以上() As String
            Get
                Return ResourceManager.GetString("包摺必須三片以上", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 包摺片數必須3的倍數() As String
            Get
                Return ResourceManager.GetString("包摺片數必須3的倍數", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 十字標() As String
            Get
                Return ResourceManager.GetString("十字標", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 卷宗夾() As String
            Get
                Return ResourceManager.GetString("卷宗夾", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 卷宗夾型二() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("卷宗夾型二", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 卷宗夾摺邊型() As String
            Get
                Return ResourceManager.GetString("卷宗夾摺邊型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 卷宗夾標準型() As String
            Get
                Return ResourceManager.GetString("卷宗夾標準型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 卷宗夾立體1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("卷宗夾立體1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 吊掛斜邊盒勾插底型() As String
            Get
                Return ResourceManager.GetString("吊掛斜邊盒勾插底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 吊掛斜邊盒插底型() As String
            Get
                Return ResourceManager.GetString("吊掛斜邊盒插底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 吊掛斜邊盒插底型平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("吊掛斜邊盒插底型平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 吊掛斜邊盒插底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("吊掛斜邊盒插底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 吊掛斜邊盒糊底型() As String
            Get
                Return ResourceManager.GetString("吊掛斜邊盒糊底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 吊掛斜邊盒糊底型平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("吊掛斜邊盒糊底型平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 吊掛斜邊盒糊底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("吊掛斜邊盒糊底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 吊掛斜邊盒蓋底型() As String
            Get
                Return ResourceManager.GetString("吊掛斜邊盒蓋底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 吊掛斜邊盒蓋底型平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("吊掛斜邊盒蓋底型平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 吊掛斜邊盒蓋底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("吊掛斜邊盒蓋底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 吊掛盒() As String
            Get
                Return ResourceManager.GetString("吊掛盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 吊掛盒勾插底型() As String
            Get
                Return ResourceManager.GetString("吊掛盒勾插底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 吊掛盒插底型() As String
            Get
                Return ResourceManager.GetString("吊掛盒插底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 吊掛盒插底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("吊掛盒插底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 吊掛盒橫式開口() As String
            Get
                Return ResourceManager.GetString("吊掛盒橫式開口", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 吊掛盒糊底型() As String
            Get
                Return ResourceManager.GetString("吊掛盒糊底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 吊掛盒糊底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("吊掛盒糊底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 吊掛盒雙蓋型() As String
            Get
                Return ResourceManager.GetString("吊掛盒雙蓋型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 吊掛盒雙蓋立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("吊掛盒雙蓋立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 單位換算() As String
            Get
                Return ResourceManager.GetString("單位換算", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 地盒1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("地盒1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 型錄() As String
            Get
                Return ResourceManager.GetString("型錄", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 塑膠提把手提盒立體() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("塑膠提把手提盒立體", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 外箱A1型() As String
            Get
                Return ResourceManager.GetString("外箱A1型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 外箱A1型斜邊() As String
            Get
                Return ResourceManager.GetString("外箱A1型斜邊", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 外箱A1型斜邊手指孔() As String
            Get
                Return ResourceManager.GetString("外箱A1型斜邊手指孔", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 外箱A5型() As String
            Get
                Return ResourceManager.GetString("外箱A5型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 外箱上A1下A5型() As String
            Get
                Return ResourceManager.GetString("外箱上A1下A5型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 多邊酒盒() As String
            Get
                Return ResourceManager.GetString("多邊酒盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 大12K白牛皮航封() As String
            Get
                Return ResourceManager.GetString("大12K白牛皮航封", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 大12K純牛皮封() As String
            Get
                Return ResourceManager.GetString("大12K純牛皮封", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 大12K黃中興航封() As String
            Get
                Return ResourceManager.GetString("大12K黃中興航封", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 大4K純牛皮封() As String
            Get
                Return ResourceManager.GetString("大4K純牛皮封", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 大5K白牛皮航封() As String
            Get
                Return ResourceManager.GetString("大5K白牛皮航封", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 大5K純牛皮封() As String
            Get
                Return ResourceManager.GetString("大5K純牛皮封", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 大5K黃中興航封() As String
            Get
                Return ResourceManager.GetString("大5K黃中興航封", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 天() As String
            Get
                Return ResourceManager.GetString("天", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 天地蓋盒() As String
            Get
                Return ResourceManager.GetString("天地蓋盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 天地蓋盒摺邊型() As String
            Get
                Return ResourceManager.GetString("天地蓋盒摺邊型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 天地蓋盒摺邊型立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("天地蓋盒摺邊型立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 天地蓋盒標準型() As String
            Get
                Return ResourceManager.GetString("天地蓋盒標準型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 天地蓋盒標準型立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("天地蓋盒標準型立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 天盒1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("天盒1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 封面() As String
            Get
                Return ResourceManager.GetString("封面", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 專業版() As String
            Get
                Return ResourceManager.GetString("專業版", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 小4K彩紋封() As String
            Get
                Return ResourceManager.GetString("小4K彩紋封", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 小4K純牛皮封() As String
            Get
                Return ResourceManager.GetString("小4K純牛皮封", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 尚未註冊() As String
            Get
                Return ResourceManager.GetString("尚未註冊", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 尺寸台紙() As String
            Get
                Return ResourceManager.GetString("尺寸台紙", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 尺寸標示() As String
            Get
                Return ResourceManager.GetString("尺寸標示", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 屋頂盒() As String
            Get
                Return ResourceManager.GetString("屋頂盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 展示盒勾插底型() As String
            Get
                Return ResourceManager.GetString("展示盒勾插底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 展示盒插底型() As String
            Get
                Return ResourceManager.GetString("展示盒插底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 展示盒糊底型() As String
            Get
                Return ResourceManager.GetString("展示盒糊底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 工具() As String
            Get
                Return ResourceManager.GetString("工具", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 左右支架型一() As String
            Get
                Return ResourceManager.GetString("左右支架型一", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 左右支架型三() As String
            Get
                Return ResourceManager.GetString("左右支架型三", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 左右支架型二() As String
            Get
                Return ResourceManager.GetString("左右支架型二", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 已經註冊過了() As String
            Get
                Return ResourceManager.GetString("已經註冊過了", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 心形鎖盒勾插底型() As String
            Get
                Return ResourceManager.GetString("心形鎖盒勾插底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 心形鎖盒插底型() As String
            Get
                Return ResourceManager.GetString("心形鎖盒插底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 心形鎖盒插底型平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("心形鎖盒插底型平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 心形鎖盒糊底型() As String
            Get
                Return ResourceManager.GetString("心形鎖盒糊底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 心形鎖盒糊底型平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("心形鎖盒糊底型平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 心形鎖盒蓋底型() As String
            Get
                Return ResourceManager.GetString("心形鎖盒蓋底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 心形鎖盒蓋底型平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("心形鎖盒蓋底型平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 心鎖盒插底型立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("心鎖盒插底型立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 心鎖盒糊底型立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("心鎖盒糊底型立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 心鎖盒蓋底型立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("心鎖盒蓋底型立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 手提盒II一體成型2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("手提盒II一體成型2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 手提盒II一體成型插底() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("手提盒II一體成型插底", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 手提盒II一體成型糊底() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("手提盒II一體成型糊底", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 手提盒一體成型() As String
            Get
                Return ResourceManager.GetString("手提盒一體成型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 手提盒一體成型II() As String
            Get
                Return ResourceManager.GetString("手提盒一體成型II", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 手提盒一體成型II勾插底型() As String
            Get
                Return ResourceManager.GetString("手提盒一體成型II勾插底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 手提盒一體成型II插底型() As String
            Get
                Return ResourceManager.GetString("手提盒一體成型II插底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 手提盒一體成型II糊底型() As String
            Get
                Return ResourceManager.GetString("手提盒一體成型II糊底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 手提盒一體成型勾插底型() As String
            Get
                Return ResourceManager.GetString("手提盒一體成型勾插底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 手提盒一體成型插底型() As String
            Get
                Return ResourceManager.GetString("手提盒一體成型插底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 手提盒一體成型糊底型() As String
            Get
                Return ResourceManager.GetString("手提盒一體成型糊底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 手提盒塑膠提把() As String
            Get
                Return ResourceManager.GetString("手提盒塑膠提把", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 手提盒塑膠提把勾插底型() As String
            Get
                Return ResourceManager.GetString("手提盒塑膠提把勾插底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 手提盒塑膠提把插底型() As String
            Get
                Return ResourceManager.GetString("手提盒塑膠提把插底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 手提盒塑膠提把糊底型() As String
            Get
                Return ResourceManager.GetString("手提盒塑膠提把糊底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 手提袋() As String
            Get
                Return ResourceManager.GetString("手提袋", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 手提袋立體圖1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("手提袋立體圖1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 插底糊底斜蓋盒() As String
            Get
                Return ResourceManager.GetString("插底糊底斜蓋盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 插底糊底斜邊盒1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("插底糊底斜邊盒1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 插底糊底盒() As String
            Get
                Return ResourceManager.GetString("插底糊底盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 插底糊底盒LHF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("插底糊底盒LHF", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 插底糊底盒LHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("插底糊底盒LHS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 插底糊底盒LNF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("插底糊底盒LNF", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 插底糊底盒LNS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("插底糊底盒LNS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 插底糊底盒RHF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("插底糊底盒RHF", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 插底糊底盒RHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("插底糊底盒RHS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 插底糊底盒RNF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("插底糊底盒RNF", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 插底糊底盒RNS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("插底糊底盒RNS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 摺邊至少要有紙厚的2倍以上() As String
            Get
                Return ResourceManager.GetString("摺邊至少要有紙厚的2倍以上", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 摺頁型錄() As String
            Get
                Return ResourceManager.GetString("摺頁型錄", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 摺頁型錄1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("摺頁型錄1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 支架平面圖2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支架平面圖2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 支架格版3平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("支架格版3平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 斜蓋盒勾插底型() As String
            Get
                Return ResourceManager.GetString("斜蓋盒勾插底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 斜蓋盒插底型() As String
            Get
                Return ResourceManager.GetString("斜蓋盒插底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 斜蓋盒插底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("斜蓋盒插底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 斜蓋盒糊底型() As String
            Get
                Return ResourceManager.GetString("斜蓋盒糊底型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 斜蓋盒糊底立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("斜蓋盒糊底立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 斜邊蓋盒插底左糊平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("斜邊蓋盒插底左糊平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 斜邊蓋盒糊底左糊平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("斜邊蓋盒糊底左糊平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 方形中摺盒() As String
            Get
                Return ResourceManager.GetString("方形中摺盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 方形中摺盒平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("方形中摺盒平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 方形中摺盒立體圖1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("方形中摺盒立體圖1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 書本() As String
            Get
                Return ResourceManager.GetString("書本", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 書本封面立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("書本封面立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 書眉頁碼() As String
            Get
                Return ResourceManager.GetString("書眉頁碼", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 書衣() As String
            Get
                Return ResourceManager.GetString("書衣", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 書衣立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("書衣立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 有什麼新消息() As String
            Get
                Return ResourceManager.GetString("有什麼新消息", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 格版支架1立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("格版支架1立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 格版支架2立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("格版支架2立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 格版支架3立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("格版支架3立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 格版襯底立體圖A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("格版襯底立體圖A", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 歐式信封() As String
            Get
                Return ResourceManager.GetString("歐式信封", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 歐式信封立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("歐式信封立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 正體中文() As String
            Get
                Return ResourceManager.GetString("正體中文", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 水晶按鈕() As String
            Get
                Return ResourceManager.GetString("水晶按鈕", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 水晶按鈕平面圖1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("水晶按鈕平面圖1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 水晶按鈕平面圖紅() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("水晶按鈕平面圖紅", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 水晶按鈕平面圖藍() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("水晶按鈕平面圖藍", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 水晶按鈕立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("水晶按鈕立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 無此項目() As String
            Get
                Return ResourceManager.GetString("無此項目", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 物件裁切線() As String
            Get
                Return ResourceManager.GetString("物件裁切線", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 物件裁切線picture() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("物件裁切線picture", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 物件裁切線平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("物件裁切線平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 畚箕盒I() As String
            Get
                Return ResourceManager.GetString("畚箕盒I", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 畚箕盒II() As String
            Get
                Return ResourceManager.GetString("畚箕盒II", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 白牛皮航封6K() As String
            Get
                Return ResourceManager.GetString("白牛皮航封6K", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 白牛皮航封9K() As String
            Get
                Return ResourceManager.GetString("白牛皮航封9K", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 盒內襯底() As String
            Get
                Return ResourceManager.GetString("盒內襯底", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 盒型() As String
            Get
                Return ResourceManager.GetString("盒型", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 確定要結束嗎() As String
            Get
                Return ResourceManager.GetString("確定要結束嗎", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 稿件圖層() As String
            Get
                Return ResourceManager.GetString("稿件圖層", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 立方盒() As String
            Get
                Return ResourceManager.GetString("立方盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 立體摺邊盒() As String
            Get
                Return ResourceManager.GetString("立體摺邊盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 立體摺邊盒平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("立體摺邊盒平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 立體摺邊蓋盒() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("立體摺邊蓋盒", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 立體摺邊蓋盒1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("立體摺邊蓋盒1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 簡體中文() As String
            Get
                Return ResourceManager.GetString("簡體中文", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 糊邊注意() As String
            Get
                Return ResourceManager.GetString("糊邊注意", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 系統選項設定() As String
            Get
                Return ResourceManager.GetString("系統選項設定", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 純牛皮封12K() As String
            Get
                Return ResourceManager.GetString("純牛皮封12K", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 純牛皮封15K() As String
            Get
                Return ResourceManager.GetString("純牛皮封15K", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 純牛皮封6K() As String
            Get
                Return ResourceManager.GetString("純牛皮封6K", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 純牛皮封9K() As String
            Get
                Return ResourceManager.GetString("純牛皮封9K", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 線上使用手冊() As String
            Get
                Return ResourceManager.GetString("線上使用手冊", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 線上技術支援() As String
            Get
                Return ResourceManager.GetString("線上技術支援", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 緩衝包材() As String
            Get
                Return ResourceManager.GetString("緩衝包材", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 自動偵測() As String
            Get
                Return ResourceManager.GetString("自動偵測", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 自訂() As String
            Get
                Return ResourceManager.GetString("自訂", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 自訂尺寸() As String
            Get
                Return ResourceManager.GetString("自訂尺寸", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 英文() As String
            Get
                Return ResourceManager.GetString("英文", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 行() As String
            Get
                Return ResourceManager.GetString("行", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 表格圖層() As String
            Get
                Return ResourceManager.GetString("表格圖層", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 表格平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("表格平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 表格產生器() As String
            Get
                Return ResourceManager.GetString("表格產生器", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 表格立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("表格立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 袖套() As String
            Get
                Return ResourceManager.GetString("袖套", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 袖套立體白底() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("袖套立體白底", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 裁切線() As String
            Get
                Return ResourceManager.GetString("裁切線", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 裝瓶盒() As String
            Get
                Return ResourceManager.GetString("裝瓶盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 裝瓶盒2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("裝瓶盒2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 裝瓶盒立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("裝瓶盒立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 裡面的寬度() As String
            Get
                Return ResourceManager.GetString("裡面的寬度", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 裡面的深度() As String
            Get
                Return ResourceManager.GetString("裡面的深度", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 裡面的高度() As String
            Get
                Return ResourceManager.GetString("裡面的高度", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 製稿圖層() As String
            Get
                Return ResourceManager.GetString("製稿圖層", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 西式信封() As String
            Get
                Return ResourceManager.GetString("西式信封", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 西式信封立體() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("西式信封立體", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 註冊資訊() As String
            Get
                Return ResourceManager.GetString("註冊資訊", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 語言() As String
            Get
                Return ResourceManager.GetString("語言", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 資訊() As String
            Get
                Return ResourceManager.GetString("資訊", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 超過12片摺起來會有皺摺() As String
            Get
                Return ResourceManager.GetString("超過12片摺起來會有皺摺", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 這是專業版功能() As String
            Get
                Return ResourceManager.GetString("這是專業版功能", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 錐形盒() As String
            Get
                Return ResourceManager.GetString("錐形盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 長寬的尺寸不可小於40mm高度不可小於20mm() As String
            Get
                Return ResourceManager.GetString("長寬的尺寸不可小於40mm高度不可小於20mm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 開放盒型1() As String
            Get
                Return ResourceManager.GetString("開放盒型1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 開數模數計算() As String
            Get
                Return ResourceManager.GetString("開數模數計算", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 開窗尺寸不能為零() As String
            Get
                Return ResourceManager.GetString("開窗尺寸不能為零", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 開窗尺寸必須() As String
            Get
                Return ResourceManager.GetString("開窗尺寸必須", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 開窗蓋盒() As String
            Get
                Return ResourceManager.GetString("開窗蓋盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 開窗蓋盒上蓋對摺() As String
            Get
                Return ResourceManager.GetString("開窗蓋盒上蓋對摺", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 開窗蓋盒立體圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("開窗蓋盒立體圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 關於這個程式() As String
            Get
                Return ResourceManager.GetString("關於這個程式", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 雙蓋盒() As String
            Get
                Return ResourceManager.GetString("雙蓋盒", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 雙蓋盒1() As String
            Get
                Return ResourceManager.GetString("雙蓋盒1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 雙蓋盒2() As String
            Get
                Return ResourceManager.GetString("雙蓋盒2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 雙蓋盒蓋子不同邊右糊無舌扣平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("雙蓋盒蓋子不同邊右糊無舌扣平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 雙蓋盒蓋子不同邊右糊舌扣平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("雙蓋盒蓋子不同邊右糊舌扣平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 雙蓋盒蓋子不同邊左糊不加舌扣平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("雙蓋盒蓋子不同邊左糊不加舌扣平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 雙蓋盒蓋子不同邊左糊加舌扣平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("雙蓋盒蓋子不同邊左糊加舌扣平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 雙蓋盒蓋子同邊右糊無舌扣平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("雙蓋盒蓋子同邊右糊無舌扣平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 雙蓋盒蓋子同邊右糊舌扣平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("雙蓋盒蓋子同邊右糊舌扣平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 雙蓋盒蓋子同邊左糊不加舌扣平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("雙蓋盒蓋子同邊左糊不加舌扣平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的當地語系化資源。
        '''</summary>
        Friend ReadOnly Property 雙蓋盒蓋子同邊左糊加舌扣平面圖() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("雙蓋盒蓋子同邊左糊加舌扣平面圖", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 體驗版到期() As String
            Get
                Return ResourceManager.GetString("體驗版到期", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 體驗版剩餘() As String
            Get
                Return ResourceManager.GetString("體驗版剩餘", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 黃中興航封6K() As String
            Get
                Return ResourceManager.GetString("黃中興航封6K", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 String 類型的當地語系化字串。
        '''</summary>
        Friend ReadOnly Property 黃中興航封9K() As String
            Get
                Return ResourceManager.GetString("黃中興航封9K", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
