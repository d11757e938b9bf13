Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Windows.Forms


Module _Update

    ''' <summary>
    ''' Base address of the update server; file names are appended with plain concatenation, so it
    ''' must end with a separator.
    ''' </summary>
    Public Url As String = ""
    Dim fileInfo As String = "FileInfo.txt"
    ''' <summary>
    ''' Download target for FileInfo.txt, and the fallback folder when an entry's path does not
    ''' exist.
    ''' </summary>
    Dim pathTemp As String = "\Temp"
    Public updateDevice As Boolean = False
    ''' <summary>
    ''' Version of the running assembly; InfoUpdate compares each listed version against it.
    ''' </summary>
    Public cabVersion As String = Assembly.GetExecutingAssembly().GetName().Version.ToString()
    Public fileCab As String = "Sigrec.CAB"


    ''' <summary>
    ''' Downloads Url plus o.nombre into o.path plus o.nombre in chunks and updates the progress bar
    ''' and label after each chunk; exceptions propagate to the caller.
    ''' </summary>
    Public Sub updateFile(ByVal o As _Update.InfoUpdate, ByRef ProgressBarParcial As ProgressBar, ByRef label As Label)
        Try
            ProgressBarParcial.Value = 0
            ' Progress is counted in units of 1000 bytes; the Double quotient is rounded to
            ' Integer, so a size of 2500 gives a maximum of 2, since VB rounds 2.5 to the even
            ' number.
            ProgressBarParcial.Maximum = o.size / 1000
            Dim fileUrl As String = Url + o.nombre
            Dim request As WebRequest = WebRequest.Create(fileUrl)
            If _Definitions.UseProxy Then
                request.Proxy = _Definitions.WebProxy
            Else
                request.Proxy = Nothing
            End If

            Using response As WebResponse = request.GetResponse()
                Using dataStream As Stream = response.GetResponseStream()

                    ' VB array bounds are inclusive, so this buffer holds 1025 bytes.
                    Dim buffer As Byte() = New Byte(1024) {}
                    Dim bytesRead As Integer = dataStream.Read(buffer, 0, buffer.Length)

                    ' FileMode.CreateNew fails if the file exists, so any old copy is deleted
                    ' first.
                    If File.Exists(o.path + o.nombre) Then
                        File.Delete(o.path + o.nombre)
                    End If
                    Using fs As New FileStream(o.path + o.nombre, FileMode.CreateNew, FileAccess.ReadWrite, FileShare.ReadWrite)
                        Dim kilobytesDowloaded As Double
                        While bytesRead > 0

                            fs.Write(buffer, 0, bytesRead)
                            kilobytesDowloaded = bytesRead / 1000
                            ' The next chunk is read after the current one is written, so the loop
                            ' ends on the read that returns 0.
                            bytesRead = dataStream.Read(buffer, 0, buffer.Length)
                            ' ProgressBar throws if Value passes Maximum, so increments that would
                            ' overshoot are skipped; each full 1025-byte chunk adds 1.025, which
                            ' is rounded back to an Integer.
                            If ProgressBarParcial.Value + kilobytesDowloaded <= ProgressBarParcial.Maximum Then
                                ProgressBarParcial.Value += kilobytesDowloaded
                            End If

                            label.Text = String.Format("{0}{1}Descargando {2} KB de {3} KB", o.nombre, vbCrLf, ProgressBarParcial.Value, ProgressBarParcial.Maximum)
                            label.Refresh()
                        End While
                    End Using


                End Using
            End Using

        Catch ex As System.Exception
            Throw ex
        End Try
    End Sub

    Public Enum TipoUpdate
        Instalado = 0
        Pendiente = 1
    End Enum


    Public Class InfoUpdate


        Public Sub New(ByVal nombre As String, ByVal atributos As String, ByVal path As String, ByVal size As String,
                       ByVal estado As TipoUpdate)
            _nombre = nombre
            _atributos = atributos
            _path = path
            _size = CInt(size)
            _estado = estado

        End Sub

        ''' <summary>
        ''' Parses a semicolon line of name;version;path;size; fewer than four fields, a non-numeric
        ''' size or a bad version string throws.
        ''' </summary>
        Public Sub New(ByVal o As String)
            Dim a = o.Split(";")
            _nombre = a(0)
            _atributos = a(1)
            _path = a(2)
            _size = CInt(a(3))

            _estado = _Update.TipoUpdate.Pendiente
            If New Version(_atributos) <= New Version(_Update.cabVersion) Then
                _estado = TipoUpdate.Instalado
            End If
            ' An unknown target folder is replaced by the temp folder, so the download still has a
            ' destination.
            If Not Directory.Exists(_path) Then
                _path = pathTemp
            End If
        End Sub

        Private _nombre As String
        Public Property nombre() As String
            Get
                Return _nombre
            End Get
            Set(ByVal value As String)
                _nombre = value
            End Set
        End Property

        Private _atributos As String
        Public Property atributos() As String
            Get
                Return _atributos
            End Get
            Set(ByVal value As String)
                _atributos = value
            End Set
        End Property

        Private _path As String
        Public Property path() As String
            Get
                Return _path
            End Get
            Set(ByVal value As String)
                _path = value
            End Set
        End Property

        Private _size As Integer
        Public Property size() As Integer
            Get
                Return _size
            End Get
            Set(ByVal value As Integer)
                _size = value
            End Set
        End Property

        Private _estado As TipoUpdate
        Public Property estado() As TipoUpdate
            Get
                Return _estado
            End Get
            Set(ByVal value As TipoUpdate)
                _estado = value
            End Set
        End Property


        ''' <summary>
        ''' Display text for estado; pending entries read N/D.
        ''' </summary>
        Public ReadOnly Property estadox() As String

            Get
                Select Case _estado
                    Case TipoUpdate.Instalado
                        Return "Instalado"
                    Case TipoUpdate.Pendiente
                        Return "N/D"
                    Case Else
                        Return ""
                End Select

            End Get

        End Property

    End Class
    ''' <summary>
    ''' Downloads FileInfo.txt from Url into the temp folder, then builds an InfoUpdate from the
    ''' first line with at least four fields, or returns Nothing if there is none.
    ''' </summary>
    Public Function GetInfoUpdateFtp() As InfoUpdate

        Try

            Dim info As InfoUpdate = Nothing
            Dim fileUrl As String = Url + fileInfo
            Dim request As WebRequest = WebRequest.Create(fileUrl)
            If _Definitions.UseProxy Then
                request.Proxy = _Definitions.WebProxy
            Else
                request.Proxy = Nothing
            End If

            Using response As WebResponse = request.GetResponse()
                Using dataStream As Stream = response.GetResponseStream()
                    Dim buffer As Byte() = New Byte(1024) {}
                    Dim bytesRead As Integer = dataStream.Read(buffer, 0, buffer.Length)
                    If File.Exists(pathTemp & "\" & fileInfo) Then
                        File.Delete(pathTemp & "\" & fileInfo)
                    End If
                    Using fs As New FileStream(pathTemp & "\" & fileInfo, FileMode.CreateNew, FileAccess.ReadWrite, FileShare.ReadWrite)

                        While bytesRead > 0
                            fs.Write(buffer, 0, bytesRead)
                            bytesRead = dataStream.Read(buffer, 0, buffer.Length)
                        End While
                    End Using
                    Using reader As StreamReader = File.OpenText(pathTemp & "\" & fileInfo)
                        Dim linea As String = ""
                        While Not reader.EndOfStream
                            linea = reader.ReadLine()
                            ' Lines with fewer fields are skipped, which keeps the parsing
                            ' constructor from indexing past the split array.
                            If linea.Split(";").Length > 3 Then
                                info = New InfoUpdate(linea)
                                Exit While
                            End If
                        End While
                    End Using
                    ' Returning inside the Using blocks still disposes the response and its
                    ' stream.
                    Return info
                End Using
            End Using

        Catch ex As System.Exception
            Throw ex
        End Try
    End Function

End Module
