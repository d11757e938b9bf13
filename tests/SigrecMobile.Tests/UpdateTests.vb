Imports System.Net

''' <summary>
''' The update job: the repository on the stand-in service, FileInfo.txt, the download and the
''' update screen.
''' </summary>
Public Class UpdateTests
    ''' <summary>
    ''' The package file that the test service serves from its update folder.
    ''' </summary>
    Private Shared ReadOnly ServedPackage As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "update", "Sigrec.CAB")

    Public Sub New()
        TestHost.Start()
        ' With Url empty, ConsultarActualizaciones asks the service for the repository address, as
        ' the first test checks; the proxy is also turned off before each test.
        _Update.Url = ""
        _Definitions.UseProxy = False
    End Sub

    <Fact>
    Public Sub ANewerVersionIsPendingAndTheProgramsOwnIsInstalled()
        _Jobs.serviceApplication.ConsultarActualizaciones()
        Assert.Equal("http://127.0.0.1:" & TestHost.Port & "/AcsControlServices/update/", _Update.Url)
        ' The served version is newer than the program's own, so the update is Pendiente with the
        ' name, version and size taken from the repository's FileInfo.txt.
        Assert.Equal(_Update.TipoUpdate.Pendiente, actualizacion.estado)
        Assert.Equal("Sigrec.CAB", actualizacion.nombre)
        Assert.Equal("9.0.0.0", actualizacion.atributos)
        Assert.Equal(New FileInfo(ServedPackage).Length, CLng(actualizacion.size))

        Dim folder As String = Directory.CreateDirectory(Path.Combine(ProgramFolder, "same-version")).FullName
        ' FileInfo.txt is one semicolon-separated line: the package name, its version, the target
        ' folder and a further number.
        File.WriteAllText(Path.Combine(folder, "FileInfo.txt"), "Sigrec.CAB;" & _Update.cabVersion & ";\Temp\;3000")
        ' The repository becomes the local folder, given as a file URI; it offers the installed
        ' version, so the state is Instalado.
        _Update.Url = New Uri(folder & "/").AbsoluteUri
        _Jobs.serviceApplication.ConsultarActualizaciones()
        Assert.Equal(_Update.TipoUpdate.Instalado, actualizacion.estado)

        ' Versions are compared part by part as numbers: 1.10 is newer than 1.9.
        Dim installed As String = _Update.cabVersion
        _Update.cabVersion = "1.9.0.0"
        Try
            File.WriteAllText(Path.Combine(folder, "FileInfo.txt"), "Sigrec.CAB;1.10.0.0;\Temp\;3000")
            _Jobs.serviceApplication.ConsultarActualizaciones()
            Assert.Equal(_Update.TipoUpdate.Pendiente, actualizacion.estado)
        Finally
            ' Restores the version so later tests see the program's own version again.
            _Update.cabVersion = installed
        End Try
    End Sub

    <Fact>
    Public Sub UpdateFileDownloadsThePackageWholeIntoItsPath()
        _Jobs.serviceApplication.ConsultarActualizaciones()
        ' Deletes the old copy so the comparison below checks a fresh download.
        File.Delete("/Temp/Sigrec.CAB")
        ' The package is written to the target folder from its info line, \Temp\, which TestHost
        ' created at startup.
        _Update.updateFile(actualizacion, New ProgressBar(), New Label())
        Assert.Equal(File.ReadAllBytes(ServedPackage), File.ReadAllBytes("/Temp/Sigrec.CAB"))
    End Sub

    ''' <summary>
    ''' A repository on a name this machine can't resolve: without the proxy the name fails, with it
    ''' the request goes to WebProxy, here a closed port. (Mono never proxies a loopback address.)
    ''' </summary>
    <Fact>
    Public Sub WithUseProxyTheCheckAndTheDownloadGoThroughWebProxy()
        _Update.Url = "http://repositorio.example/AcsControlServices/update/"
        _Definitions.WebProxy = New WebProxy("127.0.0.1", 9)
        ' With the proxy off, the request goes straight to the unresolvable name and fails on name
        ' resolution.
        Assert.Equal(WebExceptionStatus.NameResolutionFailure, Assert.ThrowsAny(Of WebException)(Function() _Update.GetInfoUpdateFtp()).Status)
        _Definitions.UseProxy = True
        Try
            ' With the proxy on, both the check and the download go to WebProxy and fail to
            ' connect instead.
            Assert.Equal(WebExceptionStatus.ConnectFailure, Assert.ThrowsAny(Of WebException)(Function() _Update.GetInfoUpdateFtp()).Status)
            ' InfoUpdate parses the same line format as FileInfo.txt.
            Dim package As New _Update.InfoUpdate("Sigrec.CAB;9.0.0.0;\Temp\;3000")
            Assert.Equal(WebExceptionStatus.ConnectFailure, Assert.ThrowsAny(Of WebException)(Sub() _Update.updateFile(package, New ProgressBar(), New Label())).Status)
        Finally
            _Definitions.UseProxy = False
            _Update.Url = ""
        End Try
    End Sub

    <Fact>
    Public Sub TheJobBringsUpTheUpdateScreenOnceAUserHasSignedIn()
        OnUi(Sub()
                 SignIn("guardia", "1234")
                 ' Clears the reference, so only an update screen opened after this point counts.
                 _UpdateFrm = Nothing
                 _Jobs.updateJob.Interval = 50
                 ' The job runs on the screen thread's timer, so the loop pumps messages for up to
                 ' 15 seconds until the screen shows its result.
                 PumpUntil(Function() _UpdateFrm IsNot Nothing AndAlso _UpdateFrm.LblInfo.Text.StartsWith("Hay"), 15000)
                 Dim screen As UpdateFrm = _UpdateFrm
                 Assert.NotNull(screen)
                 Assert.True(screen.Visible)
                 Assert.Equal("Hay 1 actualizacion disponible", screen.LblInfo.Text)
                 _Jobs.updateJob.Interval = 50
                 ' Lets the job fire again; the same screen must remain, so the job does not open
                 ' a second update screen.
                 PumpUntil(Function() False, 500)
                 Assert.Same(screen, _UpdateFrm)
             End Sub)
    End Sub
End Class
