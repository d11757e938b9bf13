' Prepares the application at startup and holds helpers the forms share. InitApplication must run
' first. It chooses the storage root, checks that the local database file is there, builds the
' connection string and loads proxy and offline settings from the current user's registry into
' _Definitions. Only after that does it start the two _Jobs timers. The other methods move focus
' with the arrow keys, close the known forms on exit and look up update information.
Imports Microsoft.Win32
Imports System.Net
Public Class ServiceApplication
    Private ServiceLocal As New ServiceLocal
    Private ServiceRemote As New ServiceRemote
    Public fileCab As String = "Sigrec.CAB"
    Public fileSdf As String = "sigrec.sdf"
    Public pathStorageCard As String
    Public pathDatabase As String
    Public pathTemp As String

    Public Sub InitApplication()
        ' \IPSM takes priority over the application directory. If neither exists, startup stops
        ' with an exception before any setting is assigned.
        If System.IO.Directory.Exists("\IPSM") Then
            pathStorageCard = "\IPSM"
        ElseIf System.IO.Directory.Exists(_Definitions.CurrentDirectory) Then
            pathStorageCard = _Definitions.CurrentDirectory
        Else
            Throw New Exception("No se detecto unidad de almacenamiento")
        End If

        pathDatabase = pathStorageCard & "\" & fileSdf
        If (Not System.IO.File.Exists(pathDatabase)) Then
            Throw New Exception("No se detecto base de datos local")
        End If

        pathTemp = "\Temp"
        _Definitions.SqlCEDataSource = "Data Source = " & pathDatabase & "; Password = 'YOUR_DB_PASSWORD'"

        Dim registro As Microsoft.Win32.RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\DalvoDex", True)
        If registro Is Nothing Then
            registro = Registry.CurrentUser.CreateSubKey("SOFTWARE\\DalvoDex")
        End If

        ' The key is opened again writable here, whether it was found or just created, before any
        ' value is read; the first handle is closed.
        registro.Close()
        ' Every value below falls back to the default given here when the key has no such entry,
        ' so a freshly created key yields the defaults.
        registro = Registry.CurrentUser.OpenSubKey("SOFTWARE\\DalvoDex", True)
        _Definitions.UseProxy = registro.GetValue("UseProxy", False)
        _Definitions.ProxyUrl = registro.GetValue("ProxyUrl", "203.0.113.200")
        _Definitions.ProxyPort = registro.GetValue("ProxyPort", "8080")
        _Definitions.ProxyUser = registro.GetValue("ProxyUser", "")
        _Definitions.ProxyPass = registro.GetValue("ProxyPass", "")
        _Definitions.WorkOffline = registro.GetValue("WorkOffline", False)
        _Definitions.SendDataOnline = registro.GetValue("SendDataOnline", False)
        registro.Close()

        ' ServiceSincronizacion.IngresoPersonalPorCodigo uses this as its retry limit. With 3, a
        ' call that keeps failing with WebException is attempted three times before the error
        ' reaches the caller.
        _Definitions.WSAttempts = 3
        _Definitions.WSTimeOut = Integer.MaxValue

        ' In VB, comparing a string with Nothing is the same as comparing it with an empty string.
        ' The proxy and its credentials are therefore set only when both the address and the port
        ' read above are non-empty.
        If ((_Definitions.ProxyUrl <> Nothing) And (_Definitions.ProxyPort <> Nothing)) Then
            _Definitions.WebProxy = New WebProxy(_Definitions.ProxyUrl, _Definitions.ProxyPort)
            Dim myCredential As ICredentials = New NetworkCredential(_Definitions.ProxyUser, _Definitions.ProxyPass)
            _Definitions.WebProxy.Credentials = myCredential
        End If

        Excepciones.InitExcepciones()

        Application.DoEvents()

        'Iniciar actualizador
        _Jobs.daemon.Interval = 1000
        _Jobs.daemon.Enabled = True

        _Jobs.updateJob.Interval = 1000
        _Jobs.updateJob.Enabled = True
    End Sub

    ''' <summary>
    ''' Only the direct children in controls are searched for the focused control. Returns True if
    ''' it is found there, otherwise False. openControl is ByRef so the caller keeps it between key
    ''' presses. Enter on a focused ComboBox or DateTimePicker flips it, and while it is set, Up and
    ''' Down do not move focus. Type names are matched exactly, so subclasses are not covered.
    ''' </summary>
    Function SelectNextControlFocusable(ByRef frm As Form, ByRef controls As Control.ControlCollection, ByRef openControl As Boolean, ByRef e As System.Windows.Forms.KeyEventArgs) As Boolean
        For Each c As Control In controls
            If (c.Focused) Then
                If c.GetType.Name = "ComboBox" Or c.GetType.Name = "DateTimePicker" Then
                    If e.KeyCode = Keys.Enter Then
                        ' Every Enter toggles the flag.
                        openControl = Not openControl
                    End If
                End If
                If e.KeyCode = Keys.Up And Not openControl And Not c.GetType.Name = "DataGrid" Then
                    ' The arguments are forward False, tabStopOnly False, nested True and wrap
                    ' True. Up therefore goes to the previous selectable control and wraps from
                    ' the first control to the last.
                    frm.SelectNextControl(c, False, False, True, True)
                    e.Handled = True
                End If
                If e.KeyCode = Keys.Down And Not openControl And Not c.GetType.Name = "DataGrid" Then
                    frm.SelectNextControl(c, True, False, True, True)
                    e.Handled = True
                End If
                Return True
            End If
        Next
        Return False
    End Function

    Shared Sub ForceExit(ByRef o As Form)
        ' Each known form is closed unless it has the same Name as o. That keeps o open until the
        ' explicit Close just before Application.Exit.
        If _Definitions._HelpFrm IsNot Nothing AndAlso _Definitions._HelpFrm.Name <> o.Name Then
            _Definitions._HelpFrm.Close()
        End If
        If _Definitions._UpdateFrm IsNot Nothing AndAlso _Definitions._UpdateFrm.Name <> o.Name Then
            _Definitions._UpdateFrm.Close()
        End If
        If _Definitions._frmOptions IsNot Nothing AndAlso _Definitions._frmOptions.Name <> o.Name Then
            _Definitions._frmOptions.Close()
        End If
        If _Definitions._frmMenu IsNot Nothing AndAlso _Definitions._frmMenu.Name <> o.Name Then
            _Definitions._frmMenu.Close()
        End If
        If My.Forms.SyncFrm IsNot Nothing AndAlso My.Forms.SyncFrm.Name <> o.Name Then
            My.Forms.SyncFrm.Close()
        End If
        If _Definitions._IndexFrm IsNot Nothing AndAlso _Definitions._IndexFrm.Name <> o.Name Then
            _Definitions._IndexFrm.Close()
        End If

        o.Close()
        Application.Exit()
    End Sub

    Sub ConsultarActualizaciones()
        Try
            ' The repository URL is fetched only while _Update.Url is empty, so later calls reuse
            ' it. Any failure is only logged and is not rethrown.
            If String.IsNullOrEmpty(_Update.Url) Then
                _Update.Url = Me.ServiceRemote.getRepositoryURL(_Update.cabVersion)
            End If
            _Definitions.actualizacion = _Update.GetInfoUpdateFtp
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub
End Class
