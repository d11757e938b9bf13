Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  Clase de recurso fuertemente tipado, para buscar cadenas traducidas, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Devuelve la instancia de ResourceManager almacenada en caché utilizada por esta clase.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SigrecMobile.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Invalida la propiedad CurrentUICulture del subproceso actual para todas las
        '''  búsquedas de recursos mediante esta clase de recurso fuertemente tipado.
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
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property advanced_options() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("advanced_options", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Camion_Disabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Camion_Disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Camion_Enabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Camion_Enabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Camion_Enabled1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Camion_Enabled1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Camion_Enabled2() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Camion_Enabled2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property checked_shield_green() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("checked_shield_green", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property checked_shield_green1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("checked_shield_green1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property globe1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("globe1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property globe11() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("globe11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property help() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("help", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Help_Disabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Help_Disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Help_Disabled1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Help_Disabled1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Help_Enabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Help_Enabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Help_Enabled1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Help_Enabled1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property info() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("info", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kpi_Disabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Kpi_Disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kpi_Disabled1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Kpi_Disabled1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kpi_Enabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Kpi_Enabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kpi_Enabled1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Kpi_Enabled1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena adaptada.
        '''</summary>
        Friend ReadOnly Property langFile() As String
            
            Get
                Return ResourceManager.GetString("langFile", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Login() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Login", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property login1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("login1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property loginNext() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("loginNext", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Logo() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Logo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property logo_wm7() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("logo_wm7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Options_Disabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Options_Disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Options_Disabled1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Options_Disabled1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Options_Enabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Options_Enabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Options_Enabled1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Options_Enabled1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property phone() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("phone", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ProgramGroup_Disabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("ProgramGroup_Disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ProgramGroup_Enabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("ProgramGroup_Enabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RedHat_Disabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("RedHat_Disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RedHat_Disabled1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("RedHat_Disabled1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RedHat_Enabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("RedHat_Enabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RedHat_Enabled1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("RedHat_Enabled1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena adaptada.
        '''</summary>
        Friend ReadOnly Property SdfFile() As String
            
            Get
                Return ResourceManager.GetString("SdfFile", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property security_firewall_on() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("security_firewall_on", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property security_warning() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("security_warning", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Stock_Disabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Stock_Disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Stock_Disabled1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Stock_Disabled1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Stock_Enabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Stock_Enabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Stock_Enabled1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Stock_Enabled1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sync_Disabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Sync_Disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sync_Disabled1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Sync_Disabled1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sync_Enabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Sync_Enabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sync_Enabled1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Sync_Enabled1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property system_software_update() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("system_software_update", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Task_Disabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Task_Disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Task_Disabled1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Task_Disabled1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Task_Enabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Task_Enabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Task_Enabled1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Task_Enabled1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena adaptada.
        '''</summary>
        Friend ReadOnly Property TmtCitiesFile() As String
            
            Get
                Return ResourceManager.GetString("TmtCitiesFile", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena adaptada.
        '''</summary>
        Friend ReadOnly Property TmtDepotsFile() As String
            
            Get
                Return ResourceManager.GetString("TmtDepotsFile", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena adaptada.
        '''</summary>
        Friend ReadOnly Property TmtOwnerDepotsFile() As String
            
            Get
                Return ResourceManager.GetString("TmtOwnerDepotsFile", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena adaptada.
        '''</summary>
        Friend ReadOnly Property TmtPlantsFile() As String
            
            Get
                Return ResourceManager.GetString("TmtPlantsFile", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena adaptada.
        '''</summary>
        Friend ReadOnly Property UidFile() As String
            
            Get
                Return ResourceManager.GetString("UidFile", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Update_Disabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Update_Disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Update_Disabled1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Update_Disabled1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Update_Enabled() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Update_Enabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Update_Enabled1() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("Update_Enabled1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property updates() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("updates", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property warning_shield_grey() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("warning_shield_grey", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property wmbanner() As System.Drawing.Bitmap
            
            Get
                Dim obj As Object = ResourceManager.GetObject("wmbanner", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
