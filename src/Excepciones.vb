Imports System.Windows.Forms


Module Excepciones
    ''' <summary>
    ''' Maps a code or text fragment to a friendly message; keys are matched as substrings of the
    ''' incoming message, not as exact values.
    ''' </summary>
    Public HTExc As New Hashtable

    ''' <summary>
    ''' Returns the mapped text for the first key found inside message, or message unchanged if no
    ''' key matches; Hashtable order is unspecified, so when two keys both occur the choice between
    ''' them is not fixed.
    ''' </summary>
    Public Function GetMessage(ByVal message As String) As String
        Dim key As String
        For Each key In HTExc.Keys
            If message.IndexOf(key) >= 0 Then
                Return HTExc(key)
            End If
        Next

        Return message
    End Function
    ''' <summary>
    ''' Reports whether any key occurs inside message, using the same substring test as GetMessage.
    ''' </summary>
    Public Function Contains(ByVal message As String) As String
        Dim key As String
        For Each key In HTExc.Keys
            If message.IndexOf(key) >= 0 Then
                Return True
            End If
        Next

        Return False
    End Function

    Public Sub Show(ByVal message As String, ByVal buttons As Integer, ByVal icon As MessageBoxIcon)
        ' Messages containing this phrase are dropped without showing a box.
        If message.IndexOf("An error message cannot be displayed") >= 0 Then
            Return
        End If
        ' buttons is cast straight to MessageBoxButtons, so callers pass that enum's integer
        ' value; the first button is the default.
        Windows.Forms.MessageBox.Show(GetMessage(message), "Alerta", CType(buttons, MessageBoxButtons), icon, MessageBoxDefaultButton.Button1)
    End Sub
    Public Sub InitExcepciones()
        ' Clearing first lets this run more than once, since Hashtable.Add throws on a key that
        ' already exists.
        HTExc.Clear()
        'Usuario
        HTExc.Add("USR-010", "Usuario no autorizado!")

        HTExc.Add("PRD-002", "Producto no identificado!")

        'Paleta
        HTExc.Add("PAL-002", "Etiqueta no identificada!")
        HTExc.Add("ETQ-004", "Etiqueta ya existe!")

        'Ubicacion
        HTExc.Add("UBC-002", "Ubicacion no identificada!")

        'Ordenes de entrada     
        HTExc.Add("OET-002", "No hay ordenes de entrada!")
        HTExc.Add("ENT-018", "La cantidad recibida supera la cantidad total!")

        'Ordenes de picking
        HTExc.Add("OPK-002", "No hay ordenes de picking!")
        HTExc.Add("PCK-101", "No hay mas lineas de de picking!")

        'Ordenes de paleta completa
        HTExc.Add("OPC-002", "No hay ordenes de paleta completa!")

        'Ordenes de auditoria
        HTExc.Add("AUD-101", "No hay mas lineas de de picking!")

        'Tareas terminadas
        HTExc.Add("TAR-001", "Tarea incompleta!")

        'Tareas por inventario
        HTExc.Add("OIG-002", "No hay ordenes de inventario!")
        HTExc.Add("IFS-010", "Existen etiquetas dobles en los saldos!")
        HTExc.Add("OIG-011", "Orden de inventario no disponible")
        HTExc.Add("INV-011", "La etiqueta ya existe con otra referencia !!!")

        'Network
        HTExc.Add("The remote name could not be resolved", "Servidor no disponible")
        HTExc.Add("WebException", "Servidor no disponible")
        HTExc.Add("Could not establish connection to network", "No se pudo establecer comunicacion GPRS")
        HTExc.Add("Unable to connect to the remote server", "No se pudo establecer conexion con el servidor")
        HTExc.Add("Unable to read data from the transport connection", "No se pudo transferir datos de la conexion")


        'Update
        HTExc.Add("(404) Not Found", "Actualizacion no disponible")
        HTExc.Add("UnauthorizedAccessException", "Acceso Denegado - El recurso puede estar siendo usado o es de solo lectura")

        'Default
        HTExc.Add("The operation has timed-out.", "Tiempo de espera agotado")


    End Sub
End Module
