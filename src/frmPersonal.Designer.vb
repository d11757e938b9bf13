<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPersonal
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPersonal))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItemBack = New System.Windows.Forms.MenuItem()
        Me.TxtCodigo = New System.Windows.Forms.TextBox()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lbldate = New System.Windows.Forms.Label()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblUserName = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LblNumLook = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelGetInfo = New System.Windows.Forms.Panel()
        Me.ToolBarSpace1 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarBtnSave = New System.Windows.Forms.ToolBarButton()
        Me.teclado = New Microsoft.WindowsCE.Forms.InputPanel(Me.components)
        Me.TimerMessages = New System.Windows.Forms.Timer()
        Me.PanelMessages = New System.Windows.Forms.Panel()
        Me.PnlMessage = New System.Windows.Forms.Panel()
        Me.PbDoor = New System.Windows.Forms.PictureBox()
        Me.LblPersonType = New System.Windows.Forms.Label()
        Me.LblPerson = New System.Windows.Forms.Label()
        Me.LblRecordDate = New System.Windows.Forms.Label()
        Me.PbOk = New System.Windows.Forms.PictureBox()
        Me.LblLine = New System.Windows.Forms.Label()
        Me.PanelSuperior.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelGetInfo.SuspendLayout()
        Me.PanelMessages.SuspendLayout()
        Me.PnlMessage.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItemBack)
        '
        'MenuItemBack
        '
        Me.MenuItemBack.Text = "Atras"
        '
        'TxtCodigo
        '
        Me.TxtCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodigo.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular)
        Me.TxtCodigo.Location = New System.Drawing.Point(0, 0)
        Me.TxtCodigo.MaxLength = 32
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtCodigo.Size = New System.Drawing.Size(240, 22)
        Me.TxtCodigo.TabIndex = 1
        Me.TxtCodigo.Text = "12345678"
        '
        'PanelSuperior
        '
        Me.PanelSuperior.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelSuperior.Controls.Add(Me.Panel1)
        Me.PanelSuperior.Controls.Add(Me.LblNumLook)
        Me.PanelSuperior.Controls.Add(Me.Label1)
        Me.PanelSuperior.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSuperior.Location = New System.Drawing.Point(0, 0)
        Me.PanelSuperior.Name = "PanelSuperior"
        Me.PanelSuperior.Size = New System.Drawing.Size(240, 30)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.lbldate)
        Me.Panel1.Controls.Add(Me.LblTitle)
        Me.Panel1.Controls.Add(Me.LblUserName)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 30)
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(1, 1)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(85, 15)
        '
        'lbldate
        '
        Me.lbldate.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lbldate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbldate.Location = New System.Drawing.Point(166, 12)
        Me.lbldate.Name = "lbldate"
        Me.lbldate.Size = New System.Drawing.Size(71, 11)
        Me.lbldate.Text = "Fecha"
        Me.lbldate.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        'LblUserName
        '
        Me.LblUserName.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblUserName.ForeColor = System.Drawing.Color.Gray
        Me.LblUserName.Location = New System.Drawing.Point(122, 1)
        Me.LblUserName.Name = "LblUserName"
        Me.LblUserName.Size = New System.Drawing.Size(115, 12)
        Me.LblUserName.Text = "User"
        Me.LblUserName.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        'LblNumLook
        '
        Me.LblNumLook.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblNumLook.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblNumLook.ForeColor = System.Drawing.Color.Indigo
        Me.LblNumLook.Location = New System.Drawing.Point(76, 2)
        Me.LblNumLook.Name = "LblNumLook"
        Me.LblNumLook.Size = New System.Drawing.Size(12, 16)
        Me.LblNumLook.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(0, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 16)
        Me.Label1.Text = "__________________________________"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelGetInfo
        '
        Me.PanelGetInfo.Controls.Add(Me.TxtCodigo)
        Me.PanelGetInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelGetInfo.Location = New System.Drawing.Point(0, 30)
        Me.PanelGetInfo.Name = "PanelGetInfo"
        Me.PanelGetInfo.Size = New System.Drawing.Size(240, 24)
        '
        'ToolBarSpace1
        '
        Me.ToolBarSpace1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarBtnSave
        '
        Me.ToolBarBtnSave.ImageIndex = 1
        Me.ToolBarBtnSave.Tag = "btnSave"
        '
        'TimerMessages
        '
        Me.TimerMessages.Interval = 2000
        '
        'PanelMessages
        '
        Me.PanelMessages.Controls.Add(Me.PnlMessage)
        Me.PanelMessages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMessages.Location = New System.Drawing.Point(0, 54)
        Me.PanelMessages.Name = "PanelMessages"
        Me.PanelMessages.Size = New System.Drawing.Size(240, 214)
        '
        'PnlMessage
        '
        Me.PnlMessage.BackColor = System.Drawing.Color.White
        Me.PnlMessage.Controls.Add(Me.PbDoor)
        Me.PnlMessage.Controls.Add(Me.LblPersonType)
        Me.PnlMessage.Controls.Add(Me.LblPerson)
        Me.PnlMessage.Controls.Add(Me.LblRecordDate)
        Me.PnlMessage.Controls.Add(Me.PbOk)
        Me.PnlMessage.Controls.Add(Me.LblLine)
        Me.PnlMessage.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMessage.Location = New System.Drawing.Point(0, 0)
        Me.PnlMessage.Name = "PnlMessage"
        Me.PnlMessage.Size = New System.Drawing.Size(240, 44)
        Me.PnlMessage.Visible = False
        '
        'PbDoor
        '
        Me.PbDoor.Image = CType(resources.GetObject("PbDoor.Image"), System.Drawing.Image)
        Me.PbDoor.Location = New System.Drawing.Point(166, 15)
        Me.PbDoor.Name = "PbDoor"
        Me.PbDoor.Size = New System.Drawing.Size(24, 24)
        '
        'LblPersonType
        '
        Me.LblPersonType.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblPersonType.ForeColor = System.Drawing.Color.DarkRed
        Me.LblPersonType.Location = New System.Drawing.Point(12, 14)
        Me.LblPersonType.Name = "LblPersonType"
        Me.LblPersonType.Size = New System.Drawing.Size(100, 14)
        Me.LblPersonType.Text = "Empleado"
        '
        'LblPerson
        '
        Me.LblPerson.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblPerson.Location = New System.Drawing.Point(0, 2)
        Me.LblPerson.Name = "LblPerson"
        Me.LblPerson.Size = New System.Drawing.Size(195, 14)
        Me.LblPerson.Text = "JUAN PEREZ GOMEZ"
        '
        'LblRecordDate
        '
        Me.LblRecordDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblRecordDate.ForeColor = System.Drawing.Color.Green
        Me.LblRecordDate.Location = New System.Drawing.Point(7, 26)
        Me.LblRecordDate.Name = "LblRecordDate"
        Me.LblRecordDate.Size = New System.Drawing.Size(186, 14)
        Me.LblRecordDate.Text = "Salida 02:34 pm"
        '
        'PbOk
        '
        Me.PbOk.Image = CType(resources.GetObject("PbOk.Image"), System.Drawing.Image)
        Me.PbOk.Location = New System.Drawing.Point(198, 0)
        Me.PbOk.Name = "PbOk"
        Me.PbOk.Size = New System.Drawing.Size(40, 40)
        Me.PbOk.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'LblLine
        '
        Me.LblLine.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblLine.Location = New System.Drawing.Point(0, 29)
        Me.LblLine.Name = "LblLine"
        Me.LblLine.Size = New System.Drawing.Size(240, 14)
        Me.LblLine.Text = "__________________________________"
        '
        'frmPersonal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.PanelMessages)
        Me.Controls.Add(Me.PanelGetInfo)
        Me.Controls.Add(Me.PanelSuperior)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "frmPersonal"
        Me.Text = "Personal"
        Me.PanelSuperior.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelGetInfo.ResumeLayout(False)
        Me.PanelMessages.ResumeLayout(False)
        Me.PnlMessage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuItemBack As System.Windows.Forms.MenuItem
    Friend WithEvents TxtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents PanelSuperior As System.Windows.Forms.Panel
    Friend WithEvents LblNumLook As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelGetInfo As System.Windows.Forms.Panel
    Friend WithEvents ToolBarSpace1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarBtnSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents teclado As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents TimerMessages As System.Windows.Forms.Timer
    Friend WithEvents PanelMessages As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblUserName As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbldate As System.Windows.Forms.Label
    Friend WithEvents PnlMessage As System.Windows.Forms.Panel
    Friend WithEvents PbDoor As System.Windows.Forms.PictureBox
    Friend WithEvents LblPersonType As System.Windows.Forms.Label
    Friend WithEvents LblPerson As System.Windows.Forms.Label
    Friend WithEvents LblRecordDate As System.Windows.Forms.Label
    Friend WithEvents PbOk As System.Windows.Forms.PictureBox
    Friend WithEvents LblLine As System.Windows.Forms.Label
End Class
