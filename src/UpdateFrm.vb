Imports System.IO
Imports SigrecMobile._Update
Imports System.Windows.Forms
Imports System.Collections.Generic


Public Class UpdateFrm

    ''' <summary>
    ''' Controls must exist from InitializeComponent before SetResources can put the resource
    ''' strings on them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        SetResources()
    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.UpdateFrmTitleLbl
        MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn
    End Sub

    ''' <summary>
    ''' The first tick fires after only 10 ms, so the status shows almost at once; Timer_Tick then
    ''' slows the timer to one tick per second. The cursor is reset in Finally whether or not
    ''' reading the user name fails.
    ''' </summary>
    Public Sub Initialize()
        Try

            LblCurrentUser.Text = ctx.TscUser.UsrName

            TimerUpdate.Interval = 10
            TimerUpdate.Enabled = True

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Each tick re-reads actualizacion, so the label and the install button follow any change to
    ''' it. An update counts as available only when actualizacion is not Nothing and its estado is
    ''' Pendiente.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerUpdate.Tick

        TimerUpdate.Interval = 1000

        ' While _Update.updateDevice is False, the update job is set to a 1000 ms interval on
        ' every tick.
        If Not _Update.updateDevice Then
            _Jobs.updateJob.Interval = 1000
        End If

        Dim hayUpdate As Boolean = False

        If Not actualizacion Is Nothing Then
            If actualizacion.estado = _Update.TipoUpdate.Pendiente Then
                hayUpdate = True
            End If
        End If


        If Not hayUpdate Then
            LblInfo.Text = "No hay actualizaciones disponibles"
            BtnInstalar.Visible = False
        Else
            LblInfo.Text = "Hay 1 actualizacion disponible"
            BtnInstalar.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' The timer is stopped first so it no longer rewrites this form's labels while the menu is in
    ''' front.
    ''' </summary>
    Private Sub BackForm_Action()
        'deshabilitar el timer de estado del form
        TimerUpdate.Enabled = False

        _frmMenu.Enabled = False
        _frmMenu.Show()
        _frmMenu.Enabled = True
        _frmMenu.BringToFront()

        GC.Collect()
    End Sub

    Private Sub BtnInstalar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInstalar.Click
        InstalarActualizacion()
    End Sub

    ''' <summary>
    ''' Steps run in a fixed order: check the state, fetch fresh update info, download with
    ''' progress, mark it Instalado, tidy the Sigrec files, start the installer, then exit the
    ''' application.
    ''' </summary>
    Private Sub InstalarActualizacion()
        Try
            If actualizacion Is Nothing Then Exit Sub

            If Not actualizacion.estado = TipoUpdate.Pendiente Then
                MessageBox.Show("No hay actualizaciones disponibles para instalar", "BRIVIVIA", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

                Exit Sub
            End If

            'Seteando el estado de la instalacion
            LblEstado.Text = String.Format(vbCrLf & vbCrLf & "Preparando la instalacion...")
            PanelProgress.Visible = True
            MIBackForm.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            'Refresh para que se cargue en el form
            Refresh()

            ' The stored update object is replaced by the fresh FTP info before the download, and
            ' its path and nombre later name the file to launch.
            actualizacion = _Update.GetInfoUpdateFtp()
            updateFile(actualizacion, ProgressBarParcial, LblEstado)

            'Se marca la actualizacion como instalada
            actualizacion.estado = TipoUpdate.Instalado

            'Refresh para que se cargue en el form
            Refresh()

            Try
                'validando que existan 2 archivos del update
                Dim sigrecfile As String = ""
                ' Counts files whose full path contains "Sigrec" past position 0. With both
                ' Sigrec.cab and Sigrec.exe present, cont becomes 2 and the Sigrec.cab file is
                ' deleted; errors in this cleanup are swallowed so installation still goes ahead.
                Dim cont As Integer = 0
                For Each file As String In Directory.GetFiles(Directory.GetCurrentDirectory)
                    Try
                        If file.IndexOf("Sigrec") > 0 Then
                            cont += 1
                        End If

                        If file.IndexOf("Sigrec.cab") > 0 Then
                            sigrecfile = file
                        End If
                    Catch ex As Exception
                        Debug.WriteLine(ex.Message)
                    End Try
                Next

                If cont > 1 Then
                    File.Delete(sigrecfile)
                End If
            Catch
            End Try

            'ocultando progreso de la instalacion
            PanelProgress.Visible = False
            Refresh()

            'se crea el proceso que instala el update
            Dim startInfo As ProcessStartInfo = New ProcessStartInfo(actualizacion.path & actualizacion.nombre, "")
            ' UseShellExecute lets the shell open the file by its type, so the target need not be
            ' an executable.
            startInfo.UseShellExecute = True
            Dim installProc As Process = New Process
            installProc.StartInfo = startInfo
            installProc.Start()

            'sale de la aplicacion para instalar la actualizacion
            ForceExit(Me)

        Catch ex As Exception
            ' Any failure is reported to the user, and Finally restores the back button, hides the
            ' progress panel and resets the cursor.
            Excepciones.Show(ex.Message, 0, MessageBoxIcon.Hand)
        Finally
            MIBackForm.Enabled = True
            PanelProgress.Visible = False
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub MIAtras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        BackForm_Action()
    End Sub

End Class
