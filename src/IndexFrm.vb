Imports System.IO

''' <summary>
''' Pantalla de inicio de sesión: usuario, contraseña, ciudad y sucursal. Al iniciar sesión deja en
''' ctx el usuario, la ciudad y la sucursal que leen las demás pantallas.
''' </summary>
Public Class IndexFrm
    Private ServiceMobile As New ServiceRemote
    ''' <summary>
    ''' Key: CIT_ID (Long) Value: List(Of VmtnBranchesViewSDO), as TmtnBranchesGetListLocal gives it.
    ''' </summary>
    Private branches As Hashtable
    Private openControl As Boolean = False
    Private enterDown As Boolean = False

#Region "Métodos Generales"

    ''' <summary>
    ''' Constructor del formulario
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        SetResources()
    End Sub

    ''' <summary>
    ''' Obtiene los recursos de texto correspondientes a determinadas cultura y cadena
    ''' </summary>
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        Me.LblTitle.Text = My.Resources.MobileLang.IndexFrmTitleLbl
        Me.LblUser.Text = My.Resources.MobileLang.IndexFrmUserLbl
        Me.LblPassword.Text = My.Resources.MobileLang.IndexFrmPasswordLbl
        Me.LblCity.Text = My.Resources.MobileLang.IndexFrmCityLbl
        Me.LblDepot.Text = My.Resources.MobileLang.IndexFrmDepotLbl
        Me.MILogin.Text = My.Resources.MobileLang.AppLoginBtn
        Me.MIExit.Text = My.Resources.MobileLang.AppExitBtn
    End Sub

    ''' <summary>
    ''' Identificador del terminal, guardado en el archivo UidFile de CurrentDirectory. Cuando no
    ''' existe se escribe allí un Guid nuevo.
    ''' </summary>
    Public ReadOnly Property Uid() As String
        Get
            Dim filePath As String = _Definitions.CurrentDirectory & My.Resources.UidFile
            If Not File.Exists(filePath) Then File.WriteAllText(filePath, Guid.NewGuid().ToString())
            Return File.ReadAllText(filePath).Trim()
        End Get
    End Property

#End Region

#Region "Ciudades y sucursales"

    ''' <summary>
    ''' Sin ciudades locales pregunta si sincronizar; con un sí las trae del servicio y vuelve a
    ''' llenar las listas.
    ''' </summary>
    Private Sub IndexFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadLists()
        If CmbCity.Items.Count = 0 AndAlso MessageBox.Show(My.Resources.MobileLang.IndexFrmSyncConfirmQuestionMessage, My.Resources.MobileLang.AppMsgBoxConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            Try
                Cursor.Current = Cursors.WaitCursor
                ServiceMobile.Synchronize()
                LoadLists()
            Catch ex As Exception
                Debug.WriteLine("Excepcion en 'IndexFrm.Load'" & vbCrLf & ex.Message)
                Excepciones.Show(ex.Message, 0, MessageBoxIcon.Exclamation)
            Finally
                Cursor.Current = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub LoadLists()
        branches = ServiceMobile.TmtnBranchesGetListLocal()
        CmbCity.Items.Clear()
        For Each city As VmtnCitiesViewSDO In ServiceMobile.TmtCitiesGetListLocal()
            CmbCity.Items.Add(city)
        Next
        If CmbCity.Items.Count > 0 Then CmbCity.SelectedIndex = 0
    End Sub

    Private Sub CmbCity_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCity.SelectedIndexChanged
        CmbDepot.Items.Clear()
        Dim city As VmtnCitiesViewSDO = CmbCity.SelectedItem
        If city IsNot Nothing AndAlso branches.ContainsKey(city.CIT_ID) Then
            For Each branch As VmtnBranchesViewSDO In branches(city.CIT_ID)
                CmbDepot.Items.Add(branch)
            Next
        End If
        If CmbDepot.Items.Count > 0 Then CmbDepot.SelectedIndex = 0
    End Sub

#End Region

#Region "ToolMenuActions"

    ''' <summary>
    ''' Shows the alert of the first empty field and returns False.
    ''' </summary>
    Private Function Validar() As Boolean
        Dim alerta As String = Nothing
        If TxtUser.Text.Trim() = "" Then
            alerta = My.Resources.MobileLang.IndexFrmUserAlert
        ElseIf TxtPassword.Text = "" Then
            alerta = My.Resources.MobileLang.IndexFrmPasswordAlert
        ElseIf CmbCity.SelectedItem Is Nothing Then
            alerta = My.Resources.MobileLang.IndexFrmCityAlert
        ElseIf CmbDepot.SelectedItem Is Nothing Then
            alerta = My.Resources.MobileLang.IndexFrmDepotAlert
        End If
        If alerta Is Nothing Then Return True
        MessageBox.Show(alerta, "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Return False
    End Function

    Private Sub Login_Action()
        If Not Validar() Then Exit Sub
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim branch As VmtnBranchesViewSDO = CmbDepot.SelectedItem
            ServiceMobile.Login(TxtUser.Text.Trim(), TxtPassword.Text, branch.BRC_ID, Uid, _Update.cabVersion)
            ctx.TscUser = New TscUsersVOSDO()
            ctx.TscUser.UsrName = TxtUser.Text.Trim()
            ctx.TscUser.UsrPassword = TxtPassword.Text
            ctx.TmtCities = CmbCity.SelectedItem
            ctx.TmtBranches = branch
            ' The menu is created once and reused after a logout.
            If _frmMenu Is Nothing Then _frmMenu = New MainMenuFrm()
            _frmMenu.Show()
            _frmMenu.Initialize()
            Me.Hide()
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'IndexFrm.Login_Action'" & vbCrLf & ex.Message)
            Excepciones.Show(ex.Message, 0, MessageBoxIcon.Exclamation)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub MILogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MILogin.Click
        Login_Action()
    End Sub

    Private Sub MIExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIExit.Click
        ServiceApplication.ForceExit(Me)
    End Sub

#End Region

#Region "Manejadores"
    ''' <summary>
    ''' KeyPreview is on: Up and Down move between the fields.
    ''' </summary>
    Private Sub IndexFrm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        _Jobs.serviceApplication.SelectNextControlFocusable(Me, Controls, openControl, e)
    End Sub

    Private Sub TxtPassword_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPassword.KeyDown
        enterDown = (e.KeyCode = Keys.Enter)
    End Sub

    ''' <summary>
    ''' Enter in the password signs in at KeyUp, as the other screens act on Enter, so the same key's
    ''' KeyUp doesn't reach the menu that opens; only when the field had that Enter's KeyDown, so the
    ''' KeyUp of the Enter that closed an alert doesn't sign in again.
    ''' </summary>
    Private Sub TxtPassword_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPassword.KeyUp
        If e.KeyCode = Keys.Enter AndAlso enterDown Then
            enterDown = False
            Login_Action()
        End If
    End Sub
#End Region

End Class
