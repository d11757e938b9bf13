''' <summary>
''' Builds a main menu of four image buttons laid out in a grid, then opens the matching form when a
''' button is clicked or Enter is pressed. The Load handler places each button from a running count:
''' its grid cell, and a Tag equal to its 1-based position. The form-level KeyDown handler uses that
''' Tag, together with columns and the final count, to move focus up and down between rows. Each
''' target form is created once, kept in a shared variable, and shown, refreshed and re-initialized
''' on every open. Logout asks for confirmation, calls the remote service, and then returns to the
''' login form.
''' </summary>
Public Class MainMenuFrm
    ''' <summary>
    ''' Remote service client, used here only for the logout call.
    ''' </summary>
    Private ServiceMobile As New ServiceRemote
    Public buttons As New List(Of ImageButton)
    Public WithEvents BtnAyuda As ImageButton
    Public WithEvents BtnRegistro As ImageButton
    Public WithEvents BtnSync As ImageButton
    Public WithEvents BtnUpdate As ImageButton
    Public WithEvents BtnConfig As ImageButton
    ''' <summary>
    ''' Number of grid columns. It sets button width, font size, position, and the Tag step that Up
    ''' and Down navigation uses to reach the row above or below.
    ''' </summary>
    Private columns As Double = 3
    ''' <summary>
    ''' Running count of buttons placed. It is reset at the start of Load and ends at 4, which
    ''' becomes the upper bound for Down navigation.
    ''' </summary>
    Private count As Double
#Region "Métodos Generales"

    ''' <summary>
    ''' Constructor del formulario
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        ' Loads the localized texts once, right after the designer controls exist, so those
        ' controls must be created before this call.
        SetResources()

    End Sub

    ''' <summary>
    ''' Método que realiza la validaión de seguridad de acceso al formulario
    ''' </summary>
    Public Sub Initialize()
        ' Reads the user name straight from ctx.TscUser, so the session user must be set before
        ' Initialize is called.
        Me.LblCurrentUser.Text = ctx.TscUser.UsrName
        ApplyRole()
    End Sub

    ''' <summary>
    ''' Obtiene los recursos de texto correspondientes a determinadas cultura y cadena
    ''' </summary>
    Private Sub SetResources()

        Me.Text = My.Resources.MobileLang.AppName
        Me.LblTitle.Text = My.Resources.MobileLang.MainMenuFrmTitleLbl
        Me.MILogout.Text = My.Resources.MobileLang.AppLogoutBtn

    End Sub

#End Region

#Region "Menú Botones"

    Public Sub ApplyRole()

    End Sub

#Region "Botón Nuevo"

    Private Sub FrmMenu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oHorizontalSpace As Double = 3
        ' Each cell is one column's share of the display width minus the gap. For example, a
        ' 240-pixel display with 3 columns gives 240/3 - 3 = 77 wide and 80 * 0.68 - 2 = 52.4
        ' high.
        Dim oWidth As Double = ((Device.widthDisplay / Me.columns) - oHorizontalSpace)
        Dim oHeight As Double = ((Device.widthDisplay / Me.columns) * 0.68 - 2)
        Dim oTextFont As Font
        Dim oSize As New Size(oWidth, oHeight)
        Dim oWidthSuperior As Double = 2
        ' Buttons start just below PanelSuperior, so the panel's position and height must already
        ' be final when Load runs.
        Dim oHalfSuperior As Double = ((PanelSuperior.Location.Y) + (PanelSuperior.Size.Height))
        'Seteo contador de elementos
        count = 0
        ' Narrower grids get a larger bold font: 7 pt for 4 columns, 8 pt for 3, and 9 pt for any
        ' other count.
        Select Case Me.columns
            Case 4 : oTextFont = New Font(FontFamily.GenericSansSerif, 7, FontStyle.Bold)
            Case 3 : oTextFont = New Font(FontFamily.GenericSansSerif, 8, FontStyle.Bold)
            Case Else : oTextFont = New Font(FontFamily.GenericSansSerif, 9, FontStyle.Bold)
        End Select
        ' Column is count Mod columns and row is Floor(count / columns). With 3 columns and width
        ' 77, count 0 lands at x = 3.5 and count 1 at x = 3.5 + 78.5 = 82. The Double results are
        ' converted to integers by the Point constructor.
        Dim oLocation As New Point((((count Mod Me.columns) * (oWidth + oHorizontalSpace / 2)) + (oHorizontalSpace / 2 + oWidthSuperior)), (Math.Floor(count / (Me.columns)) * (oHeight + 2)) + (2 / 2) + (oHalfSuperior))
        Me.BtnRegistro = New ImageButton(oSize, oLocation, My.Resources.MobileLang.MainMenuFrmRecordButton, True, oTextFont, My.Resources.ProgramGroup_Enabled, My.Resources.ProgramGroup_Disabled)
        ' The Tag is the 1-based grid position (Registro 1, Sync 2, Config 3, Ayuda 4). KeyDown
        ' matches these values by adding or subtracting columns.
        Me.BtnRegistro.Tag = 1 + (count)
        Me.Controls.Add(Me.BtnRegistro)
        Me.BtnRegistro.Parent = Me
        count = count + 1
        'Segundo
        oLocation = New Point((((count Mod Me.columns) * (oWidth + oHorizontalSpace / 2)) + (oHorizontalSpace / 2 + oWidthSuperior)), (Math.Floor(count / (Me.columns)) * (oHeight + 2)) + (2 / 2) + (oHalfSuperior))
        Me.BtnSync = New ImageButton(oSize, oLocation, My.Resources.MobileLang.MainMenuFrmSyncButton, True, oTextFont, My.Resources.Sync_Enabled, My.Resources.Sync_Disabled)
        Me.BtnSync.Tag = 1 + (count)
        Me.Controls.Add(Me.BtnSync)
        Me.BtnSync.Parent = Me
        count = count + 1
        'Tercero
        oLocation = New Point((((count Mod Me.columns) * (oWidth + oHorizontalSpace / 2)) + (oHorizontalSpace / 2 + oWidthSuperior)), (Math.Floor(count / (Me.columns)) * (oHeight + 2)) + (2 / 2) + (oHalfSuperior))
        Me.BtnConfig = New ImageButton(oSize, oLocation, My.Resources.MobileLang.MainMenuFrmConfigButton, True, oTextFont, My.Resources.Options_Enabled, My.Resources.Options_Disabled)
        Me.BtnConfig.Tag = 1 + (count)
        Me.Controls.Add(Me.BtnConfig)
        Me.BtnConfig.Parent = Me
        count = count + 1
        'Ayuda
        oLocation = New Point((((count Mod Me.columns) * (oWidth + oHorizontalSpace / 2)) + (oHorizontalSpace / 2 + oWidthSuperior)), (Math.Floor(count / (Me.columns)) * (oHeight + 2)) + (2 / 2) + (oHalfSuperior))
        Me.BtnAyuda = New ImageButton(oSize, oLocation, My.Resources.MobileLang.MainMenuFrmHelpButton, True, oTextFont, My.Resources.Help_Enabled, My.Resources.Help_Disabled)
        Me.BtnAyuda.Tag = 1 + (count)
        Me.Controls.Add(Me.BtnAyuda)
        Me.BtnAyuda.Parent = Me
        count = count + 1
    End Sub

    Private Sub BackForm_Action()
        ' Clears the password so the login form reopens empty, then hides this form rather than
        ' closing it, so it can be shown again.
        _IndexFrm.TxtPassword.Text = ""
        _IndexFrm.Show()
        Me.Hide()
    End Sub
    Private Sub FrmPersonal_Action()
        ' The personal form is created only on first use. Later calls reuse the same instance and
        ' run Initialize again after showing it.
        If (_frmPersonal Is Nothing) Then _frmPersonal = New frmPersonal()
        _frmPersonal.Show()
        _frmPersonal.Refresh()
        _frmPersonal.Initialize()
    End Sub
    Private Sub MICerrarSesion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MILogout.Click
        Try
            ' Button2 (No) is the default, so pressing Enter on the prompt does not log out.
            If (MessageBox.Show(My.Resources.MobileLang.MainMenuFrmLogoutQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
                ' Sends the user name, branch id, the login form's Uid and the update version to
                ' the remote logout. If this call throws, the catch shows the message and the form
                ' stays open.
                ServiceMobile.Logout(ctx.TscUser.UsrName, ctx.TmtBranches.BRC_ID, _IndexFrm.Uid, _Update.cabVersion)
                BackForm_Action()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#End Region

#Region "Botón Sincronizar"

    Public Sub BtnSync_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSync.GotFocus
        ' Redraws the button whenever focus changes, so its focused look appears or disappears.
        BtnSync.Invalidate()
    End Sub
    Public Sub BtnSync_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSync.LostFocus
        BtnSync.Invalidate()
    End Sub
    Private Sub btnSync_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSync.Click
        FrmSync_Action()
    End Sub
    Private Sub BtnSync_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnSync.KeyUp
        ' Besides Enter, the arrow keys jump to fixed neighbours: Left goes to Registro and Down
        ' goes to Config.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            FrmSync_Action()
        ElseIf e.KeyCode = System.Windows.Forms.Keys.Left Then
            BtnRegistro.Focus()
        ElseIf e.KeyCode = System.Windows.Forms.Keys.Down Then
            BtnConfig.Focus()
        End If
    End Sub
    Private Sub FrmSync_Action()
        ' Created only the first time and reused afterwards. Show, Refresh and then Initialize run
        ' in that order on each open.
        If _frmSync Is Nothing Then _frmSync = New SyncFrm()
        _frmSync.Show()
        _frmSync.Refresh()
        _frmSync.Initialize()
    End Sub

#End Region

#Region "Botón Registro"

    Public Sub BtnRegistro_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRegistro.GotFocus
        BtnRegistro.Invalidate()
    End Sub
    Public Sub BtnRegistro_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRegistro.LostFocus
        BtnRegistro.Invalidate()
    End Sub
    Private Sub BtnRegistro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRegistro.Click
        FrmPersonal_Action()
    End Sub
    Private Sub BtnRegistro_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles BtnRegistro.KeyUp
        ' Right moves focus to Sync and Down moves it to BtnUpdate.
        If e.KeyCode = Keys.Enter Then
            FrmPersonal_Action()
        ElseIf e.KeyCode = Keys.Right Then
            BtnSync.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            BtnUpdate.Focus()
        End If
    End Sub
#End Region

#Region "Botón opciones"

    Private Sub FrmOptions_Action()

        If _frmOptions Is Nothing Then
            _frmOptions = New OptionsFrm()
        End If
        _frmOptions.Show()
        _frmOptions.Refresh()
        _frmOptions.Initialize()
        ' Brings the options form to the front after initializing, so it sits above this menu even
        ' when it was already open.
        _frmOptions.BringToFront()

    End Sub
    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConfig.Click
        FrmOptions_Action()
    End Sub
    Private Sub BtnOptions_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnConfig.KeyUp
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            FrmOptions_Action()
        End If
    End Sub
    ''' <summary>
    ''' One handler serves both GotFocus and LostFocus, since each only needs a redraw.
    ''' </summary>
    Private Sub BtnConfiguracion_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles BtnConfig.LostFocus, BtnConfig.GotFocus
        BtnConfig.Invalidate()
    End Sub

#End Region

#Region "Boton Ayuda"

    Private Sub FrmHelp_Action()
        If _HelpFrm Is Nothing Then
            _HelpFrm = New HelpFrm()
        End If
        _HelpFrm.Show()
        _HelpFrm.Refresh()
        _HelpFrm.Initialize()
        ' Same reuse pattern as the other forms, ending with BringToFront so the help form is on
        ' top.
        _HelpFrm.BringToFront()

    End Sub
    Private Sub BtnAyuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAyuda.Click
        FrmHelp_Action()
    End Sub
    Private Sub BtnAyuda_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnAyuda.KeyUp
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            FrmHelp_Action()
        End If
    End Sub
    Private Sub BtnAyuda_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAyuda.LostFocus, BtnAyuda.GotFocus
        BtnAyuda.Invalidate()
    End Sub

#End Region

#Region "Manejadores"
    Private Sub MainMenuFrm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        ' Finds the focused control and applies the key to it, then stops after the first match.
        For Each myControls As Control In Controls
            If myControls.Focused Then
                myControls.Invalidate()
                ' Move focus left or right.
                If e.KeyCode = Keys.Left Then
                    ' Left and Right step backward or forward through the tab order, wrapping
                    ' around at the ends.
                    Me.SelectNextControl(myControls, False, True, True, True)
                End If
                If e.KeyCode = Keys.Right Then
                    Me.SelectNextControl(myControls, True, True, True, True)
                End If
                ' Up targets the button whose Tag is Tag - columns, but only if that stays above
                ' 0. For example, Ayuda (Tag 4) goes to Registro (Tag 1), while Sync (Tag 2) gives
                ' -1 and does nothing.
                If e.KeyCode = Keys.Up And myControls.Tag - columns > 0 Then
                    For Each btnControls As Control In Controls
                        If btnControls.GetType().Name = "ImageButton" And btnControls.Tag = (myControls.Tag - columns) Then
                            ' A disabled target leaves focus where it is and ends the handler.
                            If Not btnControls.Enabled Then Exit Sub
                            btnControls.Focus()
                            Exit For
                        End If
                    Next
                End If
                ' Down targets Tag + columns, but only up to count. For example, Registro (1 + 3 =
                ' 4 ≤ 4) goes to Ayuda, while Sync (2 + 3 = 5) stays put.
                If e.KeyCode = Keys.Down And myControls.Tag + columns <= count Then
                    For Each btnControls As Control In Controls
                        If btnControls.GetType().Name = "ImageButton" And btnControls.Tag = (myControls.Tag + columns) Then
                            If Not btnControls.Enabled Then Exit Sub
                            btnControls.Focus()
                            Exit For
                        End If
                    Next
                End If
                GC.Collect()
                Exit For
            End If
        Next
    End Sub
#End Region

#End Region

End Class
