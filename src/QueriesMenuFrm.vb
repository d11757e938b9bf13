''' <summary>
''' Builds a three-column grid of image buttons when the form loads and lets the user move between
''' them with the arrow keys. Load works out each button's size and position from the display width
''' and a running counter, and tags each button with its 1-based place in the grid. KeyDown uses
''' those tags, together with columns and count, to find the button above or below the focused one.
''' A button's click and its Enter key call the same action routine, and both gaining and losing
''' focus repaint the button. The back menu item shows _frmMenu and hides this form.
''' </summary>
Public Class QueriesMenuFrm
    Public buttons As New List(Of ImageButton)

    Public WithEvents BtnQueryLocation As ImageButton
    Public WithEvents BtnQueryItem As ImageButton
    Public WithEvents BtnQueryLpn As ImageButton

    ''' <summary>
    ''' Sets the button width, the font size, where each button goes in the grid and the Up/Down
    ''' arithmetic in KeyDown. It is a Double so the divisions keep their fractions.
    ''' </summary>
    Dim columns As Double = 3
    ''' <summary>
    ''' Holds how many buttons Load has placed. KeyDown uses it as the highest Tag that Down may
    ''' reach.
    ''' </summary>
    Dim count As Double

    Public Sub New()
        InitializeComponent()
        SetResources()
    End Sub

#Region "InitSettings"
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        LblTitle.Text = My.Resources.MobileLang.QueriesMenuFrmTitleLbl
        MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn
    End Sub

    ''' <summary>
    ''' Reads ctx.TscUser, so ctx must hold a user before this is called.
    ''' </summary>
    Public Sub Initialize()
        LblCurrentUser.Text = ctx.TscUser.UsrName
        ApplyRole()
    End Sub

    Public Sub ApplyRole()
    End Sub
#End Region

    Private Sub QueriesMenuFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim herror As Double = 3
        ' With a display width of 240, wbutton = 240/3 - 3 = 77 and hbutton = 80 * 0.68 - 2 =
        ' 52.4. Both are turned into whole pixels when the Size is built.
        Dim wbutton As Double = (Device.widthDisplay / columns) - herror
        Dim hbutton As Double = (Device.widthDisplay / columns * 0.68) - 2
        Dim sbutton As New System.Drawing.Size(wbutton, hbutton)
        Dim padding As Double = 2
        ' Bottom edge of PanelSuperior, so the first row of buttons starts just below that panel.
        Dim pX As Double = PanelSuperior.Location.Y + PanelSuperior.Size.Height

        Dim font As System.Drawing.Font
        Dim location As System.Drawing.Point


        count = 0

        ' The font gets smaller as the columns get narrower: 4 columns give 7pt, 3 give 8pt and
        ' any other count gives 9pt.
        Select Case columns
            Case 4
                font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 7, System.Drawing.FontStyle.Bold)
            Case 3
                font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 8, System.Drawing.FontStyle.Bold)
            Case Else
                font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 9, System.Drawing.FontStyle.Bold)
        End Select

        ' The column is count Mod columns and the row is Floor(count / columns). With wbutton = 77
        ' and count = 1, x = 1 * (77 + 1.5) + 1.5 + 2 = 82 and y = 0 + 1 + pX. With count = 3 the
        ' button would wrap to column 0 of row 1.
        location = New System.Drawing.Point((((count Mod columns) * (wbutton + (herror / 2))) + (herror / 2) + padding), (Math.Floor(count / columns) * (hbutton + padding)) + (padding / 2) + pX)
        BtnQueryLocation = New ImageButton(sbutton, location, "Ubicacion", True, font, _
            My.Resources.Resources.Stock_Enabled, My.Resources.Resources.Stock_Disabled)
        ' The 1-based Tag is the grid index that KeyDown matches against V.Tag ± columns.
        BtnQueryLocation.Tag = count + 1
        Me.Controls.Add(BtnQueryLocation)
        BtnQueryLocation.Parent = Me
        count += 1
        location = New System.Drawing.Point((((count Mod columns) * (wbutton + (herror / 2))) + (herror / 2) + padding), (Math.Floor(count / columns) * (hbutton + padding)) + (padding / 2) + pX)
        BtnQueryItem = New ImageButton(sbutton, location, "Referencia", True, font, _
            My.Resources.Resources.Stock_Enabled, My.Resources.Resources.Stock_Disabled)
        BtnQueryItem.Tag = count + 1
        Me.Controls.Add(BtnQueryItem)
        BtnQueryItem.Parent = Me
        count += 1
        location = New System.Drawing.Point((((count Mod columns) * (wbutton + (herror / 2))) + (herror / 2) + padding), (Math.Floor(count / columns) * (hbutton + padding)) + (padding / 2) + pX)
        BtnQueryLpn = New ImageButton(sbutton, location, "LPN", True, font, _
            My.Resources.Resources.Stock_Enabled, My.Resources.Resources.Stock_Disabled)
        BtnQueryLpn.Tag = count + 1
        Me.Controls().Add(BtnQueryLpn)
        BtnQueryLpn.Parent = Me
        count += 1

    End Sub

    Private Sub BackForm_Action()
        _frmMenu.Show()
        Me.Hide()
    End Sub

    Private Sub MIAtras_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MIBackForm.Click

        BackForm_Action()
    End Sub

    ''' <summary>
    ''' Handles only the first focused control it finds. Left and Right step through the tab order
    ''' and wrap around. Up and Down look for the ImageButton whose Tag is one row away. With three
    ''' buttons every Tag is at most 3, so Up fails because Tag - 3 &gt; 0 is false, and Down fails
    ''' because Tag + 3 &lt;= 3 is false.
    ''' </summary>
    Private Sub QueriesMenuFrm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        For Each V As Control In Controls
            If V.Focused Then
                V.Invalidate()
                If e.KeyCode = Keys.Left Then
                    ' The arguments mean backward, tab stops only, nested controls included, and
                    ' wrap at the end.
                    SelectNextControl(V, False, True, True, True)
                End If
                If e.KeyCode = Keys.Right Then
                    SelectNextControl(V, True, True, True, True)
                End If
                If e.KeyCode = Keys.Up And V.Tag - columns > 0 Then
                    For Each T As Control In Controls
                        If T.GetType().Name = "ImageButton" And T.Tag = V.Tag - columns Then
                            ' If the target button is disabled, the handler leaves at once and
                            ' focus stays where it was.
                            If Not T.Enabled Then Exit Sub
                            T.Focus()
                            Exit For

                        End If

                    Next
                End If
                If e.KeyCode = Keys.Down And V.Tag + columns <= count Then
                    For Each B As Control In Controls
                        If B.GetType().Name = "ImageButton" And B.Tag = V.Tag + columns Then
                            If Not B.Enabled Then Exit Sub
                            B.Focus()
                            Exit For

                        End If

                    Next
                End If
                ' Forces a garbage collection after every key press that finds a focused control.
                GC.Collect()
                Exit Sub
            End If
        Next

    End Sub

    Private Sub FrmQueryLocation_Action()

    End Sub
    Private Sub BtnQueryLocation_Click(sender As System.Object, e As System.EventArgs) Handles BtnQueryLocation.Click
        FrmQueryLocation_Action()
    End Sub
    Private Sub BtnQueryLocation_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BtnQueryLocation.KeyUp
        ' Enter on key-up runs the same action as a click.
        If e.KeyCode = Keys.Enter Then
            FrmQueryLocation_Action()
        End If
    End Sub
    ''' <summary>
    ''' Handles both focus events so the button is repainted whenever it gains or loses focus.
    ''' </summary>
    Private Sub BtnQueryLocation_LostFocus(sender As Object, e As System.EventArgs) Handles BtnQueryLocation.GotFocus, BtnQueryLocation.LostFocus
        BtnQueryLocation.Invalidate()
    End Sub

    Private Sub FrmConsultaReferencias_Action()

    End Sub
    Private Sub BtnQueryItem_Click(sender As System.Object, e As System.EventArgs) Handles BtnQueryItem.Click
        FrmConsultaReferencias_Action()
    End Sub
    Private Sub BtnQueryItem_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BtnQueryItem.KeyUp
        If e.KeyCode = Keys.Enter Then
            FrmConsultaReferencias_Action()
        End If
    End Sub
    Private Sub BtnReferencia_LostFocus(sender As Object, e As System.EventArgs) Handles BtnQueryItem.GotFocus, BtnQueryItem.LostFocus
        BtnQueryItem.Invalidate()
    End Sub

    Private Sub FrmConsultaLPN_Action()

    End Sub
    Private Sub BtnQueryLpn_Click(sender As System.Object, e As System.EventArgs) Handles BtnQueryLpn.Click
        FrmConsultaLPN_Action()
    End Sub
    Private Sub BtnQueryLpn_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BtnQueryLpn.KeyUp
        If e.KeyCode = Keys.Enter Then
            FrmConsultaLPN_Action()
        End If
    End Sub
    Private Sub BtnQueryLpn_LostFocus(sender As Object, e As System.EventArgs) Handles BtnQueryLpn.GotFocus, BtnQueryLpn.LostFocus
        BtnQueryLpn.Invalidate()
    End Sub


End Class
