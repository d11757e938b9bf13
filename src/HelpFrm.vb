''' <summary>
''' Help screen that shows the signed-in user's name and returns to the menu form. The constructor
''' applies localized texts after the designer controls exist. Initialize must be called separately
''' to fill the user label.
''' </summary>
Public Class HelpFrm

    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de llamar a InitializeComponent().
        SetResources()
    End Sub

    Public Sub Initialize()
        ' Reads the name from the shared ctx user at call time, so the label can go stale if the
        ' user changes later.
        Me.LblCurrentUser.Text = ctx.TscUser.UsrName
    End Sub

#Region "Traduciones"
    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName

        Me.LblTitle.Text = My.Resources.MobileLang.HelpFrmTitleLbl

        Me.MIBackForm.Text = My.Resources.MobileLang.AppBackFormBtn
    End Sub
#End Region

#Region "ToolMenuActions"

    ''' <summary>
    ''' Shows and raises the shared menu form but does not hide or close this form.
    ''' </summary>
    Private Sub BackForm_Action()
        _frmMenu.Enabled = False
        _frmMenu.Show()
        _frmMenu.Enabled = True
        _frmMenu.BringToFront()
        GC.Collect()
    End Sub

#End Region

    Private Sub MIAtras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIBackForm.Click
        BackForm_Action()
    End Sub
End Class
