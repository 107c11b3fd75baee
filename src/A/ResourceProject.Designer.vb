Option Strict On
Option Explicit On

Imports PelbeTia
Imports System

Namespace Global.A
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module ResourceProject
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim c As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(StringTable.Decode(48412), GetType(ResourceProject).Assembly)
                    resourceMan = c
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
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _108() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(48447), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1335373265_document_delete() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(48454), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1335390213_001_01() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(48507), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1335391849_local_network() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(48542), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1335392083_layers_ungroup() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(48591), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1338053462_information_balloon() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(48642), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1340650460_pie_chart() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(48703), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1342665720_unlock() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(48744), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1342666189_user() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(48779), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1345072604_Security2() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(48810), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1345072718_unlock() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(48851), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1347244214_clock_16() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(48886), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1347244729_Cut() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(48925), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1347246140_ChronologicalReview() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(48954), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1347246140_ChronologicalReview1() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49015), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1347246836_money_delete() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49078), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1348974688_office5() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49125), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1348974859_kopete() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49162), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1348974955_email() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49197), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1348975421_skype() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49230), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1349059058_arrow_resize_090() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49263), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1350442672_fork4() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49318), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1352154596_Office_Excel_icon() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49351), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1354814166_barcode() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49408), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1354839336_usbpendrive_mount() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49445), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1357336952_security_green() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49502), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1357683562_exchange() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49553), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1358046171_US_dollar() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49592), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1360796070_editcopy() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49633), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1360815103_Android_QR_Code() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49672), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _date() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49725), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _do() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49734), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _folde_open() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49739), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _stop() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49762), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property accesorios1() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49771), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property aceptar() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49794), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ADELANTE() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49809), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_delete() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49826), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_delete1() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49863), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_side_boxes() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49902), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_side_list() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49947), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ATRAS() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(49990), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BAJAR() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50001), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property banamexg() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50012), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bascula() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50029), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BASE() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50044), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property book_open() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50053), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BUSCA() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50072), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BUSCAR() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50083), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CAJA() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50096), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CALEN() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50105), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CALENDARIO() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50116), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property can() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50137), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CLIENT() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50144), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property compras1() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50157), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property compras11() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50174), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property configuracion() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50193), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property csv() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50220), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database_add() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50227), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database_go() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50252), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DeleteRed() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50275), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DINEO() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50294), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dolares() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(11023), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property drive() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50305), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EFECTIVO1() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50316), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property encabezado() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50335), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property encabezado_ca() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50356), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property encabezado1() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50383), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property encabezado2() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50406), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property flecha() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50429), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fondo() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50442), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fondo1() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50453), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fondo2() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50466), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fondo3() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50479), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fondo4() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50492), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fondo5() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50505), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fondo6() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50518), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fondo7() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50531), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fondo8() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50544), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fonfo_grande() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50557), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fonfo_grande1() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50582), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FOTO() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50609), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FUENTE() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50618), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property group_delete() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50631), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property help() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50656), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property impresora() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(7128), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IMPRIME() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50665), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property iusacell1() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50680), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property LAPIZ() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50699), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property link() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50710), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lock_open() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50719), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property logo() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(6694), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property LOGOTIPO() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50738), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property money() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50755), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property money_delete() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50766), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property money_delete1() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50791), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property money_delete2() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50818), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property money_dollar() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50845), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property money_pound() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50870), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property movistar1() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50893), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PelbeTia() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50912), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PelbeTia1() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50927), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property newspaper_delete() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50944), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property newspaper_go() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(50977), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property newspaper_go1() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51002), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property nextel1() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51029), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property note() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51044), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OKG() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51053), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property otro() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51060), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Oxxo() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51069), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property page() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51078), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property paypal() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51087), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property productos() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(34442), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property resultset_next() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51100), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property servicios2() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51129), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SOPVI() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51150), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tag_blue_delete() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51161), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tarjeta() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(11159), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property task() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51192), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property telcel() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51201), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property telcel1() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51214), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property text_columns() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51229), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property time() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51254), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property unefon1() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51263), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property UNO() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51278), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property untitled() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51285), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property user_delete() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51302), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property user_go() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51325), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property user_green() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51340), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property USUARIO() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(51361), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property vales() As System.Drawing.Bitmap
            Get
                Dim c As Object = ResourceManager.GetObject(StringTable.Decode(11117), resourceCulture)
                Return CType(c,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
