''' <summary>
''' Records a person's passage and shows the result as a short-lived message. A code typed in the
''' text box and confirmed with Enter goes, with the branch and user, to the synchronization
''' service. The pipe-delimited reply becomes a new message panel, built from the designer's
''' template controls, stamped with its creation time and registered in _Definitions.HMEssages under
''' an increasing key. A timer disposes panels older than _Definitions.timeMessagesShow, and each
''' panel's Disposed handler drops it from that collection. Initialize must run before the form is
''' used, since it fills the header, clears the code and starts the timer.
''' </summary>
Public Class frmPersonal
    Private service As New SigrecMobile.ServiceSincronizacion
    Private tipoMovimiento As String
    ''' <summary>
    ''' Source of the keys in _Definitions.HMEssages. It only grows, so each panel added by this
    ''' form instance gets a distinct key.
    ''' </summary>
    Private CountMessages As Integer = 0

    Private Sub frmPersonal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        ' A click anywhere on the form sends focus back to the code box, so typed input lands
        ' there.
        TxtCodigo.Focus()

    End Sub
    Public Sub Initialize()
        ' _Definitions.months is indexed by the month number, 1 to 12, so the header reads day,
        ' month name, year.
        lbldate.Text = Device.fecha.Day & " " & _Definitions.months(Device.fecha.Month) & " " & Device.fecha.Year
        LblUserName.Text = _Definitions.ctx.TscUser.UsrName
        TxtCodigo.Text = ""
        tipoMovimiento = "E"
        ' 20000 ms sets the sweep to every 20 seconds. A panel therefore lives between
        ' timeMessagesShow and about timeMessagesShow plus 20 seconds.
        TimerMessages.Interval = 20000
        TimerMessages.Enabled = True
        LblTitle.Text = My.Resources.MobileLang.frmPersonalTitle

    End Sub
    Private Sub frmPersonal_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Device.NumLookTriger(LblNumLook)
        TxtCodigo.Focus()
    End Sub
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Device.NumLookTriger(LblNumLook)
    End Sub
    Private Sub BackForm_Action()
        ' The menu is refreshed and this form is reset before hiding. The instance is reused
        ' rather than closed, and comes back with an empty code and a restarted timer.
        _Definitions._frmMenu.Initialize()
        Initialize()
        Me.Hide()
    End Sub
    Private Sub MenuItemBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemBack.Click
        BackForm_Action()
    End Sub
    Private Sub Verificar()
        Try
            Cursor.Current = Cursors.WaitCursor
            ' The service answers with one string. Its fields are split on "|" below.
            Dim resvalidation As String = service.createRecord(TxtCodigo.Text.Trim, _Definitions.ctx.TmtBranches.BRC_ID, _Definitions.ctx.TscUser.UsrName)
            Dim respuesta() As String = resvalidation.Split("|"c)
            ' The fields are movement code, name, party type and time. A reply with fewer than
            ' four fields throws IndexOutOfRangeException, which the Catch shows in a message box.
            addPanelMessage(respuesta(0), respuesta(1), respuesta(2), respuesta(3))
            PanelMessages.Refresh()
            Cursor.Current = Cursors.Default()
        Catch ex As Exception
            Cursor.Current = Cursors.Default()
            MsgBox(ex.Message())
        Finally
            ' Runs on success and failure alike, so each scan starts with an empty box.
            TxtCodigo.Text = ""
        End Try
    End Sub
    Private Sub TxtCodigo_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCodigo.KeyUp
        If e.KeyCode = Keys.Enter Then
            Verificar()
        End If
    End Sub

    Private Sub addPanelMessage(ByVal _tipoMovimiento As String, ByVal _nombre As String, ByVal tipoTercero As String, ByVal Time As String)
        Try
            ' The key is taken before the increment, so the first panel gets key 0. The Disposed
            ' handler below captures this same value and removes exactly this panel.
            Dim totals As Integer = CountMessages
            CountMessages = CountMessages + 1
            Dim _pnlMessage As New Panel
            Dim LblNombre As New Label
            Dim LblTipoTercero As New Label
            Dim LblTipoMovmiento As New Label
            Dim PbEntrada As New PictureBox
            Dim PbSalida As New PictureBox
            Dim LblLinea As New Label

            _pnlMessage.Controls.Add(PbEntrada)
            _pnlMessage.Controls.Add(LblTipoMovmiento)
            _pnlMessage.Controls.Add(LblNombre)
            _pnlMessage.Controls.Add(LblLinea)

            '
            '_pnlMessage
            '
            _pnlMessage.Dock = System.Windows.Forms.DockStyle.Top
            ' With Dock set to Top, the location and width are overridden by the parent. Only the
            ' template's height takes effect.
            _pnlMessage.Location = PnlMessage.Location

            _pnlMessage.Name = "PanelMessage"
            _pnlMessage.Size = PnlMessage.Size
            _pnlMessage.Parent = PanelMessages

            '
            ' MessageFinger
            '
            _pnlMessage.Dock = DockStyle.Top
            _pnlMessage.Name = "MessageFingerForm"
            _pnlMessage.ResumeLayout(False)
            ' Creation time read by TimerMessages_Tick to decide when the panel expires.
            _pnlMessage.Tag = Now

            LblNombre.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            LblNombre.Location = LblPerson.Location
            LblNombre.Name = "LblNombre"
            LblNombre.Size = LblPerson.Size
            LblNombre.Text = _nombre
            LblTipoTercero.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            LblTipoTercero.Location = LblPersonType.Location
            LblTipoTercero.Name = "LblTipoTercero"
            LblTipoTercero.Size = LblPersonType.Size
            LblTipoTercero.Parent = _pnlMessage
            LblTipoTercero.Text = tipoTercero
            LblTipoTercero.ForeColor = Color.DarkRed
            '
            'LblTipoMovmiento
            '
            LblTipoMovmiento.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            LblTipoMovmiento.Location = LblRecordDate.Location
            LblTipoMovmiento.Name = "LblTipoMovimiento"
            LblTipoMovmiento.Size = LblRecordDate.Size
            ' Any code other than "E", including an empty one, is shown as an exit and gets the
            ' exit icon.
            If _tipoMovimiento = "E" Then
                LblTipoMovmiento.Text = "Ingreso " & Time
                LblTipoMovmiento.ForeColor = Color.Red
            Else
                LblTipoMovmiento.Text = "Salida " & Time
                LblTipoMovmiento.ForeColor = Color.Green
                ' Images come from embedded resources by manifest name. Each panel owns its own
                ' Bitmap, which the timer disposes.
                PbSalida.Image = New Bitmap(Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("SigrecMobile.exit.png"))
                PbSalida.Location = PbDoor.Location
                PbSalida.Name = "PbSalida"
                PbSalida.Size = PbDoor.Size
                PbSalida.SizeMode = PictureBoxSizeMode.StretchImage
                PbSalida.Parent = _pnlMessage
            End If


            '
            'LblLinea
            '
            LblLinea.Dock = System.Windows.Forms.DockStyle.Bottom
            LblLinea.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            LblLinea.Location = LblLine.Location
            LblLinea.Name = "LblLinea"
            LblLinea.Size = LblLine.Size
            LblLinea.Text = "__________________________________"
            LblLinea.TextAlign = System.Drawing.ContentAlignment.TopCenter
            '
            'PbEntrada
            '
            PbEntrada.Image = New Bitmap(Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("SigrecMobile.tick.png"))
            PbEntrada.Location = PbOk.Location
            PbEntrada.Name = "PbAutorizacion"
            PbEntrada.Size = PbOk.Size
            PbEntrada.SizeMode = PictureBoxSizeMode.StretchImage

            PbSalida.BringToFront()
            ' Registration comes last, so the timer only ever sees fully built panels.
            _Definitions.HMEssages.Add(totals, _pnlMessage)
            ' Once disposed, the panel leaves the list.
            AddHandler _pnlMessage.Disposed, Sub() _Definitions.HMEssages.Remove(totals)
        Catch ex As Exception
            ' Failures here only reach debug output; the user sees no message.
            System.Diagnostics.Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub BtnCloseMesssageWindow_Click(sender As System.Object, e As System.EventArgs)
        Debug.WriteLine("BtnCloseMesssageWindow_Click: " & sender.GetType.Name)
    End Sub

    Private Sub TimerMessages_Tick(sender As System.Object, e As System.EventArgs) Handles TimerMessages.Tick
        Try
            Dim Panel As Panel
            ' A copy, because a disposed panel leaves the list.
            For Each Panel In New ArrayList(_Definitions.HMEssages.Values)
                ' Example: with a threshold of 30 seconds, a panel added 5 seconds after a tick is
                ' 15 seconds old at the next tick and is kept. It is 35 seconds old at the
                ' following tick and is removed then.
                If Now.Subtract(CDate(Panel.Tag)).TotalSeconds >= _Definitions.timeMessagesShow Then
                    ' The icons first: disposing a PictureBox drops its image without releasing it.
                    For Each icono As Control In Panel.Controls
                        If TypeOf icono Is PictureBox Then CType(icono, PictureBox).Image.Dispose()
                    Next
                    Panel.Dispose()
                End If
            Next
        Catch ex As Exception
            ' One exception ends this tick's sweep. Panels not yet checked wait for the next tick.
            Debug.WriteLine("_Jobs.OcultarPaneles: " & ex.Message)
        End Try

    End Sub

    Private Sub BtnEntrada_Click(sender As System.Object, e As System.EventArgs)
        ' Sets the form's movement type to entry. Initialize resets it to this value.
        tipoMovimiento = "E"
        TxtCodigo.Focus()
    End Sub

    Private Sub BtnSalida_Click(sender As System.Object, e As System.EventArgs)
        tipoMovimiento = "S"
        TxtCodigo.Focus()
    End Sub

End Class
