Imports System.IO
Imports System.Reflection

Module _Main

    ''' <summary>
    ''' Punto de entrada: prepara la aplicación desde su carpeta y abre la pantalla de inicio de
    ''' sesión. Si InitApplication falla (sin almacenamiento o sin sigrec.sdf) muestra el mensaje y
    ''' termina.
    ''' </summary>
    Public Sub Main()
        _Definitions.CurrentDirectory = Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location)
        Device.widthDisplay = Screen.PrimaryScreen.Bounds.Width
        Try
            _Jobs.serviceApplication.InitApplication()
        Catch ex As Exception
            Debug.WriteLine("Excepcion en '_Main.Main'" & vbCrLf & ex.Message)
            MessageBox.Show(ex.Message, My.Resources.MobileLang.AppMsgBoxErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try
        _IndexFrm = New IndexFrm()
        Application.Run(_IndexFrm)
    End Sub

End Module
