Imports System.Net
Imports SigrecMobile.TaskTypes

Module _Definitions

    ''' <summary>
    ''' A single Context instance shared by every module through this global.
    ''' </summary>
    Public ctx As New Context

    Public CurrentDirectory As String
    Public _frmPersonal As frmPersonal
    Public _IndexFrm As IndexFrm

    Public _frmMenu As MainMenuFrm
    Public _FuntionsMenuFrm As FuntionsMenuFrm
    Public _QueriesMenuFrm As QueriesMenuFrm
    Public _frmSync As SyncFrm
    Public _UpdateFrm As UpdateFrm
    Public _frmOptions As OptionsFrm
    Public _HelpFrm As HelpFrm
    Public usuario As UsuarioBE

    Public actualizacion As _Update.InfoUpdate

    Public NumColor As Color = Color.Red
    Public AlphaColor As Color = Color.FromArgb(0, 64, 192)

    Public HMEssages As New Hashtable
    Public timeMessagesShow As Integer = 20
    ''' <summary>
    ''' Prefixing an empty string gives a blank first element, so months has 13 entries and
    ''' months(1) is Ene, which lets a 1-based month number index it directly.
    ''' </summary>
    Public ReadOnly months() As String = (String.Empty & "_Ene_Feb_Mar_Abr_May_Jun_Jul_Ago_Sep_Oct_Nov_Dic").Split("_")
    'Variables Transacionales
    Public SqlCEDataSource As String
    Public WSAttempts As Integer
    Public WSTimeOut As Integer
    Public UseProxy As Boolean
    Public ProxyUrl As String
    Public ProxyPort As Integer
    Public ProxyUser As String
    Public ProxyPass As String
    ''' <summary>
    ''' _Update assigns this to each WebRequest when UseProxy is True; otherwise its requests get no
    ''' proxy.
    ''' </summary>
    Public WebProxy As IWebProxy
    Public WorkOffline As Boolean = False '  Oparacion offline. Se trabajara localmente
    Public SendDataOnline As Boolean = False ' La data  se enviara inmediatamente 
    ''' <summary>
    ''' The queue keeps movements in first-in, first-out order.
    ''' </summary>
    Public listaMovimientos As New Queue(Of MovimientoBE)

    ''' <summary>
    ''' Two-letter task type codes; the Imports of TaskTypes lets this module use them unqualified.
    ''' </summary>
    Class TaskTypes
        Public Shared InboundTask As String = "IB"
        Public Shared PutawayTask As String = "PW"
        Public Shared PickingTask As String = "PK"
        Public Shared PickingZone As String = "PZ"
        Public Shared OutboundTask As String = "OB"
        Public Shared PalletTask As String = "PC"
        Public Shared PackingTask As String = "PA"
        Public Shared InventoryTask As String = "WC"
        Public Shared InventoryTaskReCount As String = "WR"
        Public Shared ReplenishTask As String = "RP"
        Public Shared InventoryTaskCycleCounting As String = "CC"
    End Class

    ''' <summary>
    ''' Page sizes for paging the task, LPN, location and item lists.
    ''' </summary>
    Public Const _SizeTaskPages = 5
    Public Const _SizeLpnPages = 5
    Public Const _SizeLocationPages = 10
    Public Const _SizeItemPages = 5


End Module
