Imports Microsoft.Win32

''' <summary>
''' Opciones del terminal: los valores de proxy que InitApplication lee de la clave de registro
''' SOFTWARE\DalvoDex.
''' </summary>
Public Class OptionsFrm

    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de llamar a InitializeComponent().
        SetResources()
    End Sub

    ''' <summary>
    ''' Shows the values the program runs with, from _Definitions.
    ''' </summary>
    Public Sub Initialize()
        Me.LblCurrentUser.Text = ctx.TscUser.UsrName
        Me.ChkUseProxy.Checked = _Definitions.UseProxy
        Me.TxtProxyUrl.Text = _Definitions.ProxyUrl
        Me.NumProxyPort.Value = _Definitions.ProxyPort
        Me.TxtProxyUser.Text = _Definitions.ProxyUser
        Me.TxtProxyPass.Text = _Definitions.ProxyPass
    End Sub

#Region "Traduciones"
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        Me.LblTitle.Text = My.Resources.MobileLang.OptionsFrmTitleLbl
        Me.MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn
        Me.MISave.Text = My.Resources.MobileLang.AppSaveBtn
    End Sub
#End Region

#Region "ToolMenuActions"

    ''' <summary>
    ''' This form is not closed here.
    ''' </summary>
    Private Sub BackForm_Action()
        _frmMenu.Enabled = False
        _frmMenu.Show()
        _frmMenu.Enabled = True
        _frmMenu.BringToFront()
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Writes the values to the registry key, then reloads them through InitApplication, as at
    ''' start, so _Definitions and WebProxy follow.
    ''' </summary>
    Private Sub Save_Action()
        Try
            Dim registro As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\DalvoDex")
            registro.SetValue("UseProxy", ChkUseProxy.Checked)
            registro.SetValue("ProxyUrl", TxtProxyUrl.Text.Trim())
            registro.SetValue("ProxyPort", CInt(NumProxyPort.Value))
            registro.SetValue("ProxyUser", TxtProxyUser.Text)
            registro.SetValue("ProxyPass", TxtProxyPass.Text)
            registro.Close()
            _Jobs.serviceApplication.InitApplication()
            MessageBox.Show("Configuracion guardada", My.Resources.MobileLang.AppName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'OptionsFrm.Save_Action'" & vbCrLf & ex.Message)
            Excepciones.Show(ex.Message, 0, MessageBoxIcon.Exclamation)
        End Try
    End Sub

#End Region

    Private Sub MIAtras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        BackForm_Action()
    End Sub

    Private Sub MISave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MISave.Click
        Save_Action()
    End Sub
End Class
