<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SyncFrm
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SyncFrm))
    Me.mainMenu1 = New System.Windows.Forms.MainMenu
    Me.MIBackForm = New System.Windows.Forms.MenuItem
    Me.PanelSuperior = New System.Windows.Forms.Panel
    Me.PictureBox2 = New System.Windows.Forms.PictureBox
    Me.LblTitle = New System.Windows.Forms.Label
    Me.LblCurrentUser = New System.Windows.Forms.Label
    Me.Label9 = New System.Windows.Forms.Label
    Me.BtnSincronizar = New System.Windows.Forms.Button
    Me.lblEstado = New System.Windows.Forms.Label
    Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
    Me.PlnChecks = New System.Windows.Forms.Panel
    Me.ChkPersons = New System.Windows.Forms.CheckBox
    Me.PanelSuperior.SuspendLayout()
    Me.PlnChecks.SuspendLayout()
    Me.SuspendLayout()
    '
    'mainMenu1
    '
    Me.mainMenu1.MenuItems.Add(Me.MIBackForm)
    '
    'MIBackForm
    '
    Me.MIBackForm.Text = "Atras"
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
    'BtnSincronizar
    '
    Me.BtnSincronizar.Location = New System.Drawing.Point(71, 161)
    Me.BtnSincronizar.Name = "BtnSincronizar"
    Me.BtnSincronizar.Size = New System.Drawing.Size(99, 22)
    Me.BtnSincronizar.TabIndex = 4
    Me.BtnSincronizar.Text = "Sincronizar"
    '
    'lblEstado
    '
    Me.lblEstado.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.lblEstado.Location = New System.Drawing.Point(3, 122)
    Me.lblEstado.Name = "lblEstado"
    Me.lblEstado.Size = New System.Drawing.Size(234, 14)
    '
    'ProgressBar1
    '
    Me.ProgressBar1.Location = New System.Drawing.Point(3, 139)
    Me.ProgressBar1.Name = "ProgressBar1"
    Me.ProgressBar1.Size = New System.Drawing.Size(234, 16)
    Me.ProgressBar1.Visible = False
    '
    'PlnChecks
    '
    Me.PlnChecks.Controls.Add(Me.ChkPersons)
    Me.PlnChecks.Dock = System.Windows.Forms.DockStyle.Top
    Me.PlnChecks.Location = New System.Drawing.Point(0, 30)
    Me.PlnChecks.Name = "PlnChecks"
    Me.PlnChecks.Size = New System.Drawing.Size(240, 89)
    '
    'ChkPersons
    '
    Me.ChkPersons.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.ChkPersons.Location = New System.Drawing.Point(3, 6)
    Me.ChkPersons.Name = "ChkPersons"
    Me.ChkPersons.Size = New System.Drawing.Size(115, 20)
    Me.ChkPersons.TabIndex = 9
    Me.ChkPersons.Text = "TmtnPersons"
    '
    'SyncFrm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
    Me.AutoScroll = True
    Me.ClientSize = New System.Drawing.Size(240, 268)
    Me.ControlBox = False
    Me.Controls.Add(Me.PlnChecks)
    Me.Controls.Add(Me.lblEstado)
    Me.Controls.Add(Me.ProgressBar1)
    Me.Controls.Add(Me.BtnSincronizar)
    Me.Controls.Add(Me.PanelSuperior)
    Me.Menu = Me.mainMenu1
    Me.Name = "SyncFrm"
    Me.Text = "AppName"
    Me.PanelSuperior.ResumeLayout(False)
    Me.PlnChecks.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents MIBackForm As System.Windows.Forms.MenuItem
  Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
  Friend WithEvents BtnSincronizar As System.Windows.Forms.Button
  Friend WithEvents lblEstado As System.Windows.Forms.Label
  Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
  Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
  Friend WithEvents LblTitle As System.Windows.Forms.Label
  Friend WithEvents LblCurrentUser As System.Windows.Forms.Label
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents PlnChecks As System.Windows.Forms.Panel
  Friend WithEvents ChkPersons As System.Windows.Forms.CheckBox
End Class
