<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsFrm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptionsFrm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MIBackForm = New System.Windows.Forms.MenuItem
        Me.MISave = New System.Windows.Forms.MenuItem
        Me.PanelSuperior = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblCurrentUser = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ChkUseProxy = New System.Windows.Forms.CheckBox
        Me.LblProxyUrl = New System.Windows.Forms.Label
        Me.TxtProxyUrl = New System.Windows.Forms.TextBox
        Me.LblProxyPort = New System.Windows.Forms.Label
        Me.NumProxyPort = New System.Windows.Forms.NumericUpDown
        Me.LblProxyUser = New System.Windows.Forms.Label
        Me.TxtProxyUser = New System.Windows.Forms.TextBox
        Me.LblProxyPass = New System.Windows.Forms.Label
        Me.TxtProxyPass = New System.Windows.Forms.TextBox
        Me.PanelSuperior.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MIBackForm)
        Me.mainMenu1.MenuItems.Add(Me.MISave)
        '
        'MIBackForm
        '
        Me.MIBackForm.Text = "Atras"
        '
        'MISave
        '
        Me.MISave.Text = "Guardar"
        '
        'PanelSuperior
        '
        Me.PanelSuperior.BackColor = System.Drawing.Color.White
        Me.PanelSuperior.Controls.Add(Me.PictureBox2)
        Me.PanelSuperior.Controls.Add(Me.LblTitle)
        Me.PanelSuperior.Controls.Add(Me.LblCurrentUser)
        Me.PanelSuperior.Controls.Add(Me.Label9)
        Me.PanelSuperior.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSuperior.Location = New System.Drawing.Point(0, 0)
        Me.PanelSuperior.Name = "PanelSuperior"
        Me.PanelSuperior.Size = New System.Drawing.Size(240, 30)
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(1, 1)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(85, 15)
        '
        'LblTitle
        '
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblTitle.Location = New System.Drawing.Point(1, 13)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(238, 12)
        Me.LblTitle.Text = "Title"
        '
        'LblCurrentUser
        '
        Me.LblCurrentUser.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblCurrentUser.ForeColor = System.Drawing.Color.Gray
        Me.LblCurrentUser.Location = New System.Drawing.Point(122, 1)
        Me.LblCurrentUser.Name = "LblCurrentUser"
        Me.LblCurrentUser.Size = New System.Drawing.Size(115, 12)
        Me.LblCurrentUser.Text = "User"
        Me.LblCurrentUser.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(0, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(240, 16)
        Me.Label9.Text = "__________________________________"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ChkUseProxy
        '
        Me.ChkUseProxy.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ChkUseProxy.Location = New System.Drawing.Point(8, 38)
        Me.ChkUseProxy.Name = "ChkUseProxy"
        Me.ChkUseProxy.Size = New System.Drawing.Size(224, 20)
        Me.ChkUseProxy.TabIndex = 0
        Me.ChkUseProxy.Text = "Usar proxy"
        '
        'LblProxyUrl
        '
        Me.LblProxyUrl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblProxyUrl.Location = New System.Drawing.Point(8, 60)
        Me.LblProxyUrl.Name = "LblProxyUrl"
        Me.LblProxyUrl.Size = New System.Drawing.Size(224, 16)
        Me.LblProxyUrl.Text = "Servidor proxy"
        '
        'TxtProxyUrl
        '
        Me.TxtProxyUrl.Location = New System.Drawing.Point(8, 76)
        Me.TxtProxyUrl.Name = "TxtProxyUrl"
        Me.TxtProxyUrl.Size = New System.Drawing.Size(224, 21)
        Me.TxtProxyUrl.TabIndex = 1
        '
        'LblProxyPort
        '
        Me.LblProxyPort.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblProxyPort.Location = New System.Drawing.Point(8, 100)
        Me.LblProxyPort.Name = "LblProxyPort"
        Me.LblProxyPort.Size = New System.Drawing.Size(224, 16)
        Me.LblProxyPort.Text = "Puerto"
        '
        'NumProxyPort
        '
        Me.NumProxyPort.Location = New System.Drawing.Point(8, 116)
        Me.NumProxyPort.Name = "NumProxyPort"
        Me.NumProxyPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumProxyPort.Size = New System.Drawing.Size(224, 21)
        Me.NumProxyPort.TabIndex = 2
        '
        'LblProxyUser
        '
        Me.LblProxyUser.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblProxyUser.Location = New System.Drawing.Point(8, 140)
        Me.LblProxyUser.Name = "LblProxyUser"
        Me.LblProxyUser.Size = New System.Drawing.Size(224, 16)
        Me.LblProxyUser.Text = "Usuario proxy"
        '
        'TxtProxyUser
        '
        Me.TxtProxyUser.Location = New System.Drawing.Point(8, 156)
        Me.TxtProxyUser.Name = "TxtProxyUser"
        Me.TxtProxyUser.Size = New System.Drawing.Size(224, 21)
        Me.TxtProxyUser.TabIndex = 3
        '
        'LblProxyPass
        '
        Me.LblProxyPass.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblProxyPass.Location = New System.Drawing.Point(8, 180)
        Me.LblProxyPass.Name = "LblProxyPass"
        Me.LblProxyPass.Size = New System.Drawing.Size(224, 16)
        Me.LblProxyPass.Text = "Contraseña proxy"
        '
        'TxtProxyPass
        '
        Me.TxtProxyPass.Location = New System.Drawing.Point(8, 196)
        Me.TxtProxyPass.Name = "TxtProxyPass"
        Me.TxtProxyPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtProxyPass.Size = New System.Drawing.Size(224, 21)
        Me.TxtProxyPass.TabIndex = 4
        '
        'OptionsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.TxtProxyPass)
        Me.Controls.Add(Me.LblProxyPass)
        Me.Controls.Add(Me.TxtProxyUser)
        Me.Controls.Add(Me.LblProxyUser)
        Me.Controls.Add(Me.NumProxyPort)
        Me.Controls.Add(Me.LblProxyPort)
        Me.Controls.Add(Me.TxtProxyUrl)
        Me.Controls.Add(Me.LblProxyUrl)
        Me.Controls.Add(Me.ChkUseProxy)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Menu = Me.mainMenu1
        Me.Name = "OptionsFrm"
        Me.Text = "AppName"
        Me.PanelSuperior.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
    Friend WithEvents MISave As System.Windows.Forms.MenuItem
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ChkUseProxy As System.Windows.Forms.CheckBox
    Friend WithEvents LblProxyUrl As System.Windows.Forms.Label
    Friend WithEvents TxtProxyUrl As System.Windows.Forms.TextBox
    Friend WithEvents LblProxyPort As System.Windows.Forms.Label
    Friend WithEvents NumProxyPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblProxyUser As System.Windows.Forms.Label
    Friend WithEvents TxtProxyUser As System.Windows.Forms.TextBox
    Friend WithEvents LblProxyPass As System.Windows.Forms.Label
    Friend WithEvents TxtProxyPass As System.Windows.Forms.TextBox
End Class
