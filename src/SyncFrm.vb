' Fetches person records from a remote service and passes them to _Jobs.SincronizarTerceros,
' showing progress while it runs. The constructor sets localized captions, Load creates the remote
' and local service objects, and Initialize shows the current user's name from the shared
' definitions. The sync button locks navigation, fetches records only when the persons box is
' checked, and restores the controls in Finally. Back navigation re-shows the shared menu form.
Imports System.Data.SqlServerCe
Public Class SyncFrm
  Public Sub New()
    InitializeComponent()
    SetResources()
  End Sub
  Private serviceRemote As ServiceRemote
  Private ServiceLocal As ServiceLocal

  Private Sub SyncFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Try
      ' If a constructor throws, a warning is shown and serviceRemote can stay Nothing, so a later
      ' sync click fails inside that handler's Try.
      serviceRemote = New ServiceRemote

      ServiceLocal = New ServiceLocal
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
    End Try
  End Sub
  Private Sub SetResources()
    Me.Text = My.Resources.MobileLang.AppName
    LblTitle.Text = My.Resources.MobileLang.SyncFrmTitleLbl
    ChkPersons.Text = My.Resources.MobileLang.SyncFrmChkPersonsLbl
    MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn
  End Sub
  Public Sub Initialize()

    ' Throws if ctx or TscUser is Nothing, so call this only after a user is set.
    LblCurrentUser.Text = _Definitions.ctx.TscUser.UsrName

  End Sub
  Private Sub BackForm_Action()
     _Definitions._frmMenu.Enabled = False
      _Definitions._frmMenu.Show()
     _Definitions._frmMenu.Enabled = True
     _Definitions._frmMenu.BringToFront()
    GC.Collect()
  End Sub
  Private Sub MIAtras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIBackForm.Click    
    BackForm_Action()
  End Sub

  Private Sub BtnSincronizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSincronizar.Click
    Try
      ' Disabling both controls stops a second sync or leaving mid-run until Finally re-enables
      ' them.
      BtnSincronizar.Enabled = False
      MIBackForm.Enabled = False
      Cursor.Current = Cursors.WaitCursor
      '{CHKTERCEROS}
      If ChkPersons.Checked Then
        lblEstado.Text = String.Format("Sincronizando {0}", "Terceros")
        lblEstado.Refresh()
        Refresh()
        ProgressBar1.Visible = True
        ProgressBar1.Refresh()
        ProgressBar1.Value = 0
        Dim records As VmtnPersonsViewSDO()
        records = serviceRemote.findVmtnPersonsView()
        If Not records Is Nothing Then

          lblEstado.Text = String.Format("Sincronizando {0} Items", records.Length)
          lblEstado.Refresh()
          ' The bar shows only start and end: 0 of 250, then 250 of 250 once the job returns.
          ProgressBar1.Maximum = records.Length

          _Jobs.SincronizarTerceros(records)

          ProgressBar1.Value = ProgressBar1.Maximum
        Else
          MsgBox("No hay terceros para sincronizar")
        End If
      End If
      ' Shown even when the box is unchecked or no records came back.
      MessageBox.Show("Sincronizacion Finalizada")
    Catch ex As Exception
      Excepciones.Show("Sincronizacion.Proceso: " & ex.Message(), 0, MessageBoxIcon.Asterisk)
    Finally
      Cursor.Current = Cursors.Default
      BtnSincronizar.Enabled = True
      BtnSincronizar.Focus()
      MIBackForm.Enabled = True
      ProgressBar1.Visible = False
      lblEstado.Text = String.Empty

    End Try
  End Sub

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Try
    Catch ex As Exception
      MessageBox.Show(ex.Message())
    End Try
  End Sub

End Class
