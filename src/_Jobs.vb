Imports System.Windows.Forms
Imports SigrecMobile.SWMobileService


Partial Module _Jobs
    Public serviceApplication As ServiceApplication = New ServiceApplication()
    Public WithEvents daemon As New Timer
    Public WithEvents updateJob As New Timer
    Dim ticks As Integer = 0

    Dim srvSync As New ServiceSincronizacion

    Sub New()
        AddHandler updateJob.Tick, AddressOf Update_Tick
    End Sub

    Private Sub Daemon_Tick(ByVal sender As System.Object, ByVal e As EventArgs) Handles daemon.Tick
        daemon.Interval = 20000
    End Sub

    ''' <summary>
    ''' Checks the repository for an update every 20 s. A pending one brings up UpdateFrm once a user
    ''' has signed in; the screen is created once and not opened again by later ticks.
    ''' </summary>
    Private Sub Update_Tick(ByVal sender As System.Object, ByVal e As EventArgs)
        updateJob.Interval = 20000
        serviceApplication.ConsultarActualizaciones()
        If actualizacion IsNot Nothing AndAlso actualizacion.estado = _Update.TipoUpdate.Pendiente AndAlso ctx.TscUser IsNot Nothing AndAlso _UpdateFrm Is Nothing Then
            _UpdateFrm = New UpdateFrm()
            _UpdateFrm.Show()
            _UpdateFrm.Initialize()
        End If
    End Sub

    Public Sub SincronizarTerceros(ByVal l() As VmtnPersonsViewSDO)
        Try
            srvSync.sincronizarTerceros(l)
        Catch ex As Exception
            Excepciones.Show("Sincronizacion.Proceso: " & ex.Message, 0, MessageBoxIcon.Information)
        End Try
    End Sub

End Module
